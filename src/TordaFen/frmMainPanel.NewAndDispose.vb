Imports System.IO.Ports
Imports System.Convert
Imports System.ComponentModel
Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally ensures the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Bound 63 gives 64 flags, indices 0 to 63.
    ''' </summary>
    Dim wDisplayOutputFlag(63) As Boolean
    Dim stGSSCntInput As Integer = 0
    Dim stGSSCntOutput As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
