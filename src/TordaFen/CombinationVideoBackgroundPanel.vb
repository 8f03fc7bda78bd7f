' Background panel that paints in a stored color and can copy the first output's background color
' onto a given panel.
Namespace TordaFen
Public Class CombinationVideoBackgroundPanel
    Property BackgroundColor As Color
    Private Property WIndowPictureBoxes As WindowPictureBoxGroup
    Private Sub CombinationVideoBackgroundPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub pnlBG_Paint(sender As Object, e As PaintEventArgs) Handles pnlBG.Paint
        Me.pnlBG.BackColor = BackgroundColor
    End Sub
    Public Sub SetPanelBackColor(pPanel As Panel)
        ' RGB packs the three channels into an OLE color value, which FromOle turns back into a
        ' Color; for example, 255, 0, 0 gives pure red.
        pPanel.BackColor = ColorTranslator.FromOle(RGB(Output(0).BackColor.Red, Output(0).BackColor.Green, Output(0).BackColor.Blue))
    End Sub
End Class
End Namespace
