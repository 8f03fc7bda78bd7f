' Declares part of a designer-generated Windows Forms form: the control fields the designer
' creates and wires, plus a few form-level variables shared by the rest of the class. Every
' control is declared Friend WithEvents, so event handlers elsewhere in the class that use Handles
' clauses stay attached when a control instance is assigned or replaced. The plain Dim fields are
' private to the class and start at their type defaults, so code reading them must cope with 0 or
' Nothing before any assignment.
Option Explicit On
Imports System
Imports System.Runtime.CompilerServices
Imports System.Threading.Thread

Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Control names carry an output suffix such as 3, 4, 1B or 2B. Renaming one in the designer
    ''' changes the field name, so any Handles clause or code that refers to it must change with it.
    ''' </summary>
    Friend WithEvents GroupBox26 As GroupBox
    Friend WithEvents NumPosH3 As NumericUpDown
    Friend WithEvents Label39 As Label
    Friend WithEvents NumPosV3 As NumericUpDown
    Friend WithEvents Label40 As Label
    Friend WithEvents GroupBox27 As GroupBox
    Friend WithEvents NumSizeV3 As NumericUpDown
    Friend WithEvents NumSizeH3 As NumericUpDown
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents cmbResolution3 As ComboBox
    Friend WithEvents Label44 As Label
    Friend WithEvents cmbMonitorAspect3 As ComboBox
    Friend WithEvents lblResolution3 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents GroupBox28 As GroupBox
    Friend WithEvents btnBackColor3 As Button
    Friend WithEvents picBackColor3 As PictureBox
    Friend WithEvents TabTimingOut4 As TabPage
    Friend WithEvents GroupBox29 As GroupBox
    Friend WithEvents cmbScroll4 As ComboBox
    Friend WithEvents Label47 As Label
    Friend WithEvents cmbTestPattern4 As ComboBox
    Friend WithEvents GroupBox32 As GroupBox
    Friend WithEvents btnAuto4 As Button
    Friend WithEvents GroupBox33 As GroupBox
    Friend WithEvents NumMaskTop4 As NumericUpDown
    Friend WithEvents Label48 As Label
    Friend WithEvents NumMaskBottom4 As NumericUpDown
    Friend WithEvents Label50 As Label
    Friend WithEvents NumMaskLeft4 As NumericUpDown
    Friend WithEvents NumMaskRight4 As NumericUpDown
    Friend WithEvents Label104 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents GroupBox34 As GroupBox
    Friend WithEvents NumPosH4 As NumericUpDown
    Friend WithEvents Label106 As Label
    Friend WithEvents NumPosV4 As NumericUpDown
    Friend WithEvents Label107 As Label
    Friend WithEvents lblHDCP8 As Label
    Friend WithEvents GroupBox93 As GroupBox
    Friend WithEvents GroupBox92 As GroupBox
    Friend WithEvents GroupBox95 As GroupBox
    Friend WithEvents GroupBox94 As GroupBox
    Friend WithEvents GroupBox97 As GroupBox
    Friend WithEvents GroupBox96 As GroupBox
    Friend WithEvents GroupBox99 As GroupBox
    Friend WithEvents GroupBox98 As GroupBox
    Friend WithEvents GroupBox101 As GroupBox
    Friend WithEvents GroupBox100 As GroupBox
    Friend WithEvents GroupBox103 As GroupBox
    Friend WithEvents GroupBox102 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label248 As Label
    Friend WithEvents Label249 As Label
    Friend WithEvents Label250 As Label
    Friend WithEvents Label252 As Label
    Friend WithEvents Label253 As Label
    Friend WithEvents Label256 As Label
    Friend WithEvents Label258 As Label
    Friend WithEvents cmbHDBaseTLongReachMode1B As ComboBox
    Friend WithEvents lblHDBaseTLongReachMode1B As Label
    Friend WithEvents cmbHDBaseTLongReachMode2B As ComboBox
    Friend WithEvents lblHDBaseTLongReachMode2B As Label
    Friend WithEvents lblOutputGamma1 As Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so storing a gamma reading in a Single or Integer field
    ''' goes through a conversion.
    ''' </summary>
    Friend WithEvents numOutputGamma1 As NumericUpDown
    Friend WithEvents lblOutputGamma2 As Label
    Friend WithEvents numOutputGamma2 As NumericUpDown
    Friend WithEvents lblOutputGamma3 As Label
    Friend WithEvents numOutputGamma3 As NumericUpDown
    Friend WithEvents lblOutputGamma4 As Label
    Friend WithEvents numOutputGamma4 As NumericUpDown

    ''' <summary>
    ''' LoadFlag is an Integer field, so it is 0 each time a new form object is created.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' wMsg and rMsg start as Nothing, not an empty string, until they are assigned.
    ''' </summary>
    Dim wMsg As String
    Dim rMsg As String
    ''' <summary>
    ''' previousValue is a Single and starts at 0.
    ''' </summary>
    Dim previousValue As Single
    ''' <summary>
    ''' stAspactString is declared without bounds, so it stays Nothing until it is assigned or
    ''' ReDim'd, and indexing it before then throws NullReferenceException.
    ''' </summary>
    Dim stAspactString() As String
    ''' <summary>
    ''' wResolution holds 51 codes (GetResolutionCmbIndex reads 0 to 50). Its elements start at 0,
    ''' which cannot be told apart from a stored 0.
    ''' </summary>
    Dim wResolution(50) As Integer
End Class
End Namespace
