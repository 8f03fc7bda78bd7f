' Shows and edits the background colour of one video output, selected by the one-based
' OutputNumber. UpdateDisplay copies the stored colour into the swatch. The button opens a colour
' dialog, then sends the chosen colour as a command.
Namespace TordaFen
Public Class BackgroundColorPanel
    Public Event BackgroundColorChanged(sender As Object, e As System.EventArgs)
    Public Property OutputNumber As Integer = 1

    Public Sub UpdateDisplay()
        Me.picBackColor1.BackColor = Color.FromArgb(Output(Me.OutputNumber - 1).BackColor.Red, Output(Me.OutputNumber - 1).BackColor.Green, Output(Me.OutputNumber - 1).BackColor.Blue)
    End Sub

    Private Sub BackgroundColorPanel_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub btnBackColor1_Click(sender As Object, e As EventArgs) Handles btnBackColor1.Click
        SetBackColor()
    End Sub

    Private Sub SetBackColor()
        Me.ColorDialog1.Color = Me.picBackColor1.BackColor
        If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.picBackColor1.BackColor = Me.ColorDialog1.Color

            ' For output 2 and pure red the command is "@SBC,2,255,0,0"; the event is raised only
            ' when the reply is non-empty, though the swatch already shows the new colour.
            If mSendMessage("@SBC," & Me.OutputNumber & "," & Me.picBackColor1.BackColor.R & "," & Me.picBackColor1.BackColor.G & "," & Me.picBackColor1.BackColor.B, True, 3, True, True) <> "" Then
                RaiseEvent BackgroundColorChanged(Me, New System.EventArgs())
            End If
        End If
    End Sub


End Class
End Namespace
