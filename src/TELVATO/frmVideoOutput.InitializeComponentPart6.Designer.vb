Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoOutput))
        'lblFrameLock
        '
        resources.ApplyResources(Me.lblFrameLock, "lblFrameLock")
        Me.lblFrameLock.Name = "lblFrameLock"
        '
        'TabOutputSetting
        '
        Me.TabOutputSetting.Controls.Add(Me.TabPage17)
        Me.TabOutputSetting.Controls.Add(Me.TabPage1)
        Me.TabOutputSetting.Controls.Add(Me.TabPage2)
        Me.TabOutputSetting.Controls.Add(Me.TabPage3)
        Me.TabOutputSetting.Controls.Add(Me.TabPage18)
        Me.TabOutputSetting.Controls.Add(Me.TabPage5)
        Me.TabOutputSetting.Controls.Add(Me.TabPage6)
        Me.TabOutputSetting.Controls.Add(Me.TabPage12)
        resources.ApplyResources(Me.TabOutputSetting, "TabOutputSetting")
        Me.TabOutputSetting.Name = "TabOutputSetting"
        Me.TabOutputSetting.SelectedIndex = 0
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.cmbOutputConnector1)
        Me.TabPage17.Controls.Add(Me.lblOutputConnector1)
        Me.TabPage17.Controls.Add(Me.btnHDCP1)
        Me.TabPage17.Controls.Add(Me.cmbEqualizer1)
        Me.TabPage17.Controls.Add(Me.Label20)
        Me.TabPage17.Controls.Add(Me.cmbCECConnect1)
        Me.TabPage17.Controls.Add(Me.cmbVideoSwitching1)
        Me.TabPage17.Controls.Add(Me.Label7)
        Me.TabPage17.Controls.Add(Me.Label4)
        Me.TabPage17.Controls.Add(Me.Label33)
        Me.TabPage17.Controls.Add(Me.GroupBox14)
        Me.TabPage17.Controls.Add(Me.Label19)
        Me.TabPage17.Controls.Add(Me.numSwitchingSpeed1)
        Me.TabPage17.Controls.Add(Me.Label6)
        Me.TabPage17.Controls.Add(Me.GroupBox1)
        Me.TabPage17.Controls.Add(Me.cmbHDCPOutputMode1)
        Me.TabPage17.Controls.Add(Me.Label9)
        Me.TabPage17.Controls.Add(Me.cmbVideoOutput1)
        Me.TabPage17.Controls.Add(Me.Label3)
        Me.TabPage17.Controls.Add(Me.cmbOutputMode1)
        Me.TabPage17.Controls.Add(Me.Label10)
        Me.TabPage17.Controls.Add(Me.Label13)
        Me.TabPage17.Controls.Add(Me.cmbSyncOutput1)
        Me.TabPage17.Controls.Add(Me.Label5)
        Me.TabPage17.Controls.Add(Me.Label1)
        Me.TabPage17.Controls.Add(Me.cmbDeepColorOutput1)
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'cmbOutputConnector1
        '
        Me.cmbOutputConnector1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector1, "cmbOutputConnector1")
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
        Me.btnHDCP1.TabStop = False
        Me.btnHDCP1.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmbOutputConnector2)
        Me.TabPage1.Controls.Add(Me.lblOutputConnector2)
        Me.TabPage1.Controls.Add(Me.Label255)
        Me.TabPage1.Controls.Add(Me.btnHDCP2)
        Me.TabPage1.Controls.Add(Me.cmbEqualizer2)
        Me.TabPage1.Controls.Add(Me.Label248)
        Me.TabPage1.Controls.Add(Me.cmbCECConnect2)
        Me.TabPage1.Controls.Add(Me.cmbVideoSwitching2)
        Me.TabPage1.Controls.Add(Me.Label249)
        Me.TabPage1.Controls.Add(Me.Label250)
        Me.TabPage1.Controls.Add(Me.Label251)
        Me.TabPage1.Controls.Add(Me.GroupBox73)
        Me.TabPage1.Controls.Add(Me.Label252)
        Me.TabPage1.Controls.Add(Me.numSwitchingSpeed2)
        Me.TabPage1.Controls.Add(Me.Label253)
        Me.TabPage1.Controls.Add(Me.GroupBox74)
        Me.TabPage1.Controls.Add(Me.cmbHDCPOutputMode2)
        Me.TabPage1.Controls.Add(Me.cmbVideoOutput2)
        Me.TabPage1.Controls.Add(Me.Label256)
        Me.TabPage1.Controls.Add(Me.cmbOutputMode2)
        Me.TabPage1.Controls.Add(Me.Label257)
        Me.TabPage1.Controls.Add(Me.Label258)
        Me.TabPage1.Controls.Add(Me.cmbSyncOutput2)
        Me.TabPage1.Controls.Add(Me.Label259)
        Me.TabPage1.Controls.Add(Me.Label260)
        Me.TabPage1.Controls.Add(Me.cmbDeepColorOutput2)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmbOutputConnector2
        '
        Me.cmbOutputConnector2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector2, "cmbOutputConnector2")
        Me.cmbOutputConnector2.FormattingEnabled = True
        Me.cmbOutputConnector2.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector2.Items"), resources.GetString("cmbOutputConnector2.Items1")})
        Me.cmbOutputConnector2.Name = "cmbOutputConnector2"
        '
        'lblOutputConnector2
        '
        resources.ApplyResources(Me.lblOutputConnector2, "lblOutputConnector2")
        Me.lblOutputConnector2.Name = "lblOutputConnector2"
        '
        'Label255
        '
        resources.ApplyResources(Me.Label255, "Label255")
        Me.Label255.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label255.Name = "Label255"
        '
        'btnHDCP2
        '
        resources.ApplyResources(Me.btnHDCP2, "btnHDCP2")
        Me.btnHDCP2.Name = "btnHDCP2"
        Me.btnHDCP2.UseVisualStyleBackColor = True
        '
        'cmbEqualizer2
        '
        Me.cmbEqualizer2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEqualizer2, "cmbEqualizer2")
        Me.cmbEqualizer2.FormattingEnabled = True
        Me.cmbEqualizer2.Items.AddRange(New Object() {resources.GetString("cmbEqualizer2.Items"), resources.GetString("cmbEqualizer2.Items1"), resources.GetString("cmbEqualizer2.Items2"), resources.GetString("cmbEqualizer2.Items3")})
        Me.cmbEqualizer2.Name = "cmbEqualizer2"
        '
        'Label248
        '
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.Name = "Label248"
        '
        'cmbCECConnect2
        '
        Me.cmbCECConnect2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCECConnect2, "cmbCECConnect2")
        Me.cmbCECConnect2.FormattingEnabled = True
        Me.cmbCECConnect2.Name = "cmbCECConnect2"
        '
        'cmbVideoSwitching2
        '
        Me.cmbVideoSwitching2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbVideoSwitching2, "cmbVideoSwitching2")
        Me.cmbVideoSwitching2.FormattingEnabled = True
        Me.cmbVideoSwitching2.Name = "cmbVideoSwitching2"
        '
        'Label249
        '
        resources.ApplyResources(Me.Label249, "Label249")
        Me.Label249.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label249.Name = "Label249"
        '
        'Label250
        '
        resources.ApplyResources(Me.Label250, "Label250")
        Me.Label250.Name = "Label250"
        '
        'Label251
        '
        resources.ApplyResources(Me.Label251, "Label251")
        Me.Label251.Name = "Label251"
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me.btnWipColor2)
        Me.GroupBox73.Controls.Add(Me.picWipColor2)
        resources.ApplyResources(Me.GroupBox73, "GroupBox73")
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.TabStop = False
        '
        'btnWipColor2
        '
        resources.ApplyResources(Me.btnWipColor2, "btnWipColor2")
        Me.btnWipColor2.Name = "btnWipColor2"
        Me.btnWipColor2.TabStop = False
        Me.btnWipColor2.UseVisualStyleBackColor = True
        '
        'picWipColor2
        '
        Me.picWipColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picWipColor2, "picWipColor2")
        Me.picWipColor2.Name = "picWipColor2"
        Me.picWipColor2.TabStop = False
        '
        'Label252
        '
        resources.ApplyResources(Me.Label252, "Label252")
        Me.Label252.Name = "Label252"
        '
        'numSwitchingSpeed2
        '
        resources.ApplyResources(Me.numSwitchingSpeed2, "numSwitchingSpeed2")
        Me.numSwitchingSpeed2.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSwitchingSpeed2.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numSwitchingSpeed2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numSwitchingSpeed2.Name = "numSwitchingSpeed2"
        Me.numSwitchingSpeed2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label253
        '
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.Name = "Label253"
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me.Label254)
        Me.GroupBox74.Controls.Add(Me.numHDCPRetryCount2)
        Me.GroupBox74.Controls.Add(Me.optRetryCount2)
        Me.GroupBox74.Controls.Add(Me.optRetryNone2)
        Me.GroupBox74.Controls.Add(Me.optRetryAlways2)
        resources.ApplyResources(Me.GroupBox74, "GroupBox74")
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.TabStop = False
        '
        'Label254
        '
        resources.ApplyResources(Me.Label254, "Label254")
        Me.Label254.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label254.Name = "Label254"
        '
        'numHDCPRetryCount2
        '
        resources.ApplyResources(Me.numHDCPRetryCount2, "numHDCPRetryCount2")
        Me.numHDCPRetryCount2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount2.Name = "numHDCPRetryCount2"
        Me.numHDCPRetryCount2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optRetryCount2
        '
        resources.ApplyResources(Me.optRetryCount2, "optRetryCount2")
        Me.optRetryCount2.Name = "optRetryCount2"
        Me.optRetryCount2.TabStop = True
        Me.optRetryCount2.UseVisualStyleBackColor = True
        '
        'optRetryNone2
        '
        resources.ApplyResources(Me.optRetryNone2, "optRetryNone2")
        Me.optRetryNone2.Name = "optRetryNone2"
        Me.optRetryNone2.TabStop = True
        Me.optRetryNone2.UseVisualStyleBackColor = True
        '
        'optRetryAlways2
        '
        resources.ApplyResources(Me.optRetryAlways2, "optRetryAlways2")
        Me.optRetryAlways2.Name = "optRetryAlways2"
        Me.optRetryAlways2.TabStop = True
        Me.optRetryAlways2.UseVisualStyleBackColor = True
        '
        'cmbHDCPOutputMode2
        '
        Me.cmbHDCPOutputMode2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbHDCPOutputMode2, "cmbHDCPOutputMode2")
        Me.cmbHDCPOutputMode2.FormattingEnabled = True
        Me.cmbHDCPOutputMode2.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode2.Items"), resources.GetString("cmbHDCPOutputMode2.Items1"), resources.GetString("cmbHDCPOutputMode2.Items2")})
        Me.cmbHDCPOutputMode2.Name = "cmbHDCPOutputMode2"
        '
        'cmbVideoOutput2
        '
        Me.cmbVideoOutput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbVideoOutput2, "cmbVideoOutput2")
        Me.cmbVideoOutput2.FormattingEnabled = True
        Me.cmbVideoOutput2.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput2.Items"), resources.GetString("cmbVideoOutput2.Items1"), resources.GetString("cmbVideoOutput2.Items2")})
        Me.cmbVideoOutput2.Name = "cmbVideoOutput2"
        '
        'Label256
        '
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label256.Name = "Label256"
        '
        'cmbOutputMode2
        '
        Me.cmbOutputMode2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputMode2, "cmbOutputMode2")
        Me.cmbOutputMode2.FormattingEnabled = True
        Me.cmbOutputMode2.Items.AddRange(New Object() {resources.GetString("cmbOutputMode2.Items"), resources.GetString("cmbOutputMode2.Items1"), resources.GetString("cmbOutputMode2.Items2"), resources.GetString("cmbOutputMode2.Items3")})
        Me.cmbOutputMode2.Name = "cmbOutputMode2"
        '
        'Label257
        '
        resources.ApplyResources(Me.Label257, "Label257")
        Me.Label257.Name = "Label257"
        '
        'Label258
        '
        resources.ApplyResources(Me.Label258, "Label258")
        Me.Label258.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label258.Name = "Label258"
        '
        'cmbSyncOutput2
        '
        Me.cmbSyncOutput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbSyncOutput2, "cmbSyncOutput2")
        Me.cmbSyncOutput2.FormattingEnabled = True
        Me.cmbSyncOutput2.Items.AddRange(New Object() {resources.GetString("cmbSyncOutput2.Items"), resources.GetString("cmbSyncOutput2.Items1")})
        Me.cmbSyncOutput2.Name = "cmbSyncOutput2"
        '
        'Label259
        '
        resources.ApplyResources(Me.Label259, "Label259")
        Me.Label259.Name = "Label259"
        '
        'Label260
        '
        resources.ApplyResources(Me.Label260, "Label260")
        Me.Label260.Name = "Label260"
        '
        'cmbDeepColorOutput2
        '
        Me.cmbDeepColorOutput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColorOutput2, "cmbDeepColorOutput2")
        Me.cmbDeepColorOutput2.FormattingEnabled = True
        Me.cmbDeepColorOutput2.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput2.Items"), resources.GetString("cmbDeepColorOutput2.Items1")})
        Me.cmbDeepColorOutput2.Name = "cmbDeepColorOutput2"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cmbOutputConnector3)
        Me.TabPage2.Controls.Add(Me.lblOutputConnector3)
        Me.TabPage2.Controls.Add(Me.Label268)
        Me.TabPage2.Controls.Add(Me.btnHDCP3)
        Me.TabPage2.Controls.Add(Me.cmbEqualizer3)
        Me.TabPage2.Controls.Add(Me.Label261)
        Me.TabPage2.Controls.Add(Me.cmbCECConnect3)
        Me.TabPage2.Controls.Add(Me.cmbVideoSwitching3)
        Me.TabPage2.Controls.Add(Me.Label262)
        Me.TabPage2.Controls.Add(Me.Label263)
        Me.TabPage2.Controls.Add(Me.Label264)
        Me.TabPage2.Controls.Add(Me.GroupBox75)
        Me.TabPage2.Controls.Add(Me.Label265)
        Me.TabPage2.Controls.Add(Me.numSwitchingSpeed3)
        Me.TabPage2.Controls.Add(Me.Label266)
        Me.TabPage2.Controls.Add(Me.GroupBox76)
        Me.TabPage2.Controls.Add(Me.cmbHDCPOutputMode3)
        Me.TabPage2.Controls.Add(Me.cmbVideoOutput3)
        Me.TabPage2.Controls.Add(Me.Label269)
        Me.TabPage2.Controls.Add(Me.cmbOutputMode3)
        Me.TabPage2.Controls.Add(Me.Label270)
        Me.TabPage2.Controls.Add(Me.Label271)
        Me.TabPage2.Controls.Add(Me.cmbSyncOutput3)
        Me.TabPage2.Controls.Add(Me.Label272)
        Me.TabPage2.Controls.Add(Me.Label273)
        Me.TabPage2.Controls.Add(Me.cmbDeepColorOutput3)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cmbOutputConnector3
        '
        Me.cmbOutputConnector3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector3, "cmbOutputConnector3")
        Me.cmbOutputConnector3.FormattingEnabled = True
        Me.cmbOutputConnector3.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector3.Items"), resources.GetString("cmbOutputConnector3.Items1")})
        Me.cmbOutputConnector3.Name = "cmbOutputConnector3"
        '
        'lblOutputConnector3
        '
        resources.ApplyResources(Me.lblOutputConnector3, "lblOutputConnector3")
        Me.lblOutputConnector3.Name = "lblOutputConnector3"
        '
        'Label268
        '
        resources.ApplyResources(Me.Label268, "Label268")
        Me.Label268.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label268.Name = "Label268"
        '
        'btnHDCP3
        '
        resources.ApplyResources(Me.btnHDCP3, "btnHDCP3")
        Me.btnHDCP3.Name = "btnHDCP3"
        Me.btnHDCP3.TabStop = False
        Me.btnHDCP3.UseVisualStyleBackColor = True
        '
        'cmbEqualizer3
        '
        Me.cmbEqualizer3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEqualizer3, "cmbEqualizer3")
        Me.cmbEqualizer3.FormattingEnabled = True
        Me.cmbEqualizer3.Items.AddRange(New Object() {resources.GetString("cmbEqualizer3.Items"), resources.GetString("cmbEqualizer3.Items1"), resources.GetString("cmbEqualizer3.Items2"), resources.GetString("cmbEqualizer3.Items3")})
        Me.cmbEqualizer3.Name = "cmbEqualizer3"
        '
        'Label261
        '
        resources.ApplyResources(Me.Label261, "Label261")
        Me.Label261.Name = "Label261"
        '
        'cmbCECConnect3
        '
        Me.cmbCECConnect3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCECConnect3, "cmbCECConnect3")
        Me.cmbCECConnect3.FormattingEnabled = True
        Me.cmbCECConnect3.Items.AddRange(New Object() {resources.GetString("cmbCECConnect3.Items"), resources.GetString("cmbCECConnect3.Items1"), resources.GetString("cmbCECConnect3.Items2"), resources.GetString("cmbCECConnect3.Items3"), resources.GetString("cmbCECConnect3.Items4"), resources.GetString("cmbCECConnect3.Items5"), resources.GetString("cmbCECConnect3.Items6")})
        Me.cmbCECConnect3.Name = "cmbCECConnect3"
        '
        'cmbVideoSwitching3
        '
        Me.cmbVideoSwitching3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbVideoSwitching3, "cmbVideoSwitching3")
        Me.cmbVideoSwitching3.FormattingEnabled = True
        Me.cmbVideoSwitching3.Name = "cmbVideoSwitching3"
        '
        'Label262
        '
        resources.ApplyResources(Me.Label262, "Label262")
        Me.Label262.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label262.Name = "Label262"
        '
        'Label263
        '
        resources.ApplyResources(Me.Label263, "Label263")
        Me.Label263.Name = "Label263"
        '
        'Label264
        '
        resources.ApplyResources(Me.Label264, "Label264")
        Me.Label264.Name = "Label264"
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me.btnWipColor3)
        Me.GroupBox75.Controls.Add(Me.picWipColor3)
        resources.ApplyResources(Me.GroupBox75, "GroupBox75")
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.TabStop = False
        '
        'btnWipColor3
        '
        resources.ApplyResources(Me.btnWipColor3, "btnWipColor3")
        Me.btnWipColor3.Name = "btnWipColor3"
        Me.btnWipColor3.UseVisualStyleBackColor = True
        '
        'picWipColor3
        '
        Me.picWipColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picWipColor3, "picWipColor3")
        Me.picWipColor3.Name = "picWipColor3"
        Me.picWipColor3.TabStop = False
        '
        'Label265
        '
        resources.ApplyResources(Me.Label265, "Label265")
        Me.Label265.Name = "Label265"
        '
        'numSwitchingSpeed3
        '
        resources.ApplyResources(Me.numSwitchingSpeed3, "numSwitchingSpeed3")
        Me.numSwitchingSpeed3.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSwitchingSpeed3.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numSwitchingSpeed3.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numSwitchingSpeed3.Name = "numSwitchingSpeed3"
        Me.numSwitchingSpeed3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label266
        '
        resources.ApplyResources(Me.Label266, "Label266")
        Me.Label266.Name = "Label266"
        '
        'GroupBox76
        '
        Me.GroupBox76.Controls.Add(Me.Label267)
        Me.GroupBox76.Controls.Add(Me.numHDCPRetryCount3)
        Me.GroupBox76.Controls.Add(Me.optRetryCount3)
        Me.GroupBox76.Controls.Add(Me.optRetryNone3)
        Me.GroupBox76.Controls.Add(Me.optRetryAlways3)
        resources.ApplyResources(Me.GroupBox76, "GroupBox76")
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.TabStop = False
        '
        'Label267
        '
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label267.Name = "Label267"
        '
        'numHDCPRetryCount3
        '
        resources.ApplyResources(Me.numHDCPRetryCount3, "numHDCPRetryCount3")
        Me.numHDCPRetryCount3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount3.Name = "numHDCPRetryCount3"
        Me.numHDCPRetryCount3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optRetryCount3
        '
        resources.ApplyResources(Me.optRetryCount3, "optRetryCount3")
        Me.optRetryCount3.Name = "optRetryCount3"
        Me.optRetryCount3.TabStop = True
        Me.optRetryCount3.UseVisualStyleBackColor = True
        '
        'optRetryNone3
        '
        resources.ApplyResources(Me.optRetryNone3, "optRetryNone3")
        Me.optRetryNone3.Name = "optRetryNone3"
        Me.optRetryNone3.TabStop = True
        Me.optRetryNone3.UseVisualStyleBackColor = True
        '
        'optRetryAlways3
        '
        resources.ApplyResources(Me.optRetryAlways3, "optRetryAlways3")
        Me.optRetryAlways3.Name = "optRetryAlways3"
        Me.optRetryAlways3.TabStop = True
        Me.optRetryAlways3.UseVisualStyleBackColor = True
        '
        'cmbHDCPOutputMode3
        '
        Me.cmbHDCPOutputMode3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbHDCPOutputMode3, "cmbHDCPOutputMode3")
        Me.cmbHDCPOutputMode3.FormattingEnabled = True
        Me.cmbHDCPOutputMode3.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode3.Items"), resources.GetString("cmbHDCPOutputMode3.Items1"), resources.GetString("cmbHDCPOutputMode3.Items2")})
        Me.cmbHDCPOutputMode3.Name = "cmbHDCPOutputMode3"
        '
        'cmbVideoOutput3
        '
        Me.cmbVideoOutput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbVideoOutput3, "cmbVideoOutput3")
        Me.cmbVideoOutput3.FormattingEnabled = True
        Me.cmbVideoOutput3.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput3.Items"), resources.GetString("cmbVideoOutput3.Items1"), resources.GetString("cmbVideoOutput3.Items2")})
        Me.cmbVideoOutput3.Name = "cmbVideoOutput3"
        '
        'Label269
        '
        resources.ApplyResources(Me.Label269, "Label269")
        Me.Label269.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label269.Name = "Label269"
        '
        'cmbOutputMode3
        '
        Me.cmbOutputMode3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputMode3, "cmbOutputMode3")
        Me.cmbOutputMode3.FormattingEnabled = True
        Me.cmbOutputMode3.Items.AddRange(New Object() {resources.GetString("cmbOutputMode3.Items"), resources.GetString("cmbOutputMode3.Items1"), resources.GetString("cmbOutputMode3.Items2"), resources.GetString("cmbOutputMode3.Items3")})
        Me.cmbOutputMode3.Name = "cmbOutputMode3"
        '
        'Label270
        '
        resources.ApplyResources(Me.Label270, "Label270")
        Me.Label270.Name = "Label270"
        '
        'Label271
        '
        resources.ApplyResources(Me.Label271, "Label271")
        Me.Label271.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label271.Name = "Label271"
        '
        'cmbSyncOutput3
        '
        Me.cmbSyncOutput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbSyncOutput3, "cmbSyncOutput3")
        Me.cmbSyncOutput3.FormattingEnabled = True
        Me.cmbSyncOutput3.Items.AddRange(New Object() {resources.GetString("cmbSyncOutput3.Items"), resources.GetString("cmbSyncOutput3.Items1")})
        Me.cmbSyncOutput3.Name = "cmbSyncOutput3"
        '
        'Label272
        '
        resources.ApplyResources(Me.Label272, "Label272")
        Me.Label272.Name = "Label272"
        '
        'Label273
        '
        resources.ApplyResources(Me.Label273, "Label273")
        Me.Label273.Name = "Label273"
        '
        'cmbDeepColorOutput3
        '
        Me.cmbDeepColorOutput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColorOutput3, "cmbDeepColorOutput3")
        Me.cmbDeepColorOutput3.FormattingEnabled = True
        Me.cmbDeepColorOutput3.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput3.Items"), resources.GetString("cmbDeepColorOutput3.Items1")})
        Me.cmbDeepColorOutput3.Name = "cmbDeepColorOutput3"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cmbOutputConnector4)
        Me.TabPage3.Controls.Add(Me.lblOutputConnector4)
        Me.TabPage3.Controls.Add(Me.Label281)
        Me.TabPage3.Controls.Add(Me.btnHDCP4)
        Me.TabPage3.Controls.Add(Me.cmbEqualizer4)
        Me.TabPage3.Controls.Add(Me.Label274)
        Me.TabPage3.Controls.Add(Me.cmbCECConnect4)
        Me.TabPage3.Controls.Add(Me.cmbVideoSwitching4)
        Me.TabPage3.Controls.Add(Me.Label275)
        Me.TabPage3.Controls.Add(Me.Label276)
        Me.TabPage3.Controls.Add(Me.Label277)
        Me.TabPage3.Controls.Add(Me.GroupBox77)
        Me.TabPage3.Controls.Add(Me.Label278)
        Me.TabPage3.Controls.Add(Me.numSwitchingSpeed4)
        Me.TabPage3.Controls.Add(Me.Label279)
        Me.TabPage3.Controls.Add(Me.GroupBox78)
        Me.TabPage3.Controls.Add(Me.cmbHDCPOutputMode4)
        Me.TabPage3.Controls.Add(Me.cmbVideoOutput4)
        Me.TabPage3.Controls.Add(Me.Label282)
        Me.TabPage3.Controls.Add(Me.cmbOutputMode4)
        Me.TabPage3.Controls.Add(Me.Label283)
        Me.TabPage3.Controls.Add(Me.Label284)
        Me.TabPage3.Controls.Add(Me.cmbSyncOutput4)
        Me.TabPage3.Controls.Add(Me.Label285)
        Me.TabPage3.Controls.Add(Me.Label286)
        Me.TabPage3.Controls.Add(Me.cmbDeepColorOutput4)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cmbOutputConnector4
        '
        Me.cmbOutputConnector4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector4, "cmbOutputConnector4")
        Me.cmbOutputConnector4.FormattingEnabled = True
        Me.cmbOutputConnector4.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector4.Items"), resources.GetString("cmbOutputConnector4.Items1")})
        Me.cmbOutputConnector4.Name = "cmbOutputConnector4"
        '
        'lblOutputConnector4
        '
        resources.ApplyResources(Me.lblOutputConnector4, "lblOutputConnector4")
        Me.lblOutputConnector4.Name = "lblOutputConnector4"
        '
        'Label281
        '
        resources.ApplyResources(Me.Label281, "Label281")
        Me.Label281.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label281.Name = "Label281"
        '
        'btnHDCP4
        '
        resources.ApplyResources(Me.btnHDCP4, "btnHDCP4")
        Me.btnHDCP4.Name = "btnHDCP4"
        Me.btnHDCP4.TabStop = False
        Me.btnHDCP4.UseVisualStyleBackColor = True
        '
        'cmbEqualizer4
        '
        Me.cmbEqualizer4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEqualizer4, "cmbEqualizer4")
        Me.cmbEqualizer4.FormattingEnabled = True
        Me.cmbEqualizer4.Items.AddRange(New Object() {resources.GetString("cmbEqualizer4.Items"), resources.GetString("cmbEqualizer4.Items1"), resources.GetString("cmbEqualizer4.Items2"), resources.GetString("cmbEqualizer4.Items3")})
        Me.cmbEqualizer4.Name = "cmbEqualizer4"
        '
        'Label274
        '
        resources.ApplyResources(Me.Label274, "Label274")
        Me.Label274.Name = "Label274"
        '
        'cmbCECConnect4
        '
        Me.cmbCECConnect4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCECConnect4, "cmbCECConnect4")
        Me.cmbCECConnect4.FormattingEnabled = True
        Me.cmbCECConnect4.Items.AddRange(New Object() {resources.GetString("cmbCECConnect4.Items"), resources.GetString("cmbCECConnect4.Items1"), resources.GetString("cmbCECConnect4.Items2"), resources.GetString("cmbCECConnect4.Items3"), resources.GetString("cmbCECConnect4.Items4"), resources.GetString("cmbCECConnect4.Items5"), resources.GetString("cmbCECConnect4.Items6")})
        Me.cmbCECConnect4.Name = "cmbCECConnect4"
        '
        'cmbVideoSwitching4
        '
        Me.cmbVideoSwitching4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbVideoSwitching4, "cmbVideoSwitching4")
        Me.cmbVideoSwitching4.FormattingEnabled = True
        Me.cmbVideoSwitching4.Name = "cmbVideoSwitching4"
        '
        'Label275
        '
        resources.ApplyResources(Me.Label275, "Label275")
        Me.Label275.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label275.Name = "Label275"
        '
        'Label276
        '
        resources.ApplyResources(Me.Label276, "Label276")
        Me.Label276.Name = "Label276"
        '
        'Label277
        '
        resources.ApplyResources(Me.Label277, "Label277")
        Me.Label277.Name = "Label277"
        '
        'GroupBox77
        '
        Me.GroupBox77.Controls.Add(Me.btnWipColor4)
        Me.GroupBox77.Controls.Add(Me.picWipColor4)
        resources.ApplyResources(Me.GroupBox77, "GroupBox77")
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.TabStop = False
        '
        'btnWipColor4
        '
        resources.ApplyResources(Me.btnWipColor4, "btnWipColor4")
        Me.btnWipColor4.Name = "btnWipColor4"
        Me.btnWipColor4.UseVisualStyleBackColor = True
        '
        'picWipColor4
        '
        Me.picWipColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picWipColor4, "picWipColor4")
        Me.picWipColor4.Name = "picWipColor4"
        Me.picWipColor4.TabStop = False
        '
        'Label278
        '
        resources.ApplyResources(Me.Label278, "Label278")
        Me.Label278.Name = "Label278"
        '
        'numSwitchingSpeed4
        '
        resources.ApplyResources(Me.numSwitchingSpeed4, "numSwitchingSpeed4")
        Me.numSwitchingSpeed4.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSwitchingSpeed4.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numSwitchingSpeed4.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numSwitchingSpeed4.Name = "numSwitchingSpeed4"
        Me.numSwitchingSpeed4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label279
        '
        resources.ApplyResources(Me.Label279, "Label279")
        Me.Label279.Name = "Label279"
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.Label280)
        Me.GroupBox78.Controls.Add(Me.numHDCPRetryCount4)
        Me.GroupBox78.Controls.Add(Me.optRetryCount4)
        Me.GroupBox78.Controls.Add(Me.optRetryNone4)
        Me.GroupBox78.Controls.Add(Me.optRetryAlways4)
        resources.ApplyResources(Me.GroupBox78, "GroupBox78")
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.TabStop = False
        '
        'Label280
        '
        resources.ApplyResources(Me.Label280, "Label280")
        Me.Label280.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label280.Name = "Label280"
        '
        'numHDCPRetryCount4
        '
        resources.ApplyResources(Me.numHDCPRetryCount4, "numHDCPRetryCount4")
        Me.numHDCPRetryCount4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount4.Name = "numHDCPRetryCount4"
        Me.numHDCPRetryCount4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optRetryCount4
        '
        resources.ApplyResources(Me.optRetryCount4, "optRetryCount4")
        Me.optRetryCount4.Name = "optRetryCount4"
        Me.optRetryCount4.TabStop = True
        Me.optRetryCount4.UseVisualStyleBackColor = True
        '
        'optRetryNone4
        '
        resources.ApplyResources(Me.optRetryNone4, "optRetryNone4")
        Me.optRetryNone4.Name = "optRetryNone4"
        Me.optRetryNone4.TabStop = True
        Me.optRetryNone4.UseVisualStyleBackColor = True
        '
        'optRetryAlways4
        '
        resources.ApplyResources(Me.optRetryAlways4, "optRetryAlways4")
        Me.optRetryAlways4.Name = "optRetryAlways4"
        Me.optRetryAlways4.TabStop = True
        Me.optRetryAlways4.UseVisualStyleBackColor = True
        '
        'cmbHDCPOutputMode4
        '
        Me.cmbHDCPOutputMode4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbHDCPOutputMode4, "cmbHDCPOutputMode4")
        Me.cmbHDCPOutputMode4.FormattingEnabled = True
        Me.cmbHDCPOutputMode4.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode4.Items"), resources.GetString("cmbHDCPOutputMode4.Items1"), resources.GetString("cmbHDCPOutputMode4.Items2")})
        Me.cmbHDCPOutputMode4.Name = "cmbHDCPOutputMode4"
        '
        'cmbVideoOutput4
        '
        Me.cmbVideoOutput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbVideoOutput4, "cmbVideoOutput4")
        Me.cmbVideoOutput4.FormattingEnabled = True
        Me.cmbVideoOutput4.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput4.Items"), resources.GetString("cmbVideoOutput4.Items1"), resources.GetString("cmbVideoOutput4.Items2")})
        Me.cmbVideoOutput4.Name = "cmbVideoOutput4"
        '
        'Label282
        '
        resources.ApplyResources(Me.Label282, "Label282")
        Me.Label282.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label282.Name = "Label282"
        '
        'cmbOutputMode4
        '
        Me.cmbOutputMode4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputMode4, "cmbOutputMode4")
        Me.cmbOutputMode4.FormattingEnabled = True
        Me.cmbOutputMode4.Items.AddRange(New Object() {resources.GetString("cmbOutputMode4.Items"), resources.GetString("cmbOutputMode4.Items1"), resources.GetString("cmbOutputMode4.Items2"), resources.GetString("cmbOutputMode4.Items3")})
        Me.cmbOutputMode4.Name = "cmbOutputMode4"
        '
        'Label283
        '
        resources.ApplyResources(Me.Label283, "Label283")
        Me.Label283.Name = "Label283"
        '
        'Label284
        '
        resources.ApplyResources(Me.Label284, "Label284")
        Me.Label284.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label284.Name = "Label284"
        '
        'cmbSyncOutput4
        '
        Me.cmbSyncOutput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbSyncOutput4, "cmbSyncOutput4")
        Me.cmbSyncOutput4.FormattingEnabled = True
        Me.cmbSyncOutput4.Items.AddRange(New Object() {resources.GetString("cmbSyncOutput4.Items"), resources.GetString("cmbSyncOutput4.Items1")})
        Me.cmbSyncOutput4.Name = "cmbSyncOutput4"
        '
        'Label285
        '
        resources.ApplyResources(Me.Label285, "Label285")
        Me.Label285.Name = "Label285"
        '
        'Label286
        '
        resources.ApplyResources(Me.Label286, "Label286")
        Me.Label286.Name = "Label286"
        '
        'cmbDeepColorOutput4
        '
        Me.cmbDeepColorOutput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColorOutput4, "cmbDeepColorOutput4")
        Me.cmbDeepColorOutput4.FormattingEnabled = True
        Me.cmbDeepColorOutput4.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput4.Items"), resources.GetString("cmbDeepColorOutput4.Items1")})
        Me.cmbDeepColorOutput4.Name = "cmbDeepColorOutput4"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.cmbOutputConnector5)
        Me.TabPage18.Controls.Add(Me.lblOutputConnector5)
        Me.TabPage18.Controls.Add(Me.btnHDCP5)
        Me.TabPage18.Controls.Add(Me.cmbCECConnect5)
        Me.TabPage18.Controls.Add(Me.Label359)
        Me.TabPage18.Controls.Add(Me.Label361)
        Me.TabPage18.Controls.Add(Me.GroupBox90)
        Me.TabPage18.Controls.Add(Me.cmbHDCPOutputMode5)
        Me.TabPage18.Controls.Add(Me.Label365)
        Me.TabPage18.Controls.Add(Me.cmbOutputMode5)
        Me.TabPage18.Controls.Add(Me.Label367)
        Me.TabPage18.Controls.Add(Me.Label368)
        Me.TabPage18.Controls.Add(Me.cmbDeepColorOutput5)
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'cmbOutputConnector5
        '
        Me.cmbOutputConnector5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector5, "cmbOutputConnector5")
        Me.cmbOutputConnector5.FormattingEnabled = True
        Me.cmbOutputConnector5.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector5.Items"), resources.GetString("cmbOutputConnector5.Items1")})
        Me.cmbOutputConnector5.Name = "cmbOutputConnector5"
        '
        'lblOutputConnector5
        '
        resources.ApplyResources(Me.lblOutputConnector5, "lblOutputConnector5")
        Me.lblOutputConnector5.Name = "lblOutputConnector5"
        '
        'btnHDCP5
        '
        resources.ApplyResources(Me.btnHDCP5, "btnHDCP5")
        Me.btnHDCP5.Name = "btnHDCP5"
        Me.btnHDCP5.UseVisualStyleBackColor = True
        '
        'cmbCECConnect5
        '
        Me.cmbCECConnect5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCECConnect5, "cmbCECConnect5")
        Me.cmbCECConnect5.FormattingEnabled = True
        Me.cmbCECConnect5.Items.AddRange(New Object() {resources.GetString("cmbCECConnect5.Items"), resources.GetString("cmbCECConnect5.Items1"), resources.GetString("cmbCECConnect5.Items2"), resources.GetString("cmbCECConnect5.Items3"), resources.GetString("cmbCECConnect5.Items4"), resources.GetString("cmbCECConnect5.Items5"), resources.GetString("cmbCECConnect5.Items6")})
        Me.cmbCECConnect5.Name = "cmbCECConnect5"
        '
        'Label359
        '
        resources.ApplyResources(Me.Label359, "Label359")
        Me.Label359.Name = "Label359"
        '
        'Label361
        '
        resources.ApplyResources(Me.Label361, "Label361")
        Me.Label361.Name = "Label361"
        '
        'GroupBox90
        '
        Me.GroupBox90.Controls.Add(Me.Label363)
        Me.GroupBox90.Controls.Add(Me.numHDCPRetryCount5)
        Me.GroupBox90.Controls.Add(Me.optRetryCount5)
        Me.GroupBox90.Controls.Add(Me.optRetryNone5)
        Me.GroupBox90.Controls.Add(Me.optRetryAlways5)
        resources.ApplyResources(Me.GroupBox90, "GroupBox90")
        Me.GroupBox90.Name = "GroupBox90"
        Me.GroupBox90.TabStop = False
        '
        'Label363
        '
        resources.ApplyResources(Me.Label363, "Label363")
        Me.Label363.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label363.Name = "Label363"
        '
        'numHDCPRetryCount5
        '
        resources.ApplyResources(Me.numHDCPRetryCount5, "numHDCPRetryCount5")
        Me.numHDCPRetryCount5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount5.Name = "numHDCPRetryCount5"
        Me.numHDCPRetryCount5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optRetryCount5
        '
        resources.ApplyResources(Me.optRetryCount5, "optRetryCount5")
        Me.optRetryCount5.Name = "optRetryCount5"
        Me.optRetryCount5.TabStop = True
        Me.optRetryCount5.UseVisualStyleBackColor = True
        '
        'optRetryNone5
        '
        resources.ApplyResources(Me.optRetryNone5, "optRetryNone5")
        Me.optRetryNone5.Name = "optRetryNone5"
        Me.optRetryNone5.TabStop = True
        Me.optRetryNone5.UseVisualStyleBackColor = True
        '
        'optRetryAlways5
        '
        resources.ApplyResources(Me.optRetryAlways5, "optRetryAlways5")
        Me.optRetryAlways5.Name = "optRetryAlways5"
        Me.optRetryAlways5.TabStop = True
        Me.optRetryAlways5.UseVisualStyleBackColor = True
        '
        'cmbHDCPOutputMode5
        '
        Me.cmbHDCPOutputMode5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbHDCPOutputMode5, "cmbHDCPOutputMode5")
        Me.cmbHDCPOutputMode5.FormattingEnabled = True
        Me.cmbHDCPOutputMode5.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode5.Items"), resources.GetString("cmbHDCPOutputMode5.Items1"), resources.GetString("cmbHDCPOutputMode5.Items2")})
        Me.cmbHDCPOutputMode5.Name = "cmbHDCPOutputMode5"
        '
        'Label365
        '
        resources.ApplyResources(Me.Label365, "Label365")
        Me.Label365.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label365.Name = "Label365"
        '
        'cmbOutputMode5
        '
        Me.cmbOutputMode5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputMode5, "cmbOutputMode5")
        Me.cmbOutputMode5.FormattingEnabled = True
        Me.cmbOutputMode5.Items.AddRange(New Object() {resources.GetString("cmbOutputMode5.Items"), resources.GetString("cmbOutputMode5.Items1"), resources.GetString("cmbOutputMode5.Items2"), resources.GetString("cmbOutputMode5.Items3")})
        Me.cmbOutputMode5.Name = "cmbOutputMode5"
        '
        'Label367
        '
        resources.ApplyResources(Me.Label367, "Label367")
        Me.Label367.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label367.Name = "Label367"
        '
        'Label368
        '
        resources.ApplyResources(Me.Label368, "Label368")
        Me.Label368.Name = "Label368"
        '
        'cmbDeepColorOutput5
        '
        Me.cmbDeepColorOutput5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColorOutput5, "cmbDeepColorOutput5")
        Me.cmbDeepColorOutput5.FormattingEnabled = True
        Me.cmbDeepColorOutput5.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput5.Items"), resources.GetString("cmbDeepColorOutput5.Items1")})
        Me.cmbDeepColorOutput5.Name = "cmbDeepColorOutput5"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.cmbOutputConnector6)
        Me.TabPage5.Controls.Add(Me.lblOutputConnector6)
        Me.TabPage5.Controls.Add(Me.btnHDCP6)
        Me.TabPage5.Controls.Add(Me.cmbCECConnect6)
        Me.TabPage5.Controls.Add(Me.Label290)
        Me.TabPage5.Controls.Add(Me.Label292)
        Me.TabPage5.Controls.Add(Me.GroupBox80)
        Me.TabPage5.Controls.Add(Me.cmbHDCPOutputMode6)
        Me.TabPage5.Controls.Add(Me.Label296)
        Me.TabPage5.Controls.Add(Me.cmbOutputMode6)
        Me.TabPage5.Controls.Add(Me.Label298)
        Me.TabPage5.Controls.Add(Me.Label299)
        Me.TabPage5.Controls.Add(Me.cmbDeepColorOutput6)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'cmbOutputConnector6
        '
        Me.cmbOutputConnector6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector6, "cmbOutputConnector6")
        Me.cmbOutputConnector6.FormattingEnabled = True
        Me.cmbOutputConnector6.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector6.Items"), resources.GetString("cmbOutputConnector6.Items1")})
        Me.cmbOutputConnector6.Name = "cmbOutputConnector6"
        '
        'lblOutputConnector6
        '
        resources.ApplyResources(Me.lblOutputConnector6, "lblOutputConnector6")
        Me.lblOutputConnector6.Name = "lblOutputConnector6"
        '
        'btnHDCP6
        '
        resources.ApplyResources(Me.btnHDCP6, "btnHDCP6")
        Me.btnHDCP6.Name = "btnHDCP6"
        Me.btnHDCP6.UseVisualStyleBackColor = True
        '
        'cmbCECConnect6
        '
        Me.cmbCECConnect6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCECConnect6, "cmbCECConnect6")
        Me.cmbCECConnect6.FormattingEnabled = True
        Me.cmbCECConnect6.Items.AddRange(New Object() {resources.GetString("cmbCECConnect6.Items"), resources.GetString("cmbCECConnect6.Items1"), resources.GetString("cmbCECConnect6.Items2"), resources.GetString("cmbCECConnect6.Items3"), resources.GetString("cmbCECConnect6.Items4"), resources.GetString("cmbCECConnect6.Items5"), resources.GetString("cmbCECConnect6.Items6")})
        Me.cmbCECConnect6.Name = "cmbCECConnect6"
        '
        'Label290
        '
        resources.ApplyResources(Me.Label290, "Label290")
        Me.Label290.Name = "Label290"
        '
        'Label292
        '
        resources.ApplyResources(Me.Label292, "Label292")
        Me.Label292.Name = "Label292"
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.Label294)
        Me.GroupBox80.Controls.Add(Me.numHDCPRetryCount6)
        Me.GroupBox80.Controls.Add(Me.optRetryCount6)
        Me.GroupBox80.Controls.Add(Me.optRetryNone6)
        Me.GroupBox80.Controls.Add(Me.optRetryAlways6)
        resources.ApplyResources(Me.GroupBox80, "GroupBox80")
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.TabStop = False
        '
        'Label294
        '
        resources.ApplyResources(Me.Label294, "Label294")
        Me.Label294.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label294.Name = "Label294"
        '
        'numHDCPRetryCount6
        '
        resources.ApplyResources(Me.numHDCPRetryCount6, "numHDCPRetryCount6")
        Me.numHDCPRetryCount6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount6.Name = "numHDCPRetryCount6"
        Me.numHDCPRetryCount6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optRetryCount6
        '
        resources.ApplyResources(Me.optRetryCount6, "optRetryCount6")
        Me.optRetryCount6.Name = "optRetryCount6"
        Me.optRetryCount6.TabStop = True
        Me.optRetryCount6.UseVisualStyleBackColor = True
        '
        'optRetryNone6
        '
        resources.ApplyResources(Me.optRetryNone6, "optRetryNone6")
        Me.optRetryNone6.Name = "optRetryNone6"
        Me.optRetryNone6.TabStop = True
        Me.optRetryNone6.UseVisualStyleBackColor = True
        '
        'optRetryAlways6
        '
        resources.ApplyResources(Me.optRetryAlways6, "optRetryAlways6")
        Me.optRetryAlways6.Name = "optRetryAlways6"
        Me.optRetryAlways6.TabStop = True
        Me.optRetryAlways6.UseVisualStyleBackColor = True
        '
        'cmbHDCPOutputMode6
        '
        Me.cmbHDCPOutputMode6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbHDCPOutputMode6, "cmbHDCPOutputMode6")
        Me.cmbHDCPOutputMode6.FormattingEnabled = True
        Me.cmbHDCPOutputMode6.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode6.Items"), resources.GetString("cmbHDCPOutputMode6.Items1"), resources.GetString("cmbHDCPOutputMode6.Items2")})
        Me.cmbHDCPOutputMode6.Name = "cmbHDCPOutputMode6"
        '
        'Label296
        '
        resources.ApplyResources(Me.Label296, "Label296")
        Me.Label296.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label296.Name = "Label296"
        '
        'cmbOutputMode6
        '
        Me.cmbOutputMode6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputMode6, "cmbOutputMode6")
        Me.cmbOutputMode6.FormattingEnabled = True
        Me.cmbOutputMode6.Items.AddRange(New Object() {resources.GetString("cmbOutputMode6.Items"), resources.GetString("cmbOutputMode6.Items1"), resources.GetString("cmbOutputMode6.Items2"), resources.GetString("cmbOutputMode6.Items3")})
        Me.cmbOutputMode6.Name = "cmbOutputMode6"
        '
        'Label298
        '
        resources.ApplyResources(Me.Label298, "Label298")
        Me.Label298.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label298.Name = "Label298"
        '
        'Label299
        '
        resources.ApplyResources(Me.Label299, "Label299")
        Me.Label299.Name = "Label299"
        '
        'cmbDeepColorOutput6
        '
        Me.cmbDeepColorOutput6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColorOutput6, "cmbDeepColorOutput6")
        Me.cmbDeepColorOutput6.FormattingEnabled = True
        Me.cmbDeepColorOutput6.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput6.Items"), resources.GetString("cmbDeepColorOutput6.Items1")})
        Me.cmbDeepColorOutput6.Name = "cmbDeepColorOutput6"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.cmbOutputConnector7)
        Me.TabPage6.Controls.Add(Me.lblOutputConnector7)
        Me.TabPage6.Controls.Add(Me.btnHDCP7)
        Me.TabPage6.Controls.Add(Me.cmbCECConnect7)
        Me.TabPage6.Controls.Add(Me.Label329)
        Me.TabPage6.Controls.Add(Me.Label331)
        Me.TabPage6.Controls.Add(Me.GroupBox86)
        Me.TabPage6.Controls.Add(Me.cmbHDCPOutputMode7)
        Me.TabPage6.Controls.Add(Me.Label335)
        Me.TabPage6.Controls.Add(Me.cmbOutputMode7)
        Me.TabPage6.Controls.Add(Me.Label337)
        Me.TabPage6.Controls.Add(Me.Label338)
        Me.TabPage6.Controls.Add(Me.cmbDeepColorOutput7)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'cmbOutputConnector7
        '
        Me.cmbOutputConnector7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector7, "cmbOutputConnector7")
        Me.cmbOutputConnector7.FormattingEnabled = True
        Me.cmbOutputConnector7.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector7.Items"), resources.GetString("cmbOutputConnector7.Items1")})
        Me.cmbOutputConnector7.Name = "cmbOutputConnector7"
        '
        'lblOutputConnector7
        '
        resources.ApplyResources(Me.lblOutputConnector7, "lblOutputConnector7")
        Me.lblOutputConnector7.Name = "lblOutputConnector7"
        '
        'btnHDCP7
        '
        resources.ApplyResources(Me.btnHDCP7, "btnHDCP7")
        Me.btnHDCP7.Name = "btnHDCP7"
        Me.btnHDCP7.UseVisualStyleBackColor = True
        '
        'cmbCECConnect7
        '
        Me.cmbCECConnect7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCECConnect7, "cmbCECConnect7")
        Me.cmbCECConnect7.FormattingEnabled = True
        Me.cmbCECConnect7.Items.AddRange(New Object() {resources.GetString("cmbCECConnect7.Items"), resources.GetString("cmbCECConnect7.Items1"), resources.GetString("cmbCECConnect7.Items2"), resources.GetString("cmbCECConnect7.Items3"), resources.GetString("cmbCECConnect7.Items4"), resources.GetString("cmbCECConnect7.Items5"), resources.GetString("cmbCECConnect7.Items6")})
        Me.cmbCECConnect7.Name = "cmbCECConnect7"
        '
        'Label329
        '
        resources.ApplyResources(Me.Label329, "Label329")
        Me.Label329.Name = "Label329"
        '
        'Label331
        '
        resources.ApplyResources(Me.Label331, "Label331")
        Me.Label331.Name = "Label331"
        '
        'GroupBox86
        '
        Me.GroupBox86.Controls.Add(Me.Label333)
        Me.GroupBox86.Controls.Add(Me.numHDCPRetryCount7)
        Me.GroupBox86.Controls.Add(Me.optRetryCount7)
        Me.GroupBox86.Controls.Add(Me.optRetryNone7)
        Me.GroupBox86.Controls.Add(Me.optRetryAlways7)
        resources.ApplyResources(Me.GroupBox86, "GroupBox86")
        Me.GroupBox86.Name = "GroupBox86"
        Me.GroupBox86.TabStop = False
        '
        'Label333
        '
        resources.ApplyResources(Me.Label333, "Label333")
        Me.Label333.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label333.Name = "Label333"
        '
        'numHDCPRetryCount7
        '
        resources.ApplyResources(Me.numHDCPRetryCount7, "numHDCPRetryCount7")
        Me.numHDCPRetryCount7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount7.Name = "numHDCPRetryCount7"
        Me.numHDCPRetryCount7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optRetryCount7
        '
        resources.ApplyResources(Me.optRetryCount7, "optRetryCount7")
        Me.optRetryCount7.Name = "optRetryCount7"
        Me.optRetryCount7.TabStop = True
        Me.optRetryCount7.UseVisualStyleBackColor = True
        '
        'optRetryNone7
        '
        resources.ApplyResources(Me.optRetryNone7, "optRetryNone7")
        Me.optRetryNone7.Name = "optRetryNone7"
        Me.optRetryNone7.TabStop = True
        Me.optRetryNone7.UseVisualStyleBackColor = True
        '
        'optRetryAlways7
        '
        resources.ApplyResources(Me.optRetryAlways7, "optRetryAlways7")
        Me.optRetryAlways7.Name = "optRetryAlways7"
        Me.optRetryAlways7.TabStop = True
        Me.optRetryAlways7.UseVisualStyleBackColor = True
        '
        'cmbHDCPOutputMode7
        '
        Me.cmbHDCPOutputMode7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbHDCPOutputMode7, "cmbHDCPOutputMode7")
        Me.cmbHDCPOutputMode7.FormattingEnabled = True
        Me.cmbHDCPOutputMode7.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode7.Items"), resources.GetString("cmbHDCPOutputMode7.Items1"), resources.GetString("cmbHDCPOutputMode7.Items2")})
        Me.cmbHDCPOutputMode7.Name = "cmbHDCPOutputMode7"
        '
        'Label335
        '
        resources.ApplyResources(Me.Label335, "Label335")
        Me.Label335.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label335.Name = "Label335"
        '
        'cmbOutputMode7
        '
        Me.cmbOutputMode7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputMode7, "cmbOutputMode7")
        Me.cmbOutputMode7.FormattingEnabled = True
        Me.cmbOutputMode7.Items.AddRange(New Object() {resources.GetString("cmbOutputMode7.Items"), resources.GetString("cmbOutputMode7.Items1"), resources.GetString("cmbOutputMode7.Items2"), resources.GetString("cmbOutputMode7.Items3")})
        Me.cmbOutputMode7.Name = "cmbOutputMode7"
        '
        'Label337
        '
        resources.ApplyResources(Me.Label337, "Label337")
        Me.Label337.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label337.Name = "Label337"
        '
        'Label338
        '
        resources.ApplyResources(Me.Label338, "Label338")
        Me.Label338.Name = "Label338"
        '
        'cmbDeepColorOutput7
        '
        Me.cmbDeepColorOutput7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    End Sub

End Class
End Namespace
