' Declares part of a Windows Forms form: five labels, four panels and four numeric up-down
' controls, plus private fields for a load-state flag, two 32-element integer arrays, received and
' outgoing message strings, and a public string array.
Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVideoInput
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents, so methods of this class can take their events
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label

    ''' <summary>
    ''' 読込み中フラグ⇒0  読込み終了後フラグ⇒1
    ''' </summary>
    ''' <remarks></remarks>
    Dim LoadFlag As Integer

    ''' <summary>
    ''' Switching Dot
    ''' </summary>
    ''' <remarks></remarks>
    Dim stH(31) As Integer
    ''' <summary>
    ''' Switching Dot
    ''' </summary>
    ''' <remarks></remarks>
    Dim stV(31) As Integer

    ''' <summary>
    ''' PJから受け取ったメッセージ
    ''' </summary>
    ''' <remarks></remarks>
    Dim rMsg As String
    ''' <summary>
    ''' PJに送るメッセージ
    ''' </summary>
    ''' <remarks></remarks>
    Dim wMsg As String

    ''' <summary>
    ''' This field is public, unlike the other fields. It has no declared size, so it stays Nothing
    ''' until some code assigns an array to it.
    ''' </summary>
    Public stAspectString As String()

End Class
End Namespace
