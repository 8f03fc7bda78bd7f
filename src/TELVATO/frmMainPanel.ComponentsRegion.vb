Namespace TELVATO
Partial Public Class frmMainPanel


    Inherits Form

#Region "COMPONENTS DECLARACION"

#End Region

End Class
End Namespace
