' Declares the controls of a Windows Forms window and a few private working fields, as one part of
' the frmBmp partial class. Each control is a Friend WithEvents field, so other code in the
' assembly can reach it, and handlers with Handles clauses bind whenever the field is assigned.
' None of the fields is set here.
Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpOut2 As GroupBox
    Friend WithEvents cmbO2I9 As ComboBox
    Friend WithEvents cmbO2I8 As ComboBox
    Friend WithEvents cmbO2I7 As ComboBox
    Friend WithEvents cmbO2I6 As ComboBox
    Friend WithEvents cmbO2I5 As ComboBox
    Friend WithEvents cmbO2I4 As ComboBox
    Friend WithEvents cmbO2I3 As ComboBox
    Friend WithEvents cmbO2I2 As ComboBox
    Friend WithEvents cmbO2I1 As ComboBox
    ''' <summary>
    ''' Despite its prefix, numBitmapNo1 is declared as a ComboBox, so code reads it through
    ''' ComboBox members such as SelectedIndex or Text.
    ''' </summary>
    Friend WithEvents numBitmapNo1 As ComboBox
    ''' <summary>
    ''' grpBackColor is a Panel, not a GroupBox like grpOut2.
    ''' </summary>
    Friend WithEvents grpBackColor As Panel
    Friend WithEvents pnlPower As Panel
    Friend WithEvents pnlChannel As Panel
    Friend WithEvents picBlockImage As PictureBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    ''' <summary>
    ''' The lblbyteUsedSecterSize and lblbyteSecterSize labels form two parallel sets, each numbered
    ''' 1 to 4.
    ''' </summary>
    Friend WithEvents lblbyteUsedSecterSize4 As Label
    Friend WithEvents lblbyteUsedSecterSize3 As Label
    Friend WithEvents lblbyteUsedSecterSize2 As Label
    Friend WithEvents lblbyteUsedSecterSize1 As Label
    Friend WithEvents lblbyteSecterSize4 As Label
    Friend WithEvents lblbyteSecterSize3 As Label
    Friend WithEvents lblbyteSecterSize2 As Label
    Friend WithEvents lblbyteSecterSize1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents lblDebug As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents btnOutputChannelSwitching As Button
    ''' <summary>
    ''' Power-on combo boxes 5 to 8 each pair with a label of the same number.
    ''' </summary>
    Friend WithEvents cmbPowerOnBitmap8 As ComboBox
    Friend WithEvents lblPowerOnBitmap8 As Label
    Friend WithEvents cmbPowerOnBitmap7 As ComboBox
    Friend WithEvents lblPowerOnBitmap7 As Label
    Friend WithEvents cmbPowerOnBitmap6 As ComboBox
    Friend WithEvents lblPowerOnBitmap6 As Label
    Friend WithEvents cmbPowerOnBitmap5 As ComboBox
    Friend WithEvents lblPowerOnBitmap5 As Label
    Friend WithEvents lblpinPAspect As Label
    Friend WithEvents cmbPinPAspect As ComboBox

    ''' <summary>
    ''' These strings, like MyFileName, start as Nothing rather than an empty string until assigned.
    ''' </summary>
    Private rMsg As String
    Private wMsg As String
    ''' <summary>
    ''' Integer fields start at 0 before any assignment. Code that tests LoadFlag, sectorRowHeight or
    ''' _OutputChannelSwitchingStatus before it is set therefore sees 0.
    ''' </summary>
    Private LoadFlag As Integer
    Private MyFileName As String
    ''' <summary>
    ''' Size is a structure, so wpicSize starts with width 0 and height 0 instead of Nothing.
    ''' </summary>
    Private wpicSize As System.Drawing.Size
    Private wBitmapCount As Integer
    Private sectorRowHeight As Integer

End Class
End Namespace
