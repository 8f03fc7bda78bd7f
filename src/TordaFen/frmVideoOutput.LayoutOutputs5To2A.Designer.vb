Namespace TordaFen
    Partial Class frmVideoOutput
        Inherits System.Windows.Forms.Form

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponentPart6()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoOutput))
            Me.lblWipColor4.Name = "lblWipColor4"
            resources.ApplyResources(Me.lblCECConnect4, "lblCECConnect4")
            Me.lblCECConnect4.Name = "lblCECConnect4"
            Me.GroupBox77.Controls.Add(Me.btnWipColor4)
            Me.GroupBox77.Controls.Add(Me.picWipColor4)
            resources.ApplyResources(Me.GroupBox77, "GroupBox77")
            Me.GroupBox77.Name = "GroupBox77"
            Me.GroupBox77.TabStop = False
            resources.ApplyResources(Me.btnWipColor4, "btnWipColor4")
            Me.btnWipColor4.Name = "btnWipColor4"
            Me.btnWipColor4.UseVisualStyleBackColor = True
            Me.picWipColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            resources.ApplyResources(Me.picWipColor4, "picWipColor4")
            Me.picWipColor4.Name = "picWipColor4"
            Me.picWipColor4.TabStop = False
            resources.ApplyResources(Me.lblOutputMode4, "lblOutputMode4")
            Me.lblOutputMode4.Name = "lblOutputMode4"
            Me.GroupBox78.Controls.Add(Me.Label280)
            Me.GroupBox78.Controls.Add(Me.numHDCPRetryCount4)
            Me.GroupBox78.Controls.Add(Me.optRetryCount4)
            Me.GroupBox78.Controls.Add(Me.optRetryNone4)
            Me.GroupBox78.Controls.Add(Me.optRetryAlways4)
            resources.ApplyResources(Me.GroupBox78, "GroupBox78")
            Me.GroupBox78.Name = "GroupBox78"
            Me.GroupBox78.TabStop = False
            Me.Label280.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label280, "Label280")
            Me.Label280.Name = "Label280"
            resources.ApplyResources(Me.numHDCPRetryCount4, "numHDCPRetryCount4")
            Me.numHDCPRetryCount4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.numHDCPRetryCount4.Name = "numHDCPRetryCount4"
            Me.numHDCPRetryCount4.Value = New Decimal(New Integer() {1, 0, 0, 0})
            resources.ApplyResources(Me.optRetryCount4, "optRetryCount4")
            Me.optRetryCount4.Name = "optRetryCount4"
            Me.optRetryCount4.TabStop = True
            Me.optRetryCount4.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryNone4, "optRetryNone4")
            Me.optRetryNone4.Name = "optRetryNone4"
            Me.optRetryNone4.TabStop = True
            Me.optRetryNone4.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryAlways4, "optRetryAlways4")
            Me.optRetryAlways4.Name = "optRetryAlways4"
            Me.optRetryAlways4.TabStop = True
            Me.optRetryAlways4.UseVisualStyleBackColor = True
            Me.cmbHDCPOutputMode4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbHDCPOutputMode4.FormattingEnabled = True
            Me.cmbHDCPOutputMode4.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode4.Items"), resources.GetString("cmbHDCPOutputMode4.Items1"), resources.GetString("cmbHDCPOutputMode4.Items2")})
            resources.ApplyResources(Me.cmbHDCPOutputMode4, "cmbHDCPOutputMode4")
            Me.cmbHDCPOutputMode4.Name = "cmbHDCPOutputMode4"
            Me.lblHDCP4.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCP4, "lblHDCP4")
            Me.lblHDCP4.Name = "lblHDCP4"
            Me.cmbOutputMode4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputMode4.FormattingEnabled = True
            Me.cmbOutputMode4.Items.AddRange(New Object() {resources.GetString("cmbOutputMode4.Items"), resources.GetString("cmbOutputMode4.Items1"), resources.GetString("cmbOutputMode4.Items2"), resources.GetString("cmbOutputMode4.Items3")})
            resources.ApplyResources(Me.cmbOutputMode4, "cmbOutputMode4")
            Me.cmbOutputMode4.Name = "cmbOutputMode4"
            Me.lblHDCPOutputMode4.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCPOutputMode4, "lblHDCPOutputMode4")
            Me.lblHDCPOutputMode4.Name = "lblHDCPOutputMode4"
            resources.ApplyResources(Me.lblDeepColorOutput4, "lblDeepColorOutput4")
            Me.lblDeepColorOutput4.Name = "lblDeepColorOutput4"
            Me.cmbDeepColorOutput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbDeepColorOutput4.FormattingEnabled = True
            Me.cmbDeepColorOutput4.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput4.Items"), resources.GetString("cmbDeepColorOutput4.Items1")})
            resources.ApplyResources(Me.cmbDeepColorOutput4, "cmbDeepColorOutput4")
            Me.cmbDeepColorOutput4.Name = "cmbDeepColorOutput4"
            Me.TabPage18.Controls.Add(Me.cmbOutputConnector5)
            Me.TabPage18.Controls.Add(Me.lblOutputConnector5)
            Me.TabPage18.Controls.Add(Me.btnHDCP5)
            Me.TabPage18.Controls.Add(Me.cmbCECConnect5)
            Me.TabPage18.Controls.Add(Me.lblCECConnect5)
            Me.TabPage18.Controls.Add(Me.lblOutputMode5)
            Me.TabPage18.Controls.Add(Me.GroupBox90)
            Me.TabPage18.Controls.Add(Me.cmbHDCPOutputMode5)
            Me.TabPage18.Controls.Add(Me.lblHDCP5)
            Me.TabPage18.Controls.Add(Me.cmbOutputMode5)
            Me.TabPage18.Controls.Add(Me.lblHDCPOutputMode5)
            Me.TabPage18.Controls.Add(Me.lblDeepColorOutput5)
            Me.TabPage18.Controls.Add(Me.cmbDeepColorOutput5)
            resources.ApplyResources(Me.TabPage18, "TabPage18")
            Me.TabPage18.Name = "TabPage18"
            Me.TabPage18.UseVisualStyleBackColor = True
            Me.cmbOutputConnector5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputConnector5.FormattingEnabled = True
            Me.cmbOutputConnector5.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector5.Items"), resources.GetString("cmbOutputConnector5.Items1")})
            resources.ApplyResources(Me.cmbOutputConnector5, "cmbOutputConnector5")
            Me.cmbOutputConnector5.Name = "cmbOutputConnector5"
            resources.ApplyResources(Me.lblOutputConnector5, "lblOutputConnector5")
            Me.lblOutputConnector5.Name = "lblOutputConnector5"
            resources.ApplyResources(Me.btnHDCP5, "btnHDCP5")
            Me.btnHDCP5.Name = "btnHDCP5"
            Me.btnHDCP5.UseVisualStyleBackColor = True
            Me.cmbCECConnect5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbCECConnect5.FormattingEnabled = True
            Me.cmbCECConnect5.Items.AddRange(New Object() {resources.GetString("cmbCECConnect5.Items"), resources.GetString("cmbCECConnect5.Items1"), resources.GetString("cmbCECConnect5.Items2"), resources.GetString("cmbCECConnect5.Items3"), resources.GetString("cmbCECConnect5.Items4"), resources.GetString("cmbCECConnect5.Items5"), resources.GetString("cmbCECConnect5.Items6")})
            resources.ApplyResources(Me.cmbCECConnect5, "cmbCECConnect5")
            Me.cmbCECConnect5.Name = "cmbCECConnect5"
            resources.ApplyResources(Me.lblCECConnect5, "lblCECConnect5")
            Me.lblCECConnect5.Name = "lblCECConnect5"
            resources.ApplyResources(Me.lblOutputMode5, "lblOutputMode5")
            Me.lblOutputMode5.Name = "lblOutputMode5"
            Me.GroupBox90.Controls.Add(Me.Label363)
            Me.GroupBox90.Controls.Add(Me.numHDCPRetryCount5)
            Me.GroupBox90.Controls.Add(Me.optRetryCount5)
            Me.GroupBox90.Controls.Add(Me.optRetryNone5)
            Me.GroupBox90.Controls.Add(Me.optRetryAlways5)
            resources.ApplyResources(Me.GroupBox90, "GroupBox90")
            Me.GroupBox90.Name = "GroupBox90"
            Me.GroupBox90.TabStop = False
            Me.Label363.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label363, "Label363")
            Me.Label363.Name = "Label363"
            resources.ApplyResources(Me.numHDCPRetryCount5, "numHDCPRetryCount5")
            Me.numHDCPRetryCount5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.numHDCPRetryCount5.Name = "numHDCPRetryCount5"
            Me.numHDCPRetryCount5.Value = New Decimal(New Integer() {1, 0, 0, 0})
            resources.ApplyResources(Me.optRetryCount5, "optRetryCount5")
            Me.optRetryCount5.Name = "optRetryCount5"
            Me.optRetryCount5.TabStop = True
            Me.optRetryCount5.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryNone5, "optRetryNone5")
            Me.optRetryNone5.Name = "optRetryNone5"
            Me.optRetryNone5.TabStop = True
            Me.optRetryNone5.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryAlways5, "optRetryAlways5")
            Me.optRetryAlways5.Name = "optRetryAlways5"
            Me.optRetryAlways5.TabStop = True
            Me.optRetryAlways5.UseVisualStyleBackColor = True
            Me.cmbHDCPOutputMode5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbHDCPOutputMode5.FormattingEnabled = True
            Me.cmbHDCPOutputMode5.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode5.Items"), resources.GetString("cmbHDCPOutputMode5.Items1"), resources.GetString("cmbHDCPOutputMode5.Items2")})
            resources.ApplyResources(Me.cmbHDCPOutputMode5, "cmbHDCPOutputMode5")
            Me.cmbHDCPOutputMode5.Name = "cmbHDCPOutputMode5"
            Me.lblHDCP5.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCP5, "lblHDCP5")
            Me.lblHDCP5.Name = "lblHDCP5"
            Me.cmbOutputMode5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputMode5.FormattingEnabled = True
            Me.cmbOutputMode5.Items.AddRange(New Object() {resources.GetString("cmbOutputMode5.Items"), resources.GetString("cmbOutputMode5.Items1"), resources.GetString("cmbOutputMode5.Items2"), resources.GetString("cmbOutputMode5.Items3")})
            resources.ApplyResources(Me.cmbOutputMode5, "cmbOutputMode5")
            Me.cmbOutputMode5.Name = "cmbOutputMode5"
            Me.lblHDCPOutputMode5.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCPOutputMode5, "lblHDCPOutputMode5")
            Me.lblHDCPOutputMode5.Name = "lblHDCPOutputMode5"
            resources.ApplyResources(Me.lblDeepColorOutput5, "lblDeepColorOutput5")
            Me.lblDeepColorOutput5.Name = "lblDeepColorOutput5"
            Me.cmbDeepColorOutput5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbDeepColorOutput5.FormattingEnabled = True
            Me.cmbDeepColorOutput5.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput5.Items"), resources.GetString("cmbDeepColorOutput5.Items1")})
            resources.ApplyResources(Me.cmbDeepColorOutput5, "cmbDeepColorOutput5")
            Me.cmbDeepColorOutput5.Name = "cmbDeepColorOutput5"
            Me.TabPage5.Controls.Add(Me.lblHDCP6)
            Me.TabPage5.Controls.Add(Me.cmbOutputConnector6)
            Me.TabPage5.Controls.Add(Me.lblOutputConnector6)
            Me.TabPage5.Controls.Add(Me.btnHDCP6)
            Me.TabPage5.Controls.Add(Me.cmbCECConnect6)
            Me.TabPage5.Controls.Add(Me.lblCECConnect6)
            Me.TabPage5.Controls.Add(Me.lblOutputMode6)
            Me.TabPage5.Controls.Add(Me.GroupBox80)
            Me.TabPage5.Controls.Add(Me.cmbHDCPOutputMode6)
            Me.TabPage5.Controls.Add(Me.cmbOutputMode6)
            Me.TabPage5.Controls.Add(Me.lblHDCPOutputMode6)
            Me.TabPage5.Controls.Add(Me.lblDeepColorOutput6)
            Me.TabPage5.Controls.Add(Me.cmbDeepColorOutput6)
            resources.ApplyResources(Me.TabPage5, "TabPage5")
            Me.TabPage5.Name = "TabPage5"
            Me.TabPage5.UseVisualStyleBackColor = True
            Me.lblHDCP6.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCP6, "lblHDCP6")
            Me.lblHDCP6.Name = "lblHDCP6"
            Me.cmbOutputConnector6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputConnector6.FormattingEnabled = True
            Me.cmbOutputConnector6.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector6.Items"), resources.GetString("cmbOutputConnector6.Items1")})
            resources.ApplyResources(Me.cmbOutputConnector6, "cmbOutputConnector6")
            Me.cmbOutputConnector6.Name = "cmbOutputConnector6"
            resources.ApplyResources(Me.lblOutputConnector6, "lblOutputConnector6")
            Me.lblOutputConnector6.Name = "lblOutputConnector6"
            resources.ApplyResources(Me.btnHDCP6, "btnHDCP6")
            Me.btnHDCP6.Name = "btnHDCP6"
            Me.btnHDCP6.UseVisualStyleBackColor = True
            Me.cmbCECConnect6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbCECConnect6.FormattingEnabled = True
            Me.cmbCECConnect6.Items.AddRange(New Object() {resources.GetString("cmbCECConnect6.Items"), resources.GetString("cmbCECConnect6.Items1"), resources.GetString("cmbCECConnect6.Items2"), resources.GetString("cmbCECConnect6.Items3"), resources.GetString("cmbCECConnect6.Items4"), resources.GetString("cmbCECConnect6.Items5"), resources.GetString("cmbCECConnect6.Items6")})
            resources.ApplyResources(Me.cmbCECConnect6, "cmbCECConnect6")
            Me.cmbCECConnect6.Name = "cmbCECConnect6"
            resources.ApplyResources(Me.lblCECConnect6, "lblCECConnect6")
            Me.lblCECConnect6.Name = "lblCECConnect6"
            resources.ApplyResources(Me.lblOutputMode6, "lblOutputMode6")
            Me.lblOutputMode6.Name = "lblOutputMode6"
            Me.GroupBox80.Controls.Add(Me.Label294)
            Me.GroupBox80.Controls.Add(Me.numHDCPRetryCount6)
            Me.GroupBox80.Controls.Add(Me.optRetryCount6)
            Me.GroupBox80.Controls.Add(Me.optRetryNone6)
            Me.GroupBox80.Controls.Add(Me.optRetryAlways6)
            resources.ApplyResources(Me.GroupBox80, "GroupBox80")
            Me.GroupBox80.Name = "GroupBox80"
            Me.GroupBox80.TabStop = False
            Me.Label294.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label294, "Label294")
            Me.Label294.Name = "Label294"
            resources.ApplyResources(Me.numHDCPRetryCount6, "numHDCPRetryCount6")
            Me.numHDCPRetryCount6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.numHDCPRetryCount6.Name = "numHDCPRetryCount6"
            Me.numHDCPRetryCount6.Value = New Decimal(New Integer() {1, 0, 0, 0})
            resources.ApplyResources(Me.optRetryCount6, "optRetryCount6")
            Me.optRetryCount6.Name = "optRetryCount6"
            Me.optRetryCount6.TabStop = True
            Me.optRetryCount6.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryNone6, "optRetryNone6")
            Me.optRetryNone6.Name = "optRetryNone6"
            Me.optRetryNone6.TabStop = True
            Me.optRetryNone6.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryAlways6, "optRetryAlways6")
            Me.optRetryAlways6.Name = "optRetryAlways6"
            Me.optRetryAlways6.TabStop = True
            Me.optRetryAlways6.UseVisualStyleBackColor = True
            Me.cmbHDCPOutputMode6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbHDCPOutputMode6.FormattingEnabled = True
            Me.cmbHDCPOutputMode6.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode6.Items"), resources.GetString("cmbHDCPOutputMode6.Items1"), resources.GetString("cmbHDCPOutputMode6.Items2")})
            resources.ApplyResources(Me.cmbHDCPOutputMode6, "cmbHDCPOutputMode6")
            Me.cmbHDCPOutputMode6.Name = "cmbHDCPOutputMode6"
            Me.cmbOutputMode6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputMode6.FormattingEnabled = True
            Me.cmbOutputMode6.Items.AddRange(New Object() {resources.GetString("cmbOutputMode6.Items"), resources.GetString("cmbOutputMode6.Items1"), resources.GetString("cmbOutputMode6.Items2"), resources.GetString("cmbOutputMode6.Items3")})
            resources.ApplyResources(Me.cmbOutputMode6, "cmbOutputMode6")
            Me.cmbOutputMode6.Name = "cmbOutputMode6"
            Me.lblHDCPOutputMode6.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCPOutputMode6, "lblHDCPOutputMode6")
            Me.lblHDCPOutputMode6.Name = "lblHDCPOutputMode6"
            resources.ApplyResources(Me.lblDeepColorOutput6, "lblDeepColorOutput6")
            Me.lblDeepColorOutput6.Name = "lblDeepColorOutput6"
            Me.cmbDeepColorOutput6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbDeepColorOutput6.FormattingEnabled = True
            Me.cmbDeepColorOutput6.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput6.Items"), resources.GetString("cmbDeepColorOutput6.Items1")})
            resources.ApplyResources(Me.cmbDeepColorOutput6, "cmbDeepColorOutput6")
            Me.cmbDeepColorOutput6.Name = "cmbDeepColorOutput6"
            Me.TabPage6.Controls.Add(Me.lblHDCP7)
            Me.TabPage6.Controls.Add(Me.cmbOutputConnector7)
            Me.TabPage6.Controls.Add(Me.lblOutputConnector7)
            Me.TabPage6.Controls.Add(Me.btnHDCP7)
            Me.TabPage6.Controls.Add(Me.cmbCECConnect7)
            Me.TabPage6.Controls.Add(Me.lblCECConnect7)
            Me.TabPage6.Controls.Add(Me.lblOutputMode7)
            Me.TabPage6.Controls.Add(Me.GroupBox86)
            Me.TabPage6.Controls.Add(Me.cmbHDCPOutputMode7)
            Me.TabPage6.Controls.Add(Me.cmbOutputMode7)
            Me.TabPage6.Controls.Add(Me.lblHDCPOutputMode7)
            Me.TabPage6.Controls.Add(Me.lblDeepColorOutput7)
            Me.TabPage6.Controls.Add(Me.cmbDeepColorOutput7)
            resources.ApplyResources(Me.TabPage6, "TabPage6")
            Me.TabPage6.Name = "TabPage6"
            Me.TabPage6.UseVisualStyleBackColor = True
            Me.lblHDCP7.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCP7, "lblHDCP7")
            Me.lblHDCP7.Name = "lblHDCP7"
            Me.cmbOutputConnector7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputConnector7.FormattingEnabled = True
            Me.cmbOutputConnector7.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector7.Items"), resources.GetString("cmbOutputConnector7.Items1")})
            resources.ApplyResources(Me.cmbOutputConnector7, "cmbOutputConnector7")
            Me.cmbOutputConnector7.Name = "cmbOutputConnector7"
            resources.ApplyResources(Me.lblOutputConnector7, "lblOutputConnector7")
            Me.lblOutputConnector7.Name = "lblOutputConnector7"
            resources.ApplyResources(Me.btnHDCP7, "btnHDCP7")
            Me.btnHDCP7.Name = "btnHDCP7"
            Me.btnHDCP7.UseVisualStyleBackColor = True
            Me.cmbCECConnect7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbCECConnect7.FormattingEnabled = True
            Me.cmbCECConnect7.Items.AddRange(New Object() {resources.GetString("cmbCECConnect7.Items"), resources.GetString("cmbCECConnect7.Items1"), resources.GetString("cmbCECConnect7.Items2"), resources.GetString("cmbCECConnect7.Items3"), resources.GetString("cmbCECConnect7.Items4"), resources.GetString("cmbCECConnect7.Items5"), resources.GetString("cmbCECConnect7.Items6")})
            resources.ApplyResources(Me.cmbCECConnect7, "cmbCECConnect7")
            Me.cmbCECConnect7.Name = "cmbCECConnect7"
            resources.ApplyResources(Me.lblCECConnect7, "lblCECConnect7")
            Me.lblCECConnect7.Name = "lblCECConnect7"
            resources.ApplyResources(Me.lblOutputMode7, "lblOutputMode7")
            Me.lblOutputMode7.Name = "lblOutputMode7"
            Me.GroupBox86.Controls.Add(Me.Label333)
            Me.GroupBox86.Controls.Add(Me.numHDCPRetryCount7)
            Me.GroupBox86.Controls.Add(Me.optRetryCount7)
            Me.GroupBox86.Controls.Add(Me.optRetryNone7)
            Me.GroupBox86.Controls.Add(Me.optRetryAlways7)
            resources.ApplyResources(Me.GroupBox86, "GroupBox86")
            Me.GroupBox86.Name = "GroupBox86"
            Me.GroupBox86.TabStop = False
            Me.Label333.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label333, "Label333")
            Me.Label333.Name = "Label333"
            resources.ApplyResources(Me.numHDCPRetryCount7, "numHDCPRetryCount7")
            Me.numHDCPRetryCount7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.numHDCPRetryCount7.Name = "numHDCPRetryCount7"
            Me.numHDCPRetryCount7.Value = New Decimal(New Integer() {1, 0, 0, 0})
            resources.ApplyResources(Me.optRetryCount7, "optRetryCount7")
            Me.optRetryCount7.Name = "optRetryCount7"
            Me.optRetryCount7.TabStop = True
            Me.optRetryCount7.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryNone7, "optRetryNone7")
            Me.optRetryNone7.Name = "optRetryNone7"
            Me.optRetryNone7.TabStop = True
            Me.optRetryNone7.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryAlways7, "optRetryAlways7")
            Me.optRetryAlways7.Name = "optRetryAlways7"
            Me.optRetryAlways7.TabStop = True
            Me.optRetryAlways7.UseVisualStyleBackColor = True
            Me.cmbHDCPOutputMode7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbHDCPOutputMode7.FormattingEnabled = True
            Me.cmbHDCPOutputMode7.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode7.Items"), resources.GetString("cmbHDCPOutputMode7.Items1"), resources.GetString("cmbHDCPOutputMode7.Items2")})
            resources.ApplyResources(Me.cmbHDCPOutputMode7, "cmbHDCPOutputMode7")
            Me.cmbHDCPOutputMode7.Name = "cmbHDCPOutputMode7"
            Me.cmbOutputMode7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputMode7.FormattingEnabled = True
            Me.cmbOutputMode7.Items.AddRange(New Object() {resources.GetString("cmbOutputMode7.Items"), resources.GetString("cmbOutputMode7.Items1"), resources.GetString("cmbOutputMode7.Items2"), resources.GetString("cmbOutputMode7.Items3")})
            resources.ApplyResources(Me.cmbOutputMode7, "cmbOutputMode7")
            Me.cmbOutputMode7.Name = "cmbOutputMode7"
            Me.lblHDCPOutputMode7.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCPOutputMode7, "lblHDCPOutputMode7")
            Me.lblHDCPOutputMode7.Name = "lblHDCPOutputMode7"
            resources.ApplyResources(Me.lblDeepColorOutput7, "lblDeepColorOutput7")
            Me.lblDeepColorOutput7.Name = "lblDeepColorOutput7"
            Me.cmbDeepColorOutput7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbDeepColorOutput7.FormattingEnabled = True
            Me.cmbDeepColorOutput7.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput7.Items"), resources.GetString("cmbDeepColorOutput7.Items1")})
            resources.ApplyResources(Me.cmbDeepColorOutput7, "cmbDeepColorOutput7")
            Me.cmbDeepColorOutput7.Name = "cmbDeepColorOutput7"
            Me.TabPage12.Controls.Add(Me.lblHDCP8)
            Me.TabPage12.Controls.Add(Me.cmbOutputConnector8)
            Me.TabPage12.Controls.Add(Me.lblOutputConnector8)
            Me.TabPage12.Controls.Add(Me.btnHDCP8)
            Me.TabPage12.Controls.Add(Me.cmbCECConnect8)
            Me.TabPage12.Controls.Add(Me.lblCECConnect8)
            Me.TabPage12.Controls.Add(Me.lblOutputMode8)
            Me.TabPage12.Controls.Add(Me.GroupBox88)
            Me.TabPage12.Controls.Add(Me.cmbHDCPOutputMode8)
            Me.TabPage12.Controls.Add(Me.cmbOutputMode8)
            Me.TabPage12.Controls.Add(Me.lblHDCPOutputMode8)
            Me.TabPage12.Controls.Add(Me.lblDeepColorOutput8)
            Me.TabPage12.Controls.Add(Me.cmbDeepColorOutput8)
            resources.ApplyResources(Me.TabPage12, "TabPage12")
            Me.TabPage12.Name = "TabPage12"
            Me.TabPage12.UseVisualStyleBackColor = True
            Me.lblHDCP8.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCP8, "lblHDCP8")
            Me.lblHDCP8.Name = "lblHDCP8"
            Me.cmbOutputConnector8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputConnector8.FormattingEnabled = True
            Me.cmbOutputConnector8.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector8.Items"), resources.GetString("cmbOutputConnector8.Items1")})
            resources.ApplyResources(Me.cmbOutputConnector8, "cmbOutputConnector8")
            Me.cmbOutputConnector8.Name = "cmbOutputConnector8"
            resources.ApplyResources(Me.lblOutputConnector8, "lblOutputConnector8")
            Me.lblOutputConnector8.Name = "lblOutputConnector8"
            resources.ApplyResources(Me.btnHDCP8, "btnHDCP8")
            Me.btnHDCP8.Name = "btnHDCP8"
            Me.btnHDCP8.UseVisualStyleBackColor = True
            Me.cmbCECConnect8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbCECConnect8.FormattingEnabled = True
            Me.cmbCECConnect8.Items.AddRange(New Object() {resources.GetString("cmbCECConnect8.Items"), resources.GetString("cmbCECConnect8.Items1"), resources.GetString("cmbCECConnect8.Items2"), resources.GetString("cmbCECConnect8.Items3"), resources.GetString("cmbCECConnect8.Items4"), resources.GetString("cmbCECConnect8.Items5"), resources.GetString("cmbCECConnect8.Items6")})
            resources.ApplyResources(Me.cmbCECConnect8, "cmbCECConnect8")
            Me.cmbCECConnect8.Name = "cmbCECConnect8"
            resources.ApplyResources(Me.lblCECConnect8, "lblCECConnect8")
            Me.lblCECConnect8.Name = "lblCECConnect8"
            resources.ApplyResources(Me.lblOutputMode8, "lblOutputMode8")
            Me.lblOutputMode8.Name = "lblOutputMode8"
            Me.GroupBox88.Controls.Add(Me.Label350)
            Me.GroupBox88.Controls.Add(Me.numHDCPRetryCount8)
            Me.GroupBox88.Controls.Add(Me.optRetryCount8)
            Me.GroupBox88.Controls.Add(Me.optRetryNone8)
            Me.GroupBox88.Controls.Add(Me.optRetryAlways8)
            resources.ApplyResources(Me.GroupBox88, "GroupBox88")
            Me.GroupBox88.Name = "GroupBox88"
            Me.GroupBox88.TabStop = False
            Me.Label350.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label350, "Label350")
            Me.Label350.Name = "Label350"
            resources.ApplyResources(Me.numHDCPRetryCount8, "numHDCPRetryCount8")
            Me.numHDCPRetryCount8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.numHDCPRetryCount8.Name = "numHDCPRetryCount8"
            Me.numHDCPRetryCount8.Value = New Decimal(New Integer() {1, 0, 0, 0})
            resources.ApplyResources(Me.optRetryCount8, "optRetryCount8")
            Me.optRetryCount8.Name = "optRetryCount8"
            Me.optRetryCount8.TabStop = True
            Me.optRetryCount8.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryNone8, "optRetryNone8")
            Me.optRetryNone8.Name = "optRetryNone8"
            Me.optRetryNone8.TabStop = True
            Me.optRetryNone8.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryAlways8, "optRetryAlways8")
            Me.optRetryAlways8.Name = "optRetryAlways8"
            Me.optRetryAlways8.TabStop = True
            Me.optRetryAlways8.UseVisualStyleBackColor = True
            Me.cmbHDCPOutputMode8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbHDCPOutputMode8.FormattingEnabled = True
            Me.cmbHDCPOutputMode8.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode8.Items"), resources.GetString("cmbHDCPOutputMode8.Items1"), resources.GetString("cmbHDCPOutputMode8.Items2")})
            resources.ApplyResources(Me.cmbHDCPOutputMode8, "cmbHDCPOutputMode8")
            Me.cmbHDCPOutputMode8.Name = "cmbHDCPOutputMode8"
            Me.cmbOutputMode8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputMode8.FormattingEnabled = True
            Me.cmbOutputMode8.Items.AddRange(New Object() {resources.GetString("cmbOutputMode8.Items"), resources.GetString("cmbOutputMode8.Items1"), resources.GetString("cmbOutputMode8.Items2"), resources.GetString("cmbOutputMode8.Items3")})
            resources.ApplyResources(Me.cmbOutputMode8, "cmbOutputMode8")
            Me.cmbOutputMode8.Name = "cmbOutputMode8"
            Me.lblHDCPOutputMode8.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCPOutputMode8, "lblHDCPOutputMode8")
            Me.lblHDCPOutputMode8.Name = "lblHDCPOutputMode8"
            resources.ApplyResources(Me.lblDeepColorOutput8, "lblDeepColorOutput8")
            Me.lblDeepColorOutput8.Name = "lblDeepColorOutput8"
            Me.cmbDeepColorOutput8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbDeepColorOutput8.FormattingEnabled = True
            Me.cmbDeepColorOutput8.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput8.Items"), resources.GetString("cmbDeepColorOutput8.Items1")})
            resources.ApplyResources(Me.cmbDeepColorOutput8, "cmbDeepColorOutput8")
            Me.cmbDeepColorOutput8.Name = "cmbDeepColorOutput8"
            Me.TabPage13.Controls.Add(Me.GroupBox101)
            Me.TabPage13.Controls.Add(Me.GroupBox100)
            Me.TabPage13.Controls.Add(Me.cmbOutputConnector1A)
            Me.TabPage13.Controls.Add(Me.lblOutputConnector1A)
            Me.TabPage13.Controls.Add(Me.btnHDCP1A)
            Me.TabPage13.Controls.Add(Me.cmbEqualizer1A)
            Me.TabPage13.Controls.Add(Me.lblEqualizer1A)
            Me.TabPage13.Controls.Add(Me.cmbCECConnect1A)
            Me.TabPage13.Controls.Add(Me.lblWipColor1A)
            Me.TabPage13.Controls.Add(Me.Label9)
            Me.TabPage13.Controls.Add(Me.GroupBox1)
            Me.TabPage13.Controls.Add(Me.lblOutputMode1A)
            Me.TabPage13.Controls.Add(Me.GroupBox79)
            Me.TabPage13.Controls.Add(Me.cmbHDCPOutputMode1A)
            Me.TabPage13.Controls.Add(Me.lblHDCP1A)
            Me.TabPage13.Controls.Add(Me.cmbOutputMode1A)
            Me.TabPage13.Controls.Add(Me.lblHDCPOutputMode1A)
            Me.TabPage13.Controls.Add(Me.Label251)
            Me.TabPage13.Controls.Add(Me.cmbDeepColorOutput1A)
            resources.ApplyResources(Me.TabPage13, "TabPage13")
            Me.TabPage13.Name = "TabPage13"
            Me.TabPage13.UseVisualStyleBackColor = True
            Me.GroupBox101.Controls.Add(Me.lblVideoOutput1A)
            Me.GroupBox101.Controls.Add(Me.cmbVideoOutput1A)
            Me.GroupBox101.Controls.Add(Me.cmbSyncOutput1A)
            Me.GroupBox101.Controls.Add(Me.lblSyncOutput1A)
            resources.ApplyResources(Me.GroupBox101, "GroupBox101")
            Me.GroupBox101.Name = "GroupBox101"
            Me.GroupBox101.TabStop = False
            resources.ApplyResources(Me.lblVideoOutput1A, "lblVideoOutput1A")
            Me.lblVideoOutput1A.Name = "lblVideoOutput1A"
            Me.cmbVideoOutput1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbVideoOutput1A.FormattingEnabled = True
            Me.cmbVideoOutput1A.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput1A.Items"), resources.GetString("cmbVideoOutput1A.Items1"), resources.GetString("cmbVideoOutput1A.Items2")})
            resources.ApplyResources(Me.cmbVideoOutput1A, "cmbVideoOutput1A")
            Me.cmbVideoOutput1A.Name = "cmbVideoOutput1A"
            Me.cmbSyncOutput1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbSyncOutput1A.FormattingEnabled = True
            Me.cmbSyncOutput1A.Items.AddRange(New Object() {resources.GetString("cmbSyncOutput1A.Items"), resources.GetString("cmbSyncOutput1A.Items1")})
            resources.ApplyResources(Me.cmbSyncOutput1A, "cmbSyncOutput1A")
            Me.cmbSyncOutput1A.Name = "cmbSyncOutput1A"
            resources.ApplyResources(Me.lblSyncOutput1A, "lblSyncOutput1A")
            Me.lblSyncOutput1A.Name = "lblSyncOutput1A"
            Me.GroupBox100.Controls.Add(Me.cmbVideoSwitching1A)
            Me.GroupBox100.Controls.Add(Me.lblVideoSwitching1A)
            Me.GroupBox100.Controls.Add(Me.numSwitchingSpeed1A)
            Me.GroupBox100.Controls.Add(Me.Label33)
            Me.GroupBox100.Controls.Add(Me.lblSwitchingSpeed1A)
            resources.ApplyResources(Me.GroupBox100, "GroupBox100")
            Me.GroupBox100.Name = "GroupBox100"
            Me.GroupBox100.TabStop = False
            Me.cmbVideoSwitching1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbVideoSwitching1A.FormattingEnabled = True
            resources.ApplyResources(Me.cmbVideoSwitching1A, "cmbVideoSwitching1A")
            Me.cmbVideoSwitching1A.Name = "cmbVideoSwitching1A"
            resources.ApplyResources(Me.lblVideoSwitching1A, "lblVideoSwitching1A")
            Me.lblVideoSwitching1A.Name = "lblVideoSwitching1A"
            Me.numSwitchingSpeed1A.Increment = New Decimal(New Integer() {10, 0, 0, 0})
            resources.ApplyResources(Me.numSwitchingSpeed1A, "numSwitchingSpeed1A")
            Me.numSwitchingSpeed1A.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
            Me.numSwitchingSpeed1A.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
            Me.numSwitchingSpeed1A.Name = "numSwitchingSpeed1A"
            Me.numSwitchingSpeed1A.Value = New Decimal(New Integer() {100, 0, 0, 0})
            Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label33, "Label33")
            Me.Label33.Name = "Label33"
            resources.ApplyResources(Me.lblSwitchingSpeed1A, "lblSwitchingSpeed1A")
            Me.lblSwitchingSpeed1A.Name = "lblSwitchingSpeed1A"
            Me.cmbOutputConnector1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputConnector1A.FormattingEnabled = True
            Me.cmbOutputConnector1A.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector1A.Items"), resources.GetString("cmbOutputConnector1A.Items1")})
            resources.ApplyResources(Me.cmbOutputConnector1A, "cmbOutputConnector1A")
            Me.cmbOutputConnector1A.Name = "cmbOutputConnector1A"
            resources.ApplyResources(Me.lblOutputConnector1A, "lblOutputConnector1A")
            Me.lblOutputConnector1A.Name = "lblOutputConnector1A"
            resources.ApplyResources(Me.btnHDCP1A, "btnHDCP1A")
            Me.btnHDCP1A.Name = "btnHDCP1A"
            Me.btnHDCP1A.UseVisualStyleBackColor = True
            Me.cmbEqualizer1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbEqualizer1A.FormattingEnabled = True
            Me.cmbEqualizer1A.Items.AddRange(New Object() {resources.GetString("cmbEqualizer1A.Items"), resources.GetString("cmbEqualizer1A.Items1"), resources.GetString("cmbEqualizer1A.Items2"), resources.GetString("cmbEqualizer1A.Items3")})
            resources.ApplyResources(Me.cmbEqualizer1A, "cmbEqualizer1A")
            Me.cmbEqualizer1A.Name = "cmbEqualizer1A"
            resources.ApplyResources(Me.lblEqualizer1A, "lblEqualizer1A")
            Me.lblEqualizer1A.Name = "lblEqualizer1A"
            Me.cmbCECConnect1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbCECConnect1A.FormattingEnabled = True
            Me.cmbCECConnect1A.Items.AddRange(New Object() {resources.GetString("cmbCECConnect1A.Items"), resources.GetString("cmbCECConnect1A.Items1"), resources.GetString("cmbCECConnect1A.Items2"), resources.GetString("cmbCECConnect1A.Items3"), resources.GetString("cmbCECConnect1A.Items4"), resources.GetString("cmbCECConnect1A.Items5"), resources.GetString("cmbCECConnect1A.Items6")})
            resources.ApplyResources(Me.cmbCECConnect1A, "cmbCECConnect1A")
            Me.cmbCECConnect1A.Name = "cmbCECConnect1A"
            Me.lblWipColor1A.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblWipColor1A, "lblWipColor1A")
            Me.lblWipColor1A.Name = "lblWipColor1A"
            resources.ApplyResources(Me.Label9, "Label9")
            Me.Label9.Name = "Label9"
            Me.GroupBox1.Controls.Add(Me.btnWipColor1A)
            Me.GroupBox1.Controls.Add(Me.picWipColor1A)
            resources.ApplyResources(Me.GroupBox1, "GroupBox1")
            Me.GroupBox1.Name = "GroupBox1"
            Me.GroupBox1.TabStop = False
            resources.ApplyResources(Me.btnWipColor1A, "btnWipColor1A")
            Me.btnWipColor1A.Name = "btnWipColor1A"
            Me.btnWipColor1A.UseVisualStyleBackColor = True
            Me.picWipColor1A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            resources.ApplyResources(Me.picWipColor1A, "picWipColor1A")
            Me.picWipColor1A.Name = "picWipColor1A"
            Me.picWipColor1A.TabStop = False
            resources.ApplyResources(Me.lblOutputMode1A, "lblOutputMode1A")
            Me.lblOutputMode1A.Name = "lblOutputMode1A"
            Me.GroupBox79.Controls.Add(Me.Label20)
            Me.GroupBox79.Controls.Add(Me.numHDCPRetryCount1A)
            Me.GroupBox79.Controls.Add(Me.optRetryCount1A)
            Me.GroupBox79.Controls.Add(Me.optRetryNone1A)
            Me.GroupBox79.Controls.Add(Me.optRetryAlways1A)
            resources.ApplyResources(Me.GroupBox79, "GroupBox79")
            Me.GroupBox79.Name = "GroupBox79"
            Me.GroupBox79.TabStop = False
            Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label20, "Label20")
            Me.Label20.Name = "Label20"
            resources.ApplyResources(Me.numHDCPRetryCount1A, "numHDCPRetryCount1A")
            Me.numHDCPRetryCount1A.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.numHDCPRetryCount1A.Name = "numHDCPRetryCount1A"
            Me.numHDCPRetryCount1A.Value = New Decimal(New Integer() {1, 0, 0, 0})
            resources.ApplyResources(Me.optRetryCount1A, "optRetryCount1A")
            Me.optRetryCount1A.Name = "optRetryCount1A"
            Me.optRetryCount1A.TabStop = True
            Me.optRetryCount1A.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryNone1A, "optRetryNone1A")
            Me.optRetryNone1A.Name = "optRetryNone1A"
            Me.optRetryNone1A.TabStop = True
            Me.optRetryNone1A.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryAlways1A, "optRetryAlways1A")
            Me.optRetryAlways1A.Name = "optRetryAlways1A"
            Me.optRetryAlways1A.TabStop = True
            Me.optRetryAlways1A.UseVisualStyleBackColor = True
            Me.cmbHDCPOutputMode1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbHDCPOutputMode1A.FormattingEnabled = True
            Me.cmbHDCPOutputMode1A.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode1A.Items"), resources.GetString("cmbHDCPOutputMode1A.Items1"), resources.GetString("cmbHDCPOutputMode1A.Items2")})
            resources.ApplyResources(Me.cmbHDCPOutputMode1A, "cmbHDCPOutputMode1A")
            Me.cmbHDCPOutputMode1A.Name = "cmbHDCPOutputMode1A"
            Me.lblHDCP1A.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCP1A, "lblHDCP1A")
            Me.lblHDCP1A.Name = "lblHDCP1A"
            Me.cmbOutputMode1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputMode1A.FormattingEnabled = True
            Me.cmbOutputMode1A.Items.AddRange(New Object() {resources.GetString("cmbOutputMode1A.Items"), resources.GetString("cmbOutputMode1A.Items1"), resources.GetString("cmbOutputMode1A.Items2"), resources.GetString("cmbOutputMode1A.Items3")})
            resources.ApplyResources(Me.cmbOutputMode1A, "cmbOutputMode1A")
            Me.cmbOutputMode1A.Name = "cmbOutputMode1A"
            Me.lblHDCPOutputMode1A.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCPOutputMode1A, "lblHDCPOutputMode1A")
            Me.lblHDCPOutputMode1A.Name = "lblHDCPOutputMode1A"
            resources.ApplyResources(Me.Label251, "Label251")
            Me.Label251.Name = "Label251"
            Me.cmbDeepColorOutput1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbDeepColorOutput1A.FormattingEnabled = True
            Me.cmbDeepColorOutput1A.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput1A.Items"), resources.GetString("cmbDeepColorOutput1A.Items1")})
            resources.ApplyResources(Me.cmbDeepColorOutput1A, "cmbDeepColorOutput1A")
            Me.cmbDeepColorOutput1A.Name = "cmbDeepColorOutput1A"
            Me.TabPage16.Controls.Add(Me.cmbHDBaseTLongReachMode1B)
            Me.TabPage16.Controls.Add(Me.lblHDBaseTLongReachMode1B)
            Me.TabPage16.Controls.Add(Me.cmbOutputConnector1B)
            Me.TabPage16.Controls.Add(Me.lblOutputConnector1B)
            Me.TabPage16.Controls.Add(Me.btnHDCP1B)
            Me.TabPage16.Controls.Add(Me.cmbCECConnect1B)
            Me.TabPage16.Controls.Add(Me.Label255)
            Me.TabPage16.Controls.Add(Me.lblEqualizer1B)
            Me.TabPage16.Controls.Add(Me.GroupBox85)
            Me.TabPage16.Controls.Add(Me.cmbHDCPOutputMode1B)
            Me.TabPage16.Controls.Add(Me.lblHDCP1B)
            Me.TabPage16.Controls.Add(Me.cmbOutputMode1B)
            Me.TabPage16.Controls.Add(Me.Label259)
            Me.TabPage16.Controls.Add(Me.Label260)
            Me.TabPage16.Controls.Add(Me.cmbDeepColorOutput1B)
            resources.ApplyResources(Me.TabPage16, "TabPage16")
            Me.TabPage16.Name = "TabPage16"
            Me.TabPage16.UseVisualStyleBackColor = True
            Me.cmbHDBaseTLongReachMode1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbHDBaseTLongReachMode1B.FormattingEnabled = True
            Me.cmbHDBaseTLongReachMode1B.Items.AddRange(New Object() {resources.GetString("cmbHDBaseTLongReachMode1B.Items"), resources.GetString("cmbHDBaseTLongReachMode1B.Items1")})
            resources.ApplyResources(Me.cmbHDBaseTLongReachMode1B, "cmbHDBaseTLongReachMode1B")
            Me.cmbHDBaseTLongReachMode1B.Name = "cmbHDBaseTLongReachMode1B"
            resources.ApplyResources(Me.lblHDBaseTLongReachMode1B, "lblHDBaseTLongReachMode1B")
            Me.lblHDBaseTLongReachMode1B.Name = "lblHDBaseTLongReachMode1B"
            Me.cmbOutputConnector1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputConnector1B.FormattingEnabled = True
            Me.cmbOutputConnector1B.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector1B.Items"), resources.GetString("cmbOutputConnector1B.Items1")})
            resources.ApplyResources(Me.cmbOutputConnector1B, "cmbOutputConnector1B")
            Me.cmbOutputConnector1B.Name = "cmbOutputConnector1B"
            resources.ApplyResources(Me.lblOutputConnector1B, "lblOutputConnector1B")
            Me.lblOutputConnector1B.Name = "lblOutputConnector1B"
            resources.ApplyResources(Me.btnHDCP1B, "btnHDCP1B")
            Me.btnHDCP1B.Name = "btnHDCP1B"
            Me.btnHDCP1B.UseVisualStyleBackColor = True
            Me.cmbCECConnect1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbCECConnect1B.FormattingEnabled = True
            Me.cmbCECConnect1B.Items.AddRange(New Object() {resources.GetString("cmbCECConnect1B.Items"), resources.GetString("cmbCECConnect1B.Items1"), resources.GetString("cmbCECConnect1B.Items2"), resources.GetString("cmbCECConnect1B.Items3"), resources.GetString("cmbCECConnect1B.Items4"), resources.GetString("cmbCECConnect1B.Items5"), resources.GetString("cmbCECConnect1B.Items6")})
            resources.ApplyResources(Me.cmbCECConnect1B, "cmbCECConnect1B")
            Me.cmbCECConnect1B.Name = "cmbCECConnect1B"
            resources.ApplyResources(Me.Label255, "Label255")
            Me.Label255.Name = "Label255"
            resources.ApplyResources(Me.lblEqualizer1B, "lblEqualizer1B")
            Me.lblEqualizer1B.Name = "lblEqualizer1B"
            Me.GroupBox85.Controls.Add(Me.Label257)
            Me.GroupBox85.Controls.Add(Me.numHDCPRetryCount1B)
            Me.GroupBox85.Controls.Add(Me.optRetryCount1B)
            Me.GroupBox85.Controls.Add(Me.optRetryNone1B)
            Me.GroupBox85.Controls.Add(Me.optRetryAlways1B)
            resources.ApplyResources(Me.GroupBox85, "GroupBox85")
            Me.GroupBox85.Name = "GroupBox85"
            Me.GroupBox85.TabStop = False
            Me.Label257.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label257, "Label257")
            Me.Label257.Name = "Label257"
            resources.ApplyResources(Me.numHDCPRetryCount1B, "numHDCPRetryCount1B")
            Me.numHDCPRetryCount1B.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.numHDCPRetryCount1B.Name = "numHDCPRetryCount1B"
            Me.numHDCPRetryCount1B.Value = New Decimal(New Integer() {1, 0, 0, 0})
            resources.ApplyResources(Me.optRetryCount1B, "optRetryCount1B")
            Me.optRetryCount1B.Name = "optRetryCount1B"
            Me.optRetryCount1B.TabStop = True
            Me.optRetryCount1B.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryNone1B, "optRetryNone1B")
            Me.optRetryNone1B.Name = "optRetryNone1B"
            Me.optRetryNone1B.TabStop = True
            Me.optRetryNone1B.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryAlways1B, "optRetryAlways1B")
            Me.optRetryAlways1B.Name = "optRetryAlways1B"
            Me.optRetryAlways1B.TabStop = True
            Me.optRetryAlways1B.UseVisualStyleBackColor = True
            Me.cmbHDCPOutputMode1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbHDCPOutputMode1B.FormattingEnabled = True
            Me.cmbHDCPOutputMode1B.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode1B.Items"), resources.GetString("cmbHDCPOutputMode1B.Items1"), resources.GetString("cmbHDCPOutputMode1B.Items2")})
            resources.ApplyResources(Me.cmbHDCPOutputMode1B, "cmbHDCPOutputMode1B")
            Me.cmbHDCPOutputMode1B.Name = "cmbHDCPOutputMode1B"
            Me.lblHDCP1B.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCP1B, "lblHDCP1B")
            Me.lblHDCP1B.Name = "lblHDCP1B"
            Me.cmbOutputMode1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputMode1B.FormattingEnabled = True
            Me.cmbOutputMode1B.Items.AddRange(New Object() {resources.GetString("cmbOutputMode1B.Items"), resources.GetString("cmbOutputMode1B.Items1"), resources.GetString("cmbOutputMode1B.Items2"), resources.GetString("cmbOutputMode1B.Items3")})
            resources.ApplyResources(Me.cmbOutputMode1B, "cmbOutputMode1B")
            Me.cmbOutputMode1B.Name = "cmbOutputMode1B"
            Me.Label259.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label259, "Label259")
            Me.Label259.Name = "Label259"
            resources.ApplyResources(Me.Label260, "Label260")
            Me.Label260.Name = "Label260"
            Me.cmbDeepColorOutput1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbDeepColorOutput1B.FormattingEnabled = True
            Me.cmbDeepColorOutput1B.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput1B.Items"), resources.GetString("cmbDeepColorOutput1B.Items1")})
            resources.ApplyResources(Me.cmbDeepColorOutput1B, "cmbDeepColorOutput1B")
            Me.cmbDeepColorOutput1B.Name = "cmbDeepColorOutput1B"
            Me.TabPage19.Controls.Add(Me.GroupBox103)
            Me.TabPage19.Controls.Add(Me.GroupBox102)
            Me.TabPage19.Controls.Add(Me.cmbOutputConnector2A)
            Me.TabPage19.Controls.Add(Me.lblOutputConnector2A)
            Me.TabPage19.Controls.Add(Me.btnHDCP2A)
            Me.TabPage19.Controls.Add(Me.cmbEqualizer2A)
            Me.TabPage19.Controls.Add(Me.lblEqualizer2A)
            Me.TabPage19.Controls.Add(Me.cmbCECConnect2A)
            Me.TabPage19.Controls.Add(Me.lblWipColor2A)
            Me.TabPage19.Controls.Add(Me.Label265)
            Me.TabPage19.Controls.Add(Me.GroupBox87)
            Me.TabPage19.Controls.Add(Me.lblOutputMode2A)
            Me.TabPage19.Controls.Add(Me.GroupBox89)
            Me.TabPage19.Controls.Add(Me.cmbHDCPOutputMode2A)
            Me.TabPage19.Controls.Add(Me.lblHDCP2A)
            Me.TabPage19.Controls.Add(Me.cmbOutputMode2A)
            Me.TabPage19.Controls.Add(Me.lblHDCPOutputMode2A)
            Me.TabPage19.Controls.Add(Me.Label274)
            Me.TabPage19.Controls.Add(Me.cmbDeepColorOutput2A)
            resources.ApplyResources(Me.TabPage19, "TabPage19")
            Me.TabPage19.Name = "TabPage19"
            Me.TabPage19.UseVisualStyleBackColor = True
            Me.GroupBox103.Controls.Add(Me.lblVideoOutput2A)
            Me.GroupBox103.Controls.Add(Me.cmbVideoOutput2A)
            Me.GroupBox103.Controls.Add(Me.cmbSyncOutput2A)
            Me.GroupBox103.Controls.Add(Me.lblSyncOutput2A)
            resources.ApplyResources(Me.GroupBox103, "GroupBox103")
            Me.GroupBox103.Name = "GroupBox103"
            Me.GroupBox103.TabStop = False
            resources.ApplyResources(Me.lblVideoOutput2A, "lblVideoOutput2A")
            Me.lblVideoOutput2A.Name = "lblVideoOutput2A"
            Me.cmbVideoOutput2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbVideoOutput2A.FormattingEnabled = True
            Me.cmbVideoOutput2A.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput2A.Items"), resources.GetString("cmbVideoOutput2A.Items1"), resources.GetString("cmbVideoOutput2A.Items2")})
            resources.ApplyResources(Me.cmbVideoOutput2A, "cmbVideoOutput2A")
            Me.cmbVideoOutput2A.Name = "cmbVideoOutput2A"
            Me.cmbSyncOutput2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbSyncOutput2A.FormattingEnabled = True
            Me.cmbSyncOutput2A.Items.AddRange(New Object() {resources.GetString("cmbSyncOutput2A.Items"), resources.GetString("cmbSyncOutput2A.Items1")})
            resources.ApplyResources(Me.cmbSyncOutput2A, "cmbSyncOutput2A")
            Me.cmbSyncOutput2A.Name = "cmbSyncOutput2A"
            resources.ApplyResources(Me.lblSyncOutput2A, "lblSyncOutput2A")
            Me.lblSyncOutput2A.Name = "lblSyncOutput2A"
            Me.GroupBox102.Controls.Add(Me.Label262)
            Me.GroupBox102.Controls.Add(Me.cmbVideoSwitching2A)
            Me.GroupBox102.Controls.Add(Me.lblVideoSwitching2A)
            Me.GroupBox102.Controls.Add(Me.numSwitchingSpeed2A)
            Me.GroupBox102.Controls.Add(Me.lblSwitchingSpeed2A)
            resources.ApplyResources(Me.GroupBox102, "GroupBox102")
            Me.GroupBox102.Name = "GroupBox102"
            Me.GroupBox102.TabStop = False
            Me.Label262.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label262, "Label262")
            Me.Label262.Name = "Label262"
            Me.cmbVideoSwitching2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbVideoSwitching2A.FormattingEnabled = True
            resources.ApplyResources(Me.cmbVideoSwitching2A, "cmbVideoSwitching2A")
            Me.cmbVideoSwitching2A.Name = "cmbVideoSwitching2A"
            resources.ApplyResources(Me.lblVideoSwitching2A, "lblVideoSwitching2A")
            Me.lblVideoSwitching2A.Name = "lblVideoSwitching2A"
            Me.numSwitchingSpeed2A.Increment = New Decimal(New Integer() {10, 0, 0, 0})
            resources.ApplyResources(Me.numSwitchingSpeed2A, "numSwitchingSpeed2A")
            Me.numSwitchingSpeed2A.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
            Me.numSwitchingSpeed2A.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
            Me.numSwitchingSpeed2A.Name = "numSwitchingSpeed2A"
            Me.numSwitchingSpeed2A.Value = New Decimal(New Integer() {100, 0, 0, 0})
            resources.ApplyResources(Me.lblSwitchingSpeed2A, "lblSwitchingSpeed2A")
            Me.lblSwitchingSpeed2A.Name = "lblSwitchingSpeed2A"
            Me.cmbOutputConnector2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputConnector2A.FormattingEnabled = True
            Me.cmbOutputConnector2A.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector2A.Items"), resources.GetString("cmbOutputConnector2A.Items1")})
            resources.ApplyResources(Me.cmbOutputConnector2A, "cmbOutputConnector2A")
            Me.cmbOutputConnector2A.Name = "cmbOutputConnector2A"
            resources.ApplyResources(Me.lblOutputConnector2A, "lblOutputConnector2A")
            Me.lblOutputConnector2A.Name = "lblOutputConnector2A"
            resources.ApplyResources(Me.btnHDCP2A, "btnHDCP2A")
            Me.btnHDCP2A.Name = "btnHDCP2A"
            Me.btnHDCP2A.UseVisualStyleBackColor = True
            Me.cmbEqualizer2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbEqualizer2A.FormattingEnabled = True
            Me.cmbEqualizer2A.Items.AddRange(New Object() {resources.GetString("cmbEqualizer2A.Items"), resources.GetString("cmbEqualizer2A.Items1"), resources.GetString("cmbEqualizer2A.Items2"), resources.GetString("cmbEqualizer2A.Items3")})
            resources.ApplyResources(Me.cmbEqualizer2A, "cmbEqualizer2A")
            Me.cmbEqualizer2A.Name = "cmbEqualizer2A"
            resources.ApplyResources(Me.lblEqualizer2A, "lblEqualizer2A")
            Me.lblEqualizer2A.Name = "lblEqualizer2A"
            Me.cmbCECConnect2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbCECConnect2A.FormattingEnabled = True
            Me.cmbCECConnect2A.Items.AddRange(New Object() {resources.GetString("cmbCECConnect2A.Items"), resources.GetString("cmbCECConnect2A.Items1"), resources.GetString("cmbCECConnect2A.Items2"), resources.GetString("cmbCECConnect2A.Items3"), resources.GetString("cmbCECConnect2A.Items4"), resources.GetString("cmbCECConnect2A.Items5"), resources.GetString("cmbCECConnect2A.Items6")})
            resources.ApplyResources(Me.cmbCECConnect2A, "cmbCECConnect2A")
            Me.cmbCECConnect2A.Name = "cmbCECConnect2A"
            Me.lblWipColor2A.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblWipColor2A, "lblWipColor2A")
            Me.lblWipColor2A.Name = "lblWipColor2A"
            resources.ApplyResources(Me.Label265, "Label265")
            Me.Label265.Name = "Label265"
            Me.GroupBox87.Controls.Add(Me.btnWipColor2A)
            Me.GroupBox87.Controls.Add(Me.picWipColor2A)
            resources.ApplyResources(Me.GroupBox87, "GroupBox87")
            Me.GroupBox87.Name = "GroupBox87"
            Me.GroupBox87.TabStop = False
            resources.ApplyResources(Me.btnWipColor2A, "btnWipColor2A")
            Me.btnWipColor2A.Name = "btnWipColor2A"
            Me.btnWipColor2A.UseVisualStyleBackColor = True
            Me.picWipColor2A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            resources.ApplyResources(Me.picWipColor2A, "picWipColor2A")
            Me.picWipColor2A.Name = "picWipColor2A"
            Me.picWipColor2A.TabStop = False
            resources.ApplyResources(Me.lblOutputMode2A, "lblOutputMode2A")
            Me.lblOutputMode2A.Name = "lblOutputMode2A"
            Me.GroupBox89.Controls.Add(Me.Label270)
            Me.GroupBox89.Controls.Add(Me.numHDCPRetryCount2A)
            Me.GroupBox89.Controls.Add(Me.optRetryCount2A)
            Me.GroupBox89.Controls.Add(Me.optRetryNone2A)
            Me.GroupBox89.Controls.Add(Me.optRetryAlways2A)
            resources.ApplyResources(Me.GroupBox89, "GroupBox89")
            Me.GroupBox89.Name = "GroupBox89"
            Me.GroupBox89.TabStop = False
            Me.Label270.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.Label270, "Label270")
            Me.Label270.Name = "Label270"
            resources.ApplyResources(Me.numHDCPRetryCount2A, "numHDCPRetryCount2A")
            Me.numHDCPRetryCount2A.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.numHDCPRetryCount2A.Name = "numHDCPRetryCount2A"
            Me.numHDCPRetryCount2A.Value = New Decimal(New Integer() {1, 0, 0, 0})
            resources.ApplyResources(Me.optRetryCount2A, "optRetryCount2A")
            Me.optRetryCount2A.Name = "optRetryCount2A"
            Me.optRetryCount2A.TabStop = True
            Me.optRetryCount2A.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryNone2A, "optRetryNone2A")
            Me.optRetryNone2A.Name = "optRetryNone2A"
            Me.optRetryNone2A.TabStop = True
            Me.optRetryNone2A.UseVisualStyleBackColor = True
            resources.ApplyResources(Me.optRetryAlways2A, "optRetryAlways2A")
            Me.optRetryAlways2A.Name = "optRetryAlways2A"
            Me.optRetryAlways2A.TabStop = True
            Me.optRetryAlways2A.UseVisualStyleBackColor = True
            Me.cmbHDCPOutputMode2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbHDCPOutputMode2A.FormattingEnabled = True
            Me.cmbHDCPOutputMode2A.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode2A.Items"), resources.GetString("cmbHDCPOutputMode2A.Items1"), resources.GetString("cmbHDCPOutputMode2A.Items2")})
            resources.ApplyResources(Me.cmbHDCPOutputMode2A, "cmbHDCPOutputMode2A")
            Me.cmbHDCPOutputMode2A.Name = "cmbHDCPOutputMode2A"
            Me.lblHDCP2A.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCP2A, "lblHDCP2A")
            Me.lblHDCP2A.Name = "lblHDCP2A"
            Me.cmbOutputMode2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbOutputMode2A.FormattingEnabled = True
            Me.cmbOutputMode2A.Items.AddRange(New Object() {resources.GetString("cmbOutputMode2A.Items"), resources.GetString("cmbOutputMode2A.Items1"), resources.GetString("cmbOutputMode2A.Items2"), resources.GetString("cmbOutputMode2A.Items3")})
            resources.ApplyResources(Me.cmbOutputMode2A, "cmbOutputMode2A")
            Me.cmbOutputMode2A.Name = "cmbOutputMode2A"
            Me.lblHDCPOutputMode2A.ForeColor = System.Drawing.SystemColors.ControlText
            resources.ApplyResources(Me.lblHDCPOutputMode2A, "lblHDCPOutputMode2A")
            Me.lblHDCPOutputMode2A.Name = "lblHDCPOutputMode2A"
            resources.ApplyResources(Me.Label274, "Label274")
            Me.Label274.Name = "Label274"
            Me.cmbDeepColorOutput2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbDeepColorOutput2A.FormattingEnabled = True
            Me.cmbDeepColorOutput2A.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput2A.Items"), resources.GetString("cmbDeepColorOutput2A.Items1")})
            resources.ApplyResources(Me.cmbDeepColorOutput2A, "cmbDeepColorOutput2A")
            Me.cmbDeepColorOutput2A.Name = "cmbDeepColorOutput2A"
            Me.TabPage20.Controls.Add(Me.cmbHDBaseTLongReachMode2B)
            Me.TabPage20.Controls.Add(Me.lblHDBaseTLongReachMode2B)
            Me.TabPage20.Controls.Add(Me.lblHDCP2B)
            Me.TabPage20.Controls.Add(Me.cmbOutputConnector2B)
            Me.TabPage20.Controls.Add(Me.lblOutputConnector2B)
            Me.TabPage20.Controls.Add(Me.btnHDCP2B)
        End Sub
    End Class
End Namespace
