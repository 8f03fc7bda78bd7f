' Defines the designer-managed half of a Windows Forms dialog: its controls (two grids, action
' buttons, group boxes and eleven check boxes) and the form-level arrays behind them. A single row
' index addresses the parallel arrays, each with 240 entries, and the two 240-by-10 tables. The
' constructor builds the controls, and Dispose releases the component container before the base
' form cleans up.
Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCmdLink
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only when disposing is True, meaning an explicit
        ' Dispose call and not finalization, and only if it was created. Finally makes sure the
        ' base form is still disposed even if that release throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents 編集ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents grdCmd As DataGridView
    Friend WithEvents lblcomment As Label
    Friend WithEvents btnCopy As Button
    Friend WithEvents btnCansel As Button
    Friend WithEvents btnEdit As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnPaste As Button
    Friend WithEvents grdLink As DataGridView
    Friend WithEvents grpExtCtrl As GroupBox
    Friend WithEvents grpCmd As GroupBox
    Friend WithEvents btnToggle As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents chktgl1 As CheckBox
    Friend WithEvents chktgl2 As CheckBox
    Friend WithEvents chktgl3 As CheckBox
    Friend WithEvents chktgl4 As CheckBox
    Friend WithEvents chktgl5 As CheckBox
    Friend WithEvents chktgl6 As CheckBox
    Friend WithEvents chktgl7 As CheckBox
    Friend WithEvents chktgl8 As CheckBox
    Friend WithEvents chktgl9 As CheckBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents chktgl10 As CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents chktgl11 As CheckBox

    ''' <summary>
    ''' A bound of 239 gives 240 elements, indexed 0 to 239, and (239, 9) gives 240 rows of 10
    ''' columns. This string table is shaped like the integer wCmdLink table below.
    ''' </summary>
    Private wStackCmdLinkCount As Integer
    Private wStackCmdLinkNo(239) As Integer
    Private wStackCmdLink(239, 9) As String

    ''' <summary>
    ''' wCmdName, wCmdFlag, wName and wID below share this table's 240-row bound, so row i of each
    ''' describes the same entry.
    ''' </summary>
    Private wCmdLink(239, 9) As Integer   'CmdLink_ﾃｰﾌﾞﾙ
    Private wCmdName(239) As String
    Private wCmdFlag(239) As Integer
    Private wName(239) As String
    Private wID(239) As Integer

    ''' <summary>
    ''' Until other code sets them, these fields hold their language defaults: False, 0 and an empty
    ''' Color.
    ''' </summary>
    Private DiffFlag As Boolean
    Private LoadFlag As Integer
    Private stCopyRow As Integer
    Private stColor As Color
    Private stDisplayRowCount As Integer

    ''' <summary>
    ''' InitializeComponent runs first, so the WithEvents control fields exist before any event
    ''' handler or load code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
