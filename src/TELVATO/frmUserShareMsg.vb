' A modal prompt that records the user's choice in the globals gShareNo (0 when optRead is
' checked, otherwise 1) and gShareFlag. Load resets both, so Cancel leaves gShareFlag False.
Namespace TELVATO
Public Class frmUserShareMsg

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        gShareNo = IIf(optRead.Checked = True, 0, 1)
        gShareFlag = True
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmShareMsg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        gShareFlag = False
        gShareNo = 0
    End Sub

End Class
End Namespace
