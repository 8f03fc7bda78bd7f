Namespace TordaFen
Partial Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoEdid))
        '
        'Label159
        '
        resources.ApplyResources(Label159, "Label159")
        Label159.Name = "Label159"
        '
        'Label160
        '
        resources.ApplyResources(Label160, "Label160")
        Label160.Name = "Label160"
        '
        'Label161
        '
        resources.ApplyResources(Label161, "Label161")
        Label161.Name = "Label161"
        '
        'cmbFreq36
        '
        Me.cmbFreq36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq36, "cmbFreq36")
        Me.cmbFreq36.FormattingEnabled = True
        Me.cmbFreq36.Items.AddRange(New Object() {resources.GetString("cmbFreq36.Items"), resources.GetString("cmbFreq36.Items1"), resources.GetString("cmbFreq36.Items2"), resources.GetString("cmbFreq36.Items3"), resources.GetString("cmbFreq36.Items4"), resources.GetString("cmbFreq36.Items5"), resources.GetString("cmbFreq36.Items6")})
        Me.cmbFreq36.Name = "cmbFreq36"
        '
        'Label162
        '
        resources.ApplyResources(Label162, "Label162")
        Label162.Name = "Label162"
        '
        'Label163
        '
        resources.ApplyResources(Label163, "Label163")
        Label163.Name = "Label163"
        '
        'Label164
        '
        resources.ApplyResources(Label164, "Label164")
        Label164.Name = "Label164"
        '
        'cmbFreq35
        '
        Me.cmbFreq35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq35, "cmbFreq35")
        Me.cmbFreq35.FormattingEnabled = True
        Me.cmbFreq35.Items.AddRange(New Object() {resources.GetString("cmbFreq35.Items"), resources.GetString("cmbFreq35.Items1"), resources.GetString("cmbFreq35.Items2"), resources.GetString("cmbFreq35.Items3"), resources.GetString("cmbFreq35.Items4")})
        Me.cmbFreq35.Name = "cmbFreq35"
        '
        'Label165
        '
        resources.ApplyResources(Label165, "Label165")
        Label165.Name = "Label165"
        '
        'Label166
        '
        resources.ApplyResources(Label166, "Label166")
        Label166.Name = "Label166"
        '
        'Label167
        '
        resources.ApplyResources(Label167, "Label167")
        Label167.Name = "Label167"
        '
        'cmbFreq34
        '
        Me.cmbFreq34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq34, "cmbFreq34")
        Me.cmbFreq34.FormattingEnabled = True
        Me.cmbFreq34.Items.AddRange(New Object() {resources.GetString("cmbFreq34.Items"), resources.GetString("cmbFreq34.Items1"), resources.GetString("cmbFreq34.Items2"), resources.GetString("cmbFreq34.Items3")})
        Me.cmbFreq34.Name = "cmbFreq34"
        '
        'Label168
        '
        resources.ApplyResources(Label168, "Label168")
        Label168.Name = "Label168"
        '
        'Label169
        '
        resources.ApplyResources(Label169, "Label169")
        Label169.Name = "Label169"
        '
        'Label170
        '
        resources.ApplyResources(Label170, "Label170")
        Label170.Name = "Label170"
        '
        'cmbFreq33
        '
        Me.cmbFreq33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq33, "cmbFreq33")
        Me.cmbFreq33.FormattingEnabled = True
        Me.cmbFreq33.Items.AddRange(New Object() {resources.GetString("cmbFreq33.Items"), resources.GetString("cmbFreq33.Items1"), resources.GetString("cmbFreq33.Items2"), resources.GetString("cmbFreq33.Items3"), resources.GetString("cmbFreq33.Items4")})
        Me.cmbFreq33.Name = "cmbFreq33"
        '
        'Label171
        '
        resources.ApplyResources(Label171, "Label171")
        Label171.Name = "Label171"
        '
        'Label172
        '
        resources.ApplyResources(Label172, "Label172")
        Label172.Name = "Label172"
        '
        'Label173
        '
        resources.ApplyResources(Label173, "Label173")
        Label173.Name = "Label173"
        '
        'cmbFreq32
        '
        Me.cmbFreq32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq32, "cmbFreq32")
        Me.cmbFreq32.FormattingEnabled = True
        Me.cmbFreq32.Items.AddRange(New Object() {resources.GetString("cmbFreq32.Items"), resources.GetString("cmbFreq32.Items1"), resources.GetString("cmbFreq32.Items2"), resources.GetString("cmbFreq32.Items3")})
        Me.cmbFreq32.Name = "cmbFreq32"
        '
        'Label174
        '
        resources.ApplyResources(Label174, "Label174")
        Label174.Name = "Label174"
        '
        'Label175
        '
        resources.ApplyResources(Label175, "Label175")
        Label175.Name = "Label175"
        '
        'Label176
        '
        resources.ApplyResources(Label176, "Label176")
        Label176.Name = "Label176"
        '
        'cmbFreq31
        '
        Me.cmbFreq31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq31, "cmbFreq31")
        Me.cmbFreq31.FormattingEnabled = True
        Me.cmbFreq31.Items.AddRange(New Object() {resources.GetString("cmbFreq31.Items"), resources.GetString("cmbFreq31.Items1"), resources.GetString("cmbFreq31.Items2"), resources.GetString("cmbFreq31.Items3"), resources.GetString("cmbFreq31.Items4"), resources.GetString("cmbFreq31.Items5"), resources.GetString("cmbFreq31.Items6")})
        Me.cmbFreq31.Name = "cmbFreq31"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.pnlSp3)
        Me.GroupBox17.Controls.Add(Me.btnReg3)
        Me.GroupBox17.Controls.Add(Me.Label42)
        Me.GroupBox17.Controls.Add(Me.numSpeekers3)
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'pnlSp3
        '
        Me.pnlSp3.Controls.Add(Me.chkSp05_3)
        Me.pnlSp3.Controls.Add(Me.chkSp10_3)
        Me.pnlSp3.Controls.Add(Me.chkSp09_3)
        Me.pnlSp3.Controls.Add(Me.chkSp08_3)
        Me.pnlSp3.Controls.Add(Me.chkSp07_3)
        Me.pnlSp3.Controls.Add(Me.chkSp06_3)
        Me.pnlSp3.Controls.Add(Me.chkSp03_3)
        Me.pnlSp3.Controls.Add(Me.chkSp04_3)
        Me.pnlSp3.Controls.Add(Me.chkSp02_3)
        Me.pnlSp3.Controls.Add(Me.chkSp01_3)
        Me.pnlSp3.Controls.Add(Me.chkSp00_3)
        resources.ApplyResources(Me.pnlSp3, "pnlSp3")
        Me.pnlSp3.Name = "pnlSp3"
        '
        'chkSp05_3
        '
        resources.ApplyResources(Me.chkSp05_3, "chkSp05_3")
        Me.chkSp05_3.Name = "chkSp05_3"
        Me.chkSp05_3.Tag = "2"
        Me.chkSp05_3.UseVisualStyleBackColor = True
        '
        'chkSp10_3
        '
        resources.ApplyResources(Me.chkSp10_3, "chkSp10_3")
        Me.chkSp10_3.Name = "chkSp10_3"
        Me.chkSp10_3.Tag = "1"
        Me.chkSp10_3.UseVisualStyleBackColor = True
        '
        'chkSp09_3
        '
        resources.ApplyResources(Me.chkSp09_3, "chkSp09_3")
        Me.chkSp09_3.Name = "chkSp09_3"
        Me.chkSp09_3.Tag = "1"
        Me.chkSp09_3.UseVisualStyleBackColor = True
        '
        'chkSp08_3
        '
        resources.ApplyResources(Me.chkSp08_3, "chkSp08_3")
        Me.chkSp08_3.Name = "chkSp08_3"
        Me.chkSp08_3.Tag = "2"
        Me.chkSp08_3.UseVisualStyleBackColor = True
        '
        'chkSp07_3
        '
        resources.ApplyResources(Me.chkSp07_3, "chkSp07_3")
        Me.chkSp07_3.Name = "chkSp07_3"
        Me.chkSp07_3.Tag = "2"
        Me.chkSp07_3.UseVisualStyleBackColor = True
        '
        'chkSp06_3
        '
        resources.ApplyResources(Me.chkSp06_3, "chkSp06_3")
        Me.chkSp06_3.Name = "chkSp06_3"
        Me.chkSp06_3.Tag = "2"
        Me.chkSp06_3.UseVisualStyleBackColor = True
        '
        'chkSp03_3
        '
        resources.ApplyResources(Me.chkSp03_3, "chkSp03_3")
        Me.chkSp03_3.Name = "chkSp03_3"
        Me.chkSp03_3.Tag = "2"
        Me.chkSp03_3.UseVisualStyleBackColor = True
        '
        'chkSp04_3
        '
        resources.ApplyResources(Me.chkSp04_3, "chkSp04_3")
        Me.chkSp04_3.Name = "chkSp04_3"
        Me.chkSp04_3.Tag = "1"
        Me.chkSp04_3.UseVisualStyleBackColor = True
        '
        'chkSp02_3
        '
        resources.ApplyResources(Me.chkSp02_3, "chkSp02_3")
        Me.chkSp02_3.Name = "chkSp02_3"
        Me.chkSp02_3.Tag = "1"
        Me.chkSp02_3.UseVisualStyleBackColor = True
        '
        'chkSp01_3
        '
        resources.ApplyResources(Me.chkSp01_3, "chkSp01_3")
        Me.chkSp01_3.Name = "chkSp01_3"
        Me.chkSp01_3.Tag = "1"
        Me.chkSp01_3.UseVisualStyleBackColor = True
        '
        'chkSp00_3
        '
        resources.ApplyResources(Me.chkSp00_3, "chkSp00_3")
        Me.chkSp00_3.Name = "chkSp00_3"
        Me.chkSp00_3.Tag = "2"
        Me.chkSp00_3.UseVisualStyleBackColor = True
        '
        'btnReg3
        '
        resources.ApplyResources(Me.btnReg3, "btnReg3")
        Me.btnReg3.Name = "btnReg3"
        Me.btnReg3.UseVisualStyleBackColor = True
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'numSpeekers3
        '
        resources.ApplyResources(Me.numSpeekers3, "numSpeekers3")
        Me.numSpeekers3.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numSpeekers3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSpeekers3.Name = "numSpeekers3"
        Me.numSpeekers3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'cmbEDID3
        '
        Me.cmbEDID3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEDID3, "cmbEDID3")
        Me.cmbEDID3.FormattingEnabled = True
        Me.cmbEDID3.Items.AddRange(New Object() {resources.GetString("cmbEDID3.Items"), resources.GetString("cmbEDID3.Items1"), resources.GetString("cmbEDID3.Items2"), resources.GetString("cmbEDID3.Items3"), resources.GetString("cmbEDID3.Items4"), resources.GetString("cmbEDID3.Items5"), resources.GetString("cmbEDID3.Items6"), resources.GetString("cmbEDID3.Items7"), resources.GetString("cmbEDID3.Items8"), resources.GetString("cmbEDID3.Items9"), resources.GetString("cmbEDID3.Items10"), resources.GetString("cmbEDID3.Items11"), resources.GetString("cmbEDID3.Items12")})
        Me.cmbEDID3.Name = "cmbEDID3"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'cmbAV3
        '
        Me.cmbAV3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAV3, "cmbAV3")
        Me.cmbAV3.FormattingEnabled = True
        Me.cmbAV3.Items.AddRange(New Object() {resources.GetString("cmbAV3.Items"), resources.GetString("cmbAV3.Items1"), resources.GetString("cmbAV3.Items2"), resources.GetString("cmbAV3.Items3"), resources.GetString("cmbAV3.Items4"), resources.GetString("cmbAV3.Items5")})
        Me.cmbAV3.Name = "cmbAV3"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'cmbPC3
        '
        Me.cmbPC3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC3, "cmbPC3")
        Me.cmbPC3.FormattingEnabled = True
        Me.cmbPC3.Items.AddRange(New Object() {resources.GetString("cmbPC3.Items"), resources.GetString("cmbPC3.Items1"), resources.GetString("cmbPC3.Items2"), resources.GetString("cmbPC3.Items3"), resources.GetString("cmbPC3.Items4"), resources.GetString("cmbPC3.Items5"), resources.GetString("cmbPC3.Items6"), resources.GetString("cmbPC3.Items7"), resources.GetString("cmbPC3.Items8"), resources.GetString("cmbPC3.Items9"), resources.GetString("cmbPC3.Items10"), resources.GetString("cmbPC3.Items11"), resources.GetString("cmbPC3.Items12"), resources.GetString("cmbPC3.Items13"), resources.GetString("cmbPC3.Items14"), resources.GetString("cmbPC3.Items15"), resources.GetString("cmbPC3.Items16"), resources.GetString("cmbPC3.Items17")})
        Me.cmbPC3.Name = "cmbPC3"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'cmbDeepColor3
        '
        Me.cmbDeepColor3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColor3, "cmbDeepColor3")
        Me.cmbDeepColor3.FormattingEnabled = True
        Me.cmbDeepColor3.Items.AddRange(New Object() {resources.GetString("cmbDeepColor3.Items"), resources.GetString("cmbDeepColor3.Items1")})
        Me.cmbDeepColor3.Name = "cmbDeepColor3"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox18)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.GroupBox19)
        Me.GroupBox18.Controls.Add(Me.GroupBox20)
        Me.GroupBox18.Controls.Add(Me.cmbEDID4)
        Me.GroupBox18.Controls.Add(Me.Label58)
        Me.GroupBox18.Controls.Add(Me.cmbAV4)
        Me.GroupBox18.Controls.Add(Me.Label59)
        Me.GroupBox18.Controls.Add(Me.cmbPC4)
        Me.GroupBox18.Controls.Add(Me.Label60)
        Me.GroupBox18.Controls.Add(Me.cmbDeepColor4)
        Me.GroupBox18.Controls.Add(Me.Label61)
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.btnRegAudio4)
        Me.GroupBox19.Controls.Add(Me.Label49)
        Me.GroupBox19.Controls.Add(Me.Label50)
        Me.GroupBox19.Controls.Add(Me.Label109)
        Me.GroupBox19.Controls.Add(Me.cmbFreq47)
        Me.GroupBox19.Controls.Add(Me.Label110)
        Me.GroupBox19.Controls.Add(Me.Label111)
        Me.GroupBox19.Controls.Add(Me.Label112)
        Me.GroupBox19.Controls.Add(Me.cmbFreq46)
        Me.GroupBox19.Controls.Add(Me.Label113)
        Me.GroupBox19.Controls.Add(Me.Label117)
        Me.GroupBox19.Controls.Add(Me.Label118)
        Me.GroupBox19.Controls.Add(Me.cmbFreq45)
        Me.GroupBox19.Controls.Add(Me.Label119)
        Me.GroupBox19.Controls.Add(Me.Label120)
        Me.GroupBox19.Controls.Add(Me.Label121)
        Me.GroupBox19.Controls.Add(Me.cmbFreq44)
        Me.GroupBox19.Controls.Add(Me.Label122)
        Me.GroupBox19.Controls.Add(Me.Label150)
        Me.GroupBox19.Controls.Add(Me.Label151)
        Me.GroupBox19.Controls.Add(Me.cmbFreq43)
        Me.GroupBox19.Controls.Add(Me.Label152)
        Me.GroupBox19.Controls.Add(Me.Label153)
        Me.GroupBox19.Controls.Add(Me.Label154)
        Me.GroupBox19.Controls.Add(Me.cmbFreq42)
        Me.GroupBox19.Controls.Add(Me.Label155)
        Me.GroupBox19.Controls.Add(Me.Label156)
        Me.GroupBox19.Controls.Add(Me.Label157)
        Me.GroupBox19.Controls.Add(Me.cmbFreq41)
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'btnRegAudio4
        '
        resources.ApplyResources(Me.btnRegAudio4, "btnRegAudio4")
        Me.btnRegAudio4.Name = "btnRegAudio4"
        Me.btnRegAudio4.UseVisualStyleBackColor = True
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        '
        'cmbFreq47
        '
        Me.cmbFreq47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq47, "cmbFreq47")
        Me.cmbFreq47.FormattingEnabled = True
        Me.cmbFreq47.Items.AddRange(New Object() {resources.GetString("cmbFreq47.Items"), resources.GetString("cmbFreq47.Items1"), resources.GetString("cmbFreq47.Items2"), resources.GetString("cmbFreq47.Items3"), resources.GetString("cmbFreq47.Items4"), resources.GetString("cmbFreq47.Items5"), resources.GetString("cmbFreq47.Items6")})
        Me.cmbFreq47.Name = "cmbFreq47"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Name = "Label110"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.Name = "Label112"
        '
        'cmbFreq46
        '
        Me.cmbFreq46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq46, "cmbFreq46")
        Me.cmbFreq46.FormattingEnabled = True
        Me.cmbFreq46.Items.AddRange(New Object() {resources.GetString("cmbFreq46.Items"), resources.GetString("cmbFreq46.Items1"), resources.GetString("cmbFreq46.Items2"), resources.GetString("cmbFreq46.Items3"), resources.GetString("cmbFreq46.Items4"), resources.GetString("cmbFreq46.Items5"), resources.GetString("cmbFreq46.Items6")})
        Me.cmbFreq46.Name = "cmbFreq46"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Name = "Label113"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.Name = "Label118"
        '
        'cmbFreq45
        '
        Me.cmbFreq45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq45, "cmbFreq45")
        Me.cmbFreq45.FormattingEnabled = True
        Me.cmbFreq45.Items.AddRange(New Object() {resources.GetString("cmbFreq45.Items"), resources.GetString("cmbFreq45.Items1"), resources.GetString("cmbFreq45.Items2"), resources.GetString("cmbFreq45.Items3"), resources.GetString("cmbFreq45.Items4")})
        Me.cmbFreq45.Name = "cmbFreq45"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.Name = "Label119"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.Name = "Label120"
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.Name = "Label121"
        '
        'cmbFreq44
        '
        Me.cmbFreq44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq44, "cmbFreq44")
        Me.cmbFreq44.FormattingEnabled = True
        Me.cmbFreq44.Items.AddRange(New Object() {resources.GetString("cmbFreq44.Items"), resources.GetString("cmbFreq44.Items1"), resources.GetString("cmbFreq44.Items2"), resources.GetString("cmbFreq44.Items3")})
        Me.cmbFreq44.Name = "cmbFreq44"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Name = "Label122"
        '
        'Label150
        '
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.Name = "Label150"
        '
        'Label151
        '
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.Name = "Label151"
        '
        'cmbFreq43
        '
        Me.cmbFreq43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq43, "cmbFreq43")
        Me.cmbFreq43.FormattingEnabled = True
        Me.cmbFreq43.Items.AddRange(New Object() {resources.GetString("cmbFreq43.Items"), resources.GetString("cmbFreq43.Items1"), resources.GetString("cmbFreq43.Items2"), resources.GetString("cmbFreq43.Items3"), resources.GetString("cmbFreq43.Items4")})
        Me.cmbFreq43.Name = "cmbFreq43"
        '
        'Label152
        '
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.Name = "Label152"
        '
        'Label153
        '
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.Name = "Label153"
        '
        'Label154
        '
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.Name = "Label154"
        '
        'cmbFreq42
        '
        Me.cmbFreq42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq42, "cmbFreq42")
        Me.cmbFreq42.FormattingEnabled = True
        Me.cmbFreq42.Items.AddRange(New Object() {resources.GetString("cmbFreq42.Items"), resources.GetString("cmbFreq42.Items1"), resources.GetString("cmbFreq42.Items2"), resources.GetString("cmbFreq42.Items3")})
        Me.cmbFreq42.Name = "cmbFreq42"
        '
        'Label155
        '
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.Name = "Label155"
        '
        'Label156
        '
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.Name = "Label156"
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.Name = "Label157"
        '
        'cmbFreq41
        '
        Me.cmbFreq41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq41, "cmbFreq41")
        Me.cmbFreq41.FormattingEnabled = True
        Me.cmbFreq41.Items.AddRange(New Object() {resources.GetString("cmbFreq41.Items"), resources.GetString("cmbFreq41.Items1"), resources.GetString("cmbFreq41.Items2"), resources.GetString("cmbFreq41.Items3"), resources.GetString("cmbFreq41.Items4"), resources.GetString("cmbFreq41.Items5"), resources.GetString("cmbFreq41.Items6")})
        Me.cmbFreq41.Name = "cmbFreq41"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.pnlSp4)
        Me.GroupBox20.Controls.Add(Me.btnReg4)
        Me.GroupBox20.Controls.Add(Me.Label54)
        Me.GroupBox20.Controls.Add(Me.numSpeekers4)
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'pnlSp4
        '
        Me.pnlSp4.Controls.Add(Me.chkSp10_4)
        Me.pnlSp4.Controls.Add(Me.chkSp09_4)
        Me.pnlSp4.Controls.Add(Me.chkSp08_4)
        Me.pnlSp4.Controls.Add(Me.chkSp07_4)
        Me.pnlSp4.Controls.Add(Me.chkSp06_4)
        Me.pnlSp4.Controls.Add(Me.chkSp05_4)
        Me.pnlSp4.Controls.Add(Me.chkSp03_4)
        Me.pnlSp4.Controls.Add(Me.chkSp04_4)
        Me.pnlSp4.Controls.Add(Me.chkSp02_4)
        Me.pnlSp4.Controls.Add(Me.chkSp01_4)
        Me.pnlSp4.Controls.Add(Me.chkSp00_4)
        resources.ApplyResources(Me.pnlSp4, "pnlSp4")
        Me.pnlSp4.Name = "pnlSp4"
        '
        'chkSp10_4
        '
        resources.ApplyResources(Me.chkSp10_4, "chkSp10_4")
        Me.chkSp10_4.Name = "chkSp10_4"
        Me.chkSp10_4.Tag = "1"
        Me.chkSp10_4.UseVisualStyleBackColor = True
        '
        'chkSp09_4
        '
        resources.ApplyResources(Me.chkSp09_4, "chkSp09_4")
        Me.chkSp09_4.Name = "chkSp09_4"
        Me.chkSp09_4.Tag = "1"
        Me.chkSp09_4.UseVisualStyleBackColor = True
        '
        'chkSp08_4
        '
        resources.ApplyResources(Me.chkSp08_4, "chkSp08_4")
        Me.chkSp08_4.Name = "chkSp08_4"
        Me.chkSp08_4.Tag = "2"
        Me.chkSp08_4.UseVisualStyleBackColor = True
        '
        'chkSp07_4
        '
        resources.ApplyResources(Me.chkSp07_4, "chkSp07_4")
        Me.chkSp07_4.Name = "chkSp07_4"
        Me.chkSp07_4.Tag = "2"
        Me.chkSp07_4.UseVisualStyleBackColor = True
        '
        'chkSp06_4
        '
        resources.ApplyResources(Me.chkSp06_4, "chkSp06_4")
        Me.chkSp06_4.Name = "chkSp06_4"
        Me.chkSp06_4.Tag = "2"
        Me.chkSp06_4.UseVisualStyleBackColor = True
        '
        'chkSp05_4
        '
        resources.ApplyResources(Me.chkSp05_4, "chkSp05_4")
        Me.chkSp05_4.Name = "chkSp05_4"
        Me.chkSp05_4.Tag = "2"
        Me.chkSp05_4.UseVisualStyleBackColor = True
        '
        'chkSp03_4
        '
        resources.ApplyResources(Me.chkSp03_4, "chkSp03_4")
        Me.chkSp03_4.Name = "chkSp03_4"
        Me.chkSp03_4.Tag = "2"
        Me.chkSp03_4.UseVisualStyleBackColor = True
        '
        'chkSp04_4
        '
        resources.ApplyResources(Me.chkSp04_4, "chkSp04_4")
        Me.chkSp04_4.Name = "chkSp04_4"
        Me.chkSp04_4.Tag = "1"
        Me.chkSp04_4.UseVisualStyleBackColor = True
        '
        'chkSp02_4
        '
        resources.ApplyResources(Me.chkSp02_4, "chkSp02_4")
        Me.chkSp02_4.Name = "chkSp02_4"
        Me.chkSp02_4.Tag = "1"
        Me.chkSp02_4.UseVisualStyleBackColor = True
        '
        'chkSp01_4
        '
        resources.ApplyResources(Me.chkSp01_4, "chkSp01_4")
        Me.chkSp01_4.Name = "chkSp01_4"
        Me.chkSp01_4.Tag = "1"
        Me.chkSp01_4.UseVisualStyleBackColor = True
        '
        'chkSp00_4
        '
        resources.ApplyResources(Me.chkSp00_4, "chkSp00_4")
        Me.chkSp00_4.Name = "chkSp00_4"
        Me.chkSp00_4.Tag = "2"
        Me.chkSp00_4.UseVisualStyleBackColor = True
        '
        'btnReg4
        '
        resources.ApplyResources(Me.btnReg4, "btnReg4")
        Me.btnReg4.Name = "btnReg4"
        Me.btnReg4.UseVisualStyleBackColor = True
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'numSpeekers4
        '
        resources.ApplyResources(Me.numSpeekers4, "numSpeekers4")
        Me.numSpeekers4.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numSpeekers4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSpeekers4.Name = "numSpeekers4"
        Me.numSpeekers4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'cmbEDID4
        '
        Me.cmbEDID4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEDID4, "cmbEDID4")
        Me.cmbEDID4.FormattingEnabled = True
        Me.cmbEDID4.Items.AddRange(New Object() {resources.GetString("cmbEDID4.Items"), resources.GetString("cmbEDID4.Items1"), resources.GetString("cmbEDID4.Items2"), resources.GetString("cmbEDID4.Items3"), resources.GetString("cmbEDID4.Items4"), resources.GetString("cmbEDID4.Items5"), resources.GetString("cmbEDID4.Items6"), resources.GetString("cmbEDID4.Items7"), resources.GetString("cmbEDID4.Items8"), resources.GetString("cmbEDID4.Items9"), resources.GetString("cmbEDID4.Items10"), resources.GetString("cmbEDID4.Items11"), resources.GetString("cmbEDID4.Items12")})
        Me.cmbEDID4.Name = "cmbEDID4"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'cmbAV4
        '
        Me.cmbAV4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAV4, "cmbAV4")
        Me.cmbAV4.FormattingEnabled = True
        Me.cmbAV4.Items.AddRange(New Object() {resources.GetString("cmbAV4.Items"), resources.GetString("cmbAV4.Items1"), resources.GetString("cmbAV4.Items2"), resources.GetString("cmbAV4.Items3"), resources.GetString("cmbAV4.Items4"), resources.GetString("cmbAV4.Items5")})
        Me.cmbAV4.Name = "cmbAV4"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        '
        'cmbPC4
        '
        Me.cmbPC4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC4, "cmbPC4")
        Me.cmbPC4.FormattingEnabled = True
        Me.cmbPC4.Items.AddRange(New Object() {resources.GetString("cmbPC4.Items"), resources.GetString("cmbPC4.Items1"), resources.GetString("cmbPC4.Items2"), resources.GetString("cmbPC4.Items3"), resources.GetString("cmbPC4.Items4"), resources.GetString("cmbPC4.Items5"), resources.GetString("cmbPC4.Items6"), resources.GetString("cmbPC4.Items7"), resources.GetString("cmbPC4.Items8"), resources.GetString("cmbPC4.Items9"), resources.GetString("cmbPC4.Items10"), resources.GetString("cmbPC4.Items11"), resources.GetString("cmbPC4.Items12"), resources.GetString("cmbPC4.Items13"), resources.GetString("cmbPC4.Items14"), resources.GetString("cmbPC4.Items15"), resources.GetString("cmbPC4.Items16"), resources.GetString("cmbPC4.Items17")})
        Me.cmbPC4.Name = "cmbPC4"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        '
        'cmbDeepColor4
        '
        Me.cmbDeepColor4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColor4, "cmbDeepColor4")
        Me.cmbDeepColor4.FormattingEnabled = True
        Me.cmbDeepColor4.Items.AddRange(New Object() {resources.GetString("cmbDeepColor4.Items"), resources.GetString("cmbDeepColor4.Items1")})
        Me.cmbDeepColor4.Name = "cmbDeepColor4"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox21)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        Me.GroupBox21.Controls.Add(Me.GroupBox23)
        Me.GroupBox21.Controls.Add(Me.cmbEDID5)
        Me.GroupBox21.Controls.Add(Me.Label72)
        Me.GroupBox21.Controls.Add(Me.cmbAV5)
        Me.GroupBox21.Controls.Add(Me.Label87)
        Me.GroupBox21.Controls.Add(Me.cmbPC5)
        Me.GroupBox21.Controls.Add(Me.Label88)
        Me.GroupBox21.Controls.Add(Me.cmbDeepColor5)
        Me.GroupBox21.Controls.Add(Me.Label89)
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.btnRegAudio5)
        Me.GroupBox22.Controls.Add(Me.Label106)
        Me.GroupBox22.Controls.Add(Me.Label107)
        Me.GroupBox22.Controls.Add(Me.Label108)
        Me.GroupBox22.Controls.Add(Me.cmbFreq57)
        Me.GroupBox22.Controls.Add(Me.Label97)
        Me.GroupBox22.Controls.Add(Me.Label98)
        Me.GroupBox22.Controls.Add(Me.Label99)
        Me.GroupBox22.Controls.Add(Me.cmbFreq56)
        Me.GroupBox22.Controls.Add(Me.Label100)
        Me.GroupBox22.Controls.Add(Me.Label101)
        Me.GroupBox22.Controls.Add(Me.Label102)
        Me.GroupBox22.Controls.Add(Me.cmbFreq55)
        Me.GroupBox22.Controls.Add(Me.Label103)
        Me.GroupBox22.Controls.Add(Me.Label104)
        Me.GroupBox22.Controls.Add(Me.Label105)
        Me.GroupBox22.Controls.Add(Me.cmbFreq54)
        Me.GroupBox22.Controls.Add(Me.Label94)
        Me.GroupBox22.Controls.Add(Me.Label95)
        Me.GroupBox22.Controls.Add(Me.Label96)
        Me.GroupBox22.Controls.Add(Me.cmbFreq53)
        Me.GroupBox22.Controls.Add(Me.Label91)
        Me.GroupBox22.Controls.Add(Me.Label92)
        Me.GroupBox22.Controls.Add(Me.Label93)
        Me.GroupBox22.Controls.Add(Me.cmbFreq52)
        Me.GroupBox22.Controls.Add(Me.Label90)
        Me.GroupBox22.Controls.Add(Me.Label62)
        Me.GroupBox22.Controls.Add(Me.Label66)
        Me.GroupBox22.Controls.Add(Me.cmbFreq51)
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'btnRegAudio5
        '
        resources.ApplyResources(Me.btnRegAudio5, "btnRegAudio5")
        Me.btnRegAudio5.Name = "btnRegAudio5"
        Me.btnRegAudio5.UseVisualStyleBackColor = True
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Name = "Label106"
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.Name = "Label107"
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Name = "Label108"
        '
        'cmbFreq57
        '
        Me.cmbFreq57.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq57, "cmbFreq57")
        Me.cmbFreq57.FormattingEnabled = True
        Me.cmbFreq57.Items.AddRange(New Object() {resources.GetString("cmbFreq57.Items"), resources.GetString("cmbFreq57.Items1"), resources.GetString("cmbFreq57.Items2"), resources.GetString("cmbFreq57.Items3"), resources.GetString("cmbFreq57.Items4"), resources.GetString("cmbFreq57.Items5"), resources.GetString("cmbFreq57.Items6")})
        Me.cmbFreq57.Name = "cmbFreq57"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Name = "Label97"
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Name = "Label98"
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Name = "Label99"
        '
        'cmbFreq56
        '
        Me.cmbFreq56.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq56, "cmbFreq56")
        Me.cmbFreq56.FormattingEnabled = True
        Me.cmbFreq56.Items.AddRange(New Object() {resources.GetString("cmbFreq56.Items"), resources.GetString("cmbFreq56.Items1"), resources.GetString("cmbFreq56.Items2"), resources.GetString("cmbFreq56.Items3"), resources.GetString("cmbFreq56.Items4"), resources.GetString("cmbFreq56.Items5"), resources.GetString("cmbFreq56.Items6")})
        Me.cmbFreq56.Name = "cmbFreq56"
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.Name = "Label100"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'cmbFreq55
        '
        Me.cmbFreq55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq55, "cmbFreq55")
        Me.cmbFreq55.FormattingEnabled = True
        Me.cmbFreq55.Items.AddRange(New Object() {resources.GetString("cmbFreq55.Items"), resources.GetString("cmbFreq55.Items1"), resources.GetString("cmbFreq55.Items2"), resources.GetString("cmbFreq55.Items3"), resources.GetString("cmbFreq55.Items4")})
        Me.cmbFreq55.Name = "cmbFreq55"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.Name = "Label104"
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.Name = "Label105"
        '
        'cmbFreq54
        '
        Me.cmbFreq54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq54, "cmbFreq54")
        Me.cmbFreq54.FormattingEnabled = True
        Me.cmbFreq54.Items.AddRange(New Object() {resources.GetString("cmbFreq54.Items"), resources.GetString("cmbFreq54.Items1"), resources.GetString("cmbFreq54.Items2"), resources.GetString("cmbFreq54.Items3")})
        Me.cmbFreq54.Name = "cmbFreq54"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.Name = "Label94"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Name = "Label95"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Name = "Label96"
        '
        'cmbFreq53
        '
        Me.cmbFreq53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq53, "cmbFreq53")
        Me.cmbFreq53.FormattingEnabled = True
        Me.cmbFreq53.Items.AddRange(New Object() {resources.GetString("cmbFreq53.Items"), resources.GetString("cmbFreq53.Items1"), resources.GetString("cmbFreq53.Items2"), resources.GetString("cmbFreq53.Items3"), resources.GetString("cmbFreq53.Items4")})
        Me.cmbFreq53.Name = "cmbFreq53"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Name = "Label91"
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        '
        'cmbFreq52
        '
        Me.cmbFreq52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq52, "cmbFreq52")
        Me.cmbFreq52.FormattingEnabled = True
        Me.cmbFreq52.Items.AddRange(New Object() {resources.GetString("cmbFreq52.Items"), resources.GetString("cmbFreq52.Items1"), resources.GetString("cmbFreq52.Items2"), resources.GetString("cmbFreq52.Items3")})
        Me.cmbFreq52.Name = "cmbFreq52"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        '
        'cmbFreq51
        '
        Me.cmbFreq51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq51, "cmbFreq51")
        Me.cmbFreq51.FormattingEnabled = True
        Me.cmbFreq51.Items.AddRange(New Object() {resources.GetString("cmbFreq51.Items"), resources.GetString("cmbFreq51.Items1"), resources.GetString("cmbFreq51.Items2"), resources.GetString("cmbFreq51.Items3"), resources.GetString("cmbFreq51.Items4"), resources.GetString("cmbFreq51.Items5"), resources.GetString("cmbFreq51.Items6")})
        Me.cmbFreq51.Name = "cmbFreq51"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.pnlSp5)
        Me.GroupBox23.Controls.Add(Me.btnReg5)
        Me.GroupBox23.Controls.Add(Me.Label68)
        Me.GroupBox23.Controls.Add(Me.numSpeekers5)
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'pnlSp5
        '
        Me.pnlSp5.Controls.Add(Me.chkSp10_5)
        Me.pnlSp5.Controls.Add(Me.chkSp09_5)
        Me.pnlSp5.Controls.Add(Me.chkSp08_5)
        Me.pnlSp5.Controls.Add(Me.chkSp07_5)
        Me.pnlSp5.Controls.Add(Me.chkSp06_5)
        Me.pnlSp5.Controls.Add(Me.chkSp05_5)
        Me.pnlSp5.Controls.Add(Me.chkSp03_5)
        Me.pnlSp5.Controls.Add(Me.chkSp04_5)
        Me.pnlSp5.Controls.Add(Me.chkSp02_5)
        Me.pnlSp5.Controls.Add(Me.chkSp01_5)
        Me.pnlSp5.Controls.Add(Me.chkSp00_5)
        resources.ApplyResources(Me.pnlSp5, "pnlSp5")
        Me.pnlSp5.Name = "pnlSp5"
        '
        'chkSp10_5
        '
        resources.ApplyResources(Me.chkSp10_5, "chkSp10_5")
        Me.chkSp10_5.Name = "chkSp10_5"
        Me.chkSp10_5.Tag = "1"
        Me.chkSp10_5.UseVisualStyleBackColor = True
        '
        'chkSp09_5
        '
        resources.ApplyResources(Me.chkSp09_5, "chkSp09_5")
        Me.chkSp09_5.Name = "chkSp09_5"
        Me.chkSp09_5.Tag = "1"
        Me.chkSp09_5.UseVisualStyleBackColor = True
        '
        'chkSp08_5
        '
        resources.ApplyResources(Me.chkSp08_5, "chkSp08_5")
        Me.chkSp08_5.Name = "chkSp08_5"
        Me.chkSp08_5.Tag = "2"
        Me.chkSp08_5.UseVisualStyleBackColor = True
        '
        'chkSp07_5
        '
        resources.ApplyResources(Me.chkSp07_5, "chkSp07_5")
        Me.chkSp07_5.Name = "chkSp07_5"
        Me.chkSp07_5.Tag = "2"
        Me.chkSp07_5.UseVisualStyleBackColor = True
        '
        'chkSp06_5
        '
        resources.ApplyResources(Me.chkSp06_5, "chkSp06_5")
        Me.chkSp06_5.Name = "chkSp06_5"
        Me.chkSp06_5.Tag = "2"
        Me.chkSp06_5.UseVisualStyleBackColor = True
        '
        'chkSp05_5
        '
        resources.ApplyResources(Me.chkSp05_5, "chkSp05_5")
        Me.chkSp05_5.Name = "chkSp05_5"
        Me.chkSp05_5.Tag = "2"
        Me.chkSp05_5.UseVisualStyleBackColor = True
        '
        'chkSp03_5
        '
        resources.ApplyResources(Me.chkSp03_5, "chkSp03_5")
        Me.chkSp03_5.Name = "chkSp03_5"
        Me.chkSp03_5.Tag = "2"
        Me.chkSp03_5.UseVisualStyleBackColor = True
        '
        'chkSp04_5
        '
        resources.ApplyResources(Me.chkSp04_5, "chkSp04_5")
        Me.chkSp04_5.Name = "chkSp04_5"
        Me.chkSp04_5.Tag = "1"
        Me.chkSp04_5.UseVisualStyleBackColor = True
        '
        'chkSp02_5
        '
        resources.ApplyResources(Me.chkSp02_5, "chkSp02_5")
        Me.chkSp02_5.Name = "chkSp02_5"
        Me.chkSp02_5.Tag = "1"
        Me.chkSp02_5.UseVisualStyleBackColor = True
        '
        'chkSp01_5
        '
        resources.ApplyResources(Me.chkSp01_5, "chkSp01_5")
        Me.chkSp01_5.Name = "chkSp01_5"
        Me.chkSp01_5.Tag = "1"
        Me.chkSp01_5.UseVisualStyleBackColor = True
        '
        'chkSp00_5
        '
        resources.ApplyResources(Me.chkSp00_5, "chkSp00_5")
        Me.chkSp00_5.Name = "chkSp00_5"
        Me.chkSp00_5.Tag = "2"
        Me.chkSp00_5.UseVisualStyleBackColor = True
        '
        'btnReg5
        '
        resources.ApplyResources(Me.btnReg5, "btnReg5")
        Me.btnReg5.Name = "btnReg5"
        Me.btnReg5.UseVisualStyleBackColor = True
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        '
        'numSpeekers5
        '
        resources.ApplyResources(Me.numSpeekers5, "numSpeekers5")
        Me.numSpeekers5.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numSpeekers5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSpeekers5.Name = "numSpeekers5"
        Me.numSpeekers5.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'cmbEDID5
        '
        Me.cmbEDID5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbEDID5, "cmbEDID5")
        Me.cmbEDID5.FormattingEnabled = True
        Me.cmbEDID5.Items.AddRange(New Object() {resources.GetString("cmbEDID5.Items"), resources.GetString("cmbEDID5.Items1"), resources.GetString("cmbEDID5.Items2"), resources.GetString("cmbEDID5.Items3"), resources.GetString("cmbEDID5.Items4"), resources.GetString("cmbEDID5.Items5"), resources.GetString("cmbEDID5.Items6"), resources.GetString("cmbEDID5.Items7"), resources.GetString("cmbEDID5.Items8"), resources.GetString("cmbEDID5.Items9"), resources.GetString("cmbEDID5.Items10"), resources.GetString("cmbEDID5.Items11"), resources.GetString("cmbEDID5.Items12")})
        Me.cmbEDID5.Name = "cmbEDID5"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'cmbAV5
        '
        Me.cmbAV5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAV5, "cmbAV5")
        Me.cmbAV5.FormattingEnabled = True
        Me.cmbAV5.Items.AddRange(New Object() {resources.GetString("cmbAV5.Items"), resources.GetString("cmbAV5.Items1"), resources.GetString("cmbAV5.Items2"), resources.GetString("cmbAV5.Items3"), resources.GetString("cmbAV5.Items4"), resources.GetString("cmbAV5.Items5")})
        Me.cmbAV5.Name = "cmbAV5"
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Name = "Label87"
        '
        'cmbPC5
        '
        Me.cmbPC5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC5, "cmbPC5")
        Me.cmbPC5.FormattingEnabled = True
        Me.cmbPC5.Items.AddRange(New Object() {resources.GetString("cmbPC5.Items"), resources.GetString("cmbPC5.Items1"), resources.GetString("cmbPC5.Items2"), resources.GetString("cmbPC5.Items3"), resources.GetString("cmbPC5.Items4"), resources.GetString("cmbPC5.Items5"), resources.GetString("cmbPC5.Items6"), resources.GetString("cmbPC5.Items7"), resources.GetString("cmbPC5.Items8"), resources.GetString("cmbPC5.Items9"), resources.GetString("cmbPC5.Items10"), resources.GetString("cmbPC5.Items11"), resources.GetString("cmbPC5.Items12"), resources.GetString("cmbPC5.Items13"), resources.GetString("cmbPC5.Items14"), resources.GetString("cmbPC5.Items15"), resources.GetString("cmbPC5.Items16"), resources.GetString("cmbPC5.Items17")})
        Me.cmbPC5.Name = "cmbPC5"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        '
        'cmbDeepColor5
        '
        Me.cmbDeepColor5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDeepColor5, "cmbDeepColor5")
        Me.cmbDeepColor5.FormattingEnabled = True
        Me.cmbDeepColor5.Items.AddRange(New Object() {resources.GetString("cmbDeepColor5.Items"), resources.GetString("cmbDeepColor5.Items1")})
        Me.cmbDeepColor5.Name = "cmbDeepColor5"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Name = "Label89"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.cmbPC6)
        Me.GroupBox13.Controls.Add(Me.Label330)
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'cmbPC6
        '
        Me.cmbPC6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC6, "cmbPC6")
        Me.cmbPC6.FormattingEnabled = True
        Me.cmbPC6.Items.AddRange(New Object() {resources.GetString("cmbPC6.Items"), resources.GetString("cmbPC6.Items1"), resources.GetString("cmbPC6.Items2"), resources.GetString("cmbPC6.Items3"), resources.GetString("cmbPC6.Items4"), resources.GetString("cmbPC6.Items5"), resources.GetString("cmbPC6.Items6"), resources.GetString("cmbPC6.Items7"), resources.GetString("cmbPC6.Items8"), resources.GetString("cmbPC6.Items9"), resources.GetString("cmbPC6.Items10"), resources.GetString("cmbPC6.Items11"), resources.GetString("cmbPC6.Items12"), resources.GetString("cmbPC6.Items13"), resources.GetString("cmbPC6.Items14"), resources.GetString("cmbPC6.Items15"), resources.GetString("cmbPC6.Items16"), resources.GetString("cmbPC6.Items17")})
        Me.cmbPC6.Name = "cmbPC6"
        '
        'Label330
        '
        resources.ApplyResources(Me.Label330, "Label330")
        Me.Label330.Name = "Label330"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox40)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.cmbPC7)
        Me.GroupBox40.Controls.Add(Me.Label320)
        resources.ApplyResources(Me.GroupBox40, "GroupBox40")
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.TabStop = False
        '
        'cmbPC7
        '
        Me.cmbPC7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC7, "cmbPC7")
        Me.cmbPC7.FormattingEnabled = True
        Me.cmbPC7.Items.AddRange(New Object() {resources.GetString("cmbPC7.Items"), resources.GetString("cmbPC7.Items1"), resources.GetString("cmbPC7.Items2"), resources.GetString("cmbPC7.Items3"), resources.GetString("cmbPC7.Items4"), resources.GetString("cmbPC7.Items5"), resources.GetString("cmbPC7.Items6"), resources.GetString("cmbPC7.Items7"), resources.GetString("cmbPC7.Items8"), resources.GetString("cmbPC7.Items9"), resources.GetString("cmbPC7.Items10"), resources.GetString("cmbPC7.Items11"), resources.GetString("cmbPC7.Items12"), resources.GetString("cmbPC7.Items13"), resources.GetString("cmbPC7.Items14"), resources.GetString("cmbPC7.Items15"), resources.GetString("cmbPC7.Items16"), resources.GetString("cmbPC7.Items17")})
        Me.cmbPC7.Name = "cmbPC7"
        '
        'Label320
        '
        resources.ApplyResources(Me.Label320, "Label320")
        Me.Label320.Name = "Label320"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox44)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.cmbPC8)
        Me.GroupBox44.Controls.Add(Me.Label321)
        resources.ApplyResources(Me.GroupBox44, "GroupBox44")
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.TabStop = False
        '
        'cmbPC8
        '
        Me.cmbPC8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC8, "cmbPC8")
        Me.cmbPC8.FormattingEnabled = True
        Me.cmbPC8.Items.AddRange(New Object() {resources.GetString("cmbPC8.Items"), resources.GetString("cmbPC8.Items1"), resources.GetString("cmbPC8.Items2"), resources.GetString("cmbPC8.Items3"), resources.GetString("cmbPC8.Items4"), resources.GetString("cmbPC8.Items5"), resources.GetString("cmbPC8.Items6"), resources.GetString("cmbPC8.Items7"), resources.GetString("cmbPC8.Items8"), resources.GetString("cmbPC8.Items9"), resources.GetString("cmbPC8.Items10"), resources.GetString("cmbPC8.Items11"), resources.GetString("cmbPC8.Items12"), resources.GetString("cmbPC8.Items13"), resources.GetString("cmbPC8.Items14"), resources.GetString("cmbPC8.Items15"), resources.GetString("cmbPC8.Items16"), resources.GetString("cmbPC8.Items17")})
        Me.cmbPC8.Name = "cmbPC8"
        '
        'Label321
        '
        resources.ApplyResources(Me.Label321, "Label321")
        Me.Label321.Name = "Label321"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.GroupBox45)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.cmbPC9)
        Me.GroupBox45.Controls.Add(Me.Label322)
        resources.ApplyResources(Me.GroupBox45, "GroupBox45")
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.TabStop = False
        '
        'cmbPC9
        '
        Me.cmbPC9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbPC9, "cmbPC9")
        Me.cmbPC9.FormattingEnabled = True
        Me.cmbPC9.Items.AddRange(New Object() {resources.GetString("cmbPC9.Items"), resources.GetString("cmbPC9.Items1"), resources.GetString("cmbPC9.Items2"), resources.GetString("cmbPC9.Items3"), resources.GetString("cmbPC9.Items4"), resources.GetString("cmbPC9.Items5"), resources.GetString("cmbPC9.Items6"), resources.GetString("cmbPC9.Items7"), resources.GetString("cmbPC9.Items8"), resources.GetString("cmbPC9.Items9"), resources.GetString("cmbPC9.Items10"), resources.GetString("cmbPC9.Items11"), resources.GetString("cmbPC9.Items12"), resources.GetString("cmbPC9.Items13"), resources.GetString("cmbPC9.Items14"), resources.GetString("cmbPC9.Items15"), resources.GetString("cmbPC9.Items16"), resources.GetString("cmbPC9.Items17")})
        Me.cmbPC9.Name = "cmbPC9"
        '
        'Label322
        '
        resources.ApplyResources(Me.Label322, "Label322")
        Me.Label322.Name = "Label322"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.GroupBox24)
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.GroupBox25)
        Me.GroupBox24.Controls.Add(Me.GroupBox26)
        Me.GroupBox24.Controls.Add(Me.cmbEDID6)
        Me.GroupBox24.Controls.Add(Me.Label239)
        Me.GroupBox24.Controls.Add(Me.cmbAV6)
        Me.GroupBox24.Controls.Add(Me.Label240)
        Me.GroupBox24.Controls.Add(Me.cmbPC6F)
        Me.GroupBox24.Controls.Add(Me.Label241)
        Me.GroupBox24.Controls.Add(Me.cmbDeepColor6)
        Me.GroupBox24.Controls.Add(Me.Label242)
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.btnRegAudio6)
        Me.GroupBox25.Controls.Add(Me.Label216)
        Me.GroupBox25.Controls.Add(Me.Label217)
        Me.GroupBox25.Controls.Add(Me.Label218)
        Me.GroupBox25.Controls.Add(Me.cmbFreq67)
        Me.GroupBox25.Controls.Add(Me.Label219)
        Me.GroupBox25.Controls.Add(Me.Label220)
        Me.GroupBox25.Controls.Add(Me.Label221)
        Me.GroupBox25.Controls.Add(Me.cmbFreq66)
        Me.GroupBox25.Controls.Add(Me.Label222)
        Me.GroupBox25.Controls.Add(Me.Label223)
        Me.GroupBox25.Controls.Add(Me.Label224)
        Me.GroupBox25.Controls.Add(Me.cmbFreq65)
        Me.GroupBox25.Controls.Add(Me.Label225)
        Me.GroupBox25.Controls.Add(Me.Label226)
        Me.GroupBox25.Controls.Add(Me.Label227)
        Me.GroupBox25.Controls.Add(Me.cmbFreq64)
        Me.GroupBox25.Controls.Add(Me.Label228)
        Me.GroupBox25.Controls.Add(Me.Label229)
        Me.GroupBox25.Controls.Add(Me.Label230)
        Me.GroupBox25.Controls.Add(Me.cmbFreq63)
        Me.GroupBox25.Controls.Add(Me.Label231)
        Me.GroupBox25.Controls.Add(Me.Label232)
        Me.GroupBox25.Controls.Add(Me.Label233)
        Me.GroupBox25.Controls.Add(Me.cmbFreq62)
        Me.GroupBox25.Controls.Add(Me.Label234)
        Me.GroupBox25.Controls.Add(Me.Label235)
        Me.GroupBox25.Controls.Add(Me.Label236)
        Me.GroupBox25.Controls.Add(Me.cmbFreq61)
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'btnRegAudio6
        '
        resources.ApplyResources(Me.btnRegAudio6, "btnRegAudio6")
        Me.btnRegAudio6.Name = "btnRegAudio6"
        Me.btnRegAudio6.UseVisualStyleBackColor = True
        '
        'Label216
        '
        resources.ApplyResources(Me.Label216, "Label216")
        Me.Label216.Name = "Label216"
        '
        'Label217
        '
        resources.ApplyResources(Me.Label217, "Label217")
        Me.Label217.Name = "Label217"
        '
        'Label218
        '
        resources.ApplyResources(Me.Label218, "Label218")
        Me.Label218.Name = "Label218"
    End Sub
End Class
End Namespace
