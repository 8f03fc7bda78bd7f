' Holds the form's integer working arrays, a reset flag and a reusable event handler, and frees
' designer components when the form is disposed.
Imports System.Globalization.CultureInfo

Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private wIP() As Integer = New Integer(4) {}
    ''' <summary>
    ''' Like its neighbours, this array has upper bound 4, so it has five elements, indexed 0 to 4.
    ''' </summary>
    Private wSub() As Integer = New Integer(4) {}
    Private wGwa() As Integer = New Integer(4) {}
    Private wIPOpt() As Integer = New Integer(4) {}
    Private wSubOpt() As Integer = New Integer(4) {}
    Private wGwaOpt() As Integer = New Integer(4) {}

    Private stResetFlag As Boolean = False
    Private EqualizeDisplayToIN6ControlsEventHandler As EventHandler = New EventHandler(AddressOf EqualizeDisplayToIN6Controls)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not from the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block ensures the base form is disposed even if component disposal
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
