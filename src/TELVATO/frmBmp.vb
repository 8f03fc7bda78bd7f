' Declares the controls and working state of a Windows Forms window built from combo boxes named
' by a group number and a slot number, plus sector-size labels, panels and a picture box. The
' constructor runs InitializeComponent to create the controls, and Dispose releases the designer's
' component container before the base form cleans up. The private arrays keep combo box references
' and saved bitmap numbers in indexed form, so controls can be reached by position instead of by
' field name.
Imports System.ComponentModel

Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbO4I2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO4I1 As System.Windows.Forms.ComboBox
    Friend WithEvents grpOut3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbO3I9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO3I8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO3I7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO3I6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO3I5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO3I4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO3I3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO3I2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO3I1 As System.Windows.Forms.ComboBox
    Friend WithEvents grpOut2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbO2I9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO2I8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO2I7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO2I6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO2I5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO2I4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO2I3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO2I2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO2I1 As System.Windows.Forms.ComboBox
    Friend WithEvents numBitmapNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents grpBackColor As System.Windows.Forms.Panel
    Friend WithEvents pnlPower As System.Windows.Forms.Panel
    Friend WithEvents pnlChannel As System.Windows.Forms.Panel
    Friend WithEvents picBlockImage As System.Windows.Forms.PictureBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lblbyteUsedSecterSize4 As System.Windows.Forms.Label
    Friend WithEvents lblbyteUsedSecterSize3 As System.Windows.Forms.Label
    Friend WithEvents lblbyteUsedSecterSize2 As System.Windows.Forms.Label
    Friend WithEvents lblbyteUsedSecterSize1 As System.Windows.Forms.Label
    Friend WithEvents lblbyteSecterSize4 As System.Windows.Forms.Label
    Friend WithEvents lblbyteSecterSize3 As System.Windows.Forms.Label
    Friend WithEvents lblbyteSecterSize2 As System.Windows.Forms.Label
    Friend WithEvents lblbyteSecterSize1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label

    Private rMsg As String
    Private wMsg As String

    ' 遷移時に１度だけ初期化する為のフラグ
    Dim LoadFlag As Integer

    '終了時保存の為の変数
    Dim MyFileName As String
    Dim wpicSize As Size

    ''' <summary>
    ''' Visual Basic array bounds are upper indexes, so (3, 8) gives 4 x 9 = 36 slots, which is room
    ''' for four groups of nine combo boxes indexed from zero.
    ''' </summary>
    Dim wCombobox(3, 8) As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The upper bound 4 gives five entries, indexes 0 through 4.
    ''' </summary>
    Dim wBitmapNo(4) As Integer         'コンボボックス選択のビットマップNo退避用
    Dim wBitmapNo2(4) As Integer        'ビットマップNo退避用
    Dim wBitmapCount As Integer			'ビットマップ数
    ''' <summary>
    ''' The upper bound 3 gives four entries, indexes 0 through 3.
    ''' </summary>
    Dim wCmboboxPower(3) As System.Windows.Forms.ComboBox               'コンボボックス電源ON編専用配列

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents control fields stay Nothing until
    ''' it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' container throws.
        Try
            ' The container is released only on explicit disposal, when disposing is True; during
            ' finalization it is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
