Namespace TordaFen
Partial Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    'Windows Form Designer 所需的程式碼
    '注意: 以下的程序為 Windows Form 設計工具所需。
    '請使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoEdid))
        '
        'cmbFreq67
        '
        Me.cmbFreq67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq67, "cmbFreq67")
        Me.cmbFreq67.FormattingEnabled = True
        Me.cmbFreq67.Items.AddRange(New Object() {resources.GetString("cmbFreq67.Items"), resources.GetString("cmbFreq67.Items1"), resources.GetString("cmbFreq67.Items2"), resources.GetString("cmbFreq67.Items3"), resources.GetString("cmbFreq67.Items4"), resources.GetString("cmbFreq67.Items5"), resources.GetString("cmbFreq67.Items6")})
        Me.cmbFreq67.Name = "cmbFreq67"
        '
        'Label219
        '
        resources.ApplyResources(Me.Label219, "Label219")
        Me.Label219.Name = "Label219"
        '
        'Label220
        '
        resources.ApplyResources(Me.Label220, "Label220")
        Me.Label220.Name = "Label220"
        '
        'Label221
        '
        resources.ApplyResources(Me.Label221, "Label221")
        Me.Label221.Name = "Label221"
        '
        'cmbFreq66
        '
        Me.cmbFreq66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq66, "cmbFreq66")
        Me.cmbFreq66.FormattingEnabled = True
        Me.cmbFreq66.Items.AddRange(New Object() {resources.GetString("cmbFreq66.Items"), resources.GetString("cmbFreq66.Items1"), resources.GetString("cmbFreq66.Items2"), resources.GetString("cmbFreq66.Items3"), resources.GetString("cmbFreq66.Items4"), resources.GetString("cmbFreq66.Items5"), resources.GetString("cmbFreq66.Items6")})
        Me.cmbFreq66.Name = "cmbFreq66"
        '
        'Label222
        '
        resources.ApplyResources(Me.Label222, "Label222")
        Me.Label222.Name = "Label222"
        '
        'Label223
        '
        resources.ApplyResources(Me.Label223, "Label223")
        Me.Label223.Name = "Label223"
        '
        'Label224
        '
        resources.ApplyResources(Me.Label224, "Label224")
        Me.Label224.Name = "Label224"
        '
        'cmbFreq65
        '
        Me.cmbFreq65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq65, "cmbFreq65")
        Me.cmbFreq65.FormattingEnabled = True
        Me.cmbFreq65.Items.AddRange(New Object() {resources.GetString("cmbFreq65.Items"), resources.GetString("cmbFreq65.Items1"), resources.GetString("cmbFreq65.Items2"), resources.GetString("cmbFreq65.Items3"), resources.GetString("cmbFreq65.Items4")})
        Me.cmbFreq65.Name = "cmbFreq65"
        '
        'Label225
        '
        resources.ApplyResources(Me.Label225, "Label225")
        Me.Label225.Name = "Label225"
        '
        'Label226
        '
        resources.ApplyResources(Me.Label226, "Label226")
        Me.Label226.Name = "Label226"
        '
        'Label227
        '
        resources.ApplyResources(Me.Label227, "Label227")
        Me.Label227.Name = "Label227"
        '
        'cmbFreq64
        '
        Me.cmbFreq64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq64, "cmbFreq64")
        Me.cmbFreq64.FormattingEnabled = True
        Me.cmbFreq64.Items.AddRange(New Object() {resources.GetString("cmbFreq64.Items"), resources.GetString("cmbFreq64.Items1"), resources.GetString("cmbFreq64.Items2"), resources.GetString("cmbFreq64.Items3")})
        Me.cmbFreq64.Name = "cmbFreq64"
        '
        'Label228
        '
        resources.ApplyResources(Me.Label228, "Label228")
        Me.Label228.Name = "Label228"
        '
        'Label229
        '
        resources.ApplyResources(Me.Label229, "Label229")
        Me.Label229.Name = "Label229"
        '
        'Label230
        '
        resources.ApplyResources(Me.Label230, "Label230")
        Me.Label230.Name = "Label230"
        '
        'cmbFreq63
        '
        Me.cmbFreq63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq63, "cmbFreq63")
        Me.cmbFreq63.FormattingEnabled = True
        Me.cmbFreq63.Items.AddRange(New Object() {resources.GetString("cmbFreq63.Items"), resources.GetString("cmbFreq63.Items1"), resources.GetString("cmbFreq63.Items2"), resources.GetString("cmbFreq63.Items3"), resources.GetString("cmbFreq63.Items4")})
        Me.cmbFreq63.Name = "cmbFreq63"
        '
        'Label231
        '
        resources.ApplyResources(Me.Label231, "Label231")
        Me.Label231.Name = "Label231"
        '
        'Label232
        '
        resources.ApplyResources(Me.Label232, "Label232")
        Me.Label232.Name = "Label232"
        '
        'Label233
        '
        resources.ApplyResources(Me.Label233, "Label233")
        Me.Label233.Name = "Label233"
        '
        'cmbFreq62
        '
        Me.cmbFreq62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq62, "cmbFreq62")
        Me.cmbFreq62.FormattingEnabled = True
        Me.cmbFreq62.Items.AddRange(New Object() {resources.GetString("cmbFreq62.Items"), resources.GetString("cmbFreq62.Items1"), resources.GetString("cmbFreq62.Items2"), resources.GetString("cmbFreq62.Items3")})
        Me.cmbFreq62.Name = "cmbFreq62"
        '
        'Label234
        '
        resources.ApplyResources(Me.Label234, "Label234")
        Me.Label234.Name = "Label234"
        '
        'Label235
        '
        resources.ApplyResources(Me.Label235, "Label235")
        Me.Label235.Name = "Label235"
        '
        'Label236
        '
        resources.ApplyResources(Me.Label236, "Label236")
        Me.Label236.Name = "Label236"
        '
        'cmbFreq61
        '
        Me.cmbFreq61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq61, "cmbFreq61")
        Me.cmbFreq61.FormattingEnabled = True
        Me.cmbFreq61.Items.AddRange(New Object() {resources.GetString("cmbFreq61.Items"), resources.GetString("cmbFreq61.Items1"), resources.GetString("cmbFreq61.Items2"), resources.GetString("cmbFreq61.Items3"), resources.GetString("cmbFreq61.Items4"), resources.GetString("cmbFreq61.Items5"), resources.GetString("cmbFreq61.Items6")})
        Me.cmbFreq61.Name = "cmbFreq61"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.pnlSp6)
        Me.GroupBox26.Controls.Add(Me.Button7)
        Me.GroupBox26.Controls.Add(Me.Label238)
        Me.GroupBox26.Controls.Add(Me.numSpeekers6)
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'pnlSp6
        '
        Me.pnlSp6.Controls.Add(Me.chkSp10_6)
        Me.pnlSp6.Controls.Add(Me.chkSp09_6)
        Me.pnlSp6.Controls.Add(Me.chkSp08_6)
        Me.pnlSp6.Controls.Add(Me.chkSp07_6)
        Me.pnlSp6.Controls.Add(Me.chkSp06_6)
        Me.pnlSp6.Controls.Add(Me.chkSp05_6)
        Me.pnlSp6.Controls.Add(Me.chkSp03_6)
        Me.pnlSp6.Controls.Add(Me.chkSp04_6)
        Me.pnlSp6.Controls.Add(Me.chkSp02_6)
        Me.pnlSp6.Controls.Add(Me.chkSp01_6)
        Me.pnlSp6.Controls.Add(Me.chkSp00_6)
        resources.ApplyResources(Me.pnlSp6, "pnlSp6")
        Me.pnlSp6.Name = "pnlSp6"
        '
        'chkSp10_6
        '
        resources.ApplyResources(Me.chkSp10_6, "chkSp10_6")
        Me.chkSp10_6.Name = "chkSp10_6"
        Me.chkSp10_6.Tag = "1"
        Me.chkSp10_6.UseVisualStyleBackColor = True
        '
        'chkSp09_6
        '
        resources.ApplyResources(Me.chkSp09_6, "chkSp09_6")
        Me.chkSp09_6.Name = "chkSp09_6"
        Me.chkSp09_6.Tag = "1"
        Me.chkSp09_6.UseVisualStyleBackColor = True
        '
        'chkSp08_6
        '
        resources.ApplyResources(Me.chkSp08_6, "chkSp08_6")
        Me.chkSp08_6.Name = "chkSp08_6"
        Me.chkSp08_6.Tag = "2"
        Me.chkSp08_6.UseVisualStyleBackColor = True
        '
        'chkSp07_6
        '
        resources.ApplyResources(Me.chkSp07_6, "chkSp07_6")
        Me.chkSp07_6.Name = "chkSp07_6"
        Me.chkSp07_6.Tag = "2"
        Me.chkSp07_6.UseVisualStyleBackColor = True
        '
        'chkSp06_6
        '
        resources.ApplyResources(Me.chkSp06_6, "chkSp06_6")
        Me.chkSp06_6.Name = "chkSp06_6"
        Me.chkSp06_6.Tag = "2"
        Me.chkSp06_6.UseVisualStyleBackColor = True
        '
        'chkSp05_6
        '
        resources.ApplyResources(Me.chkSp05_6, "chkSp05_6")
        Me.chkSp05_6.Name = "chkSp05_6"
        Me.chkSp05_6.Tag = "2"
        Me.chkSp05_6.UseVisualStyleBackColor = True
        '
        'chkSp03_6
        '
        resources.ApplyResources(Me.chkSp03_6, "chkSp03_6")
        Me.chkSp03_6.Name = "chkSp03_6"
        Me.chkSp03_6.Tag = "2"
        Me.chkSp03_6.UseVisualStyleBackColor = True
        '
        'chkSp04_6
        '
        resources.ApplyResources(Me.chkSp04_6, "chkSp04_6")
        Me.chkSp04_6.Name = "chkSp04_6"
        Me.chkSp04_6.Tag = "1"
        Me.chkSp04_6.UseVisualStyleBackColor = True
        '
        'chkSp02_6
        '
        resources.ApplyResources(Me.chkSp02_6, "chkSp02_6")
        Me.chkSp02_6.Name = "chkSp02_6"
        Me.chkSp02_6.Tag = "1"
        Me.chkSp02_6.UseVisualStyleBackColor = True
        '
        'chkSp01_6
        '
        resources.ApplyResources(Me.chkSp01_6, "chkSp01_6")
        Me.chkSp01_6.Name = "chkSp01_6"
        Me.chkSp01_6.Tag = "1"
        Me.chkSp01_6.UseVisualStyleBackColor = True
        '
        'chkSp00_6
        '
        resources.ApplyResources(Me.chkSp00_6, "chkSp00_6")
        Me.chkSp00_6.Name = "chkSp00_6"
        Me.chkSp00_6.Tag = "2"
        Me.chkSp00_6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label238
        '
        resources.ApplyResources(Me.Label238, "Label238")
        Me.Label238.Name = "Label238"
        '
        'numSpeekers6
        '
        resources.ApplyResources(Me.numSpeekers6, "numSpeekers6")
        Me.numSpeekers6.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numSpeekers6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSpeekers6.Name = "numSpeekers6"
        Me.numSpeekers6.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'cmbEDID6
        '
        Me.cmbEDID6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEDID6, "cmbEDID6")
        Me.cmbEDID6.FormattingEnabled = True
        Me.cmbEDID6.Items.AddRange(New Object() {resources.GetString("cmbEDID6.Items"), resources.GetString("cmbEDID6.Items1"), resources.GetString("cmbEDID6.Items2"), resources.GetString("cmbEDID6.Items3"), resources.GetString("cmbEDID6.Items4"), resources.GetString("cmbEDID6.Items5"), resources.GetString("cmbEDID6.Items6"), resources.GetString("cmbEDID6.Items7"), resources.GetString("cmbEDID6.Items8"), resources.GetString("cmbEDID6.Items9"), resources.GetString("cmbEDID6.Items10"), resources.GetString("cmbEDID6.Items11"), resources.GetString("cmbEDID6.Items12")})
        Me.cmbEDID6.Name = "cmbEDID6"
        '
        'Label239
        '
        resources.ApplyResources(Me.Label239, "Label239")
        Me.Label239.Name = "Label239"
        '
        'cmbAV6
        '
        Me.cmbAV6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAV6, "cmbAV6")
        Me.cmbAV6.FormattingEnabled = True
        Me.cmbAV6.Items.AddRange(New Object() {resources.GetString("cmbAV6.Items"), resources.GetString("cmbAV6.Items1"), resources.GetString("cmbAV6.Items2"), resources.GetString("cmbAV6.Items3"), resources.GetString("cmbAV6.Items4"), resources.GetString("cmbAV6.Items5")})
        Me.cmbAV6.Name = "cmbAV6"
        '
        'Label240
        '
        resources.ApplyResources(Me.Label240, "Label240")
        Me.Label240.Name = "Label240"
        '
        'cmbPC6F
        '
        Me.cmbPC6F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC6F, "cmbPC6F")
        Me.cmbPC6F.FormattingEnabled = True
        Me.cmbPC6F.Items.AddRange(New Object() {resources.GetString("cmbPC6F.Items"), resources.GetString("cmbPC6F.Items1"), resources.GetString("cmbPC6F.Items2"), resources.GetString("cmbPC6F.Items3"), resources.GetString("cmbPC6F.Items4"), resources.GetString("cmbPC6F.Items5"), resources.GetString("cmbPC6F.Items6"), resources.GetString("cmbPC6F.Items7"), resources.GetString("cmbPC6F.Items8"), resources.GetString("cmbPC6F.Items9"), resources.GetString("cmbPC6F.Items10"), resources.GetString("cmbPC6F.Items11"), resources.GetString("cmbPC6F.Items12"), resources.GetString("cmbPC6F.Items13"), resources.GetString("cmbPC6F.Items14"), resources.GetString("cmbPC6F.Items15"), resources.GetString("cmbPC6F.Items16"), resources.GetString("cmbPC6F.Items17")})
        Me.cmbPC6F.Name = "cmbPC6F"
        '
        'Label241
        '
        resources.ApplyResources(Me.Label241, "Label241")
        Me.Label241.Name = "Label241"
        '
        'cmbDeepColor6
        '
        Me.cmbDeepColor6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColor6, "cmbDeepColor6")
        Me.cmbDeepColor6.FormattingEnabled = True
        Me.cmbDeepColor6.Items.AddRange(New Object() {resources.GetString("cmbDeepColor6.Items"), resources.GetString("cmbDeepColor6.Items1")})
        Me.cmbDeepColor6.Name = "cmbDeepColor6"
        '
        'Label242
        '
        resources.ApplyResources(Me.Label242, "Label242")
        Me.Label242.Name = "Label242"
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.GroupBox27)
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.GroupBox28)
        Me.GroupBox27.Controls.Add(Me.GroupBox29)
        Me.GroupBox27.Controls.Add(Me.cmbEDID7)
        Me.GroupBox27.Controls.Add(Me.Label266)
        Me.GroupBox27.Controls.Add(Me.cmbAV7)
        Me.GroupBox27.Controls.Add(Me.Label267)
        Me.GroupBox27.Controls.Add(Me.cmbPC7F)
        Me.GroupBox27.Controls.Add(Me.Label268)
        Me.GroupBox27.Controls.Add(Me.cmbDeepColor7)
        Me.GroupBox27.Controls.Add(Me.Label269)
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.btnRegAudio7)
        Me.GroupBox28.Controls.Add(Me.Label243)
        Me.GroupBox28.Controls.Add(Me.Label244)
        Me.GroupBox28.Controls.Add(Me.Label245)
        Me.GroupBox28.Controls.Add(Me.cmbFreq77)
        Me.GroupBox28.Controls.Add(Me.Label246)
        Me.GroupBox28.Controls.Add(Me.Label247)
        Me.GroupBox28.Controls.Add(Me.Label248)
        Me.GroupBox28.Controls.Add(Me.cmbFreq76)
        Me.GroupBox28.Controls.Add(Me.Label249)
        Me.GroupBox28.Controls.Add(Me.Label250)
        Me.GroupBox28.Controls.Add(Me.Label251)
        Me.GroupBox28.Controls.Add(Me.cmbFreq75)
        Me.GroupBox28.Controls.Add(Me.Label252)
        Me.GroupBox28.Controls.Add(Me.Label253)
        Me.GroupBox28.Controls.Add(Me.Label254)
        Me.GroupBox28.Controls.Add(Me.cmbFreq74)
        Me.GroupBox28.Controls.Add(Me.Label255)
        Me.GroupBox28.Controls.Add(Me.Label256)
        Me.GroupBox28.Controls.Add(Me.Label257)
        Me.GroupBox28.Controls.Add(Me.cmbFreq73)
        Me.GroupBox28.Controls.Add(Me.Label258)
        Me.GroupBox28.Controls.Add(Me.Label259)
        Me.GroupBox28.Controls.Add(Me.Label260)
        Me.GroupBox28.Controls.Add(Me.cmbFreq72)
        Me.GroupBox28.Controls.Add(Me.Label261)
        Me.GroupBox28.Controls.Add(Me.Label262)
        Me.GroupBox28.Controls.Add(Me.Label263)
        Me.GroupBox28.Controls.Add(Me.cmbFreq71)
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        '
        'btnRegAudio7
        '
        resources.ApplyResources(Me.btnRegAudio7, "btnRegAudio7")
        Me.btnRegAudio7.Name = "btnRegAudio7"
        Me.btnRegAudio7.UseVisualStyleBackColor = True
        '
        'Label243
        '
        resources.ApplyResources(Me.Label243, "Label243")
        Me.Label243.Name = "Label243"
        '
        'Label244
        '
        resources.ApplyResources(Me.Label244, "Label244")
        Me.Label244.Name = "Label244"
        '
        'Label245
        '
        resources.ApplyResources(Me.Label245, "Label245")
        Me.Label245.Name = "Label245"
        '
        'cmbFreq77
        '
        Me.cmbFreq77.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq77, "cmbFreq77")
        Me.cmbFreq77.FormattingEnabled = True
        Me.cmbFreq77.Items.AddRange(New Object() {resources.GetString("cmbFreq77.Items"), resources.GetString("cmbFreq77.Items1"), resources.GetString("cmbFreq77.Items2"), resources.GetString("cmbFreq77.Items3"), resources.GetString("cmbFreq77.Items4"), resources.GetString("cmbFreq77.Items5"), resources.GetString("cmbFreq77.Items6")})
        Me.cmbFreq77.Name = "cmbFreq77"
        '
        'Label246
        '
        resources.ApplyResources(Me.Label246, "Label246")
        Me.Label246.Name = "Label246"
        '
        'Label247
        '
        resources.ApplyResources(Me.Label247, "Label247")
        Me.Label247.Name = "Label247"
        '
        'Label248
        '
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.Name = "Label248"
        '
        'cmbFreq76
        '
        Me.cmbFreq76.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq76, "cmbFreq76")
        Me.cmbFreq76.FormattingEnabled = True
        Me.cmbFreq76.Items.AddRange(New Object() {resources.GetString("cmbFreq76.Items"), resources.GetString("cmbFreq76.Items1"), resources.GetString("cmbFreq76.Items2"), resources.GetString("cmbFreq76.Items3"), resources.GetString("cmbFreq76.Items4"), resources.GetString("cmbFreq76.Items5"), resources.GetString("cmbFreq76.Items6")})
        Me.cmbFreq76.Name = "cmbFreq76"
        '
        'Label249
        '
        resources.ApplyResources(Me.Label249, "Label249")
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
        'cmbFreq75
        '
        Me.cmbFreq75.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq75, "cmbFreq75")
        Me.cmbFreq75.FormattingEnabled = True
        Me.cmbFreq75.Items.AddRange(New Object() {resources.GetString("cmbFreq75.Items"), resources.GetString("cmbFreq75.Items1"), resources.GetString("cmbFreq75.Items2"), resources.GetString("cmbFreq75.Items3"), resources.GetString("cmbFreq75.Items4")})
        Me.cmbFreq75.Name = "cmbFreq75"
        '
        'Label252
        '
        resources.ApplyResources(Me.Label252, "Label252")
        Me.Label252.Name = "Label252"
        '
        'Label253
        '
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.Name = "Label253"
        '
        'Label254
        '
        resources.ApplyResources(Me.Label254, "Label254")
        Me.Label254.Name = "Label254"
        '
        'cmbFreq74
        '
        Me.cmbFreq74.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq74, "cmbFreq74")
        Me.cmbFreq74.FormattingEnabled = True
        Me.cmbFreq74.Items.AddRange(New Object() {resources.GetString("cmbFreq74.Items"), resources.GetString("cmbFreq74.Items1"), resources.GetString("cmbFreq74.Items2"), resources.GetString("cmbFreq74.Items3")})
        Me.cmbFreq74.Name = "cmbFreq74"
        '
        'Label255
        '
        resources.ApplyResources(Me.Label255, "Label255")
        Me.Label255.Name = "Label255"
        '
        'Label256
        '
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.Name = "Label256"
        '
        'Label257
        '
        resources.ApplyResources(Me.Label257, "Label257")
        Me.Label257.Name = "Label257"
        '
        'cmbFreq73
        '
        Me.cmbFreq73.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq73, "cmbFreq73")
        Me.cmbFreq73.FormattingEnabled = True
        Me.cmbFreq73.Items.AddRange(New Object() {resources.GetString("cmbFreq73.Items"), resources.GetString("cmbFreq73.Items1"), resources.GetString("cmbFreq73.Items2"), resources.GetString("cmbFreq73.Items3"), resources.GetString("cmbFreq73.Items4")})
        Me.cmbFreq73.Name = "cmbFreq73"
        '
        'Label258
        '
        resources.ApplyResources(Me.Label258, "Label258")
        Me.Label258.Name = "Label258"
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
        'cmbFreq72
        '
        Me.cmbFreq72.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq72, "cmbFreq72")
        Me.cmbFreq72.FormattingEnabled = True
        Me.cmbFreq72.Items.AddRange(New Object() {resources.GetString("cmbFreq72.Items"), resources.GetString("cmbFreq72.Items1"), resources.GetString("cmbFreq72.Items2"), resources.GetString("cmbFreq72.Items3")})
        Me.cmbFreq72.Name = "cmbFreq72"
        '
        'Label261
        '
        resources.ApplyResources(Me.Label261, "Label261")
        Me.Label261.Name = "Label261"
        '
        'Label262
        '
        resources.ApplyResources(Me.Label262, "Label262")
        Me.Label262.Name = "Label262"
        '
        'Label263
        '
        resources.ApplyResources(Me.Label263, "Label263")
        Me.Label263.Name = "Label263"
        '
        'cmbFreq71
        '
        Me.cmbFreq71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq71, "cmbFreq71")
        Me.cmbFreq71.FormattingEnabled = True
        Me.cmbFreq71.Items.AddRange(New Object() {resources.GetString("cmbFreq71.Items"), resources.GetString("cmbFreq71.Items1"), resources.GetString("cmbFreq71.Items2"), resources.GetString("cmbFreq71.Items3"), resources.GetString("cmbFreq71.Items4"), resources.GetString("cmbFreq71.Items5"), resources.GetString("cmbFreq71.Items6")})
        Me.cmbFreq71.Name = "cmbFreq71"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.pnlSp7)
        Me.GroupBox29.Controls.Add(Me.Button10)
        Me.GroupBox29.Controls.Add(Me.Label265)
        Me.GroupBox29.Controls.Add(Me.numSpeekers7)
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'pnlSp7
        '
        Me.pnlSp7.Controls.Add(Me.chkSp10_7)
        Me.pnlSp7.Controls.Add(Me.chkSp09_7)
        Me.pnlSp7.Controls.Add(Me.chkSp08_7)
        Me.pnlSp7.Controls.Add(Me.chkSp07_7)
        Me.pnlSp7.Controls.Add(Me.chkSp06_7)
        Me.pnlSp7.Controls.Add(Me.chkSp05_7)
        Me.pnlSp7.Controls.Add(Me.chkSp03_7)
        Me.pnlSp7.Controls.Add(Me.chkSp04_7)
        Me.pnlSp7.Controls.Add(Me.chkSp02_7)
        Me.pnlSp7.Controls.Add(Me.chkSp01_7)
        Me.pnlSp7.Controls.Add(Me.chkSp00_7)
        resources.ApplyResources(Me.pnlSp7, "pnlSp7")
        Me.pnlSp7.Name = "pnlSp7"
        '
        'chkSp10_7
        '
        resources.ApplyResources(Me.chkSp10_7, "chkSp10_7")
        Me.chkSp10_7.Name = "chkSp10_7"
        Me.chkSp10_7.Tag = "1"
        Me.chkSp10_7.UseVisualStyleBackColor = True
        '
        'chkSp09_7
        '
        resources.ApplyResources(Me.chkSp09_7, "chkSp09_7")
        Me.chkSp09_7.Name = "chkSp09_7"
        Me.chkSp09_7.Tag = "1"
        Me.chkSp09_7.UseVisualStyleBackColor = True
        '
        'chkSp08_7
        '
        resources.ApplyResources(Me.chkSp08_7, "chkSp08_7")
        Me.chkSp08_7.Name = "chkSp08_7"
        Me.chkSp08_7.Tag = "2"
        Me.chkSp08_7.UseVisualStyleBackColor = True
        '
        'chkSp07_7
        '
        resources.ApplyResources(Me.chkSp07_7, "chkSp07_7")
        Me.chkSp07_7.Name = "chkSp07_7"
        Me.chkSp07_7.Tag = "2"
        Me.chkSp07_7.UseVisualStyleBackColor = True
        '
        'chkSp06_7
        '
        resources.ApplyResources(Me.chkSp06_7, "chkSp06_7")
        Me.chkSp06_7.Name = "chkSp06_7"
        Me.chkSp06_7.Tag = "2"
        Me.chkSp06_7.UseVisualStyleBackColor = True
        '
        'chkSp05_7
        '
        resources.ApplyResources(Me.chkSp05_7, "chkSp05_7")
        Me.chkSp05_7.Name = "chkSp05_7"
        Me.chkSp05_7.Tag = "2"
        Me.chkSp05_7.UseVisualStyleBackColor = True
        '
        'chkSp03_7
        '
        resources.ApplyResources(Me.chkSp03_7, "chkSp03_7")
        Me.chkSp03_7.Name = "chkSp03_7"
        Me.chkSp03_7.Tag = "2"
        Me.chkSp03_7.UseVisualStyleBackColor = True
        '
        'chkSp04_7
        '
        resources.ApplyResources(Me.chkSp04_7, "chkSp04_7")
        Me.chkSp04_7.Name = "chkSp04_7"
        Me.chkSp04_7.Tag = "1"
        Me.chkSp04_7.UseVisualStyleBackColor = True
        '
        'chkSp02_7
        '
        resources.ApplyResources(Me.chkSp02_7, "chkSp02_7")
        Me.chkSp02_7.Name = "chkSp02_7"
        Me.chkSp02_7.Tag = "1"
        Me.chkSp02_7.UseVisualStyleBackColor = True
        '
        'chkSp01_7
        '
        resources.ApplyResources(Me.chkSp01_7, "chkSp01_7")
        Me.chkSp01_7.Name = "chkSp01_7"
        Me.chkSp01_7.Tag = "1"
        Me.chkSp01_7.UseVisualStyleBackColor = True
        '
        'chkSp00_7
        '
        resources.ApplyResources(Me.chkSp00_7, "chkSp00_7")
        Me.chkSp00_7.Name = "chkSp00_7"
        Me.chkSp00_7.Tag = "2"
        Me.chkSp00_7.UseVisualStyleBackColor = True
        '
        'Button10
        '
        resources.ApplyResources(Me.Button10, "Button10")
        Me.Button10.Name = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label265
        '
        resources.ApplyResources(Me.Label265, "Label265")
        Me.Label265.Name = "Label265"
        '
        'numSpeekers7
        '
        resources.ApplyResources(Me.numSpeekers7, "numSpeekers7")
        Me.numSpeekers7.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numSpeekers7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSpeekers7.Name = "numSpeekers7"
        Me.numSpeekers7.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'cmbEDID7
        '
        Me.cmbEDID7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEDID7, "cmbEDID7")
        Me.cmbEDID7.FormattingEnabled = True
        Me.cmbEDID7.Items.AddRange(New Object() {resources.GetString("cmbEDID7.Items"), resources.GetString("cmbEDID7.Items1"), resources.GetString("cmbEDID7.Items2"), resources.GetString("cmbEDID7.Items3"), resources.GetString("cmbEDID7.Items4"), resources.GetString("cmbEDID7.Items5"), resources.GetString("cmbEDID7.Items6"), resources.GetString("cmbEDID7.Items7"), resources.GetString("cmbEDID7.Items8"), resources.GetString("cmbEDID7.Items9"), resources.GetString("cmbEDID7.Items10"), resources.GetString("cmbEDID7.Items11"), resources.GetString("cmbEDID7.Items12")})
        Me.cmbEDID7.Name = "cmbEDID7"
        '
        'Label266
        '
        resources.ApplyResources(Me.Label266, "Label266")
        Me.Label266.Name = "Label266"
        '
        'cmbAV7
        '
        Me.cmbAV7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAV7, "cmbAV7")
        Me.cmbAV7.FormattingEnabled = True
        Me.cmbAV7.Items.AddRange(New Object() {resources.GetString("cmbAV7.Items"), resources.GetString("cmbAV7.Items1"), resources.GetString("cmbAV7.Items2"), resources.GetString("cmbAV7.Items3"), resources.GetString("cmbAV7.Items4"), resources.GetString("cmbAV7.Items5")})
        Me.cmbAV7.Name = "cmbAV7"
        '
        'Label267
        '
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.Name = "Label267"
        '
        'cmbPC7F
        '
        Me.cmbPC7F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC7F, "cmbPC7F")
        Me.cmbPC7F.FormattingEnabled = True
        Me.cmbPC7F.Items.AddRange(New Object() {resources.GetString("cmbPC7F.Items"), resources.GetString("cmbPC7F.Items1"), resources.GetString("cmbPC7F.Items2"), resources.GetString("cmbPC7F.Items3"), resources.GetString("cmbPC7F.Items4"), resources.GetString("cmbPC7F.Items5"), resources.GetString("cmbPC7F.Items6"), resources.GetString("cmbPC7F.Items7"), resources.GetString("cmbPC7F.Items8"), resources.GetString("cmbPC7F.Items9"), resources.GetString("cmbPC7F.Items10"), resources.GetString("cmbPC7F.Items11"), resources.GetString("cmbPC7F.Items12"), resources.GetString("cmbPC7F.Items13"), resources.GetString("cmbPC7F.Items14"), resources.GetString("cmbPC7F.Items15"), resources.GetString("cmbPC7F.Items16"), resources.GetString("cmbPC7F.Items17")})
        Me.cmbPC7F.Name = "cmbPC7F"
        '
        'Label268
        '
        resources.ApplyResources(Me.Label268, "Label268")
        Me.Label268.Name = "Label268"
        '
        'cmbDeepColor7
        '
        Me.cmbDeepColor7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColor7, "cmbDeepColor7")
        Me.cmbDeepColor7.FormattingEnabled = True
        Me.cmbDeepColor7.Items.AddRange(New Object() {resources.GetString("cmbDeepColor7.Items"), resources.GetString("cmbDeepColor7.Items1")})
        Me.cmbDeepColor7.Name = "cmbDeepColor7"
        '
        'Label269
        '
        resources.ApplyResources(Me.Label269, "Label269")
        Me.Label269.Name = "Label269"
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.GroupBox30)
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.GroupBox39)
        Me.GroupBox30.Controls.Add(Me.GroupBox41)
        Me.GroupBox30.Controls.Add(Me.cmbEDID8)
        Me.GroupBox30.Controls.Add(Me.Label293)
        Me.GroupBox30.Controls.Add(Me.cmbAV8)
        Me.GroupBox30.Controls.Add(Me.Label294)
        Me.GroupBox30.Controls.Add(Me.cmbPC8F)
        Me.GroupBox30.Controls.Add(Me.Label295)
        Me.GroupBox30.Controls.Add(Me.cmbDeepColor8)
        Me.GroupBox30.Controls.Add(Me.Label296)
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.btnRegAudio8)
        Me.GroupBox39.Controls.Add(Me.Label270)
        Me.GroupBox39.Controls.Add(Me.Label271)
        Me.GroupBox39.Controls.Add(Me.Label272)
        Me.GroupBox39.Controls.Add(Me.cmbFreq87)
        Me.GroupBox39.Controls.Add(Me.Label273)
        Me.GroupBox39.Controls.Add(Me.Label274)
        Me.GroupBox39.Controls.Add(Me.Label275)
        Me.GroupBox39.Controls.Add(Me.cmbFreq86)
        Me.GroupBox39.Controls.Add(Me.Label276)
        Me.GroupBox39.Controls.Add(Me.Label277)
        Me.GroupBox39.Controls.Add(Me.Label278)
        Me.GroupBox39.Controls.Add(Me.cmbFreq85)
        Me.GroupBox39.Controls.Add(Me.Label279)
        Me.GroupBox39.Controls.Add(Me.Label280)
        Me.GroupBox39.Controls.Add(Me.Label281)
        Me.GroupBox39.Controls.Add(Me.cmbFreq84)
        Me.GroupBox39.Controls.Add(Me.Label282)
        Me.GroupBox39.Controls.Add(Me.Label283)
        Me.GroupBox39.Controls.Add(Me.Label284)
        Me.GroupBox39.Controls.Add(Me.cmbFreq83)
        Me.GroupBox39.Controls.Add(Me.Label285)
        Me.GroupBox39.Controls.Add(Me.Label286)
        Me.GroupBox39.Controls.Add(Me.Label287)
        Me.GroupBox39.Controls.Add(Me.cmbFreq82)
        Me.GroupBox39.Controls.Add(Me.Label288)
        Me.GroupBox39.Controls.Add(Me.Label289)
        Me.GroupBox39.Controls.Add(Me.Label290)
        Me.GroupBox39.Controls.Add(Me.cmbFreq81)
        resources.ApplyResources(Me.GroupBox39, "GroupBox39")
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.TabStop = False
        '
        'btnRegAudio8
        '
        resources.ApplyResources(Me.btnRegAudio8, "btnRegAudio8")
        Me.btnRegAudio8.Name = "btnRegAudio8"
        Me.btnRegAudio8.UseVisualStyleBackColor = True
        '
        'Label270
        '
        resources.ApplyResources(Me.Label270, "Label270")
        Me.Label270.Name = "Label270"
        '
        'Label271
        '
        resources.ApplyResources(Me.Label271, "Label271")
        Me.Label271.Name = "Label271"
        '
        'Label272
        '
        resources.ApplyResources(Me.Label272, "Label272")
        Me.Label272.Name = "Label272"
        '
        'cmbFreq87
        '
        Me.cmbFreq87.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq87, "cmbFreq87")
        Me.cmbFreq87.FormattingEnabled = True
        Me.cmbFreq87.Items.AddRange(New Object() {resources.GetString("cmbFreq87.Items"), resources.GetString("cmbFreq87.Items1"), resources.GetString("cmbFreq87.Items2"), resources.GetString("cmbFreq87.Items3"), resources.GetString("cmbFreq87.Items4"), resources.GetString("cmbFreq87.Items5"), resources.GetString("cmbFreq87.Items6")})
        Me.cmbFreq87.Name = "cmbFreq87"
        '
        'Label273
        '
        resources.ApplyResources(Me.Label273, "Label273")
        Me.Label273.Name = "Label273"
        '
        'Label274
        '
        resources.ApplyResources(Me.Label274, "Label274")
        Me.Label274.Name = "Label274"
        '
        'Label275
        '
        resources.ApplyResources(Me.Label275, "Label275")
        Me.Label275.Name = "Label275"
        '
        'cmbFreq86
        '
        Me.cmbFreq86.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq86, "cmbFreq86")
        Me.cmbFreq86.FormattingEnabled = True
        Me.cmbFreq86.Items.AddRange(New Object() {resources.GetString("cmbFreq86.Items"), resources.GetString("cmbFreq86.Items1"), resources.GetString("cmbFreq86.Items2"), resources.GetString("cmbFreq86.Items3"), resources.GetString("cmbFreq86.Items4"), resources.GetString("cmbFreq86.Items5"), resources.GetString("cmbFreq86.Items6")})
        Me.cmbFreq86.Name = "cmbFreq86"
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
        'Label278
        '
        resources.ApplyResources(Me.Label278, "Label278")
        Me.Label278.Name = "Label278"
        '
        'cmbFreq85
        '
        Me.cmbFreq85.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq85, "cmbFreq85")
        Me.cmbFreq85.FormattingEnabled = True
        Me.cmbFreq85.Items.AddRange(New Object() {resources.GetString("cmbFreq85.Items"), resources.GetString("cmbFreq85.Items1"), resources.GetString("cmbFreq85.Items2"), resources.GetString("cmbFreq85.Items3"), resources.GetString("cmbFreq85.Items4")})
        Me.cmbFreq85.Name = "cmbFreq85"
        '
        'Label279
        '
        resources.ApplyResources(Me.Label279, "Label279")
        Me.Label279.Name = "Label279"
        '
        'Label280
        '
        resources.ApplyResources(Me.Label280, "Label280")
        Me.Label280.Name = "Label280"
        '
        'Label281
        '
        resources.ApplyResources(Me.Label281, "Label281")
        Me.Label281.Name = "Label281"
        '
        'cmbFreq84
        '
        Me.cmbFreq84.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq84, "cmbFreq84")
        Me.cmbFreq84.FormattingEnabled = True
        Me.cmbFreq84.Items.AddRange(New Object() {resources.GetString("cmbFreq84.Items"), resources.GetString("cmbFreq84.Items1"), resources.GetString("cmbFreq84.Items2"), resources.GetString("cmbFreq84.Items3")})
        Me.cmbFreq84.Name = "cmbFreq84"
        '
        'Label282
        '
        resources.ApplyResources(Me.Label282, "Label282")
        Me.Label282.Name = "Label282"
        '
        'Label283
        '
        resources.ApplyResources(Me.Label283, "Label283")
        Me.Label283.Name = "Label283"
        '
        'Label284
        '
        resources.ApplyResources(Me.Label284, "Label284")
        Me.Label284.Name = "Label284"
        '
        'cmbFreq83
        '
        Me.cmbFreq83.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq83, "cmbFreq83")
        Me.cmbFreq83.FormattingEnabled = True
        Me.cmbFreq83.Items.AddRange(New Object() {resources.GetString("cmbFreq83.Items"), resources.GetString("cmbFreq83.Items1"), resources.GetString("cmbFreq83.Items2"), resources.GetString("cmbFreq83.Items3"), resources.GetString("cmbFreq83.Items4")})
        Me.cmbFreq83.Name = "cmbFreq83"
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
        'Label287
        '
        resources.ApplyResources(Me.Label287, "Label287")
        Me.Label287.Name = "Label287"
        '
        'cmbFreq82
        '
        Me.cmbFreq82.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq82, "cmbFreq82")
        Me.cmbFreq82.FormattingEnabled = True
        Me.cmbFreq82.Items.AddRange(New Object() {resources.GetString("cmbFreq82.Items"), resources.GetString("cmbFreq82.Items1"), resources.GetString("cmbFreq82.Items2"), resources.GetString("cmbFreq82.Items3")})
        Me.cmbFreq82.Name = "cmbFreq82"
        '
        'Label288
        '
        resources.ApplyResources(Me.Label288, "Label288")
        Me.Label288.Name = "Label288"
        '
        'Label289
        '
        resources.ApplyResources(Me.Label289, "Label289")
        Me.Label289.Name = "Label289"
        '
        'Label290
        '
        resources.ApplyResources(Me.Label290, "Label290")
        Me.Label290.Name = "Label290"
        '
        'cmbFreq81
        '
        Me.cmbFreq81.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq81, "cmbFreq81")
        Me.cmbFreq81.FormattingEnabled = True
        Me.cmbFreq81.Items.AddRange(New Object() {resources.GetString("cmbFreq81.Items"), resources.GetString("cmbFreq81.Items1"), resources.GetString("cmbFreq81.Items2"), resources.GetString("cmbFreq81.Items3"), resources.GetString("cmbFreq81.Items4"), resources.GetString("cmbFreq81.Items5"), resources.GetString("cmbFreq81.Items6")})
        Me.cmbFreq81.Name = "cmbFreq81"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.pnlSp8)
        Me.GroupBox41.Controls.Add(Me.Button12)
        Me.GroupBox41.Controls.Add(Me.Label292)
        Me.GroupBox41.Controls.Add(Me.numSpeekers8)
        resources.ApplyResources(Me.GroupBox41, "GroupBox41")
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.TabStop = False
        '
        'pnlSp8
        '
        Me.pnlSp8.Controls.Add(Me.chkSp10_8)
        Me.pnlSp8.Controls.Add(Me.chkSp09_8)
        Me.pnlSp8.Controls.Add(Me.chkSp08_8)
        Me.pnlSp8.Controls.Add(Me.chkSp07_8)
        Me.pnlSp8.Controls.Add(Me.chkSp06_8)
        Me.pnlSp8.Controls.Add(Me.chkSp05_8)
        Me.pnlSp8.Controls.Add(Me.chkSp03_8)
        Me.pnlSp8.Controls.Add(Me.chkSp04_8)
        Me.pnlSp8.Controls.Add(Me.chkSp02_8)
        Me.pnlSp8.Controls.Add(Me.chkSp01_8)
        Me.pnlSp8.Controls.Add(Me.chkSp00_8)
        resources.ApplyResources(Me.pnlSp8, "pnlSp8")
        Me.pnlSp8.Name = "pnlSp8"
        '
        'chkSp10_8
        '
        resources.ApplyResources(Me.chkSp10_8, "chkSp10_8")
        Me.chkSp10_8.Name = "chkSp10_8"
        Me.chkSp10_8.Tag = "1"
        Me.chkSp10_8.UseVisualStyleBackColor = True
        '
        'chkSp09_8
        '
        resources.ApplyResources(Me.chkSp09_8, "chkSp09_8")
        Me.chkSp09_8.Name = "chkSp09_8"
        Me.chkSp09_8.Tag = "1"
        Me.chkSp09_8.UseVisualStyleBackColor = True
        '
        'chkSp08_8
        '
        resources.ApplyResources(Me.chkSp08_8, "chkSp08_8")
        Me.chkSp08_8.Name = "chkSp08_8"
        Me.chkSp08_8.Tag = "2"
        Me.chkSp08_8.UseVisualStyleBackColor = True
        '
        'chkSp07_8
        '
        resources.ApplyResources(Me.chkSp07_8, "chkSp07_8")
        Me.chkSp07_8.Name = "chkSp07_8"
        Me.chkSp07_8.Tag = "2"
        Me.chkSp07_8.UseVisualStyleBackColor = True
        '
        'chkSp06_8
        '
        resources.ApplyResources(Me.chkSp06_8, "chkSp06_8")
        Me.chkSp06_8.Name = "chkSp06_8"
        Me.chkSp06_8.Tag = "2"
        Me.chkSp06_8.UseVisualStyleBackColor = True
        '
        'chkSp05_8
        '
        resources.ApplyResources(Me.chkSp05_8, "chkSp05_8")
        Me.chkSp05_8.Name = "chkSp05_8"
        Me.chkSp05_8.Tag = "2"
        Me.chkSp05_8.UseVisualStyleBackColor = True
        '
        'chkSp03_8
        '
        resources.ApplyResources(Me.chkSp03_8, "chkSp03_8")
        Me.chkSp03_8.Name = "chkSp03_8"
        Me.chkSp03_8.Tag = "2"
        Me.chkSp03_8.UseVisualStyleBackColor = True
        '
        'chkSp04_8
        '
        resources.ApplyResources(Me.chkSp04_8, "chkSp04_8")
        Me.chkSp04_8.Name = "chkSp04_8"
        Me.chkSp04_8.Tag = "1"
        Me.chkSp04_8.UseVisualStyleBackColor = True
        '
        'chkSp02_8
        '
        resources.ApplyResources(Me.chkSp02_8, "chkSp02_8")
        Me.chkSp02_8.Name = "chkSp02_8"
        Me.chkSp02_8.Tag = "1"
        Me.chkSp02_8.UseVisualStyleBackColor = True
        '
        'chkSp01_8
        '
        resources.ApplyResources(Me.chkSp01_8, "chkSp01_8")
        Me.chkSp01_8.Name = "chkSp01_8"
        Me.chkSp01_8.Tag = "1"
        Me.chkSp01_8.UseVisualStyleBackColor = True
        '
        'chkSp00_8
        '
        resources.ApplyResources(Me.chkSp00_8, "chkSp00_8")
        Me.chkSp00_8.Name = "chkSp00_8"
        Me.chkSp00_8.Tag = "2"
        Me.chkSp00_8.UseVisualStyleBackColor = True
        '
        'Button12
        '
        resources.ApplyResources(Me.Button12, "Button12")
        Me.Button12.Name = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label292
        '
        resources.ApplyResources(Me.Label292, "Label292")
        Me.Label292.Name = "Label292"
        '
        'numSpeekers8
        '
        resources.ApplyResources(Me.numSpeekers8, "numSpeekers8")
        Me.numSpeekers8.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numSpeekers8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSpeekers8.Name = "numSpeekers8"
        Me.numSpeekers8.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'cmbEDID8
        '
        Me.cmbEDID8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEDID8, "cmbEDID8")
        Me.cmbEDID8.FormattingEnabled = True
        Me.cmbEDID8.Items.AddRange(New Object() {resources.GetString("cmbEDID8.Items"), resources.GetString("cmbEDID8.Items1"), resources.GetString("cmbEDID8.Items2"), resources.GetString("cmbEDID8.Items3"), resources.GetString("cmbEDID8.Items4"), resources.GetString("cmbEDID8.Items5"), resources.GetString("cmbEDID8.Items6"), resources.GetString("cmbEDID8.Items7"), resources.GetString("cmbEDID8.Items8"), resources.GetString("cmbEDID8.Items9"), resources.GetString("cmbEDID8.Items10"), resources.GetString("cmbEDID8.Items11"), resources.GetString("cmbEDID8.Items12")})
        Me.cmbEDID8.Name = "cmbEDID8"
        '
        'Label293
        '
        resources.ApplyResources(Me.Label293, "Label293")
        Me.Label293.Name = "Label293"
        '
        'cmbAV8
        '
        Me.cmbAV8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAV8, "cmbAV8")
        Me.cmbAV8.FormattingEnabled = True
        Me.cmbAV8.Items.AddRange(New Object() {resources.GetString("cmbAV8.Items"), resources.GetString("cmbAV8.Items1"), resources.GetString("cmbAV8.Items2"), resources.GetString("cmbAV8.Items3"), resources.GetString("cmbAV8.Items4"), resources.GetString("cmbAV8.Items5")})
        Me.cmbAV8.Name = "cmbAV8"
        '
        'Label294
        '
        resources.ApplyResources(Me.Label294, "Label294")
        Me.Label294.Name = "Label294"
        '
        'cmbPC8F
        '
        Me.cmbPC8F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC8F, "cmbPC8F")
        Me.cmbPC8F.FormattingEnabled = True
        Me.cmbPC8F.Items.AddRange(New Object() {resources.GetString("cmbPC8F.Items"), resources.GetString("cmbPC8F.Items1"), resources.GetString("cmbPC8F.Items2"), resources.GetString("cmbPC8F.Items3"), resources.GetString("cmbPC8F.Items4"), resources.GetString("cmbPC8F.Items5"), resources.GetString("cmbPC8F.Items6"), resources.GetString("cmbPC8F.Items7"), resources.GetString("cmbPC8F.Items8"), resources.GetString("cmbPC8F.Items9"), resources.GetString("cmbPC8F.Items10"), resources.GetString("cmbPC8F.Items11"), resources.GetString("cmbPC8F.Items12"), resources.GetString("cmbPC8F.Items13"), resources.GetString("cmbPC8F.Items14"), resources.GetString("cmbPC8F.Items15"), resources.GetString("cmbPC8F.Items16"), resources.GetString("cmbPC8F.Items17")})
        Me.cmbPC8F.Name = "cmbPC8F"
        '
        'Label295
        '
        resources.ApplyResources(Me.Label295, "Label295")
        Me.Label295.Name = "Label295"
        '
        'cmbDeepColor8
        '
        Me.cmbDeepColor8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColor8, "cmbDeepColor8")
        Me.cmbDeepColor8.FormattingEnabled = True
        Me.cmbDeepColor8.Items.AddRange(New Object() {resources.GetString("cmbDeepColor8.Items"), resources.GetString("cmbDeepColor8.Items1")})
        Me.cmbDeepColor8.Name = "cmbDeepColor8"
        '
        'Label296
        '
        resources.ApplyResources(Me.Label296, "Label296")
        Me.Label296.Name = "Label296"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox1.Controls.Add(Me.ComboBox8)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown15)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown16)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown17)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown18)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown19)
        Me.GroupBox1.Controls.Add(Me.Label52)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {resources.GetString("ComboBox3.Items"), resources.GetString("ComboBox3.Items1")})
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.Name = "ComboBox3"
        '
        'NumericUpDown11
        '
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {1920, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'NumericUpDown12
        '
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {1920, 0, 0, 0})
        Me.NumericUpDown12.Minimum = New Decimal(New Integer() {1920, 0, 0, -2147483648})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'NumericUpDown13
        '
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'NumericUpDown14
        '
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {resources.GetString("ComboBox8.Items"), resources.GetString("ComboBox8.Items1"), resources.GetString("ComboBox8.Items2"), resources.GetString("ComboBox8.Items3"), resources.GetString("ComboBox8.Items4"), resources.GetString("ComboBox8.Items5"), resources.GetString("ComboBox8.Items6"), resources.GetString("ComboBox8.Items7"), resources.GetString("ComboBox8.Items8"), resources.GetString("ComboBox8.Items9"), resources.GetString("ComboBox8.Items10"), My.Resources.Resources.STR073})
        resources.ApplyResources(Me.ComboBox8, "ComboBox8")
        Me.ComboBox8.Name = "ComboBox8"
        '
        'NumericUpDown15
        '
        resources.ApplyResources(Me.NumericUpDown15, "NumericUpDown15")
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {1920, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'NumericUpDown16
        '
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {1920, 0, 0, 0})
        Me.NumericUpDown16.Minimum = New Decimal(New Integer() {1920, 0, 0, -2147483648})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'NumericUpDown17
        '
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'NumericUpDown18
        '
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.NumericUpDown18.Minimum = New Decimal(New Integer() {1200, 0, 0, -2147483648})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        '
        'NumericUpDown19
        '
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.NumericUpDown19.Minimum = New Decimal(New Integer() {1200, 0, 0, -2147483648})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox9)
        Me.GroupBox3.Controls.Add(Me.ComboBox10)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.Label56)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
    End Sub

End Class
End Namespace
