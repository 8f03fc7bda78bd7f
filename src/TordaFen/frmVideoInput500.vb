' Declares the controls of a Windows Forms form as fields of a designer-generated partial class,
' together with a few private values for sizes, messages and aspect strings. The declared controls
' are numeric up-down boxes, combo boxes, radio buttons, buttons, labels, panels, group boxes and
' a tab page. All of them are created and laid out by the designer's initialization code in the
' other part of this partial class. Because every control is WithEvents, event handlers can attach
' with Handles clauses instead of AddHandler calls.
Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVideoInput500
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets other code in the same assembly read and set these controls directly, not
    ''' only this form. Each field stays Nothing until the designer's initialization code creates
    ''' the control.
    ''' </summary>
    Friend WithEvents numContBlue2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContGreen2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHue2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents numContRed2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck3 As System.Windows.Forms.Label
    Friend WithEvents btnTiming3 As System.Windows.Forms.Button
    Friend WithEvents grpDegital3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff3 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numCount3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grpDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents numBright3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSetup3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents NumSat3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents NumContBlue3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumContGreen3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHue3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents numOut2In3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents numOut2In2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents numOut2In1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMaskTime22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents numMaskTime11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents numMaskTime21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label

    ''' <summary>
    ''' This Integer field starts at 0 when the form object is constructed, and nothing on this line
    ''' sets it.
    ''' </summary>
    Private LoadFlag As Integer

    ''' <summary>
    ''' One size per output, as Output holds.
    ''' </summary>
    Private stH(31) As Integer
    ''' <summary>
    ''' A VB array declared with upper bound 31 holds 32 elements, indices 0 through 31, so stV
    ''' matches stH in size. All of its elements start at 0.
    ''' </summary>
    Private stV(31) As Integer
    ''' <summary>
    ''' Dim at class level declares a Private field. Both message strings are Nothing, not empty,
    ''' until something assigns them.
    ''' </summary>
    Dim rMsg As String
    Dim wMsg As String

    ''' <summary>
    ''' The array is declared without bounds, so it is Nothing until an array is assigned to it.
    ''' Code must check for Nothing before indexing it or reading its Length.
    ''' </summary>
    Public stAspectString() As String

    ''' <summary>
    ''' A ReadOnly field can be assigned only in its declaration or in a constructor. With no
    ''' initializer here, it stays 0.0 unless a constructor of this class sets it.
    ''' </summary>
    Private ReadOnly SwitchingPriorityFormatChangeVersion As Double
End Class
End Namespace
