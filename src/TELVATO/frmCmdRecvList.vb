' Shows the 32 receive-command slots of gRecvCmdTBL in grdRecvCmd and lets the user edit, copy,
' paste, delete and save them. Edits go through the modal frmCmdRecv dialog and shared globals.
' Copy marks a source row in DodgerBlue, and paste copies its cells and command into the selected
' row. Delete sends two messages at once, while pasted and deleted rows are flagged in stDiffFlag
' for SaveMe to send later. LoadFlag holds back the guarded handlers until Load has filled the
' grid, and each context-menu item just clicks the matching button.
Option Strict Off
Option Explicit On

Namespace TELVATO
Public Class frmCmdRecvList
    ''' <summary>
    ''' Set to 0 while Load runs and to 2 at its end; the guarded handlers do nothing until then.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Index of the row marked as copy source, or -1 when no row is marked.
    ''' </summary>
    Private stCopyRow As Integer
    ''' <summary>
    ''' Original text colour, read after the first fill, used to unmark a copy-source row.
    ''' </summary>
    Private stColor As Color
    ''' <summary>
    ''' Bound 31 gives 32 elements, one per slot; SaveMe sends only the slots flagged here.
    ''' </summary>
    Private stDiffFlag(31) As Boolean
    ''' <summary>
    ''' True after any change since load or the last save; btnFOK_Click uses it to decide whether to
    ''' ask before saving.
    ''' </summary>
    Private DiffFlag As Boolean


    ''' <summary>
    ''' Column 0 holds the 1-based slot number made by Str, so slot 1 shows as " 1". The status text
    ''' is not reset for each row, so a judeg value outside 0 to 2 reuses the previous row's text,
    ''' or the EXEC text on the first row.
    ''' </summary>
    Public Sub DisplayRecvCmdList()
        Dim cnt As Integer
        Dim msgStr As String

        msgStr = My.Resources.STR_EXEC
        With grdRecvCmd.Rows
            .Clear()
            For cnt = 0 To 31
                Select Case gRecvCmdTBL(cnt).judeg
                    Case 0
                        msgStr = My.Resources.STR_STOP
                    Case 1
                        msgStr = My.Resources.STR_EXEC
                    Case 2
                        msgStr = My.Resources.STR_RETRY
                End Select
                .Add(Str(cnt + 1), gRecvCmdTBL(cnt).memo, msgStr)
            Next
        End With
        grdRecvCmd.Refresh()
    End Sub

    Private Sub btnCmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdEdit.Click
        Dim row As DataGridViewRow
        Dim rowIndex As Integer
        Dim jydegStr As String


        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        Else
            ' The loop leaves rowIndex at the last selected row; with no selection it stays 0, so
            ' slot 1 is used.
            For Each row In grdRecvCmd.SelectedRows
                rowIndex = row.Index
            Next

            ' Slot numbers are 1-based: row index 4 edits slot 5.
            gRecvCmdEditNo = rowIndex + 1
            ' Cleared first, so the row is refreshed only if the dialog leaves the flag True.
            gRecvCmdSetFlag = False
            frmCmdRecv.ShowDialog()
            frmCmdRecv.Dispose()

            If gRecvCmdSetFlag Then
                grdRecvCmd.Rows(rowIndex).Cells(1).Value = gRecvCmdMemo
                jydegStr = gRecvCmdJydeg
                ' The judgement arrives as text; any value other than "0", "1" or "2" leaves the
                ' status cell unchanged.
                If jydegStr = "0" Then
                    grdRecvCmd.Rows(rowIndex).Cells(2).Value = My.Resources.STR_STOP
                ElseIf jydegStr = "1" Then
                    grdRecvCmd.Rows(rowIndex).Cells(2).Value = My.Resources.STR_EXEC
                ElseIf jydegStr = "2" Then
                    grdRecvCmd.Rows(rowIndex).Cells(2).Value = My.Resources.STR_RETRY
                End If
            End If

            ' Only DiffFlag is set here; stDiffFlag is not, so SaveMe sends nothing for this row.
            DiffFlag = True
        End If
    End Sub

    Private Sub frmRecvCmdList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(4) = False
    End Sub

    Private Sub frmRecvCmdList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cnt As Integer


        LoadFlag = 0
        gTaskFlag(4) = True

        For cnt = 0 To 31
            stDiffFlag(cnt) = False
        Next

        DisplayRecvCmdList()
        ' There are always 32 rows after DisplayRecvCmdList, so row 0 exists.
        stColor = grdRecvCmd.Rows(0).Cells(0).Style.ForeColor
        stCopyRow = -1
        DiffFlag = False

        LoadFlag = 2
    End Sub

    Private Sub btnCmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdCopy.Click
        Dim cnt As Integer
        Dim row As DataGridViewRow
        Dim rowIndex As Integer


        For Each row In grdRecvCmd.SelectedRows
            rowIndex = row.Index
        Next

        ' Only one source row at a time: the old one gets its colour back through the cancel
        ' handler first.
        If stCopyRow <> -1 Then
            btnCmdCancel_Click(sender, e)
        End If

        For cnt = 0 To (grdRecvCmd.ColumnCount - 1)
            grdRecvCmd.Rows(rowIndex).Cells(cnt).Style.ForeColor = Color.DodgerBlue
        Next

        stCopyRow = rowIndex
        DiffFlag = True
    End Sub

    Private Sub btnCmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdCancel.Click
        Dim cnt As Integer


        If stCopyRow = -1 Then Exit Sub


        For cnt = 0 To (grdRecvCmd.ColumnCount - 1)
            grdRecvCmd.Rows(stCopyRow).Cells(cnt).Style.ForeColor = stColor
        Next
        stCopyRow = -1
        DiffFlag = True
    End Sub

    Private Sub btnCmdPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdPaste.Click
        Dim cnt As Integer
        Dim row As Object
        Dim rowIndex As Integer
        Dim msgStr As String
        Dim postStr(3) As String


        If stCopyRow = -1 Then Exit Sub

        For Each row In grdRecvCmd.SelectedRows
            rowIndex = row.Index
        Next

        ' A target row with a memo needs confirmation before it is overwritten.
        If grdRecvCmd.Rows(rowIndex).Cells(1).Value <> "" Then
            If MsgBox("(" & My.Resources.STR_RECV_CMD & grdRecvCmd.Rows(rowIndex).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "") = MsgBoxResult.Cancel Then Exit Sub
        End If

        ' Copies columns 1 to ColumnCount-1 and keeps the slot number; with 3 columns, cnt 0 and 1
        ' copy cells 1 and 2.
        For cnt = 0 To (grdRecvCmd.ColumnCount - 2)
            grdRecvCmd.Rows(rowIndex).Cells(1 + cnt).Value = grdRecvCmd.Rows(stCopyRow).Cells(1 + cnt).Value
        Next
        ' The row is flagged before sending, so it stays flagged for SaveMe even if the reply
        ' below is empty.
        stDiffFlag(rowIndex) = True

        mCopyRecvCommand(stCopyRow, rowIndex)
        msgStr = mSetRecvCommandMessage(rowIndex)
        If msgStr = "" Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        Else
            DiffFlag = True
        End If

    End Sub

    Private Sub btnCmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdDelete.Click
        Dim rowIndex As Integer
        Dim msgStr As String


        For Each row As DataGridViewRow In grdRecvCmd.SelectedRows
            rowIndex = row.Index
        Next


        If MsgBox(My.Resources.STR110 & My.Resources.STR_RECV_CMD & " " & grdRecvCmd.Rows(rowIndex).Cells(0).Value & My.Resources.STR114 & " ?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Exit Sub
        End If


        ' Slot numbers are offset by 100 here: row index 2 sends "@DEC,103", then "@GRC,3". An
        ' empty reply to either message stops the delete before the table or the grid is cleared.
        msgStr = mSendMessage("@DEC," & 100 + (rowIndex + 1), True, 3, True)
        If msgStr = "" Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        msgStr = mSendMessage("@GRC," & (rowIndex + 1), True, 3, True)
        If msgStr = "" Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        stDiffFlag(rowIndex) = True

        ' Cleared only after both replies, so the grid and gRecvCmdTBL change together.
        gRecvCmdTBL(rowIndex).Clear()
        grdRecvCmd.Rows(rowIndex).Cells(1).Value = ""
        grdRecvCmd.Rows(rowIndex).Cells(2).Value = My.Resources.STR_EXEC


        MsgBox(My.Resources.STR_RECV_CMD & " " & grdRecvCmd.Rows(rowIndex).Cells(0).Value & My.Resources.STR112, MsgBoxStyle.Information)

        DiffFlag = True

    End Sub

    Private Sub grdRecvCmd_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdRecvCmd.CellDoubleClick
        btnCmdEdit.PerformClick()
    End Sub

    Private Sub キー項目コピーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        btnCmdCopy.PerformClick()
    End Sub

    Private Sub キー項目貼付ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        btnCmdPaste.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        btnCmdCancel.PerformClick()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除ToolStripMenuItem.Click
        btnCmdDelete.PerformClick()
    End Sub

    Private Sub 編集ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 編集ToolStripMenuItem.Click
        btnCmdEdit.PerformClick()
    End Sub

    Private Function SaveMe() As Boolean
        Dim cnt As Integer
        Dim msgStr As String
        Dim rtn As Boolean = False
        Dim fg As Boolean = False


        For cnt = 0 To 31
            If stDiffFlag(cnt) Then fg = True
        Next

        If fg Then
            For cnt = 0 To 31
                If stDiffFlag(cnt) Then
                    If Len(gRecvCmdTBL(cnt).memo) = 0 Then
                        msgStr = mSendMessage("@DEC," & 100 + (cnt + 1), True, 3, True)
                    Else
                        msgStr = mSetRecvCommandMessage(cnt)
                    End If
                    ' The flag is cleared only after a reply; an empty reply stops the save and returns False.
                    If msgStr = "" Then
                        MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                        Return False
                    End If
                    stDiffFlag(cnt) = False
                End If
            Next
        End If

        rtn = True
        DiffFlag = False

        Return rtn
    End Function


    ''' <summary>
    ''' The return value of SaveMe is not used.
    ''' </summary>
    Private Sub btnFApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ret As Boolean

        If LoadFlag <> 2 Then Exit Sub

        Ret = SaveMe()
    End Sub

    ''' <summary>
    ''' With no changes the form just closes. Otherwise STR013 is asked first, and Cancel keeps the
    ''' form open. The form closes only after a save that succeeds, so a failed send leaves it open.
    ''' </summary>
    Private Sub btnFOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ret As Boolean

        If LoadFlag <> 2 Then Exit Sub

        If DiffFlag Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        Else
            Me.Close()
            Exit Sub
        End If

        Ret = SaveMe()
        If Ret Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving, even when DiffFlag is set.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LoadFlag <> 2 Then Exit Sub

        Me.Close()
    End Sub
End Class
End Namespace
