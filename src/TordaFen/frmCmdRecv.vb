' Declares the controls and private state of a Windows form as one part of a designer-generated
' partial class: buttons, labels, text boxes and a group box, plus fields for an active text box,
' a point array, flags and a fixed-size label array. Each field is per instance, so every part of
' the partial class shares them, and Option Explicit On makes any undeclared variable a compile
' error.
Option Explicit On
Imports System.Data.OleDb

Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' As WithEvents fields, any handler with a Handles clause on them is attached when the field
    ''' is assigned and moved to the new control when the field is reassigned.
    ''' </summary>
    Friend WithEvents btnKey2 As Button
    Friend WithEvents btnKey14 As Button
    Friend WithEvents btnKey44 As Button
    Friend WithEvents btnKey50 As Button
    Friend WithEvents btnKey3 As Button
    Friend WithEvents btnKey13 As Button
    Friend WithEvents btnKey43 As Button
    Friend WithEvents btnKey48 As Button
    Friend WithEvents btnKey4 As Button
    Friend WithEvents btnKey22 As Button
    Friend WithEvents btnKey42 As Button
    Friend WithEvents btnKey39 As Button
    Friend WithEvents btnKey5 As Button
    Friend WithEvents btnKey24 As Button
    Friend WithEvents btnKey41 As Button
    Friend WithEvents btnKey40 As Button
    Friend WithEvents btnKey11 As Button
    ''' <summary>
    ''' Despite its prefix this is a GroupBox, a captioned container, so controls placed in it move
    ''' and hide with it.
    ''' </summary>
    Friend WithEvents pnlAscii As GroupBox
    Friend WithEvents Label96 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents btnAscii128 As Button
    Friend WithEvents btnAscii127 As Button
    Friend WithEvents btnAscii126 As Button
    Friend WithEvents btnAscii125 As Button
    Friend WithEvents btnAscii124 As Button
    Friend WithEvents btnAscii123 As Button
    Friend WithEvents btnAscii122 As Button
    Friend WithEvents btnAscii121 As Button
    Friend WithEvents btnAscii120 As Button
    Friend WithEvents btnAscii119 As Button
    Friend WithEvents btnAscii118 As Button
    Friend WithEvents btnAscii117 As Button
    Friend WithEvents btnAscii116 As Button
    Friend WithEvents btnAscii115 As Button
    Friend WithEvents btnAscii114 As Button
    ''' <summary>
    ''' These are TextBox fields despite the lbl prefix, so they accept typing and raise text-change
    ''' events, unlike the Label fields above.
    ''' </summary>
    Friend WithEvents lblMask18 As TextBox
    Friend WithEvents lblMask17 As TextBox
    Friend WithEvents lblMask16 As TextBox
    Friend WithEvents lblMask15 As TextBox
    Friend WithEvents lblMask14 As TextBox
    Friend WithEvents lblMask13 As TextBox
    Friend WithEvents lblMask12 As TextBox
    Friend WithEvents lblMask11 As TextBox
    Friend WithEvents lblMask10 As TextBox
    Friend WithEvents lblMask9 As TextBox
    Friend WithEvents lblMask8 As TextBox
    Friend WithEvents lblMask7 As TextBox
    Friend WithEvents lblMask6 As TextBox
    Friend WithEvents lblMask5 As TextBox
    Friend WithEvents lblMask4 As TextBox
    Friend WithEvents lblMask3 As TextBox
    Friend WithEvents lblMask2 As TextBox
    Friend WithEvents lblMask1 As TextBox
    Friend WithEvents Label122 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblBB2 As Label
    Friend WithEvents lblBB1 As Label
    Friend WithEvents lblASCBB1 As Label
    Friend WithEvents lblASCBB2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label

#Region "Private Variable"
    ''' <summary>
    ''' Starts as Nothing, not an empty string, until code assigns it.
    ''' </summary>
    Private previousValue As String

    Private stActiveControl As TextBox          'アクティブなコントロール
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until ReDim or an assignment gives it
    ''' elements; indexing it earlier throws a NullReferenceException.
    ''' </summary>
    Private stLocation() As Point               'テンキー用配列
    Private Const SETBUTTON_MIN As Integer = 0  'スライドバーの最小値
    Private Const SETBUTTON_MAX As Integer = 1  'スライドバーの最大値
    ''' <summary>
    ''' Starts at 0 for each new form instance, and DiffFlag below starts as False.
    ''' </summary>
    Private LoadFlag As Integer
    Private DiffFlag As Boolean                 'ボタン押した→移動した・押してない判定
    Private stMaskEditFlag As Boolean

#End Region

#Region "Label Array"
    ''' <summary>
    ''' In Visual Basic the 29 is the upper bound, so this holds 30 slots, indices 0 to 29, each
    ''' Nothing until a Label is stored.
    ''' </summary>
    Private stlblControl(29) As Label             'ラベル生成用配列
    ''' <summary>
    ''' These reuse the values 0 and 1 of SETBUTTON_MIN and SETBUTTON_MAX under different names.
    ''' </summary>
    Private Const SET_SMALL As Integer = 0      'Secondキー用シャットダウン
    Private Const SET_BIG As Integer = 1        'Firstキー用シャットダウン

#End Region

End Class
End Namespace
