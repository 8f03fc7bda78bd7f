' Runs an EDID copy on the unit when the copy button is pressed, stopping on a timeout, a
' cancelled confirmation or a memory name that fails mIsMatchMemoryMemo. It then passes the
' output, copy number and name to MakeUnitToCopyEDID, which shows the result dialog itself.
Namespace TordaFen
Public Class EDIDCopyPanel
    Private Property Command As IXMETOR701AMPEDIDCommand = New IXMETOR701AMPEDIDCommand
    Private Sub BtnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Dim copyNo As Integer
        Dim name As String
        Dim outputCh As Integer
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, vbCritical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR188, vbOKCancel + vbQuestion) = vbCancel Then
            Exit Sub
        End If
        'MEMORY 名をチェックする。正しい場合は、True とする
        If mIsMatchMemoryMemo(txName.Text) = False Then
            MsgBox(My.Resources.STR004, vbCritical)
            txName.Select()
            Exit Sub
        Else
            ' The combo is zero-based while the unit numbers outputs from 1, so index 0 sends
            ' output 1.
            outputCh = cmbOutputNo.SelectedIndex + 1
            copyNo = CInt(numCopyNo.Value)
            name = txName.Text
            Command.MakeUnitToCopyEDID(outputCh, copyNo, name)
        End If
    End Sub

    Private Sub EDIDCopyPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbOutputNo.SelectedIndex = 0
    End Sub
End Class
End Namespace
