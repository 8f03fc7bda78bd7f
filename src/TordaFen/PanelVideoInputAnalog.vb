' Puts the embedded input-setting panel into analog mode when the panel loads.
Namespace TordaFen
Public Class PanelVideoInputAnalog

    Private Sub PanelVideoInputAnalog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PanelInputSetting21.ChangeDigitalMode(False)
    End Sub

End Class
End Namespace
