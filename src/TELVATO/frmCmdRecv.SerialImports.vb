Imports System
Imports System.IO.Ports

Namespace TELVATO
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

End Class
End Namespace
