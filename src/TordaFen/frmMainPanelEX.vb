' Declares the main panel form as a Windows Forms form, with handlers bound through Handles
' clauses to its output track bars, mute picture and button, labels, audio panel paint and connect
' menu item; each handler body is empty, so these events take no action here.
Namespace TordaFen
Partial Public Class frmMainPanelEX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handler has no Handles clause, so it runs on form load only if it is attached some
    ''' other way.
    ''' </summary>
    Private Sub frmMainPanelEX_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub trkBarOut3_Scroll(sender As Object, e As EventArgs) Handles trkBarOut3.Scroll

    End Sub

    Private Sub ToolStripMenuConnect_Click(sender As Object, e As EventArgs) Handles ToolStripMenuConnect.Click

    End Sub

    Private Sub trkBarOut1_Scroll(sender As Object, e As EventArgs) Handles trkBarOut1.Scroll

    End Sub

    Private Sub lblNameOut1_Click(sender As Object, e As EventArgs) Handles lblNameOut1.Click

    End Sub

    Private Sub PnlAudio1_Paint(sender As Object, e As PaintEventArgs) Handles PnlAudio1.Paint

    End Sub

    Private Sub lblOut1_Click(sender As Object, e As EventArgs) Handles lblOut1.Click

    End Sub

    Private Sub picMute1_Click(sender As Object, e As EventArgs) Handles picMute1.Click

    End Sub

    Private Sub btnMute1_Click(sender As Object, e As EventArgs) Handles btnMute1.Click

    End Sub

    ''' <summary>
    ''' ValueChanged fires on every change to the track bar value, including changes made from code,
    ''' while the Scroll handler above fires only when the user moves the thumb.
    ''' </summary>
    Private Sub trkBarOut1_ValueChanged(sender As Object, e As EventArgs) Handles trkBarOut1.ValueChanged

    End Sub

End Class
End Namespace
