Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

End Class
End Namespace
