' Sizes this front panel to the first output's aspect ratio and copies that output's background
' color onto a given panel.
Namespace TordaFen
Public Class CombinationVideoFrontPanel
    'Parameters
    Private Property WindowPictureBoxes As WindowPictureBoxGroup
    'Functions
    Private Sub CombinationVideoFrontPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub ChangeSizeFromAspect()
        ' With a width of 640 and a resolution of 1920 by 1080, the height becomes 640 × 1080 /
        ' 1920 = 360.
        Me.Height = Me.Width * Output(0).CalcResolution.V / Output(0).CalcResolution.H
    End Sub
    Public Sub SetPanelBackColor(pPanel As Panel)
        pPanel.BackColor = ColorTranslator.FromOle(RGB(Output(0).BackColor.Red, Output(0).BackColor.Green, Output(0).BackColor.Blue))
    End Sub
End Class
End Namespace
