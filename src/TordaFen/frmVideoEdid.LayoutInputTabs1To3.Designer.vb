Namespace TordaFen
Partial Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoEdid))
        Me.NumericUpDown72.Name = "NumericUpDown72"
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.Name = "Label127"
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.Name = "Label128"
        Me.GroupBox35.Controls.Add(Me.RadioButton37)
        Me.GroupBox35.Controls.Add(Me.RadioButton38)
        Me.GroupBox35.Controls.Add(Me.RadioButton39)
        resources.ApplyResources(Me.GroupBox35, "GroupBox35")
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.TabStop = False
        resources.ApplyResources(Me.RadioButton37, "RadioButton37")
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RadioButton38, "RadioButton38")
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RadioButton39, "RadioButton39")
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.UseVisualStyleBackColor = True
        Me.GroupBox36.Controls.Add(Me.Label129)
        Me.GroupBox36.Controls.Add(Me.Label130)
        Me.GroupBox36.Controls.Add(Me.Label131)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown73)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown74)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown75)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown76)
        Me.GroupBox36.Controls.Add(Me.Label132)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown77)
        Me.GroupBox36.Controls.Add(Me.Label133)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown78)
        Me.GroupBox36.Controls.Add(Me.Label134)
        Me.GroupBox36.Controls.Add(Me.Label135)
        Me.GroupBox36.Controls.Add(Me.Label136)
        Me.GroupBox36.Controls.Add(Me.Label137)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown79)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown80)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown81)
        Me.GroupBox36.Controls.Add(Me.Label138)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown82)
        Me.GroupBox36.Controls.Add(Me.Label139)
        Me.GroupBox36.Controls.Add(Me.Label140)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown83)
        Me.GroupBox36.Controls.Add(Me.Label141)
        resources.ApplyResources(Me.GroupBox36, "GroupBox36")
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.TabStop = False
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.Name = "Label129"
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.Name = "Label130"
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.Name = "Label131"
        resources.ApplyResources(Me.NumericUpDown73, "NumericUpDown73")
        Me.NumericUpDown73.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown73.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
        Me.NumericUpDown73.Name = "NumericUpDown73"
        resources.ApplyResources(Me.NumericUpDown74, "NumericUpDown74")
        Me.NumericUpDown74.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown74.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
        Me.NumericUpDown74.Name = "NumericUpDown74"
        resources.ApplyResources(Me.NumericUpDown75, "NumericUpDown75")
        Me.NumericUpDown75.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown75.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
        Me.NumericUpDown75.Name = "NumericUpDown75"
        Me.NumericUpDown76.DecimalPlaces = 2
        Me.NumericUpDown76.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown76, "NumericUpDown76")
        Me.NumericUpDown76.Maximum = New Decimal(New Integer() {175, 0, 0, 0})
        Me.NumericUpDown76.Minimum = New Decimal(New Integer() {3, 0, 0, 65536})
        Me.NumericUpDown76.Name = "NumericUpDown76"
        Me.NumericUpDown76.Value = New Decimal(New Integer() {3, 0, 0, 65536})
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.Name = "Label132"
        Me.NumericUpDown77.DecimalPlaces = 2
        Me.NumericUpDown77.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown77, "NumericUpDown77")
        Me.NumericUpDown77.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown77.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.NumericUpDown77.Name = "NumericUpDown77"
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.Name = "Label133"
        resources.ApplyResources(Me.NumericUpDown78, "NumericUpDown78")
        Me.NumericUpDown78.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown78.Minimum = New Decimal(New Integer() {500, 0, 0, -2147483648})
        Me.NumericUpDown78.Name = "NumericUpDown78"
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.Name = "Label134"
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.Name = "Label135"
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.Name = "Label136"
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.Name = "Label137"
        resources.ApplyResources(Me.NumericUpDown79, "NumericUpDown79")
        Me.NumericUpDown79.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown79.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
        Me.NumericUpDown79.Name = "NumericUpDown79"
        resources.ApplyResources(Me.NumericUpDown80, "NumericUpDown80")
        Me.NumericUpDown80.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown80.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
        Me.NumericUpDown80.Name = "NumericUpDown80"
        resources.ApplyResources(Me.NumericUpDown81, "NumericUpDown81")
        Me.NumericUpDown81.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.NumericUpDown81.Name = "NumericUpDown81"
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.Name = "Label138"
        resources.ApplyResources(Me.NumericUpDown82, "NumericUpDown82")
        Me.NumericUpDown82.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown82.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
        Me.NumericUpDown82.Name = "NumericUpDown82"
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.Name = "Label139"
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.Name = "Label140"
        resources.ApplyResources(Me.NumericUpDown83, "NumericUpDown83")
        Me.NumericUpDown83.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDown83.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.NumericUpDown83.Name = "NumericUpDown83"
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.Name = "Label141"
        Me.GroupBox37.Controls.Add(Me.NumericUpDown84)
        Me.GroupBox37.Controls.Add(Me.Label142)
        Me.GroupBox37.Controls.Add(Me.NumericUpDown85)
        Me.GroupBox37.Controls.Add(Me.Label143)
        Me.GroupBox37.Controls.Add(Me.NumericUpDown86)
        Me.GroupBox37.Controls.Add(Me.Label144)
        Me.GroupBox37.Controls.Add(Me.NumericUpDown87)
        Me.GroupBox37.Controls.Add(Me.Label145)
        resources.ApplyResources(Me.GroupBox37, "GroupBox37")
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.TabStop = False
        Me.NumericUpDown84.DecimalPlaces = 2
        Me.NumericUpDown84.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown84, "NumericUpDown84")
        Me.NumericUpDown84.Name = "NumericUpDown84"
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.Name = "Label142"
        Me.NumericUpDown85.DecimalPlaces = 2
        Me.NumericUpDown85.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown85, "NumericUpDown85")
        Me.NumericUpDown85.Name = "NumericUpDown85"
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.Name = "Label143"
        Me.NumericUpDown86.DecimalPlaces = 2
        Me.NumericUpDown86.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown86, "NumericUpDown86")
        Me.NumericUpDown86.Name = "NumericUpDown86"
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.Name = "Label144"
        Me.NumericUpDown87.DecimalPlaces = 2
        Me.NumericUpDown87.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown87, "NumericUpDown87")
        Me.NumericUpDown87.Name = "NumericUpDown87"
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.Name = "Label145"
        Me.GroupBox38.Controls.Add(Me.NumericUpDown88)
        Me.GroupBox38.Controls.Add(Me.Label146)
        Me.GroupBox38.Controls.Add(Me.NumericUpDown89)
        Me.GroupBox38.Controls.Add(Me.Label147)
        Me.GroupBox38.Controls.Add(Me.NumericUpDown90)
        Me.GroupBox38.Controls.Add(Me.Label148)
        Me.GroupBox38.Controls.Add(Me.NumericUpDown91)
        Me.GroupBox38.Controls.Add(Me.Label149)
        resources.ApplyResources(Me.GroupBox38, "GroupBox38")
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.TabStop = False
        Me.NumericUpDown88.DecimalPlaces = 2
        Me.NumericUpDown88.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown88, "NumericUpDown88")
        Me.NumericUpDown88.Maximum = New Decimal(New Integer() {105, 0, 0, 0})
        Me.NumericUpDown88.Minimum = New Decimal(New Integer() {500, 0, 0, -2147352576})
        Me.NumericUpDown88.Name = "NumericUpDown88"
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.Name = "Label146"
        Me.NumericUpDown89.DecimalPlaces = 2
        Me.NumericUpDown89.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown89, "NumericUpDown89")
        Me.NumericUpDown89.Maximum = New Decimal(New Integer() {105, 0, 0, 0})
        Me.NumericUpDown89.Minimum = New Decimal(New Integer() {500, 0, 0, -2147352576})
        Me.NumericUpDown89.Name = "NumericUpDown89"
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.Name = "Label147"
        Me.NumericUpDown90.DecimalPlaces = 2
        Me.NumericUpDown90.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown90, "NumericUpDown90")
        Me.NumericUpDown90.Maximum = New Decimal(New Integer() {105, 0, 0, 0})
        Me.NumericUpDown90.Minimum = New Decimal(New Integer() {500, 0, 0, -2147352576})
        Me.NumericUpDown90.Name = "NumericUpDown90"
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.Name = "Label148"
        Me.NumericUpDown91.DecimalPlaces = 2
        Me.NumericUpDown91.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown91, "NumericUpDown91")
        Me.NumericUpDown91.Maximum = New Decimal(New Integer() {105, 0, 0, 0})
        Me.NumericUpDown91.Minimum = New Decimal(New Integer() {500, 0, 0, -2147352576})
        Me.NumericUpDown91.Name = "NumericUpDown91"
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.Name = "Label149"
        Me.tabEDID.Controls.Add(Me.TabPage1)
        Me.tabEDID.Controls.Add(Me.TabPage2)
        Me.tabEDID.Controls.Add(Me.TabPage3)
        Me.tabEDID.Controls.Add(Me.TabPage4)
        Me.tabEDID.Controls.Add(Me.TabPage5)
        Me.tabEDID.Controls.Add(Me.TabPage6)
        Me.tabEDID.Controls.Add(Me.TabPage7)
        Me.tabEDID.Controls.Add(Me.TabPage8)
        Me.tabEDID.Controls.Add(Me.TabPage9)
        Me.tabEDID.Controls.Add(Me.TabPage18)
        Me.tabEDID.Controls.Add(Me.TabPage19)
        Me.tabEDID.Controls.Add(Me.TabPage20)
        resources.ApplyResources(Me.tabEDID, "tabEDID")
        Me.tabEDID.Name = "tabEDID"
        Me.tabEDID.SelectedIndex = 0
        Me.TabPage1.Controls.Add(Me.grpEDID)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.grpEDID.Controls.Add(Me.GroupBox10)
        Me.grpEDID.Controls.Add(Me.GroupBox7)
        Me.grpEDID.Controls.Add(Me.cmbEDID1)
        Me.grpEDID.Controls.Add(Me.Label177)
        Me.grpEDID.Controls.Add(Me.cmbAV1)
        Me.grpEDID.Controls.Add(Me.Label116)
        Me.grpEDID.Controls.Add(Me.cmbPC1)
        Me.grpEDID.Controls.Add(Me.Label115)
        Me.grpEDID.Controls.Add(Me.cmbDeepColor1)
        Me.grpEDID.Controls.Add(Me.Label114)
        resources.ApplyResources(Me.grpEDID, "grpEDID")
        Me.grpEDID.Name = "grpEDID"
        Me.grpEDID.TabStop = False
        Me.GroupBox10.Controls.Add(Me.btnRegAudio1)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Controls.Add(Me.Label37)
        Me.GroupBox10.Controls.Add(Me.Label197)
        Me.GroupBox10.Controls.Add(Me.cmbFreq17)
        Me.GroupBox10.Controls.Add(Me.Label198)
        Me.GroupBox10.Controls.Add(Me.Label199)
        Me.GroupBox10.Controls.Add(Me.Label200)
        Me.GroupBox10.Controls.Add(Me.cmbFreq16)
        Me.GroupBox10.Controls.Add(Me.Label201)
        Me.GroupBox10.Controls.Add(Me.Label202)
        Me.GroupBox10.Controls.Add(Me.Label203)
        Me.GroupBox10.Controls.Add(Me.cmbFreq15)
        Me.GroupBox10.Controls.Add(Me.Label204)
        Me.GroupBox10.Controls.Add(Me.Label205)
        Me.GroupBox10.Controls.Add(Me.Label206)
        Me.GroupBox10.Controls.Add(Me.cmbFreq14)
        Me.GroupBox10.Controls.Add(Me.Label207)
        Me.GroupBox10.Controls.Add(Me.Label208)
        Me.GroupBox10.Controls.Add(Me.Label209)
        Me.GroupBox10.Controls.Add(Me.cmbFreq13)
        Me.GroupBox10.Controls.Add(Me.Label210)
        Me.GroupBox10.Controls.Add(Me.Label211)
        Me.GroupBox10.Controls.Add(Me.Label212)
        Me.GroupBox10.Controls.Add(Me.cmbFreq12)
        Me.GroupBox10.Controls.Add(Me.Label213)
        Me.GroupBox10.Controls.Add(Me.Label214)
        Me.GroupBox10.Controls.Add(Me.Label215)
        Me.GroupBox10.Controls.Add(Me.cmbFreq11)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        resources.ApplyResources(Me.btnRegAudio1, "btnRegAudio1")
        Me.btnRegAudio1.Name = "btnRegAudio1"
        Me.btnRegAudio1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        resources.ApplyResources(Me.Label197, "Label197")
        Me.Label197.Name = "Label197"
        Me.cmbFreq17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq17, "cmbFreq17")
        Me.cmbFreq17.FormattingEnabled = True
        Me.cmbFreq17.Items.AddRange(New Object() {resources.GetString("cmbFreq17.Items"), resources.GetString("cmbFreq17.Items1"), resources.GetString("cmbFreq17.Items2"), resources.GetString("cmbFreq17.Items3"), resources.GetString("cmbFreq17.Items4"), resources.GetString("cmbFreq17.Items5"), resources.GetString("cmbFreq17.Items6")})
        Me.cmbFreq17.Name = "cmbFreq17"
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.Name = "Label198"
        resources.ApplyResources(Me.Label199, "Label199")
        Me.Label199.Name = "Label199"
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.Name = "Label200"
        Me.cmbFreq16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq16, "cmbFreq16")
        Me.cmbFreq16.FormattingEnabled = True
        Me.cmbFreq16.Items.AddRange(New Object() {resources.GetString("cmbFreq16.Items"), resources.GetString("cmbFreq16.Items1"), resources.GetString("cmbFreq16.Items2"), resources.GetString("cmbFreq16.Items3"), resources.GetString("cmbFreq16.Items4"), resources.GetString("cmbFreq16.Items5"), resources.GetString("cmbFreq16.Items6")})
        Me.cmbFreq16.Name = "cmbFreq16"
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.Name = "Label201"
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.Name = "Label202"
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.Name = "Label203"
        Me.cmbFreq15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq15, "cmbFreq15")
        Me.cmbFreq15.FormattingEnabled = True
        Me.cmbFreq15.Items.AddRange(New Object() {resources.GetString("cmbFreq15.Items"), resources.GetString("cmbFreq15.Items1"), resources.GetString("cmbFreq15.Items2"), resources.GetString("cmbFreq15.Items3"), resources.GetString("cmbFreq15.Items4")})
        Me.cmbFreq15.Name = "cmbFreq15"
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.Name = "Label204"
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.Name = "Label205"
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.Name = "Label206"
        Me.cmbFreq14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq14, "cmbFreq14")
        Me.cmbFreq14.FormattingEnabled = True
        Me.cmbFreq14.Items.AddRange(New Object() {resources.GetString("cmbFreq14.Items"), resources.GetString("cmbFreq14.Items1"), resources.GetString("cmbFreq14.Items2"), resources.GetString("cmbFreq14.Items3")})
        Me.cmbFreq14.Name = "cmbFreq14"
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.Name = "Label207"
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.Name = "Label208"
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.Name = "Label209"
        Me.cmbFreq13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq13, "cmbFreq13")
        Me.cmbFreq13.FormattingEnabled = True
        Me.cmbFreq13.Items.AddRange(New Object() {resources.GetString("cmbFreq13.Items"), resources.GetString("cmbFreq13.Items1"), resources.GetString("cmbFreq13.Items2"), resources.GetString("cmbFreq13.Items3"), resources.GetString("cmbFreq13.Items4")})
        Me.cmbFreq13.Name = "cmbFreq13"
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.Name = "Label210"
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.Name = "Label211"
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.Name = "Label212"
        Me.cmbFreq12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq12, "cmbFreq12")
        Me.cmbFreq12.FormattingEnabled = True
        Me.cmbFreq12.Items.AddRange(New Object() {resources.GetString("cmbFreq12.Items"), resources.GetString("cmbFreq12.Items1"), resources.GetString("cmbFreq12.Items2"), resources.GetString("cmbFreq12.Items3")})
        Me.cmbFreq12.Name = "cmbFreq12"
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.Name = "Label213"
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.Name = "Label214"
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.Name = "Label215"
        Me.cmbFreq11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq11, "cmbFreq11")
        Me.cmbFreq11.FormattingEnabled = True
        Me.cmbFreq11.Items.AddRange(New Object() {resources.GetString("cmbFreq11.Items"), resources.GetString("cmbFreq11.Items1"), resources.GetString("cmbFreq11.Items2"), resources.GetString("cmbFreq11.Items3"), resources.GetString("cmbFreq11.Items4"), resources.GetString("cmbFreq11.Items5"), resources.GetString("cmbFreq11.Items6")})
        Me.cmbFreq11.Name = "cmbFreq11"
        Me.GroupBox7.Controls.Add(Me.pnlSp1)
        Me.GroupBox7.Controls.Add(Me.btnReg1)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.numSpeekers1)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        Me.pnlSp1.Controls.Add(Me.chkSp10_1)
        Me.pnlSp1.Controls.Add(Me.chkSp09_1)
        Me.pnlSp1.Controls.Add(Me.chkSp08_1)
        Me.pnlSp1.Controls.Add(Me.chkSp07_1)
        Me.pnlSp1.Controls.Add(Me.chkSp06_1)
        Me.pnlSp1.Controls.Add(Me.chkSp05_1)
        Me.pnlSp1.Controls.Add(Me.chkSp03_1)
        Me.pnlSp1.Controls.Add(Me.chkSp04_1)
        Me.pnlSp1.Controls.Add(Me.chkSp02_1)
        Me.pnlSp1.Controls.Add(Me.chkSp01_1)
        Me.pnlSp1.Controls.Add(Me.chkSp00_1)
        resources.ApplyResources(Me.pnlSp1, "pnlSp1")
        Me.pnlSp1.Name = "pnlSp1"
        resources.ApplyResources(Me.chkSp10_1, "chkSp10_1")
        Me.chkSp10_1.Name = "chkSp10_1"
        Me.chkSp10_1.Tag = "1"
        Me.chkSp10_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp09_1, "chkSp09_1")
        Me.chkSp09_1.Name = "chkSp09_1"
        Me.chkSp09_1.Tag = "1"
        Me.chkSp09_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp08_1, "chkSp08_1")
        Me.chkSp08_1.Name = "chkSp08_1"
        Me.chkSp08_1.Tag = "2"
        Me.chkSp08_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp07_1, "chkSp07_1")
        Me.chkSp07_1.Name = "chkSp07_1"
        Me.chkSp07_1.Tag = "2"
        Me.chkSp07_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp06_1, "chkSp06_1")
        Me.chkSp06_1.Name = "chkSp06_1"
        Me.chkSp06_1.Tag = "2"
        Me.chkSp06_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp05_1, "chkSp05_1")
        Me.chkSp05_1.Name = "chkSp05_1"
        Me.chkSp05_1.Tag = "2"
        Me.chkSp05_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp03_1, "chkSp03_1")
        Me.chkSp03_1.Name = "chkSp03_1"
        Me.chkSp03_1.Tag = "2"
        Me.chkSp03_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp04_1, "chkSp04_1")
        Me.chkSp04_1.Name = "chkSp04_1"
        Me.chkSp04_1.Tag = "1"
        Me.chkSp04_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp02_1, "chkSp02_1")
        Me.chkSp02_1.Name = "chkSp02_1"
        Me.chkSp02_1.Tag = "1"
        Me.chkSp02_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp01_1, "chkSp01_1")
        Me.chkSp01_1.Name = "chkSp01_1"
        Me.chkSp01_1.Tag = "1"
        Me.chkSp01_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp00_1, "chkSp00_1")
        Me.chkSp00_1.Name = "chkSp00_1"
        Me.chkSp00_1.Tag = "2"
        Me.chkSp00_1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.btnReg1, "btnReg1")
        Me.btnReg1.Name = "btnReg1"
        Me.btnReg1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        resources.ApplyResources(Me.numSpeekers1, "numSpeekers1")
        Me.numSpeekers1.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numSpeekers1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSpeekers1.Name = "numSpeekers1"
        Me.numSpeekers1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.cmbEDID1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEDID1, "cmbEDID1")
        Me.cmbEDID1.FormattingEnabled = True
        Me.cmbEDID1.Items.AddRange(New Object() {resources.GetString("cmbEDID1.Items"), resources.GetString("cmbEDID1.Items1"), resources.GetString("cmbEDID1.Items2"), resources.GetString("cmbEDID1.Items3"), resources.GetString("cmbEDID1.Items4"), resources.GetString("cmbEDID1.Items5"), resources.GetString("cmbEDID1.Items6"), resources.GetString("cmbEDID1.Items7"), resources.GetString("cmbEDID1.Items8"), resources.GetString("cmbEDID1.Items9"), resources.GetString("cmbEDID1.Items10"), resources.GetString("cmbEDID1.Items11"), resources.GetString("cmbEDID1.Items12")})
        Me.cmbEDID1.Name = "cmbEDID1"
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.Name = "Label177"
        Me.cmbAV1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAV1, "cmbAV1")
        Me.cmbAV1.FormattingEnabled = True
        Me.cmbAV1.Items.AddRange(New Object() {resources.GetString("cmbAV1.Items"), resources.GetString("cmbAV1.Items1"), resources.GetString("cmbAV1.Items2"), resources.GetString("cmbAV1.Items3"), resources.GetString("cmbAV1.Items4"), resources.GetString("cmbAV1.Items5")})
        Me.cmbAV1.Name = "cmbAV1"
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.Name = "Label116"
        Me.cmbPC1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC1, "cmbPC1")
        Me.cmbPC1.FormattingEnabled = True
        Me.cmbPC1.Items.AddRange(New Object() {resources.GetString("cmbPC1.Items"), resources.GetString("cmbPC1.Items1"), resources.GetString("cmbPC1.Items2"), resources.GetString("cmbPC1.Items3"), resources.GetString("cmbPC1.Items4"), resources.GetString("cmbPC1.Items5"), resources.GetString("cmbPC1.Items6"), resources.GetString("cmbPC1.Items7"), resources.GetString("cmbPC1.Items8"), resources.GetString("cmbPC1.Items9"), resources.GetString("cmbPC1.Items10"), resources.GetString("cmbPC1.Items11"), resources.GetString("cmbPC1.Items12"), resources.GetString("cmbPC1.Items13"), resources.GetString("cmbPC1.Items14"), resources.GetString("cmbPC1.Items15"), resources.GetString("cmbPC1.Items16"), resources.GetString("cmbPC1.Items17")})
        Me.cmbPC1.Name = "cmbPC1"
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Name = "Label115"
        Me.cmbDeepColor1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColor1, "cmbDeepColor1")
        Me.cmbDeepColor1.FormattingEnabled = True
        Me.cmbDeepColor1.Items.AddRange(New Object() {resources.GetString("cmbDeepColor1.Items"), resources.GetString("cmbDeepColor1.Items1")})
        Me.cmbDeepColor1.Name = "cmbDeepColor1"
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.Name = "Label114"
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.GroupBox11.Controls.Add(Me.GroupBox12)
        Me.GroupBox11.Controls.Add(Me.GroupBox14)
        Me.GroupBox11.Controls.Add(Me.cmbEDID2)
        Me.GroupBox11.Controls.Add(Me.Label30)
        Me.GroupBox11.Controls.Add(Me.cmbAV2)
        Me.GroupBox11.Controls.Add(Me.Label32)
        Me.GroupBox11.Controls.Add(Me.cmbPC2)
        Me.GroupBox11.Controls.Add(Me.Label34)
        Me.GroupBox11.Controls.Add(Me.cmbDeepColor2)
        Me.GroupBox11.Controls.Add(Me.Label35)
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        Me.GroupBox12.Controls.Add(Me.btnRegAudio2)
        Me.GroupBox12.Controls.Add(Me.Label6)
        Me.GroupBox12.Controls.Add(Me.Label20)
        Me.GroupBox12.Controls.Add(Me.Label178)
        Me.GroupBox12.Controls.Add(Me.cmbFreq27)
        Me.GroupBox12.Controls.Add(Me.Label179)
        Me.GroupBox12.Controls.Add(Me.Label180)
        Me.GroupBox12.Controls.Add(Me.Label181)
        Me.GroupBox12.Controls.Add(Me.cmbFreq26)
        Me.GroupBox12.Controls.Add(Me.Label182)
        Me.GroupBox12.Controls.Add(Me.Label183)
        Me.GroupBox12.Controls.Add(Me.Label184)
        Me.GroupBox12.Controls.Add(Me.cmbFreq25)
        Me.GroupBox12.Controls.Add(Me.Label185)
        Me.GroupBox12.Controls.Add(Me.Label186)
        Me.GroupBox12.Controls.Add(Me.Label187)
        Me.GroupBox12.Controls.Add(Me.cmbFreq24)
        Me.GroupBox12.Controls.Add(Me.Label188)
        Me.GroupBox12.Controls.Add(Me.Label189)
        Me.GroupBox12.Controls.Add(Me.Label190)
        Me.GroupBox12.Controls.Add(Me.cmbFreq23)
        Me.GroupBox12.Controls.Add(Me.Label191)
        Me.GroupBox12.Controls.Add(Me.Label192)
        Me.GroupBox12.Controls.Add(Me.Label193)
        Me.GroupBox12.Controls.Add(Me.cmbFreq22)
        Me.GroupBox12.Controls.Add(Me.Label194)
        Me.GroupBox12.Controls.Add(Me.Label195)
        Me.GroupBox12.Controls.Add(Me.Label196)
        Me.GroupBox12.Controls.Add(Me.cmbFreq21)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        resources.ApplyResources(Me.btnRegAudio2, "btnRegAudio2")
        Me.btnRegAudio2.Name = "btnRegAudio2"
        Me.btnRegAudio2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.Name = "Label178"
        Me.cmbFreq27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq27, "cmbFreq27")
        Me.cmbFreq27.FormattingEnabled = True
        Me.cmbFreq27.Items.AddRange(New Object() {resources.GetString("cmbFreq27.Items"), resources.GetString("cmbFreq27.Items1"), resources.GetString("cmbFreq27.Items2"), resources.GetString("cmbFreq27.Items3"), resources.GetString("cmbFreq27.Items4"), resources.GetString("cmbFreq27.Items5"), resources.GetString("cmbFreq27.Items6")})
        Me.cmbFreq27.Name = "cmbFreq27"
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.Name = "Label179"
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.Name = "Label180"
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.Name = "Label181"
        Me.cmbFreq26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq26, "cmbFreq26")
        Me.cmbFreq26.FormattingEnabled = True
        Me.cmbFreq26.Items.AddRange(New Object() {resources.GetString("cmbFreq26.Items"), resources.GetString("cmbFreq26.Items1"), resources.GetString("cmbFreq26.Items2"), resources.GetString("cmbFreq26.Items3"), resources.GetString("cmbFreq26.Items4"), resources.GetString("cmbFreq26.Items5"), resources.GetString("cmbFreq26.Items6")})
        Me.cmbFreq26.Name = "cmbFreq26"
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.Name = "Label182"
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.Name = "Label183"
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.Name = "Label184"
        Me.cmbFreq25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq25, "cmbFreq25")
        Me.cmbFreq25.FormattingEnabled = True
        Me.cmbFreq25.Items.AddRange(New Object() {resources.GetString("cmbFreq25.Items"), resources.GetString("cmbFreq25.Items1"), resources.GetString("cmbFreq25.Items2"), resources.GetString("cmbFreq25.Items3"), resources.GetString("cmbFreq25.Items4")})
        Me.cmbFreq25.Name = "cmbFreq25"
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.Name = "Label185"
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.Name = "Label186"
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.Name = "Label187"
        Me.cmbFreq24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq24, "cmbFreq24")
        Me.cmbFreq24.FormattingEnabled = True
        Me.cmbFreq24.Items.AddRange(New Object() {resources.GetString("cmbFreq24.Items"), resources.GetString("cmbFreq24.Items1"), resources.GetString("cmbFreq24.Items2"), resources.GetString("cmbFreq24.Items3")})
        Me.cmbFreq24.Name = "cmbFreq24"
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.Name = "Label188"
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.Name = "Label189"
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.Name = "Label190"
        Me.cmbFreq23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq23, "cmbFreq23")
        Me.cmbFreq23.FormattingEnabled = True
        Me.cmbFreq23.Items.AddRange(New Object() {resources.GetString("cmbFreq23.Items"), resources.GetString("cmbFreq23.Items1"), resources.GetString("cmbFreq23.Items2"), resources.GetString("cmbFreq23.Items3"), resources.GetString("cmbFreq23.Items4")})
        Me.cmbFreq23.Name = "cmbFreq23"
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.Name = "Label191"
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.Name = "Label192"
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.Name = "Label193"
        Me.cmbFreq22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq22, "cmbFreq22")
        Me.cmbFreq22.FormattingEnabled = True
        Me.cmbFreq22.Items.AddRange(New Object() {resources.GetString("cmbFreq22.Items"), resources.GetString("cmbFreq22.Items1"), resources.GetString("cmbFreq22.Items2"), resources.GetString("cmbFreq22.Items3")})
        Me.cmbFreq22.Name = "cmbFreq22"
        resources.ApplyResources(Me.Label194, "Label194")
        Me.Label194.Name = "Label194"
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.Name = "Label195"
        resources.ApplyResources(Me.Label196, "Label196")
        Me.Label196.Name = "Label196"
        Me.cmbFreq21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq21, "cmbFreq21")
        Me.cmbFreq21.FormattingEnabled = True
        Me.cmbFreq21.Items.AddRange(New Object() {resources.GetString("cmbFreq21.Items"), resources.GetString("cmbFreq21.Items1"), resources.GetString("cmbFreq21.Items2"), resources.GetString("cmbFreq21.Items3"), resources.GetString("cmbFreq21.Items4"), resources.GetString("cmbFreq21.Items5"), resources.GetString("cmbFreq21.Items6")})
        Me.cmbFreq21.Name = "cmbFreq21"
        Me.GroupBox14.Controls.Add(Me.pnlSp2)
        Me.GroupBox14.Controls.Add(Me.btnReg2)
        Me.GroupBox14.Controls.Add(Me.Label22)
        Me.GroupBox14.Controls.Add(Me.numSpeekers2)
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        Me.pnlSp2.Controls.Add(Me.chkSp10_2)
        Me.pnlSp2.Controls.Add(Me.chkSp09_2)
        Me.pnlSp2.Controls.Add(Me.chkSp08_2)
        Me.pnlSp2.Controls.Add(Me.chkSp07_2)
        Me.pnlSp2.Controls.Add(Me.chkSp06_2)
        Me.pnlSp2.Controls.Add(Me.chkSp05_2)
        Me.pnlSp2.Controls.Add(Me.chkSp03_2)
        Me.pnlSp2.Controls.Add(Me.chkSp04_2)
        Me.pnlSp2.Controls.Add(Me.chkSp02_2)
        Me.pnlSp2.Controls.Add(Me.chkSp01_2)
        Me.pnlSp2.Controls.Add(Me.chkSp00_2)
        resources.ApplyResources(Me.pnlSp2, "pnlSp2")
        Me.pnlSp2.Name = "pnlSp2"
        resources.ApplyResources(Me.chkSp10_2, "chkSp10_2")
        Me.chkSp10_2.Name = "chkSp10_2"
        Me.chkSp10_2.Tag = "1"
        Me.chkSp10_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp09_2, "chkSp09_2")
        Me.chkSp09_2.Name = "chkSp09_2"
        Me.chkSp09_2.Tag = "1"
        Me.chkSp09_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp08_2, "chkSp08_2")
        Me.chkSp08_2.Name = "chkSp08_2"
        Me.chkSp08_2.Tag = "2"
        Me.chkSp08_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp07_2, "chkSp07_2")
        Me.chkSp07_2.Name = "chkSp07_2"
        Me.chkSp07_2.Tag = "2"
        Me.chkSp07_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp06_2, "chkSp06_2")
        Me.chkSp06_2.Name = "chkSp06_2"
        Me.chkSp06_2.Tag = "2"
        Me.chkSp06_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp05_2, "chkSp05_2")
        Me.chkSp05_2.Name = "chkSp05_2"
        Me.chkSp05_2.Tag = "2"
        Me.chkSp05_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp03_2, "chkSp03_2")
        Me.chkSp03_2.Name = "chkSp03_2"
        Me.chkSp03_2.Tag = "2"
        Me.chkSp03_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp04_2, "chkSp04_2")
        Me.chkSp04_2.Name = "chkSp04_2"
        Me.chkSp04_2.Tag = "1"
        Me.chkSp04_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp02_2, "chkSp02_2")
        Me.chkSp02_2.Name = "chkSp02_2"
        Me.chkSp02_2.Tag = "1"
        Me.chkSp02_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp01_2, "chkSp01_2")
        Me.chkSp01_2.Name = "chkSp01_2"
        Me.chkSp01_2.Tag = "1"
        Me.chkSp01_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.chkSp00_2, "chkSp00_2")
        Me.chkSp00_2.Name = "chkSp00_2"
        Me.chkSp00_2.Tag = "2"
        Me.chkSp00_2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.btnReg2, "btnReg2")
        Me.btnReg2.Name = "btnReg2"
        Me.btnReg2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        resources.ApplyResources(Me.numSpeekers2, "numSpeekers2")
        Me.numSpeekers2.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numSpeekers2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSpeekers2.Name = "numSpeekers2"
        Me.numSpeekers2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.cmbEDID2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEDID2, "cmbEDID2")
        Me.cmbEDID2.FormattingEnabled = True
        Me.cmbEDID2.Items.AddRange(New Object() {resources.GetString("cmbEDID2.Items"), resources.GetString("cmbEDID2.Items1"), resources.GetString("cmbEDID2.Items2"), resources.GetString("cmbEDID2.Items3"), resources.GetString("cmbEDID2.Items4"), resources.GetString("cmbEDID2.Items5"), resources.GetString("cmbEDID2.Items6"), resources.GetString("cmbEDID2.Items7"), resources.GetString("cmbEDID2.Items8"), resources.GetString("cmbEDID2.Items9"), resources.GetString("cmbEDID2.Items10"), resources.GetString("cmbEDID2.Items11"), resources.GetString("cmbEDID2.Items12")})
        Me.cmbEDID2.Name = "cmbEDID2"
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        Me.cmbAV2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAV2, "cmbAV2")
        Me.cmbAV2.FormattingEnabled = True
        Me.cmbAV2.Items.AddRange(New Object() {resources.GetString("cmbAV2.Items"), resources.GetString("cmbAV2.Items1"), resources.GetString("cmbAV2.Items2"), resources.GetString("cmbAV2.Items3"), resources.GetString("cmbAV2.Items4"), resources.GetString("cmbAV2.Items5")})
        Me.cmbAV2.Name = "cmbAV2"
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        Me.cmbPC2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC2, "cmbPC2")
        Me.cmbPC2.FormattingEnabled = True
        Me.cmbPC2.Items.AddRange(New Object() {resources.GetString("cmbPC2.Items"), resources.GetString("cmbPC2.Items1"), resources.GetString("cmbPC2.Items2"), resources.GetString("cmbPC2.Items3"), resources.GetString("cmbPC2.Items4"), resources.GetString("cmbPC2.Items5"), resources.GetString("cmbPC2.Items6"), resources.GetString("cmbPC2.Items7"), resources.GetString("cmbPC2.Items8"), resources.GetString("cmbPC2.Items9"), resources.GetString("cmbPC2.Items10"), resources.GetString("cmbPC2.Items11"), resources.GetString("cmbPC2.Items12"), resources.GetString("cmbPC2.Items13"), resources.GetString("cmbPC2.Items14"), resources.GetString("cmbPC2.Items15"), resources.GetString("cmbPC2.Items16"), resources.GetString("cmbPC2.Items17")})
        Me.cmbPC2.Name = "cmbPC2"
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        Me.cmbDeepColor2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColor2, "cmbDeepColor2")
        Me.cmbDeepColor2.FormattingEnabled = True
        Me.cmbDeepColor2.Items.AddRange(New Object() {resources.GetString("cmbDeepColor2.Items"), resources.GetString("cmbDeepColor2.Items1")})
        Me.cmbDeepColor2.Name = "cmbDeepColor2"
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.GroupBox15.Controls.Add(Me.GroupBox16)
        Me.GroupBox15.Controls.Add(Me.GroupBox17)
        Me.GroupBox15.Controls.Add(Me.cmbEDID3)
        Me.GroupBox15.Controls.Add(Me.Label43)
        Me.GroupBox15.Controls.Add(Me.cmbAV3)
        Me.GroupBox15.Controls.Add(Me.Label44)
        Me.GroupBox15.Controls.Add(Me.cmbPC3)
        Me.GroupBox15.Controls.Add(Me.Label45)
        Me.GroupBox15.Controls.Add(Me.cmbDeepColor3)
        Me.GroupBox15.Controls.Add(Me.Label46)
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        Me.GroupBox16.Controls.Add(Me.btnRegAudio3)
        Me.GroupBox16.Controls.Add(Me.Label38)
        Me.GroupBox16.Controls.Add(Me.Label39)
        Me.GroupBox16.Controls.Add(Me.Label158)
        Me.GroupBox16.Controls.Add(Me.cmbFreq37)
        Me.GroupBox16.Controls.Add(Me.Label159)
        Me.GroupBox16.Controls.Add(Me.Label160)
        Me.GroupBox16.Controls.Add(Me.Label161)
        Me.GroupBox16.Controls.Add(Me.cmbFreq36)
        Me.GroupBox16.Controls.Add(Me.Label162)
        Me.GroupBox16.Controls.Add(Me.Label163)
        Me.GroupBox16.Controls.Add(Me.Label164)
        Me.GroupBox16.Controls.Add(Me.cmbFreq35)
        Me.GroupBox16.Controls.Add(Me.Label165)
        Me.GroupBox16.Controls.Add(Me.Label166)
        Me.GroupBox16.Controls.Add(Me.Label167)
        Me.GroupBox16.Controls.Add(Me.cmbFreq34)
        Me.GroupBox16.Controls.Add(Me.Label168)
        Me.GroupBox16.Controls.Add(Me.Label169)
        Me.GroupBox16.Controls.Add(Me.Label170)
        Me.GroupBox16.Controls.Add(Me.cmbFreq33)
        Me.GroupBox16.Controls.Add(Me.Label171)
        Me.GroupBox16.Controls.Add(Me.Label172)
        Me.GroupBox16.Controls.Add(Me.Label173)
        Me.GroupBox16.Controls.Add(Me.cmbFreq32)
        Me.GroupBox16.Controls.Add(Me.Label174)
        Me.GroupBox16.Controls.Add(Me.Label175)
        Me.GroupBox16.Controls.Add(Me.Label176)
        Me.GroupBox16.Controls.Add(Me.cmbFreq31)
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        resources.ApplyResources(Me.btnRegAudio3, "btnRegAudio3")
        Me.btnRegAudio3.Name = "btnRegAudio3"
        Me.btnRegAudio3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.Name = "Label158"
        Me.cmbFreq37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq37, "cmbFreq37")
        Me.cmbFreq37.FormattingEnabled = True
        Me.cmbFreq37.Items.AddRange(New Object() {resources.GetString("cmbFreq37.Items"), resources.GetString("cmbFreq37.Items1"), resources.GetString("cmbFreq37.Items2"), resources.GetString("cmbFreq37.Items3"), resources.GetString("cmbFreq37.Items4"), resources.GetString("cmbFreq37.Items5"), resources.GetString("cmbFreq37.Items6")})
        Me.cmbFreq37.Name = "cmbFreq37"

    End Sub

End Class
End Namespace
