Namespace TELVATO
Partial Public Class frmName
    Inherits System.Windows.Forms.Form

End Class
End Namespace
