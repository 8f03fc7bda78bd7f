' Checks an entered password: loading clears stSetPassWardFlag, and btnSet raises it and closes
' the form only when the text is numeric and equals stPassWard.
Namespace TELVATO
Public Class frmPassward
    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        ' Non-numeric text or a mismatch shows the error, refocuses the box and leaves the flag
        ' False.
        If IsNumeric(txPasswardNew.Text) = False Or stPassWard <> txPasswardNew.Text Then
            MsgBox(My.Resources.STR043, MsgBoxStyle.Critical)
            txPasswardNew.Select()
            Exit Sub
        End If
        stSetPassWardFlag = True
        Me.Close()
    End Sub

    Private Sub frmPassward_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        stSetPassWardFlag = False
    End Sub

    Private Sub txPasswardNew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPasswardNew.KeyPress
        ' Enter only moves focus to btnSet and does not run the check itself.
        If e.KeyChar = vbCr Then
            Me.btnSet.Select()
        End If
    End Sub
End Class
End Namespace
