Namespace TordaFen
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' VB bounds are upper indexes, so this holds 32 by 32 selectors, 0 to 31 each way.
    ''' </summary>
    Dim wCombobox(31, 31) As ComboBox  'holds the  output channel switching status
    Dim wBitmapNo(4) As Integer
    Dim wBitmapNo2(4) As Integer
    Dim wCmboboxPower(31) As ComboBox  'the Power for Bitmapping

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is always released, even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
