Namespace TordaFen
Partial Public Class frmVideoInput500
    Inherits System.Windows.Forms.Form

End Class
End Namespace
