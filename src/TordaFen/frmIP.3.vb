Namespace TordaFen
Partial Class frmIP
    Inherits System.Windows.Forms.Form

End Class
End Namespace
