' Declares the controls and form-level state for a Windows Forms dialog. Input channels 6, 7 and 8
' each get on/off radio buttons, a NumericUpDown count, two combo boxes plus a sync combo, and
' panels and group boxes. Because the controls are declared WithEvents, Handles clauses in this
' partial class can bind to their events.
Imports TELVATO.CommonConst
Imports TELVATO.ComFunc

Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVideoInput
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each channel's controls share one numeric suffix, so a change to channel 6 must be repeated
    ''' for channels 7 and 8 to keep them alike.
    ''' </summary>
    Friend WithEvents optOff6 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents numCount6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlDegitalN holds the sync combo and check label for channel N; the group box grpDegitalN
    ''' holds its other two combo boxes.
    ''' </summary>
    Friend WithEvents pnlDegital7 As System.Windows.Forms.Panel
    Friend WithEvents cmbSyncOff7_2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck7 As System.Windows.Forms.Label
    Friend WithEvents grpDegital7 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff7 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numCount7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pnlDegital8 As System.Windows.Forms.Panel
    Friend WithEvents cmbSyncOff8_2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck8 As System.Windows.Forms.Label
    Friend WithEvents grpDegital8 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff8 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents numCount8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' The names end in 2 to set them apart from the pnlAnalog6 to pnlAnalog8 fields below, which
    ''' are GroupBox controls despite the pnl prefix.
    ''' </summary>
    Friend WithEvents pnlAnalog62 As System.Windows.Forms.Panel
    Friend WithEvents pnlAnalog72 As System.Windows.Forms.Panel
    Friend WithEvents pnlAnalog82 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital2 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital3 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlAnalog7 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlAnalog8 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlAnalog6 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' As an Integer field it starts at 0 each time the form is created.
    ''' </summary>
    Private LoadFlag As Integer

    ' バー表示用データ用
    Private stH() As Integer
    ''' <summary>
    ''' Both arrays are Nothing until sized with ReDim, so any indexing must come after allocation.
    ''' </summary>
    Private stV() As Integer


    ' 通信メッセージ
    Private rMsg As String
    ''' <summary>
    ''' Both strings start as Nothing, not an empty string.
    ''' </summary>
    Private wMsg As String
    ''' <summary>
    ''' Public, so code outside the form can read or replace this array; it is Nothing until
    ''' assigned.
    ''' </summary>
    Public stAspectString() As String
End Class
End Namespace
