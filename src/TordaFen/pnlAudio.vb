' Contains two event routines with empty bodies, a load routine and Panel1's Paint handler.
Namespace TordaFen
Public Class pnlAudio

    Private Sub pnlAudio_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

End Class
End Namespace
