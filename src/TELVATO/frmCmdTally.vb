' Declares part of a Windows Forms form whose constructor builds its controls through
' InitializeComponent, releases its component container on disposal, and holds a few tab,
' radio-button and label controls plus load, change and display-position state.
Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCmdTally
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class dispose run even if releasing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents optSetTallyH As System.Windows.Forms.RadioButton
    Friend WithEvents TallyI As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox39 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeTallyI As System.Windows.Forms.RadioButton
    Friend WithEvents optSetTallyI As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label

#Region "グローバル変数定義"

    Private LoadFlag As Integer      'True=起動中　False=起動済
    Private DiffFlag As Boolean        'False:変更無し　True：変更有り

    ''' <summary>
    ''' Declared with upper bound 3, so it holds four elements, indices 0 through 3.
    ''' </summary>
    Private wDisplayPosition(3) As Integer

#End Region

End Class
End Namespace
