Namespace TordaFen
''' <summary>
''' Grid of the video outputs of frmVideoOutputEX32; PanelDataGridInput is its input twin.
''' </summary>
Public Class PanelDataGridOutput
    Inherits UserControl

    Public Event NotificationEvent As EventHandler

    Public Property DisplayMode As DisplayModeOutput

End Class
End Namespace
