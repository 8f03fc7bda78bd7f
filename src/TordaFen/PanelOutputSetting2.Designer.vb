Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelOutputSetting2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOutputSetting2))
        Me.GroupBox93 = New System.Windows.Forms.GroupBox()
        Me.lblVideoOutput1 = New System.Windows.Forms.Label()
        Me.cmbVideoOutput1 = New System.Windows.Forms.ComboBox()
        Me.cmbSyncOutput1 = New System.Windows.Forms.ComboBox()
        Me.lblSyncOutput1 = New System.Windows.Forms.Label()
        Me.GroupBox92 = New System.Windows.Forms.GroupBox()
        Me.cmbVideoSwitching1 = New System.Windows.Forms.ComboBox()
        Me.lblVideoSwitching1 = New System.Windows.Forms.Label()
        Me.numSwitchingSpeed1 = New System.Windows.Forms.NumericUpDown()
        Me.lblSwitchingSpeedx1 = New System.Windows.Forms.Label()
        Me.lblSwitchingSpeed1 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector1 = New System.Windows.Forms.ComboBox()
        Me.lblOutputConnector1 = New System.Windows.Forms.Label()
        Me.btnHDCP1 = New System.Windows.Forms.Button()
        Me.cmbEqualizer1 = New System.Windows.Forms.ComboBox()
        Me.lblEqualizer1 = New System.Windows.Forms.Label()
        Me.cmbCECConnect1 = New System.Windows.Forms.ComboBox()
        Me.lblWipColor1 = New System.Windows.Forms.Label()
        Me.lblCECConnect1 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.btnWipColor1 = New System.Windows.Forms.Button()
        Me.picWipColor1 = New System.Windows.Forms.PictureBox()
        Me.lblOutputMode1 = New System.Windows.Forms.Label()
        Me.grpHDCP1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numHDCPRetryCount1 = New System.Windows.Forms.NumericUpDown()
        Me.optRetryCount1 = New System.Windows.Forms.RadioButton()
        Me.optRetryNone1 = New System.Windows.Forms.RadioButton()
        Me.optRetryAlways1 = New System.Windows.Forms.RadioButton()
        Me.cmbHDCPOutputMode1 = New System.Windows.Forms.ComboBox()
        Me.lblHDCP1 = New System.Windows.Forms.Label()
        Me.cmbOutputMode1 = New System.Windows.Forms.ComboBox()
        Me.lblHDCPOutputMode1 = New System.Windows.Forms.Label()
        Me.lblDeepColorOutput1 = New System.Windows.Forms.Label()
        Me.cmbDeepColorOutput1 = New System.Windows.Forms.ComboBox()
        Me.cmbHDBaseTLongReachMode = New System.Windows.Forms.ComboBox()
        Me.lblHDBaseTLongReachMode = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox93.SuspendLayout()
        Me.GroupBox92.SuspendLayout()
        CType(Me.numSwitchingSpeed1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.picWipColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHDCP1.SuspendLayout()
        CType(Me.numHDCPRetryCount1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox93
        '
        resources.ApplyResources(Me.GroupBox93, "GroupBox93")
        Me.GroupBox93.Controls.Add(Me.lblVideoOutput1)
        Me.GroupBox93.Controls.Add(Me.cmbVideoOutput1)
        Me.GroupBox93.Controls.Add(Me.cmbSyncOutput1)
        Me.GroupBox93.Controls.Add(Me.lblSyncOutput1)
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.TabStop = False
        '
        'lblVideoOutput1
        '
        resources.ApplyResources(Me.lblVideoOutput1, "lblVideoOutput1")
        Me.lblVideoOutput1.Name = "lblVideoOutput1"
        '
        'cmbVideoOutput1
        '
        resources.ApplyResources(Me.cmbVideoOutput1, "cmbVideoOutput1")
        Me.cmbVideoOutput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoOutput1.FormattingEnabled = True
        Me.cmbVideoOutput1.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput1.Items"), resources.GetString("cmbVideoOutput1.Items1"), resources.GetString("cmbVideoOutput1.Items2")})
        Me.cmbVideoOutput1.Name = "cmbVideoOutput1"
        '
        'cmbSyncOutput1
        '
        resources.ApplyResources(Me.cmbSyncOutput1, "cmbSyncOutput1")
        Me.cmbSyncOutput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOutput1.FormattingEnabled = True
        Me.cmbSyncOutput1.Items.AddRange(New Object() {resources.GetString("cmbSyncOutput1.Items"), resources.GetString("cmbSyncOutput1.Items1")})
        Me.cmbSyncOutput1.Name = "cmbSyncOutput1"
        '
        'lblSyncOutput1
        '
        resources.ApplyResources(Me.lblSyncOutput1, "lblSyncOutput1")
        Me.lblSyncOutput1.Name = "lblSyncOutput1"
        '
        'GroupBox92
        '
        resources.ApplyResources(Me.GroupBox92, "GroupBox92")
        Me.GroupBox92.Controls.Add(Me.cmbVideoSwitching1)
        Me.GroupBox92.Controls.Add(Me.lblVideoSwitching1)
        Me.GroupBox92.Controls.Add(Me.numSwitchingSpeed1)
        Me.GroupBox92.Controls.Add(Me.lblSwitchingSpeedx1)
        Me.GroupBox92.Controls.Add(Me.lblSwitchingSpeed1)
        Me.GroupBox92.Name = "GroupBox92"
        Me.GroupBox92.TabStop = False
        '
        'cmbVideoSwitching1
        '
        resources.ApplyResources(Me.cmbVideoSwitching1, "cmbVideoSwitching1")
        Me.cmbVideoSwitching1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoSwitching1.FormattingEnabled = True
        Me.cmbVideoSwitching1.Name = "cmbVideoSwitching1"
        '
        'lblVideoSwitching1
        '
        resources.ApplyResources(Me.lblVideoSwitching1, "lblVideoSwitching1")
        Me.lblVideoSwitching1.Name = "lblVideoSwitching1"
        '
        'numSwitchingSpeed1
        '
        resources.ApplyResources(Me.numSwitchingSpeed1, "numSwitchingSpeed1")
        Me.numSwitchingSpeed1.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSwitchingSpeed1.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numSwitchingSpeed1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numSwitchingSpeed1.Name = "numSwitchingSpeed1"
        Me.numSwitchingSpeed1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblSwitchingSpeedx1
        '
        resources.ApplyResources(Me.lblSwitchingSpeedx1, "lblSwitchingSpeedx1")
        Me.lblSwitchingSpeedx1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSwitchingSpeedx1.Name = "lblSwitchingSpeedx1"
        '
        'lblSwitchingSpeed1
        '
        resources.ApplyResources(Me.lblSwitchingSpeed1, "lblSwitchingSpeed1")
        Me.lblSwitchingSpeed1.Name = "lblSwitchingSpeed1"
        '
        'cmbOutputConnector1
        '
        resources.ApplyResources(Me.cmbOutputConnector1, "cmbOutputConnector1")
        Me.cmbOutputConnector1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector1.FormattingEnabled = True
        Me.cmbOutputConnector1.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector1.Items"), resources.GetString("cmbOutputConnector1.Items1")})
        Me.cmbOutputConnector1.Name = "cmbOutputConnector1"
        '
        'lblOutputConnector1
        '
        resources.ApplyResources(Me.lblOutputConnector1, "lblOutputConnector1")
        Me.lblOutputConnector1.Name = "lblOutputConnector1"
        '
        'btnHDCP1
        '
        resources.ApplyResources(Me.btnHDCP1, "btnHDCP1")
        Me.btnHDCP1.Name = "btnHDCP1"
        Me.btnHDCP1.UseVisualStyleBackColor = True
        '
        'cmbEqualizer1
        '
        resources.ApplyResources(Me.cmbEqualizer1, "cmbEqualizer1")
        Me.cmbEqualizer1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqualizer1.FormattingEnabled = True
        Me.cmbEqualizer1.Items.AddRange(New Object() {resources.GetString("cmbEqualizer1.Items"), resources.GetString("cmbEqualizer1.Items1"), resources.GetString("cmbEqualizer1.Items2"), resources.GetString("cmbEqualizer1.Items3")})
        Me.cmbEqualizer1.Name = "cmbEqualizer1"
        '
        'lblEqualizer1
        '
        resources.ApplyResources(Me.lblEqualizer1, "lblEqualizer1")
        Me.lblEqualizer1.Name = "lblEqualizer1"
        '
        'cmbCECConnect1
        '
        resources.ApplyResources(Me.cmbCECConnect1, "cmbCECConnect1")
        Me.cmbCECConnect1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCECConnect1.FormattingEnabled = True
        Me.cmbCECConnect1.Name = "cmbCECConnect1"
        '
        'lblWipColor1
        '
        resources.ApplyResources(Me.lblWipColor1, "lblWipColor1")
        Me.lblWipColor1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWipColor1.Name = "lblWipColor1"
        '
        'lblCECConnect1
        '
        resources.ApplyResources(Me.lblCECConnect1, "lblCECConnect1")
        Me.lblCECConnect1.Name = "lblCECConnect1"
        '
        'GroupBox14
        '
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Controls.Add(Me.btnWipColor1)
        Me.GroupBox14.Controls.Add(Me.picWipColor1)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'btnWipColor1
        '
        resources.ApplyResources(Me.btnWipColor1, "btnWipColor1")
        Me.btnWipColor1.Name = "btnWipColor1"
        Me.btnWipColor1.UseVisualStyleBackColor = True
        '
        'picWipColor1
        '
        resources.ApplyResources(Me.picWipColor1, "picWipColor1")
        Me.picWipColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picWipColor1.Name = "picWipColor1"
        Me.picWipColor1.TabStop = False
        '
        'lblOutputMode1
        '
        resources.ApplyResources(Me.lblOutputMode1, "lblOutputMode1")
        Me.lblOutputMode1.Name = "lblOutputMode1"
        '
        'grpHDCP1
        '
        resources.ApplyResources(Me.grpHDCP1, "grpHDCP1")
        Me.grpHDCP1.Controls.Add(Me.Label2)
        Me.grpHDCP1.Controls.Add(Me.numHDCPRetryCount1)
        Me.grpHDCP1.Controls.Add(Me.optRetryCount1)
        Me.grpHDCP1.Controls.Add(Me.optRetryNone1)
        Me.grpHDCP1.Controls.Add(Me.optRetryAlways1)
        Me.grpHDCP1.Name = "grpHDCP1"
        Me.grpHDCP1.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'numHDCPRetryCount1
        '
        resources.ApplyResources(Me.numHDCPRetryCount1, "numHDCPRetryCount1")
        Me.numHDCPRetryCount1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount1.Name = "numHDCPRetryCount1"
        Me.numHDCPRetryCount1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optRetryCount1
        '
        resources.ApplyResources(Me.optRetryCount1, "optRetryCount1")
        Me.optRetryCount1.Name = "optRetryCount1"
        Me.optRetryCount1.TabStop = True
        Me.optRetryCount1.UseVisualStyleBackColor = True
        '
        'optRetryNone1
        '
        resources.ApplyResources(Me.optRetryNone1, "optRetryNone1")
        Me.optRetryNone1.Name = "optRetryNone1"
        Me.optRetryNone1.TabStop = True
        Me.optRetryNone1.UseVisualStyleBackColor = True
        '
        'optRetryAlways1
        '
        resources.ApplyResources(Me.optRetryAlways1, "optRetryAlways1")
        Me.optRetryAlways1.Name = "optRetryAlways1"
        Me.optRetryAlways1.TabStop = True
        Me.optRetryAlways1.UseVisualStyleBackColor = True
        '
        'cmbHDCPOutputMode1
        '
        resources.ApplyResources(Me.cmbHDCPOutputMode1, "cmbHDCPOutputMode1")
        Me.cmbHDCPOutputMode1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCPOutputMode1.FormattingEnabled = True
        Me.cmbHDCPOutputMode1.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode1.Items"), resources.GetString("cmbHDCPOutputMode1.Items1"), resources.GetString("cmbHDCPOutputMode1.Items2")})
        Me.cmbHDCPOutputMode1.Name = "cmbHDCPOutputMode1"
        '
        'lblHDCP1
        '
        resources.ApplyResources(Me.lblHDCP1, "lblHDCP1")
        Me.lblHDCP1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHDCP1.Name = "lblHDCP1"
        '
        'cmbOutputMode1
        '
        resources.ApplyResources(Me.cmbOutputMode1, "cmbOutputMode1")
        Me.cmbOutputMode1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputMode1.FormattingEnabled = True
        Me.cmbOutputMode1.Items.AddRange(New Object() {resources.GetString("cmbOutputMode1.Items"), resources.GetString("cmbOutputMode1.Items1"), resources.GetString("cmbOutputMode1.Items2"), resources.GetString("cmbOutputMode1.Items3")})
        Me.cmbOutputMode1.Name = "cmbOutputMode1"
        '
        'lblHDCPOutputMode1
        '
        resources.ApplyResources(Me.lblHDCPOutputMode1, "lblHDCPOutputMode1")
        Me.lblHDCPOutputMode1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHDCPOutputMode1.Name = "lblHDCPOutputMode1"
        '
        'lblDeepColorOutput1
        '
        resources.ApplyResources(Me.lblDeepColorOutput1, "lblDeepColorOutput1")
        Me.lblDeepColorOutput1.Name = "lblDeepColorOutput1"
        '
        'cmbDeepColorOutput1
        '
        resources.ApplyResources(Me.cmbDeepColorOutput1, "cmbDeepColorOutput1")
        Me.cmbDeepColorOutput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeepColorOutput1.FormattingEnabled = True
        Me.cmbDeepColorOutput1.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput1.Items"), resources.GetString("cmbDeepColorOutput1.Items1")})
        Me.cmbDeepColorOutput1.Name = "cmbDeepColorOutput1"
        '
        'cmbHDBaseTLongReachMode
        '
        resources.ApplyResources(Me.cmbHDBaseTLongReachMode, "cmbHDBaseTLongReachMode")
        Me.cmbHDBaseTLongReachMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDBaseTLongReachMode.FormattingEnabled = True
        Me.cmbHDBaseTLongReachMode.Items.AddRange(New Object() {resources.GetString("cmbHDBaseTLongReachMode.Items"), resources.GetString("cmbHDBaseTLongReachMode.Items1")})
        Me.cmbHDBaseTLongReachMode.Name = "cmbHDBaseTLongReachMode"
        '
        'lblHDBaseTLongReachMode
        '
        resources.ApplyResources(Me.lblHDBaseTLongReachMode, "lblHDBaseTLongReachMode")
        Me.lblHDBaseTLongReachMode.Name = "lblHDBaseTLongReachMode"
        '
        'PanelOutputSetting2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Controls.Add(Me.cmbHDBaseTLongReachMode)
        Me.Controls.Add(Me.lblHDBaseTLongReachMode)
        Me.Controls.Add(Me.GroupBox93)
        Me.Controls.Add(Me.GroupBox92)
        Me.Controls.Add(Me.cmbOutputConnector1)
        Me.Controls.Add(Me.lblOutputConnector1)
        Me.Controls.Add(Me.btnHDCP1)
        Me.Controls.Add(Me.cmbEqualizer1)
        Me.Controls.Add(Me.lblEqualizer1)
        Me.Controls.Add(Me.cmbCECConnect1)
        Me.Controls.Add(Me.lblWipColor1)
        Me.Controls.Add(Me.lblCECConnect1)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.lblOutputMode1)
        Me.Controls.Add(Me.grpHDCP1)
        Me.Controls.Add(Me.cmbHDCPOutputMode1)
        Me.Controls.Add(Me.lblHDCP1)
        Me.Controls.Add(Me.cmbOutputMode1)
        Me.Controls.Add(Me.lblHDCPOutputMode1)
        Me.Controls.Add(Me.lblDeepColorOutput1)
        Me.Controls.Add(Me.cmbDeepColorOutput1)
        Me.Name = "PanelOutputSetting2"
        Me.GroupBox93.ResumeLayout(False)
        Me.GroupBox92.ResumeLayout(False)
        CType(Me.numSwitchingSpeed1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        CType(Me.picWipColor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHDCP1.ResumeLayout(False)
        Me.grpHDCP1.PerformLayout()
        CType(Me.numHDCPRetryCount1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox93 As System.Windows.Forms.GroupBox
    Friend WithEvents lblVideoOutput1 As System.Windows.Forms.Label
    Friend WithEvents cmbVideoOutput1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSyncOutput1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSyncOutput1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox92 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbVideoSwitching1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblVideoSwitching1 As System.Windows.Forms.Label
    Friend WithEvents numSwitchingSpeed1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSwitchingSpeedx1 As System.Windows.Forms.Label
    Friend WithEvents lblSwitchingSpeed1 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputConnector1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector1 As System.Windows.Forms.Label
    Friend WithEvents btnHDCP1 As System.Windows.Forms.Button
    Friend WithEvents cmbEqualizer1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblEqualizer1 As System.Windows.Forms.Label
    Friend WithEvents cmbCECConnect1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWipColor1 As System.Windows.Forms.Label
    Friend WithEvents lblCECConnect1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents btnWipColor1 As System.Windows.Forms.Button
    Friend WithEvents picWipColor1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblOutputMode1 As System.Windows.Forms.Label
    Friend WithEvents grpHDCP1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount1 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone1 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCP1 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCPOutputMode1 As System.Windows.Forms.Label
    Friend WithEvents lblDeepColorOutput1 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDBaseTLongReachMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDBaseTLongReachMode As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
End Namespace
