Namespace TordaFen
Partial Class frmMainPanelEX
    Inherits System.Windows.Forms.Form

End Class
End Namespace
