' Declares the controls and form-level fields of a Windows Forms dialog whose code is generated by
' the designer. The controls are numeric up-down boxes for picture settings such as hue,
' per-channel contrast, sharpness, brightness, setup and saturation, arranged with labels, group
' boxes, panels and a tab control. Option Explicit On makes every variable need a declaration, so
' a mistyped one of these many numbered control names is a compile error rather than a new
' implicit variable.
Option Explicit On
Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmVideoInput700
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls, and assigning a new
    ''' instance to a field moves those handlers to it automatically.
    ''' </summary>
    Friend WithEvents numHue4 As NumericUpDown
    Friend WithEvents Label20 As Label
    Friend WithEvents numContRed4 As NumericUpDown
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents numSharpness5 As NumericUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents numBright5 As NumericUpDown
    Friend WithEvents numSetup5 As NumericUpDown
    Friend WithEvents Label47 As Label
    Friend WithEvents numSat5 As NumericUpDown
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents numContBlue5 As NumericUpDown
    Friend WithEvents numContGreen5 As NumericUpDown
    Friend WithEvents numHue5 As NumericUpDown
    Friend WithEvents Label53 As Label
    Friend WithEvents numContRed5 As NumericUpDown
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents numSharpness6 As NumericUpDown
    Friend WithEvents Label56 As Label
    Friend WithEvents numSharpness7 As NumericUpDown
    Friend WithEvents Label57 As Label
    Friend WithEvents TabAutoSwitching As TabControl
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents Label58 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label59 As Label
    ''' <summary>
    ''' Each of numOut1In5 to numOut1In7 has its own panel and label.
    ''' </summary>
    Friend WithEvents numOut1In7 As NumericUpDown
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label60 As Label
    Friend WithEvents numOut1In6 As NumericUpDown
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label61 As Label
    Friend WithEvents numOut1In5 As NumericUpDown
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Label62 As Label
    Friend WithEvents Label80 As Label

    ''' <summary>
    ''' As an Integer field, LoadFlag starts at 0 when the form is constructed.
    ''' </summary>
    Dim LoadFlag As Integer


    ''' <summary>
    ''' stH and stV hold one size per output, as Output does.
    ''' </summary>
    Dim stH(31) As Integer
    ''' <summary>
    ''' Both arrays are declared with upper bound 31, so each holds 32 elements at indices 0 through
    ''' 31, and index 32 throws IndexOutOfRangeException.
    ''' </summary>
    Dim stV(31) As Integer
    ''' <summary>
    ''' Both message strings start as Nothing until assigned.
    ''' </summary>
    Dim rMsg As String
    Dim wMsg As String


    ''' <summary>
    ''' This array has no size, so it is Nothing until assigned, and indexing it or reading Length
    ''' before then throws NullReferenceException.
    ''' </summary>
    Public stAspectString() As String


    ' NEWプロトコル ※2020/04/30搬入分より
    Private ReadOnly SwitchingPriorityFormatChangeVersion As Double

End Class
End Namespace
