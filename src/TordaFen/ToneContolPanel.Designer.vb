Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToneContolPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ToneContolPanel))
        Me.grpTestTone = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numToneControlBass = New System.Windows.Forms.NumericUpDown()
        Me.numToneControlTreble = New System.Windows.Forms.NumericUpDown()
        Me.lblBass = New System.Windows.Forms.Label()
        Me.lblTreble = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpTestTone.SuspendLayout()
        CType(Me.numToneControlBass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numToneControlTreble, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpTestTone
        '
        resources.ApplyResources(Me.grpTestTone, "grpTestTone")
        Me.grpTestTone.Controls.Add(Me.Label1)
        Me.grpTestTone.Controls.Add(Me.numToneControlBass)
        Me.grpTestTone.Controls.Add(Me.numToneControlTreble)
        Me.grpTestTone.Controls.Add(Me.lblBass)
        Me.grpTestTone.Controls.Add(Me.lblTreble)
        Me.grpTestTone.Name = "grpTestTone"
        Me.grpTestTone.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'numToneControlBass
        '
        resources.ApplyResources(Me.numToneControlBass, "numToneControlBass")
        Me.numToneControlBass.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numToneControlBass.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numToneControlBass.Name = "numToneControlBass"
        '
        'numToneControlTreble
        '
        resources.ApplyResources(Me.numToneControlTreble, "numToneControlTreble")
        Me.numToneControlTreble.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numToneControlTreble.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numToneControlTreble.Name = "numToneControlTreble"
        '
        'lblBass
        '
        resources.ApplyResources(Me.lblBass, "lblBass")
        Me.lblBass.Name = "lblBass"
        '
        'lblTreble
        '
        resources.ApplyResources(Me.lblTreble, "lblTreble")
        Me.lblTreble.Name = "lblTreble"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'ToneContolPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.grpTestTone)
        Me.Name = "ToneContolPanel"
        Me.grpTestTone.ResumeLayout(False)
        Me.grpTestTone.PerformLayout()
        CType(Me.numToneControlBass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numToneControlTreble, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpTestTone As System.Windows.Forms.GroupBox
    Friend WithEvents lblBass As System.Windows.Forms.Label
    Friend WithEvents lblTreble As System.Windows.Forms.Label
    Friend WithEvents numToneControlBass As System.Windows.Forms.NumericUpDown
    Friend WithEvents numToneControlTreble As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
End Class
End Namespace
