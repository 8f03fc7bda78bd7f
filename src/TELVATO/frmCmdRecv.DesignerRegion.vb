Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Namespace TELVATO
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region 
End Class
End Namespace
