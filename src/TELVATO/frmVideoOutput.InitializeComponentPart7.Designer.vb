Namespace TELVATO
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoOutput))
        '
        'cmbDeepColorOutput7
        '
        resources.ApplyResources(Me.cmbDeepColorOutput7, "cmbDeepColorOutput7")
        Me.cmbDeepColorOutput7.FormattingEnabled = True
        Me.cmbDeepColorOutput7.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput7.Items"), resources.GetString("cmbDeepColorOutput7.Items1")})
        Me.cmbDeepColorOutput7.Name = "cmbDeepColorOutput7"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.cmbOutputConnector8)
        Me.TabPage12.Controls.Add(Me.lblOutputConnector8)
        Me.TabPage12.Controls.Add(Me.btnHDCP8)
        Me.TabPage12.Controls.Add(Me.cmbCECConnect8)
        Me.TabPage12.Controls.Add(Me.Label346)
        Me.TabPage12.Controls.Add(Me.Label348)
        Me.TabPage12.Controls.Add(Me.GroupBox88)
        Me.TabPage12.Controls.Add(Me.cmbHDCPOutputMode8)
        Me.TabPage12.Controls.Add(Me.Label352)
        Me.TabPage12.Controls.Add(Me.cmbOutputMode8)
        Me.TabPage12.Controls.Add(Me.Label354)
        Me.TabPage12.Controls.Add(Me.Label355)
        Me.TabPage12.Controls.Add(Me.cmbDeepColorOutput8)
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'cmbOutputConnector8
        '
        Me.cmbOutputConnector8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector8, "cmbOutputConnector8")
        Me.cmbOutputConnector8.FormattingEnabled = True
        Me.cmbOutputConnector8.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector8.Items"), resources.GetString("cmbOutputConnector8.Items1")})
        Me.cmbOutputConnector8.Name = "cmbOutputConnector8"
        '
        'lblOutputConnector8
        '
        resources.ApplyResources(Me.lblOutputConnector8, "lblOutputConnector8")
        Me.lblOutputConnector8.Name = "lblOutputConnector8"
        '
        'btnHDCP8
        '
        resources.ApplyResources(Me.btnHDCP8, "btnHDCP8")
        Me.btnHDCP8.Name = "btnHDCP8"
        Me.btnHDCP8.TabStop = False
        Me.btnHDCP8.UseVisualStyleBackColor = True
        '
        'cmbCECConnect8
        '
        Me.cmbCECConnect8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCECConnect8, "cmbCECConnect8")
        Me.cmbCECConnect8.FormattingEnabled = True
        Me.cmbCECConnect8.Items.AddRange(New Object() {resources.GetString("cmbCECConnect8.Items"), resources.GetString("cmbCECConnect8.Items1"), resources.GetString("cmbCECConnect8.Items2"), resources.GetString("cmbCECConnect8.Items3"), resources.GetString("cmbCECConnect8.Items4"), resources.GetString("cmbCECConnect8.Items5"), resources.GetString("cmbCECConnect8.Items6")})
        Me.cmbCECConnect8.Name = "cmbCECConnect8"
        '
        'Label346
        '
        resources.ApplyResources(Me.Label346, "Label346")
        Me.Label346.Name = "Label346"
        '
        'Label348
        '
        resources.ApplyResources(Me.Label348, "Label348")
        Me.Label348.Name = "Label348"
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me.Label350)
        Me.GroupBox88.Controls.Add(Me.numHDCPRetryCount8)
        Me.GroupBox88.Controls.Add(Me.optRetryCount8)
        Me.GroupBox88.Controls.Add(Me.optRetryNone8)
        Me.GroupBox88.Controls.Add(Me.optRetryAlways8)
        resources.ApplyResources(Me.GroupBox88, "GroupBox88")
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.TabStop = False
        '
        'Label350
        '
        resources.ApplyResources(Me.Label350, "Label350")
        Me.Label350.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label350.Name = "Label350"
        '
        'numHDCPRetryCount8
        '
        resources.ApplyResources(Me.numHDCPRetryCount8, "numHDCPRetryCount8")
        Me.numHDCPRetryCount8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount8.Name = "numHDCPRetryCount8"
        Me.numHDCPRetryCount8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optRetryCount8
        '
        resources.ApplyResources(Me.optRetryCount8, "optRetryCount8")
        Me.optRetryCount8.Name = "optRetryCount8"
        Me.optRetryCount8.TabStop = True
        Me.optRetryCount8.UseVisualStyleBackColor = True
        '
        'optRetryNone8
        '
        resources.ApplyResources(Me.optRetryNone8, "optRetryNone8")
        Me.optRetryNone8.Name = "optRetryNone8"
        Me.optRetryNone8.TabStop = True
        Me.optRetryNone8.UseVisualStyleBackColor = True
        '
        'optRetryAlways8
        '
        resources.ApplyResources(Me.optRetryAlways8, "optRetryAlways8")
        Me.optRetryAlways8.Name = "optRetryAlways8"
        Me.optRetryAlways8.TabStop = True
        Me.optRetryAlways8.UseVisualStyleBackColor = True
        '
        'cmbHDCPOutputMode8
        '
        Me.cmbHDCPOutputMode8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbHDCPOutputMode8, "cmbHDCPOutputMode8")
        Me.cmbHDCPOutputMode8.FormattingEnabled = True
        Me.cmbHDCPOutputMode8.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode8.Items"), resources.GetString("cmbHDCPOutputMode8.Items1"), resources.GetString("cmbHDCPOutputMode8.Items2")})
        Me.cmbHDCPOutputMode8.Name = "cmbHDCPOutputMode8"
        '
        'Label352
        '
        resources.ApplyResources(Me.Label352, "Label352")
        Me.Label352.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label352.Name = "Label352"
        '
        'cmbOutputMode8
        '
        Me.cmbOutputMode8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputMode8, "cmbOutputMode8")
        Me.cmbOutputMode8.FormattingEnabled = True
        Me.cmbOutputMode8.Items.AddRange(New Object() {resources.GetString("cmbOutputMode8.Items"), resources.GetString("cmbOutputMode8.Items1"), resources.GetString("cmbOutputMode8.Items2"), resources.GetString("cmbOutputMode8.Items3")})
        Me.cmbOutputMode8.Name = "cmbOutputMode8"
        '
        'Label354
        '
        resources.ApplyResources(Me.Label354, "Label354")
        Me.Label354.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label354.Name = "Label354"
        '
        'Label355
        '
        resources.ApplyResources(Me.Label355, "Label355")
        Me.Label355.Name = "Label355"
        '
        'cmbDeepColorOutput8
        '
        Me.cmbDeepColorOutput8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColorOutput8, "cmbDeepColorOutput8")
        Me.cmbDeepColorOutput8.FormattingEnabled = True
        Me.cmbDeepColorOutput8.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput8.Items"), resources.GetString("cmbDeepColorOutput8.Items1")})
        Me.cmbDeepColorOutput8.Name = "cmbDeepColorOutput8"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.ComboBox9)
        Me.TabPage7.Controls.Add(Me.Label300)
        Me.TabPage7.Controls.Add(Me.Button3)
        Me.TabPage7.Controls.Add(Me.ComboBox10)
        Me.TabPage7.Controls.Add(Me.ComboBox19)
        Me.TabPage7.Controls.Add(Me.Label301)
        Me.TabPage7.Controls.Add(Me.Label302)
        Me.TabPage7.Controls.Add(Me.Label303)
        Me.TabPage7.Controls.Add(Me.GroupBox81)
        Me.TabPage7.Controls.Add(Me.Label304)
        Me.TabPage7.Controls.Add(Me.NumericUpDown3)
        Me.TabPage7.Controls.Add(Me.Label305)
        Me.TabPage7.Controls.Add(Me.GroupBox82)
        Me.TabPage7.Controls.Add(Me.ComboBox20)
        Me.TabPage7.Controls.Add(Me.Label307)
        Me.TabPage7.Controls.Add(Me.ComboBox21)
        Me.TabPage7.Controls.Add(Me.Label308)
        Me.TabPage7.Controls.Add(Me.ComboBox22)
        Me.TabPage7.Controls.Add(Me.Label309)
        Me.TabPage7.Controls.Add(Me.Label310)
        Me.TabPage7.Controls.Add(Me.ComboBox23)
        Me.TabPage7.Controls.Add(Me.Label311)
        Me.TabPage7.Controls.Add(Me.Label312)
        Me.TabPage7.Controls.Add(Me.ComboBox24)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox9, "ComboBox9")
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {resources.GetString("ComboBox9.Items"), resources.GetString("ComboBox9.Items1")})
        Me.ComboBox9.Name = "ComboBox9"
        '
        'Label300
        '
        resources.ApplyResources(Me.Label300, "Label300")
        Me.Label300.Name = "Label300"
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox10, "ComboBox10")
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {resources.GetString("ComboBox10.Items"), resources.GetString("ComboBox10.Items1"), resources.GetString("ComboBox10.Items2"), resources.GetString("ComboBox10.Items3"), resources.GetString("ComboBox10.Items4"), resources.GetString("ComboBox10.Items5"), resources.GetString("ComboBox10.Items6")})
        Me.ComboBox10.Name = "ComboBox10"
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Name = "ComboBox19"
        '
        'Label301
        '
        resources.ApplyResources(Me.Label301, "Label301")
        Me.Label301.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label301.Name = "Label301"
        '
        'Label302
        '
        resources.ApplyResources(Me.Label302, "Label302")
        Me.Label302.Name = "Label302"
        '
        'Label303
        '
        resources.ApplyResources(Me.Label303, "Label303")
        Me.Label303.Name = "Label303"
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me.Button4)
        Me.GroupBox81.Controls.Add(Me.PictureBox2)
        resources.ApplyResources(Me.GroupBox81, "GroupBox81")
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.TabStop = False
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Label304
        '
        resources.ApplyResources(Me.Label304, "Label304")
        Me.Label304.Name = "Label304"
        '
        'NumericUpDown3
        '
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label305
        '
        resources.ApplyResources(Me.Label305, "Label305")
        Me.Label305.Name = "Label305"
        '
        'GroupBox82
        '
        Me.GroupBox82.Controls.Add(Me.Label306)
        Me.GroupBox82.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox82.Controls.Add(Me.RadioButton4)
        Me.GroupBox82.Controls.Add(Me.RadioButton5)
        Me.GroupBox82.Controls.Add(Me.RadioButton6)
        resources.ApplyResources(Me.GroupBox82, "GroupBox82")
        Me.GroupBox82.Name = "GroupBox82"
        Me.GroupBox82.TabStop = False
        '
        'Label306
        '
        resources.ApplyResources(Me.Label306, "Label306")
        Me.Label306.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label306.Name = "Label306"
        '
        'NumericUpDown4
        '
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RadioButton4
        '
        resources.ApplyResources(Me.RadioButton4, "RadioButton4")
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        resources.ApplyResources(Me.RadioButton5, "RadioButton5")
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        resources.ApplyResources(Me.RadioButton6, "RadioButton6")
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {resources.GetString("ComboBox20.Items"), resources.GetString("ComboBox20.Items1"), resources.GetString("ComboBox20.Items2")})
        Me.ComboBox20.Name = "ComboBox20"
        '
        'Label307
        '
        resources.ApplyResources(Me.Label307, "Label307")
        Me.Label307.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label307.Name = "Label307"
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {resources.GetString("ComboBox21.Items"), resources.GetString("ComboBox21.Items1"), resources.GetString("ComboBox21.Items2")})
        Me.ComboBox21.Name = "ComboBox21"
        '
        'Label308
        '
        resources.ApplyResources(Me.Label308, "Label308")
        Me.Label308.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label308.Name = "Label308"
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {resources.GetString("ComboBox22.Items"), resources.GetString("ComboBox22.Items1"), resources.GetString("ComboBox22.Items2"), resources.GetString("ComboBox22.Items3")})
        Me.ComboBox22.Name = "ComboBox22"
        '
        'Label309
        '
        resources.ApplyResources(Me.Label309, "Label309")
        Me.Label309.Name = "Label309"
        '
        'Label310
        '
        resources.ApplyResources(Me.Label310, "Label310")
        Me.Label310.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label310.Name = "Label310"
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {resources.GetString("ComboBox23.Items"), resources.GetString("ComboBox23.Items1")})
        Me.ComboBox23.Name = "ComboBox23"
        '
        'Label311
        '
        resources.ApplyResources(Me.Label311, "Label311")
        Me.Label311.Name = "Label311"
        '
        'Label312
        '
        resources.ApplyResources(Me.Label312, "Label312")
        Me.Label312.Name = "Label312"
        '
        'ComboBox24
        '
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {resources.GetString("ComboBox24.Items"), resources.GetString("ComboBox24.Items1")})
        Me.ComboBox24.Name = "ComboBox24"
        '
        'ComboBox34
        '
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox34, "ComboBox34")
        Me.ComboBox34.FormattingEnabled = True
        Me.ComboBox34.Items.AddRange(New Object() {resources.GetString("ComboBox34.Items"), resources.GetString("ComboBox34.Items1")})
        Me.ComboBox34.Name = "ComboBox34"
        '
        'Label314
        '
        resources.ApplyResources(Me.Label314, "Label314")
        Me.Label314.Name = "Label314"
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ComboBox35
        '
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox35, "ComboBox35")
        Me.ComboBox35.FormattingEnabled = True
        Me.ComboBox35.Items.AddRange(New Object() {resources.GetString("ComboBox35.Items"), resources.GetString("ComboBox35.Items1"), resources.GetString("ComboBox35.Items2"), resources.GetString("ComboBox35.Items3"), resources.GetString("ComboBox35.Items4"), resources.GetString("ComboBox35.Items5"), resources.GetString("ComboBox35.Items6")})
        Me.ComboBox35.Name = "ComboBox35"
        '
        'ComboBox36
        '
        Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox36, "ComboBox36")
        Me.ComboBox36.FormattingEnabled = True
        Me.ComboBox36.Name = "ComboBox36"
        '
        'Label315
        '
        resources.ApplyResources(Me.Label315, "Label315")
        Me.Label315.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label315.Name = "Label315"
        '
        'Label316
        '
        resources.ApplyResources(Me.Label316, "Label316")
        Me.Label316.Name = "Label316"
        '
        'Label317
        '
        resources.ApplyResources(Me.Label317, "Label317")
        Me.Label317.Name = "Label317"
        '
        'GroupBox83
        '
        Me.GroupBox83.Controls.Add(Me.Button6)
        Me.GroupBox83.Controls.Add(Me.PictureBox3)
        resources.ApplyResources(Me.GroupBox83, "GroupBox83")
        Me.GroupBox83.Name = "GroupBox83"
        Me.GroupBox83.TabStop = False
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'Label318
        '
        resources.ApplyResources(Me.Label318, "Label318")
        Me.Label318.Name = "Label318"
        '
        'NumericUpDown5
        '
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label319
        '
        resources.ApplyResources(Me.Label319, "Label319")
        Me.Label319.Name = "Label319"
        '
        'GroupBox84
        '
        Me.GroupBox84.Controls.Add(Me.Label320)
        Me.GroupBox84.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox84.Controls.Add(Me.RadioButton7)
        Me.GroupBox84.Controls.Add(Me.RadioButton8)
        Me.GroupBox84.Controls.Add(Me.RadioButton9)
        resources.ApplyResources(Me.GroupBox84, "GroupBox84")
        Me.GroupBox84.Name = "GroupBox84"
        Me.GroupBox84.TabStop = False
        '
        'Label320
        '
        resources.ApplyResources(Me.Label320, "Label320")
        Me.Label320.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label320.Name = "Label320"
        '
        'NumericUpDown6
        '
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RadioButton7
        '
        resources.ApplyResources(Me.RadioButton7, "RadioButton7")
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        resources.ApplyResources(Me.RadioButton8, "RadioButton8")
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        resources.ApplyResources(Me.RadioButton9, "RadioButton9")
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'ComboBox37
        '
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox37, "ComboBox37")
        Me.ComboBox37.FormattingEnabled = True
        Me.ComboBox37.Items.AddRange(New Object() {resources.GetString("ComboBox37.Items"), resources.GetString("ComboBox37.Items1"), resources.GetString("ComboBox37.Items2")})
        Me.ComboBox37.Name = "ComboBox37"
        '
        'Label321
        '
        resources.ApplyResources(Me.Label321, "Label321")
        Me.Label321.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label321.Name = "Label321"
        '
        'ComboBox38
        '
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox38, "ComboBox38")
        Me.ComboBox38.FormattingEnabled = True
        Me.ComboBox38.Items.AddRange(New Object() {resources.GetString("ComboBox38.Items"), resources.GetString("ComboBox38.Items1"), resources.GetString("ComboBox38.Items2")})
        Me.ComboBox38.Name = "ComboBox38"
        '
        'Label322
        '
        resources.ApplyResources(Me.Label322, "Label322")
        Me.Label322.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label322.Name = "Label322"
        '
        'ComboBox41
        '
        Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox41, "ComboBox41")
        Me.ComboBox41.FormattingEnabled = True
        Me.ComboBox41.Items.AddRange(New Object() {resources.GetString("ComboBox41.Items"), resources.GetString("ComboBox41.Items1"), resources.GetString("ComboBox41.Items2"), resources.GetString("ComboBox41.Items3")})
        Me.ComboBox41.Name = "ComboBox41"
        '
        'Label323
        '
        resources.ApplyResources(Me.Label323, "Label323")
        Me.Label323.Name = "Label323"
        '
        'Label324
        '
        resources.ApplyResources(Me.Label324, "Label324")
        Me.Label324.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label324.Name = "Label324"
        '
        'ComboBox42
        '
        Me.ComboBox42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox42, "ComboBox42")
        Me.ComboBox42.FormattingEnabled = True
        Me.ComboBox42.Items.AddRange(New Object() {resources.GetString("ComboBox42.Items"), resources.GetString("ComboBox42.Items1")})
        Me.ComboBox42.Name = "ComboBox42"
        '
        'Label325
        '
        resources.ApplyResources(Me.Label325, "Label325")
        Me.Label325.Name = "Label325"
        '
        'Label326
        '
        resources.ApplyResources(Me.Label326, "Label326")
        Me.Label326.Name = "Label326"
        '
        'ComboBox43
        '
        Me.ComboBox43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox43, "ComboBox43")
        Me.ComboBox43.FormattingEnabled = True
        Me.ComboBox43.Items.AddRange(New Object() {resources.GetString("ComboBox43.Items"), resources.GetString("ComboBox43.Items1")})
        Me.ComboBox43.Name = "ComboBox43"
        '
        'frmVideoOutput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoOutput"
        Me.ShowInTaskbar = False
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown48, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numHDCPRetryCount1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        CType(Me.picWipColor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSwitchingSpeed1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.picBackColor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.tabOutputTiming2.ResumeLayout(False)
        Me.TabTimingIn1.ResumeLayout(False)
        Me.TabTimingIn1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        CType(Me.numInMaskTop1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskBottom1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskLeft1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskRight1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        CType(Me.numInPosH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInPosV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        CType(Me.numInSizeV1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInSizeH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverScan1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingIn2.ResumeLayout(False)
        Me.TabTimingIn2.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        CType(Me.numInMaskTop2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskBottom2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskLeft2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskRight2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        CType(Me.numInPosH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInPosV2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        CType(Me.numInSizeV2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInSizeH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverScan2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingIn3.ResumeLayout(False)
        Me.TabTimingIn3.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        CType(Me.numInMaskTop3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskBottom3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskLeft3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskRight3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        CType(Me.numInPosH3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInPosV3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        CType(Me.numInSizeV3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInSizeH3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverScan3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingIn4.ResumeLayout(False)
        Me.TabTimingIn4.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        CType(Me.numInMaskTop4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskBottom4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskLeft4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskRight4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        CType(Me.numInPosH4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInPosV4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        CType(Me.numInSizeV4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInSizeH4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverScan4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingIn5.ResumeLayout(False)
        Me.TabTimingIn5.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        CType(Me.numInMaskTop5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskBottom5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskLeft5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskRight5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        CType(Me.numInPosH5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInPosV5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        CType(Me.numInSizeV5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInSizeH5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverScan5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingIn6.ResumeLayout(False)
        Me.TabTimingIn6.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        CType(Me.numInMaskTop6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskBottom6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskLeft6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskRight6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        CType(Me.numInPosH6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInPosV6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        CType(Me.numInSizeV6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInSizeH6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverScan6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingIn7.ResumeLayout(False)
        Me.TabTimingIn7.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        CType(Me.numInMaskTop7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskBottom7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskLeft7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskRight7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        CType(Me.numInPosH7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInPosV7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        CType(Me.numInSizeV7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInSizeH7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverScan7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingIn8.ResumeLayout(False)
        Me.TabTimingIn8.PerformLayout()
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox66.PerformLayout()
        CType(Me.numInMaskTop8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskBottom8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskLeft8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskRight8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        CType(Me.numInPosH8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInPosV8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        CType(Me.numInSizeV8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInSizeH8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverScan8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingIn9.ResumeLayout(False)
        Me.TabTimingIn9.PerformLayout()
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox70.PerformLayout()
        CType(Me.numInMaskTop9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskBottom9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskLeft9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskRight9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox71.PerformLayout()
        CType(Me.numInPosH9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInPosV9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox72.PerformLayout()
        CType(Me.numInSizeV9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInSizeH9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverScan9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOutputTiming1.ResumeLayout(False)
        Me.TabTimingOut1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumMaskTop1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskBottom1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskLeft1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskRight1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.NumPosH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPosV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumSizeV1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSizeH1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingOut2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.NumMaskTop2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskBottom2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskLeft2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskRight2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.NumPosH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPosV2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.NumSizeV2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSizeH2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        CType(Me.picBackColor2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingOut3.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        CType(Me.NumMaskTop3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskBottom3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskLeft3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskRight3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        CType(Me.NumPosH3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPosV3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.NumSizeV3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSizeH3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        CType(Me.picBackColor3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTimingOut4.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        CType(Me.NumMaskTop4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskBottom4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskLeft4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskRight4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        CType(Me.NumPosH4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPosV4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        CType(Me.NumSizeV4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSizeH4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox40.ResumeLayout(False)
        CType(Me.picBackColor4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.TabImageEffect.ResumeLayout(False)
        Me.TabEffectOut1.ResumeLayout(False)
        Me.TabEffectOut1.PerformLayout()
        CType(Me.numBri1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEffectOut2.ResumeLayout(False)
        Me.TabEffectOut2.PerformLayout()
        CType(Me.numBri2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConG2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConB2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEffectOut3.ResumeLayout(False)
        Me.TabEffectOut3.PerformLayout()
        CType(Me.numBri3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConG3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConR3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConB3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEffectOut4.ResumeLayout(False)
        Me.TabEffectOut4.PerformLayout()
        CType(Me.numBri4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConG4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConR4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConB4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabOutputSetting.ResumeLayout(False)
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox73.ResumeLayout(False)
        CType(Me.picWipColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSwitchingSpeed2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox74.ResumeLayout(False)
        Me.GroupBox74.PerformLayout()
        CType(Me.numHDCPRetryCount2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox75.ResumeLayout(False)
        CType(Me.picWipColor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSwitchingSpeed3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox76.ResumeLayout(False)
        Me.GroupBox76.PerformLayout()
        CType(Me.numHDCPRetryCount3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox77.ResumeLayout(False)
        CType(Me.picWipColor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSwitchingSpeed4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox78.PerformLayout()
        CType(Me.numHDCPRetryCount4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.GroupBox90.ResumeLayout(False)
        Me.GroupBox90.PerformLayout()
        CType(Me.numHDCPRetryCount5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox80.PerformLayout()
        CType(Me.numHDCPRetryCount6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox86.ResumeLayout(False)
        Me.GroupBox86.PerformLayout()
        CType(Me.numHDCPRetryCount7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.GroupBox88.ResumeLayout(False)
        Me.GroupBox88.PerformLayout()
        CType(Me.numHDCPRetryCount8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox81.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox82.ResumeLayout(False)
        Me.GroupBox82.PerformLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox83.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox84.ResumeLayout(False)
        Me.GroupBox84.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
