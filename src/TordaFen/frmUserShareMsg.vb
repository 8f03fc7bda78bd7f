' Modal dialog that returns the user's share choice through globals. Load resets gShareFlag to
' False and gShareNo to 0, so a cancel leaves gShareFlag False.
Namespace TordaFen
Public Class frmUserShareMsg

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' 0 when optRead is checked, otherwise 1.
        gShareNo = IIf(optRead.Checked, 0, 1)
        gShareFlag = True
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmUserShareMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gShareFlag = False
        gShareNo = 0

        Me.Text = My.Resources.STR195

    End Sub

End Class
End Namespace
