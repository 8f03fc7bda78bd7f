Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPPinPForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPPinPForm))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.CombinationVideoDeginerSettingsPanel1 = New TordaFen.CombinationVideoDeginerSettingsPanel()
        Me.PinPSelectPanel1 = New TordaFen.PinPSelectPanel()
        Me.IxmeTor701AMPPinPPanel1 = New TordaFen.IXMETOR701AMPPinPPanel()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        resources.ApplyResources(Me.SplitContainer1.Panel1, "SplitContainer1.Panel1")
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NumericUpDown1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CombinationVideoDeginerSettingsPanel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PinPSelectPanel1)
        '
        'SplitContainer1.Panel2
        '
        resources.ApplyResources(Me.SplitContainer1.Panel2, "SplitContainer1.Panel2")
        Me.SplitContainer1.Panel2.Controls.Add(Me.IxmeTor701AMPPinPPanel1)
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CombinationVideoDeginerSettingsPanel1
        '
        resources.ApplyResources(Me.CombinationVideoDeginerSettingsPanel1, "CombinationVideoDeginerSettingsPanel1")
        Me.CombinationVideoDeginerSettingsPanel1.BackColor = System.Drawing.Color.White
        Me.CombinationVideoDeginerSettingsPanel1.Name = "CombinationVideoDeginerSettingsPanel1"
        '
        'PinPSelectPanel1
        '
        resources.ApplyResources(Me.PinPSelectPanel1, "PinPSelectPanel1")
        Me.PinPSelectPanel1.Name = "PinPSelectPanel1"
        '
        'IxmeTor701AMPPinPPanel1
        '
        resources.ApplyResources(Me.IxmeTor701AMPPinPPanel1, "IxmeTor701AMPPinPPanel1")
        Me.IxmeTor701AMPPinPPanel1.Name = "IxmeTor701AMPPinPPanel1"
        '
        'IXMETOR701AMPPinPForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "IXMETOR701AMPPinPForm"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents PinPSelectPanel1 As PinPSelectPanel
    Friend WithEvents CombinationVideoDeginerSettingsPanel1 As CombinationVideoDeginerSettingsPanel
    Friend WithEvents IxmeTor701AMPPinPPanel1 As IXMETOR701AMPPinPPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents NumericUpDown1 As NumericUpDown
End Class
End Namespace
