Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParallelSettings
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParallelSettings))
        Me.cmbAudioVolume = New System.Windows.Forms.ComboBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.numRotaryEncoder = New System.Windows.Forms.NumericUpDown
        Me.Label151 = New System.Windows.Forms.Label
        Me.cmbLockSetting = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbSwitchingMode = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbChannelToggle = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumSwitchFilter = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NumRotaryEncoderFilter = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.numRotaryEncoder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSwitchFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumRotaryEncoderFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbAudioVolume
        '
        Me.cmbAudioVolume.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAudioVolume.FormattingEnabled = True
        Me.cmbAudioVolume.Items.AddRange(New Object() {resources.GetString("cmbAudioVolume.Items"), resources.GetString("cmbAudioVolume.Items1")})
        resources.ApplyResources(Me.cmbAudioVolume, "cmbAudioVolume")
        Me.cmbAudioVolume.Name = "cmbAudioVolume"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'numRotaryEncoder
        '
        resources.ApplyResources(Me.numRotaryEncoder, "numRotaryEncoder")
        Me.numRotaryEncoder.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numRotaryEncoder.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numRotaryEncoder.Name = "numRotaryEncoder"
        Me.numRotaryEncoder.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label151
        '
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.Name = "Label151"
        '
        'cmbLockSetting
        '
        Me.cmbLockSetting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLockSetting.FormattingEnabled = True
        Me.cmbLockSetting.Items.AddRange(New Object() {resources.GetString("cmbLockSetting.Items"), resources.GetString("cmbLockSetting.Items1")})
        resources.ApplyResources(Me.cmbLockSetting, "cmbLockSetting")
        Me.cmbLockSetting.Name = "cmbLockSetting"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmbSwitchingMode
        '
        Me.cmbSwitchingMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSwitchingMode.FormattingEnabled = True
        Me.cmbSwitchingMode.Items.AddRange(New Object() {resources.GetString("cmbSwitchingMode.Items"), resources.GetString("cmbSwitchingMode.Items1"), resources.GetString("cmbSwitchingMode.Items2")})
        resources.ApplyResources(Me.cmbSwitchingMode, "cmbSwitchingMode")
        Me.cmbSwitchingMode.Name = "cmbSwitchingMode"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbChannelToggle
        '
        Me.cmbChannelToggle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChannelToggle.FormattingEnabled = True
        Me.cmbChannelToggle.Items.AddRange(New Object() {resources.GetString("cmbChannelToggle.Items"), resources.GetString("cmbChannelToggle.Items1")})
        resources.ApplyResources(Me.cmbChannelToggle, "cmbChannelToggle")
        Me.cmbChannelToggle.Name = "cmbChannelToggle"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'NumSwitchFilter
        '
        resources.ApplyResources(Me.NumSwitchFilter, "NumSwitchFilter")
        Me.NumSwitchFilter.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumSwitchFilter.Name = "NumSwitchFilter"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NumRotaryEncoderFilter)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.NumSwitchFilter)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'NumRotaryEncoderFilter
        '
        resources.ApplyResources(Me.NumRotaryEncoderFilter, "NumRotaryEncoderFilter")
        Me.NumRotaryEncoderFilter.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumRotaryEncoderFilter.Name = "NumRotaryEncoderFilter"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'frmParallelSettings
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.cmbChannelToggle)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbSwitchingMode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbLockSetting)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numRotaryEncoder)
        Me.Controls.Add(Me.Label151)
        Me.Controls.Add(Me.cmbAudioVolume)
        Me.Controls.Add(Me.Label101)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmParallelSettings"
        Me.ShowInTaskbar = False
        CType(Me.numRotaryEncoder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSwitchFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.NumRotaryEncoderFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbAudioVolume As System.Windows.Forms.ComboBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents numRotaryEncoder As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents cmbLockSetting As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSwitchingMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbChannelToggle As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumSwitchFilter As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumRotaryEncoderFilter As System.Windows.Forms.NumericUpDown
End Class
End Namespace
