' Builds the form through designer-generated setup and disposes its components before the base
' form, while holding integer arrays and a flag as per-form state.
Namespace TELVATO
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private wIP(4) As Integer
    ''' <summary>
    ''' As with wIP, each array declared with bound 4 holds five elements, indexed 0 through 4.
    ''' </summary>
    Private wSub(4) As Integer
    Private wGwa(4) As Integer
    Private wIPOpt(4) As Integer
    Private wSubOpt(4) As Integer
    Private wGwaOpt(4) As Integer
    Private stResetFlag As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed if freeing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
