' Partial WinForms form class that declares its controls and a few state fields. Display settings
' 6, 7 and 8 each get a GroupBox, three radio buttons (time, none, blink), a label and a
' NumericUpDown for the time value. Only the blink option of setting 5 is declared here.
Namespace TordaFen
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCmdTally
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents optDisplayBlink5 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents numDisplayTime6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone6 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayBlink6 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents numDisplayTime7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone7 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayBlink7 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents numDisplayTime8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone8 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayBlink8 As System.Windows.Forms.RadioButton

    Dim LoadFlag As Integer
    Dim DiffFlag As Boolean
    '---表示の開始Noと終了No---
    Dim wDisplayPosition(7) As Integer
    ''' <summary>
    ''' Not declared WithEvents, so Handles clauses cannot bind to this tab control's events.
    ''' </summary>
    Private TabEx32 As TabControl
End Class
End Namespace
