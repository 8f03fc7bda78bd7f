Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelOutputSetting
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOutputSetting))
        Me.GroupBox93 = New System.Windows.Forms.GroupBox()
        Me.lblVideoOutput1 = New System.Windows.Forms.Label()
        Me.cmbVideoOutput = New System.Windows.Forms.ComboBox()
        Me.cmbSyncOutput = New System.Windows.Forms.ComboBox()
        Me.lblSyncOutput1 = New System.Windows.Forms.Label()
        Me.GroupBox92 = New System.Windows.Forms.GroupBox()
        Me.cmbVideoSwitching = New System.Windows.Forms.ComboBox()
        Me.lblVideoSwitching1 = New System.Windows.Forms.Label()
        Me.numSwitchingSpeed = New System.Windows.Forms.NumericUpDown()
        Me.lblSwitchingSpeedx1 = New System.Windows.Forms.Label()
        Me.lblSwitchingSpeed1 = New System.Windows.Forms.Label()
        Me.btnHDCP = New System.Windows.Forms.Button()
        Me.cmbEqualizer = New System.Windows.Forms.ComboBox()
        Me.lblEqualizer1 = New System.Windows.Forms.Label()
        Me.lblOutputMode1 = New System.Windows.Forms.Label()
        Me.grpHDCP1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numHDCPRetryCount = New System.Windows.Forms.NumericUpDown()
        Me.optRetryCount = New System.Windows.Forms.RadioButton()
        Me.optRetryNone = New System.Windows.Forms.RadioButton()
        Me.optRetryAlways = New System.Windows.Forms.RadioButton()
        Me.cmbHDCPOutputMode = New System.Windows.Forms.ComboBox()
        Me.lblHDCP1 = New System.Windows.Forms.Label()
        Me.cmbOutputMode = New System.Windows.Forms.ComboBox()
        Me.lblHDCPOutputMode1 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox93.SuspendLayout()
        Me.GroupBox92.SuspendLayout()
        CType(Me.numSwitchingSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHDCP1.SuspendLayout()
        CType(Me.numHDCPRetryCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox93
        '
        Me.GroupBox93.Controls.Add(Me.lblVideoOutput1)
        Me.GroupBox93.Controls.Add(Me.cmbVideoOutput)
        Me.GroupBox93.Controls.Add(Me.cmbSyncOutput)
        Me.GroupBox93.Controls.Add(Me.lblSyncOutput1)
        resources.ApplyResources(Me.GroupBox93, "GroupBox93")
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.TabStop = False
        '
        'lblVideoOutput1
        '
        resources.ApplyResources(Me.lblVideoOutput1, "lblVideoOutput1")
        Me.lblVideoOutput1.Name = "lblVideoOutput1"
        '
        'cmbVideoOutput
        '
        Me.cmbVideoOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoOutput.FormattingEnabled = True
        Me.cmbVideoOutput.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput.Items"), resources.GetString("cmbVideoOutput.Items1"), resources.GetString("cmbVideoOutput.Items2")})
        resources.ApplyResources(Me.cmbVideoOutput, "cmbVideoOutput")
        Me.cmbVideoOutput.Name = "cmbVideoOutput"
        '
        'cmbSyncOutput
        '
        Me.cmbSyncOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOutput.FormattingEnabled = True
        Me.cmbSyncOutput.Items.AddRange(New Object() {resources.GetString("cmbSyncOutput.Items"), resources.GetString("cmbSyncOutput.Items1")})
        resources.ApplyResources(Me.cmbSyncOutput, "cmbSyncOutput")
        Me.cmbSyncOutput.Name = "cmbSyncOutput"
        '
        'lblSyncOutput1
        '
        resources.ApplyResources(Me.lblSyncOutput1, "lblSyncOutput1")
        Me.lblSyncOutput1.Name = "lblSyncOutput1"
        '
        'GroupBox92
        '
        Me.GroupBox92.Controls.Add(Me.cmbVideoSwitching)
        Me.GroupBox92.Controls.Add(Me.lblVideoSwitching1)
        Me.GroupBox92.Controls.Add(Me.numSwitchingSpeed)
        Me.GroupBox92.Controls.Add(Me.lblSwitchingSpeedx1)
        Me.GroupBox92.Controls.Add(Me.lblSwitchingSpeed1)
        resources.ApplyResources(Me.GroupBox92, "GroupBox92")
        Me.GroupBox92.Name = "GroupBox92"
        Me.GroupBox92.TabStop = False
        '
        'cmbVideoSwitching
        '
        Me.cmbVideoSwitching.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoSwitching.FormattingEnabled = True
        resources.ApplyResources(Me.cmbVideoSwitching, "cmbVideoSwitching")
        Me.cmbVideoSwitching.Name = "cmbVideoSwitching"
        '
        'lblVideoSwitching1
        '
        resources.ApplyResources(Me.lblVideoSwitching1, "lblVideoSwitching1")
        Me.lblVideoSwitching1.Name = "lblVideoSwitching1"
        '
        'numSwitchingSpeed
        '
        Me.numSwitchingSpeed.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.numSwitchingSpeed, "numSwitchingSpeed")
        Me.numSwitchingSpeed.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numSwitchingSpeed.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numSwitchingSpeed.Name = "numSwitchingSpeed"
        Me.numSwitchingSpeed.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblSwitchingSpeedx1
        '
        Me.lblSwitchingSpeedx1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblSwitchingSpeedx1, "lblSwitchingSpeedx1")
        Me.lblSwitchingSpeedx1.Name = "lblSwitchingSpeedx1"
        '
        'lblSwitchingSpeed1
        '
        resources.ApplyResources(Me.lblSwitchingSpeed1, "lblSwitchingSpeed1")
        Me.lblSwitchingSpeed1.Name = "lblSwitchingSpeed1"
        '
        'btnHDCP
        '
        resources.ApplyResources(Me.btnHDCP, "btnHDCP")
        Me.btnHDCP.Name = "btnHDCP"
        Me.btnHDCP.UseVisualStyleBackColor = True
        '
        'cmbEqualizer
        '
        Me.cmbEqualizer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqualizer.FormattingEnabled = True
        Me.cmbEqualizer.Items.AddRange(New Object() {resources.GetString("cmbEqualizer.Items"), resources.GetString("cmbEqualizer.Items1"), resources.GetString("cmbEqualizer.Items2"), resources.GetString("cmbEqualizer.Items3")})
        resources.ApplyResources(Me.cmbEqualizer, "cmbEqualizer")
        Me.cmbEqualizer.Name = "cmbEqualizer"
        '
        'lblEqualizer1
        '
        resources.ApplyResources(Me.lblEqualizer1, "lblEqualizer1")
        Me.lblEqualizer1.Name = "lblEqualizer1"
        '
        'lblOutputMode1
        '
        resources.ApplyResources(Me.lblOutputMode1, "lblOutputMode1")
        Me.lblOutputMode1.Name = "lblOutputMode1"
        '
        'grpHDCP1
        '
        Me.grpHDCP1.Controls.Add(Me.Label2)
        Me.grpHDCP1.Controls.Add(Me.numHDCPRetryCount)
        Me.grpHDCP1.Controls.Add(Me.optRetryCount)
        Me.grpHDCP1.Controls.Add(Me.optRetryNone)
        Me.grpHDCP1.Controls.Add(Me.optRetryAlways)
        resources.ApplyResources(Me.grpHDCP1, "grpHDCP1")
        Me.grpHDCP1.Name = "grpHDCP1"
        Me.grpHDCP1.TabStop = False
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'numHDCPRetryCount
        '
        resources.ApplyResources(Me.numHDCPRetryCount, "numHDCPRetryCount")
        Me.numHDCPRetryCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount.Name = "numHDCPRetryCount"
        Me.numHDCPRetryCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optRetryCount
        '
        resources.ApplyResources(Me.optRetryCount, "optRetryCount")
        Me.optRetryCount.Name = "optRetryCount"
        Me.optRetryCount.TabStop = True
        Me.optRetryCount.UseVisualStyleBackColor = True
        '
        'optRetryNone
        '
        resources.ApplyResources(Me.optRetryNone, "optRetryNone")
        Me.optRetryNone.Name = "optRetryNone"
        Me.optRetryNone.TabStop = True
        Me.optRetryNone.UseVisualStyleBackColor = True
        '
        'optRetryAlways
        '
        resources.ApplyResources(Me.optRetryAlways, "optRetryAlways")
        Me.optRetryAlways.Name = "optRetryAlways"
        Me.optRetryAlways.TabStop = True
        Me.optRetryAlways.UseVisualStyleBackColor = True
        '
        'cmbHDCPOutputMode
        '
        Me.cmbHDCPOutputMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCPOutputMode.FormattingEnabled = True
        Me.cmbHDCPOutputMode.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode.Items"), resources.GetString("cmbHDCPOutputMode.Items1"), resources.GetString("cmbHDCPOutputMode.Items2")})
        resources.ApplyResources(Me.cmbHDCPOutputMode, "cmbHDCPOutputMode")
        Me.cmbHDCPOutputMode.Name = "cmbHDCPOutputMode"
        '
        'lblHDCP1
        '
        Me.lblHDCP1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblHDCP1, "lblHDCP1")
        Me.lblHDCP1.Name = "lblHDCP1"
        '
        'cmbOutputMode
        '
        Me.cmbOutputMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputMode.FormattingEnabled = True
        Me.cmbOutputMode.Items.AddRange(New Object() {resources.GetString("cmbOutputMode.Items"), resources.GetString("cmbOutputMode.Items1"), resources.GetString("cmbOutputMode.Items2"), resources.GetString("cmbOutputMode.Items3")})
        resources.ApplyResources(Me.cmbOutputMode, "cmbOutputMode")
        Me.cmbOutputMode.Name = "cmbOutputMode"
        '
        'lblHDCPOutputMode1
        '
        Me.lblHDCPOutputMode1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblHDCPOutputMode1, "lblHDCPOutputMode1")
        Me.lblHDCPOutputMode1.Name = "lblHDCPOutputMode1"
        '
        'PanelOutputSetting
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox93)
        Me.Controls.Add(Me.GroupBox92)
        Me.Controls.Add(Me.btnHDCP)
        Me.Controls.Add(Me.cmbEqualizer)
        Me.Controls.Add(Me.lblEqualizer1)
        Me.Controls.Add(Me.lblOutputMode1)
        Me.Controls.Add(Me.grpHDCP1)
        Me.Controls.Add(Me.cmbHDCPOutputMode)
        Me.Controls.Add(Me.lblHDCP1)
        Me.Controls.Add(Me.cmbOutputMode)
        Me.Controls.Add(Me.lblHDCPOutputMode1)
        Me.Name = "PanelOutputSetting"
        Me.GroupBox93.ResumeLayout(False)
        Me.GroupBox92.ResumeLayout(False)
        CType(Me.numSwitchingSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHDCP1.ResumeLayout(False)
        Me.grpHDCP1.PerformLayout()
        CType(Me.numHDCPRetryCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox93 As GroupBox
    Friend WithEvents lblVideoOutput1 As Label
    Friend WithEvents cmbVideoOutput As ComboBox
    Friend WithEvents cmbSyncOutput As ComboBox
    Friend WithEvents lblSyncOutput1 As Label
    Friend WithEvents GroupBox92 As GroupBox
    Friend WithEvents cmbVideoSwitching As ComboBox
    Friend WithEvents lblVideoSwitching1 As Label
    Friend WithEvents numSwitchingSpeed As NumericUpDown
    Friend WithEvents lblSwitchingSpeedx1 As Label
    Friend WithEvents lblSwitchingSpeed1 As Label
    Friend WithEvents btnHDCP As Button
    Friend WithEvents cmbEqualizer As ComboBox
    Friend WithEvents lblEqualizer1 As Label
    Friend WithEvents lblOutputMode1 As Label
    Friend WithEvents grpHDCP1 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents numHDCPRetryCount As NumericUpDown
    Friend WithEvents optRetryCount As RadioButton
    Friend WithEvents optRetryNone As RadioButton
    Friend WithEvents optRetryAlways As RadioButton
    Friend WithEvents cmbHDCPOutputMode As ComboBox
    Friend WithEvents lblHDCP1 As Label
    Friend WithEvents cmbOutputMode As ComboBox
    Friend WithEvents lblHDCPOutputMode1 As Label
    Friend WithEvents ColorDialog1 As ColorDialog
End Class
End Namespace
