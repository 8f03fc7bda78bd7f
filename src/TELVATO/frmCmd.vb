' Declares the fields of the partial Windows Forms class frmCmd: WithEvents control references
' plus private state used by its event code. The controls are 24 text boxes numbered 2 to 25, four
' port check boxes, and four panel, label and combo box sets with suffixes 1B to 4B. Named integer
' constants select slots in the size, location and state arrays, so code indexes those arrays by
' name.
Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCmd
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class attach to these controls'
    ''' events.
    ''' </summary>
    Friend WithEvents lblAscii25 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii24 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii23 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii22 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii21 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii20 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii19 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii18 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii17 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii16 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii15 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii14 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii13 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii12 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii11 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii10 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii9 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii8 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii7 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii6 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii5 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii4 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii3 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii2 As System.Windows.Forms.TextBox
    Friend WithEvents chkPort18 As CheckBox
    Friend WithEvents chkPort17 As CheckBox
    Friend WithEvents chkPort16 As CheckBox
    Friend WithEvents chkPort15 As CheckBox
    ''' <summary>
    ''' Each panel is paired with the label and combo box declared just after it, sharing its
    ''' suffix.
    ''' </summary>
    Friend WithEvents grpOut4B As Panel
    Friend WithEvents Label20 As Label
    Friend WithEvents cmbCEC4B As ComboBox
    Friend WithEvents grpOut3B As Panel
    Friend WithEvents Label21 As Label
    Friend WithEvents cmbCEC3B As ComboBox
    Friend WithEvents grpOut2B As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents cmbCEC2B As ComboBox
    Friend WithEvents grpOut1B As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents cmbCEC1B As ComboBox

    Private LoadFlag As Integer

    Private DiffFlag As Boolean
    Private previousValue As String

    ''' <summary>
    ''' Holds Nothing until it is assigned, so code reading it must allow for no active control.
    ''' </summary>
    Private stActiveControl As TextBox
    Private stSelectedIndex As Integer
    ''' <summary>
    ''' These three Color fields start as Color.Empty until assigned.
    ''' </summary>
    Private stPortSelectColor As System.Drawing.Color
    Private stPortPJLinkColor As System.Drawing.Color
    Private stPortNormalColor As System.Drawing.Color

    Private stPJLinkDataFlag As Boolean

    'フォームのSize(Height) 
    Private Const FORM_SIZE_MAX As Integer = 6

    ''' <summary>
    ''' The six values 0 to 5 match FORM_SIZE_MAX of 6, so a six-element stSize array has one slot
    ''' per constant.
    ''' </summary>
    Private Const SIZE_NONE As Integer = 0
    Private Const SIZE_HEX As Integer = 1
    Private Const SIZE_PJLINK As Integer = 2
    Private Const SIZE_CONTACT As Integer = 3
    Private Const SIZE_CEC As Integer = 4
    Private Const SIZE_KEYBOAD As Integer = 5
    ''' <summary>
    ''' Stays Nothing until it is allocated, so indexing it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private stSize() As System.Drawing.Size

    ''' <summary>
    ''' The four values 0 to 3 name the off, on, toggle and none positions.
    ''' </summary>
    Private Const OFF_INDEX = 0
    Private Const ON_INDEX = 1
    Private Const TOGGLE_INDEX = 2
    Private Const NONE_INDEX = 3

    'コントロールの座標 
    Private stRecvCmdLocation() As System.Drawing.Point

    ''' <summary>
    ''' Indexes 0 and 1 require stRecvCmdLocation to hold at least two points.
    ''' </summary>
    Private Const LOCATION_RECV_HEX As Integer = 0
    Private Const LOCATION_RECV_PJLINK As Integer = 1

    ''' <summary>
    ''' Both arrays are Nothing until created.
    ''' </summary>
    Private stlblControl As Label()
    Private wDisplayFlag As Boolean()
    Private stPoint As Point
End Class
End Namespace
