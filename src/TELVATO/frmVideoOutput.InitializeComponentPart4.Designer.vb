Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoOutput))
        '
        'numInSizeH5
        '
        resources.ApplyResources(Me.numInSizeH5, "numInSizeH5")
        Me.numInSizeH5.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeH5.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeH5.Name = "numInSizeH5"
        '
        'Label169
        '
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.Name = "Label169"
        '
        'Label170
        '
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.Name = "Label170"
        '
        'cmbAspectProcess5
        '
        Me.cmbAspectProcess5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAspectProcess5, "cmbAspectProcess5")
        Me.cmbAspectProcess5.FormattingEnabled = True
        Me.cmbAspectProcess5.Items.AddRange(New Object() {resources.GetString("cmbAspectProcess5.Items"), resources.GetString("cmbAspectProcess5.Items1")})
        Me.cmbAspectProcess5.Name = "cmbAspectProcess5"
        '
        'Label171
        '
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label171.Name = "Label171"
        '
        'Label172
        '
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.Name = "Label172"
        '
        'numOverScan5
        '
        resources.ApplyResources(Me.numOverScan5, "numOverScan5")
        Me.numOverScan5.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numOverScan5.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numOverScan5.Name = "numOverScan5"
        Me.numOverScan5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label173
        '
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label173.Name = "Label173"
        '
        'Label174
        '
        resources.ApplyResources(Me.Label174, "Label174")
        Me.Label174.Name = "Label174"
        '
        'TabTimingIn6
        '
        Me.TabTimingIn6.Controls.Add(Me.cmbInputAspect6)
        Me.TabTimingIn6.Controls.Add(Me.btnInAuto6)
        Me.TabTimingIn6.Controls.Add(Me.GroupBox57)
        Me.TabTimingIn6.Controls.Add(Me.cmbAspectProcess6)
        Me.TabTimingIn6.Controls.Add(Me.Label193)
        Me.TabTimingIn6.Controls.Add(Me.Label194)
        Me.TabTimingIn6.Controls.Add(Me.numOverScan6)
        Me.TabTimingIn6.Controls.Add(Me.Label195)
        Me.TabTimingIn6.Controls.Add(Me.Label196)
        resources.ApplyResources(Me.TabTimingIn6, "TabTimingIn6")
        Me.TabTimingIn6.Name = "TabTimingIn6"
        Me.TabTimingIn6.UseVisualStyleBackColor = True
        '
        'cmbInputAspect6
        '
        Me.cmbInputAspect6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbInputAspect6, "cmbInputAspect6")
        Me.cmbInputAspect6.FormattingEnabled = True
        Me.cmbInputAspect6.Items.AddRange(New Object() {resources.GetString("cmbInputAspect6.Items"), resources.GetString("cmbInputAspect6.Items1"), resources.GetString("cmbInputAspect6.Items2"), resources.GetString("cmbInputAspect6.Items3"), resources.GetString("cmbInputAspect6.Items4"), resources.GetString("cmbInputAspect6.Items5"), resources.GetString("cmbInputAspect6.Items6"), resources.GetString("cmbInputAspect6.Items7"), resources.GetString("cmbInputAspect6.Items8"), resources.GetString("cmbInputAspect6.Items9"), resources.GetString("cmbInputAspect6.Items10")})
        Me.cmbInputAspect6.Name = "cmbInputAspect6"
        '
        'btnInAuto6
        '
        resources.ApplyResources(Me.btnInAuto6, "btnInAuto6")
        Me.btnInAuto6.Name = "btnInAuto6"
        Me.btnInAuto6.UseVisualStyleBackColor = True
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.GroupBox58)
        Me.GroupBox57.Controls.Add(Me.GroupBox59)
        Me.GroupBox57.Controls.Add(Me.GroupBox60)
        resources.ApplyResources(Me.GroupBox57, "GroupBox57")
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.TabStop = False
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.numInMaskTop6)
        Me.GroupBox58.Controls.Add(Me.Label175)
        Me.GroupBox58.Controls.Add(Me.numInMaskBottom6)
        Me.GroupBox58.Controls.Add(Me.Label176)
        Me.GroupBox58.Controls.Add(Me.numInMaskLeft6)
        Me.GroupBox58.Controls.Add(Me.numInMaskRight6)
        Me.GroupBox58.Controls.Add(Me.Label177)
        Me.GroupBox58.Controls.Add(Me.Label178)
        resources.ApplyResources(Me.GroupBox58, "GroupBox58")
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.TabStop = False
        '
        'numInMaskTop6
        '
        resources.ApplyResources(Me.numInMaskTop6, "numInMaskTop6")
        Me.numInMaskTop6.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskTop6.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskTop6.Name = "numInMaskTop6"
        '
        'Label175
        '
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.Name = "Label175"
        '
        'numInMaskBottom6
        '
        resources.ApplyResources(Me.numInMaskBottom6, "numInMaskBottom6")
        Me.numInMaskBottom6.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskBottom6.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskBottom6.Name = "numInMaskBottom6"
        '
        'Label176
        '
        resources.ApplyResources(Me.Label176, "Label176")
        Me.Label176.Name = "Label176"
        '
        'numInMaskLeft6
        '
        resources.ApplyResources(Me.numInMaskLeft6, "numInMaskLeft6")
        Me.numInMaskLeft6.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskLeft6.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskLeft6.Name = "numInMaskLeft6"
        '
        'numInMaskRight6
        '
        resources.ApplyResources(Me.numInMaskRight6, "numInMaskRight6")
        Me.numInMaskRight6.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskRight6.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskRight6.Name = "numInMaskRight6"
        '
        'Label177
        '
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.Name = "Label177"
        '
        'Label178
        '
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.Name = "Label178"
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.numInPosH6)
        Me.GroupBox59.Controls.Add(Me.Label179)
        Me.GroupBox59.Controls.Add(Me.numInPosV6)
        Me.GroupBox59.Controls.Add(Me.Label180)
        resources.ApplyResources(Me.GroupBox59, "GroupBox59")
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.TabStop = False
        '
        'numInPosH6
        '
        resources.ApplyResources(Me.numInPosH6, "numInPosH6")
        Me.numInPosH6.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosH6.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosH6.Name = "numInPosH6"
        '
        'Label179
        '
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.Name = "Label179"
        '
        'numInPosV6
        '
        resources.ApplyResources(Me.numInPosV6, "numInPosV6")
        Me.numInPosV6.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosV6.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosV6.Name = "numInPosV6"
        '
        'Label180
        '
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.Name = "Label180"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.numInSizeV6)
        Me.GroupBox60.Controls.Add(Me.numInSizeH6)
        Me.GroupBox60.Controls.Add(Me.Label181)
        Me.GroupBox60.Controls.Add(Me.Label182)
        resources.ApplyResources(Me.GroupBox60, "GroupBox60")
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.TabStop = False
        '
        'numInSizeV6
        '
        resources.ApplyResources(Me.numInSizeV6, "numInSizeV6")
        Me.numInSizeV6.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeV6.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeV6.Name = "numInSizeV6"
        '
        'numInSizeH6
        '
        resources.ApplyResources(Me.numInSizeH6, "numInSizeH6")
        Me.numInSizeH6.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeH6.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeH6.Name = "numInSizeH6"
        '
        'Label181
        '
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.Name = "Label181"
        '
        'Label182
        '
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.Name = "Label182"
        '
        'cmbAspectProcess6
        '
        Me.cmbAspectProcess6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAspectProcess6, "cmbAspectProcess6")
        Me.cmbAspectProcess6.FormattingEnabled = True
        Me.cmbAspectProcess6.Items.AddRange(New Object() {resources.GetString("cmbAspectProcess6.Items"), resources.GetString("cmbAspectProcess6.Items1")})
        Me.cmbAspectProcess6.Name = "cmbAspectProcess6"
        '
        'Label193
        '
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label193.Name = "Label193"
        '
        'Label194
        '
        resources.ApplyResources(Me.Label194, "Label194")
        Me.Label194.Name = "Label194"
        '
        'numOverScan6
        '
        resources.ApplyResources(Me.numOverScan6, "numOverScan6")
        Me.numOverScan6.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numOverScan6.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numOverScan6.Name = "numOverScan6"
        Me.numOverScan6.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label195
        '
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label195.Name = "Label195"
        '
        'Label196
        '
        resources.ApplyResources(Me.Label196, "Label196")
        Me.Label196.Name = "Label196"
        '
        'TabTimingIn7
        '
        Me.TabTimingIn7.Controls.Add(Me.cmbInputAspect7)
        Me.TabTimingIn7.Controls.Add(Me.btnInAuto7)
        Me.TabTimingIn7.Controls.Add(Me.GroupBox61)
        Me.TabTimingIn7.Controls.Add(Me.cmbAspectProcess7)
        Me.TabTimingIn7.Controls.Add(Me.Label205)
        Me.TabTimingIn7.Controls.Add(Me.Label206)
        Me.TabTimingIn7.Controls.Add(Me.numOverScan7)
        Me.TabTimingIn7.Controls.Add(Me.Label207)
        Me.TabTimingIn7.Controls.Add(Me.Label208)
        resources.ApplyResources(Me.TabTimingIn7, "TabTimingIn7")
        Me.TabTimingIn7.Name = "TabTimingIn7"
        Me.TabTimingIn7.UseVisualStyleBackColor = True
        '
        'cmbInputAspect7
        '
        Me.cmbInputAspect7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbInputAspect7, "cmbInputAspect7")
        Me.cmbInputAspect7.FormattingEnabled = True
        Me.cmbInputAspect7.Items.AddRange(New Object() {resources.GetString("cmbInputAspect7.Items"), resources.GetString("cmbInputAspect7.Items1"), resources.GetString("cmbInputAspect7.Items2"), resources.GetString("cmbInputAspect7.Items3"), resources.GetString("cmbInputAspect7.Items4"), resources.GetString("cmbInputAspect7.Items5"), resources.GetString("cmbInputAspect7.Items6"), resources.GetString("cmbInputAspect7.Items7"), resources.GetString("cmbInputAspect7.Items8"), resources.GetString("cmbInputAspect7.Items9"), resources.GetString("cmbInputAspect7.Items10")})
        Me.cmbInputAspect7.Name = "cmbInputAspect7"
        '
        'btnInAuto7
        '
        resources.ApplyResources(Me.btnInAuto7, "btnInAuto7")
        Me.btnInAuto7.Name = "btnInAuto7"
        Me.btnInAuto7.UseVisualStyleBackColor = True
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.GroupBox62)
        Me.GroupBox61.Controls.Add(Me.GroupBox63)
        Me.GroupBox61.Controls.Add(Me.GroupBox64)
        resources.ApplyResources(Me.GroupBox61, "GroupBox61")
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.TabStop = False
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.numInMaskTop7)
        Me.GroupBox62.Controls.Add(Me.Label197)
        Me.GroupBox62.Controls.Add(Me.numInMaskBottom7)
        Me.GroupBox62.Controls.Add(Me.Label198)
        Me.GroupBox62.Controls.Add(Me.numInMaskLeft7)
        Me.GroupBox62.Controls.Add(Me.numInMaskRight7)
        Me.GroupBox62.Controls.Add(Me.Label199)
        Me.GroupBox62.Controls.Add(Me.Label200)
        resources.ApplyResources(Me.GroupBox62, "GroupBox62")
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.TabStop = False
        '
        'numInMaskTop7
        '
        resources.ApplyResources(Me.numInMaskTop7, "numInMaskTop7")
        Me.numInMaskTop7.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskTop7.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskTop7.Name = "numInMaskTop7"
        '
        'Label197
        '
        resources.ApplyResources(Me.Label197, "Label197")
        Me.Label197.Name = "Label197"
        '
        'numInMaskBottom7
        '
        resources.ApplyResources(Me.numInMaskBottom7, "numInMaskBottom7")
        Me.numInMaskBottom7.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskBottom7.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskBottom7.Name = "numInMaskBottom7"
        '
        'Label198
        '
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.Name = "Label198"
        '
        'numInMaskLeft7
        '
        resources.ApplyResources(Me.numInMaskLeft7, "numInMaskLeft7")
        Me.numInMaskLeft7.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskLeft7.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskLeft7.Name = "numInMaskLeft7"
        '
        'numInMaskRight7
        '
        resources.ApplyResources(Me.numInMaskRight7, "numInMaskRight7")
        Me.numInMaskRight7.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskRight7.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskRight7.Name = "numInMaskRight7"
        '
        'Label199
        '
        resources.ApplyResources(Me.Label199, "Label199")
        Me.Label199.Name = "Label199"
        '
        'Label200
        '
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.Name = "Label200"
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.numInPosH7)
        Me.GroupBox63.Controls.Add(Me.Label201)
        Me.GroupBox63.Controls.Add(Me.numInPosV7)
        Me.GroupBox63.Controls.Add(Me.Label202)
        resources.ApplyResources(Me.GroupBox63, "GroupBox63")
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.TabStop = False
        '
        'numInPosH7
        '
        resources.ApplyResources(Me.numInPosH7, "numInPosH7")
        Me.numInPosH7.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosH7.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosH7.Name = "numInPosH7"
        '
        'Label201
        '
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.Name = "Label201"
        '
        'numInPosV7
        '
        resources.ApplyResources(Me.numInPosV7, "numInPosV7")
        Me.numInPosV7.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosV7.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosV7.Name = "numInPosV7"
        '
        'Label202
        '
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.Name = "Label202"
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.numInSizeV7)
        Me.GroupBox64.Controls.Add(Me.numInSizeH7)
        Me.GroupBox64.Controls.Add(Me.Label203)
        Me.GroupBox64.Controls.Add(Me.Label204)
        resources.ApplyResources(Me.GroupBox64, "GroupBox64")
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.TabStop = False
        '
        'numInSizeV7
        '
        resources.ApplyResources(Me.numInSizeV7, "numInSizeV7")
        Me.numInSizeV7.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeV7.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeV7.Name = "numInSizeV7"
        '
        'numInSizeH7
        '
        resources.ApplyResources(Me.numInSizeH7, "numInSizeH7")
        Me.numInSizeH7.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeH7.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeH7.Name = "numInSizeH7"
        '
        'Label203
        '
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.Name = "Label203"
        '
        'Label204
        '
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.Name = "Label204"
        '
        'cmbAspectProcess7
        '
        Me.cmbAspectProcess7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAspectProcess7, "cmbAspectProcess7")
        Me.cmbAspectProcess7.FormattingEnabled = True
        Me.cmbAspectProcess7.Items.AddRange(New Object() {resources.GetString("cmbAspectProcess7.Items"), resources.GetString("cmbAspectProcess7.Items1")})
        Me.cmbAspectProcess7.Name = "cmbAspectProcess7"
        '
        'Label205
        '
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label205.Name = "Label205"
        '
        'Label206
        '
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.Name = "Label206"
        '
        'numOverScan7
        '
        resources.ApplyResources(Me.numOverScan7, "numOverScan7")
        Me.numOverScan7.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numOverScan7.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numOverScan7.Name = "numOverScan7"
        Me.numOverScan7.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label207
        '
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label207.Name = "Label207"
        '
        'Label208
        '
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.Name = "Label208"
        '
        'TabTimingIn8
        '
        Me.TabTimingIn8.Controls.Add(Me.cmbInputAspect8)
        Me.TabTimingIn8.Controls.Add(Me.btnInAuto8)
        Me.TabTimingIn8.Controls.Add(Me.GroupBox65)
        Me.TabTimingIn8.Controls.Add(Me.cmbAspectProcess8)
        Me.TabTimingIn8.Controls.Add(Me.Label217)
        Me.TabTimingIn8.Controls.Add(Me.Label218)
        Me.TabTimingIn8.Controls.Add(Me.numOverScan8)
        Me.TabTimingIn8.Controls.Add(Me.Label219)
        Me.TabTimingIn8.Controls.Add(Me.Label220)
        resources.ApplyResources(Me.TabTimingIn8, "TabTimingIn8")
        Me.TabTimingIn8.Name = "TabTimingIn8"
        Me.TabTimingIn8.UseVisualStyleBackColor = True
        '
        'cmbInputAspect8
        '
        Me.cmbInputAspect8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbInputAspect8, "cmbInputAspect8")
        Me.cmbInputAspect8.FormattingEnabled = True
        Me.cmbInputAspect8.Items.AddRange(New Object() {resources.GetString("cmbInputAspect8.Items"), resources.GetString("cmbInputAspect8.Items1"), resources.GetString("cmbInputAspect8.Items2"), resources.GetString("cmbInputAspect8.Items3"), resources.GetString("cmbInputAspect8.Items4"), resources.GetString("cmbInputAspect8.Items5"), resources.GetString("cmbInputAspect8.Items6"), resources.GetString("cmbInputAspect8.Items7"), resources.GetString("cmbInputAspect8.Items8"), resources.GetString("cmbInputAspect8.Items9"), resources.GetString("cmbInputAspect8.Items10")})
        Me.cmbInputAspect8.Name = "cmbInputAspect8"
        '
        'btnInAuto8
        '
        resources.ApplyResources(Me.btnInAuto8, "btnInAuto8")
        Me.btnInAuto8.Name = "btnInAuto8"
        Me.btnInAuto8.UseVisualStyleBackColor = True
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.GroupBox66)
        Me.GroupBox65.Controls.Add(Me.GroupBox67)
        Me.GroupBox65.Controls.Add(Me.GroupBox68)
        resources.ApplyResources(Me.GroupBox65, "GroupBox65")
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.TabStop = False
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.numInMaskTop8)
        Me.GroupBox66.Controls.Add(Me.Label209)
        Me.GroupBox66.Controls.Add(Me.numInMaskBottom8)
        Me.GroupBox66.Controls.Add(Me.Label210)
        Me.GroupBox66.Controls.Add(Me.numInMaskLeft8)
        Me.GroupBox66.Controls.Add(Me.numInMaskRight8)
        Me.GroupBox66.Controls.Add(Me.Label211)
        Me.GroupBox66.Controls.Add(Me.Label212)
        resources.ApplyResources(Me.GroupBox66, "GroupBox66")
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.TabStop = False
        '
        'numInMaskTop8
        '
        resources.ApplyResources(Me.numInMaskTop8, "numInMaskTop8")
        Me.numInMaskTop8.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskTop8.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskTop8.Name = "numInMaskTop8"
        '
        'Label209
        '
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.Name = "Label209"
        '
        'numInMaskBottom8
        '
        resources.ApplyResources(Me.numInMaskBottom8, "numInMaskBottom8")
        Me.numInMaskBottom8.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskBottom8.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskBottom8.Name = "numInMaskBottom8"
        '
        'Label210
        '
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.Name = "Label210"
        '
        'numInMaskLeft8
        '
        resources.ApplyResources(Me.numInMaskLeft8, "numInMaskLeft8")
        Me.numInMaskLeft8.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskLeft8.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskLeft8.Name = "numInMaskLeft8"
        '
        'numInMaskRight8
        '
        resources.ApplyResources(Me.numInMaskRight8, "numInMaskRight8")
        Me.numInMaskRight8.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskRight8.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskRight8.Name = "numInMaskRight8"
        '
        'Label211
        '
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.Name = "Label211"
        '
        'Label212
        '
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.Name = "Label212"
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.numInPosH8)
        Me.GroupBox67.Controls.Add(Me.Label213)
        Me.GroupBox67.Controls.Add(Me.numInPosV8)
        Me.GroupBox67.Controls.Add(Me.Label214)
        resources.ApplyResources(Me.GroupBox67, "GroupBox67")
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.TabStop = False
        '
        'numInPosH8
        '
        resources.ApplyResources(Me.numInPosH8, "numInPosH8")
        Me.numInPosH8.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosH8.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosH8.Name = "numInPosH8"
        '
        'Label213
        '
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.Name = "Label213"
        '
        'numInPosV8
        '
        resources.ApplyResources(Me.numInPosV8, "numInPosV8")
        Me.numInPosV8.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosV8.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosV8.Name = "numInPosV8"
        '
        'Label214
        '
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.Name = "Label214"
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.numInSizeV8)
        Me.GroupBox68.Controls.Add(Me.numInSizeH8)
        Me.GroupBox68.Controls.Add(Me.Label215)
        Me.GroupBox68.Controls.Add(Me.Label216)
        resources.ApplyResources(Me.GroupBox68, "GroupBox68")
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.TabStop = False
        '
        'numInSizeV8
        '
        resources.ApplyResources(Me.numInSizeV8, "numInSizeV8")
        Me.numInSizeV8.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeV8.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeV8.Name = "numInSizeV8"
        '
        'numInSizeH8
        '
        resources.ApplyResources(Me.numInSizeH8, "numInSizeH8")
        Me.numInSizeH8.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeH8.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeH8.Name = "numInSizeH8"
        '
        'Label215
        '
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.Name = "Label215"
        '
        'Label216
        '
        resources.ApplyResources(Me.Label216, "Label216")
        Me.Label216.Name = "Label216"
        '
        'cmbAspectProcess8
        '
        Me.cmbAspectProcess8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAspectProcess8, "cmbAspectProcess8")
        Me.cmbAspectProcess8.FormattingEnabled = True
        Me.cmbAspectProcess8.Items.AddRange(New Object() {resources.GetString("cmbAspectProcess8.Items"), resources.GetString("cmbAspectProcess8.Items1")})
        Me.cmbAspectProcess8.Name = "cmbAspectProcess8"
        '
        'Label217
        '
        resources.ApplyResources(Me.Label217, "Label217")
        Me.Label217.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label217.Name = "Label217"
        '
        'Label218
        '
        resources.ApplyResources(Me.Label218, "Label218")
        Me.Label218.Name = "Label218"
        '
        'numOverScan8
        '
        resources.ApplyResources(Me.numOverScan8, "numOverScan8")
        Me.numOverScan8.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numOverScan8.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numOverScan8.Name = "numOverScan8"
        Me.numOverScan8.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label219
        '
        resources.ApplyResources(Me.Label219, "Label219")
        Me.Label219.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label219.Name = "Label219"
        '
        'Label220
        '
        resources.ApplyResources(Me.Label220, "Label220")
        Me.Label220.Name = "Label220"
        '
        'TabTimingIn9
        '
        Me.TabTimingIn9.Controls.Add(Me.cmbInputAspect9)
        Me.TabTimingIn9.Controls.Add(Me.btnInAuto9)
        Me.TabTimingIn9.Controls.Add(Me.GroupBox69)
        Me.TabTimingIn9.Controls.Add(Me.cmbAspectProcess9)
        Me.TabTimingIn9.Controls.Add(Me.Label229)
        Me.TabTimingIn9.Controls.Add(Me.Label230)
        Me.TabTimingIn9.Controls.Add(Me.numOverScan9)
        Me.TabTimingIn9.Controls.Add(Me.Label231)
        Me.TabTimingIn9.Controls.Add(Me.Label232)
        resources.ApplyResources(Me.TabTimingIn9, "TabTimingIn9")
        Me.TabTimingIn9.Name = "TabTimingIn9"
        Me.TabTimingIn9.UseVisualStyleBackColor = True
        '
        'cmbInputAspect9
        '
        Me.cmbInputAspect9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbInputAspect9, "cmbInputAspect9")
        Me.cmbInputAspect9.FormattingEnabled = True
        Me.cmbInputAspect9.Items.AddRange(New Object() {resources.GetString("cmbInputAspect9.Items"), resources.GetString("cmbInputAspect9.Items1"), resources.GetString("cmbInputAspect9.Items2"), resources.GetString("cmbInputAspect9.Items3"), resources.GetString("cmbInputAspect9.Items4"), resources.GetString("cmbInputAspect9.Items5"), resources.GetString("cmbInputAspect9.Items6"), resources.GetString("cmbInputAspect9.Items7"), resources.GetString("cmbInputAspect9.Items8"), resources.GetString("cmbInputAspect9.Items9"), resources.GetString("cmbInputAspect9.Items10")})
        Me.cmbInputAspect9.Name = "cmbInputAspect9"
        '
        'btnInAuto9
        '
        resources.ApplyResources(Me.btnInAuto9, "btnInAuto9")
        Me.btnInAuto9.Name = "btnInAuto9"
        Me.btnInAuto9.UseVisualStyleBackColor = True
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.GroupBox70)
        Me.GroupBox69.Controls.Add(Me.GroupBox71)
        Me.GroupBox69.Controls.Add(Me.GroupBox72)
        resources.ApplyResources(Me.GroupBox69, "GroupBox69")
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.TabStop = False
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.numInMaskTop9)
        Me.GroupBox70.Controls.Add(Me.Label221)
        Me.GroupBox70.Controls.Add(Me.numInMaskBottom9)
        Me.GroupBox70.Controls.Add(Me.Label222)
        Me.GroupBox70.Controls.Add(Me.numInMaskLeft9)
        Me.GroupBox70.Controls.Add(Me.numInMaskRight9)
        Me.GroupBox70.Controls.Add(Me.Label223)
        Me.GroupBox70.Controls.Add(Me.Label224)
        resources.ApplyResources(Me.GroupBox70, "GroupBox70")
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.TabStop = False
        '
        'numInMaskTop9
        '
        resources.ApplyResources(Me.numInMaskTop9, "numInMaskTop9")
        Me.numInMaskTop9.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskTop9.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskTop9.Name = "numInMaskTop9"
        '
        'Label221
        '
        resources.ApplyResources(Me.Label221, "Label221")
        Me.Label221.Name = "Label221"
        '
        'numInMaskBottom9
        '
        resources.ApplyResources(Me.numInMaskBottom9, "numInMaskBottom9")
        Me.numInMaskBottom9.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskBottom9.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskBottom9.Name = "numInMaskBottom9"
        '
        'Label222
        '
        resources.ApplyResources(Me.Label222, "Label222")
        Me.Label222.Name = "Label222"
        '
        'numInMaskLeft9
        '
        resources.ApplyResources(Me.numInMaskLeft9, "numInMaskLeft9")
        Me.numInMaskLeft9.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskLeft9.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskLeft9.Name = "numInMaskLeft9"
        '
        'numInMaskRight9
        '
        resources.ApplyResources(Me.numInMaskRight9, "numInMaskRight9")
        Me.numInMaskRight9.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskRight9.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskRight9.Name = "numInMaskRight9"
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
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.numInPosH9)
        Me.GroupBox71.Controls.Add(Me.Label225)
        Me.GroupBox71.Controls.Add(Me.numInPosV9)
        Me.GroupBox71.Controls.Add(Me.Label226)
        resources.ApplyResources(Me.GroupBox71, "GroupBox71")
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.TabStop = False
        '
        'numInPosH9
        '
        resources.ApplyResources(Me.numInPosH9, "numInPosH9")
        Me.numInPosH9.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosH9.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosH9.Name = "numInPosH9"
        '
        'Label225
        '
        resources.ApplyResources(Me.Label225, "Label225")
        Me.Label225.Name = "Label225"
        '
        'numInPosV9
        '
        resources.ApplyResources(Me.numInPosV9, "numInPosV9")
        Me.numInPosV9.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosV9.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosV9.Name = "numInPosV9"
        '
        'Label226
        '
        resources.ApplyResources(Me.Label226, "Label226")
        Me.Label226.Name = "Label226"
        '
        'GroupBox72
        '
        Me.GroupBox72.Controls.Add(Me.numInSizeV9)
        Me.GroupBox72.Controls.Add(Me.numInSizeH9)
        Me.GroupBox72.Controls.Add(Me.Label227)
        Me.GroupBox72.Controls.Add(Me.Label228)
        resources.ApplyResources(Me.GroupBox72, "GroupBox72")
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.TabStop = False
        '
        'numInSizeV9
        '
        resources.ApplyResources(Me.numInSizeV9, "numInSizeV9")
        Me.numInSizeV9.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeV9.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeV9.Name = "numInSizeV9"
        '
        'numInSizeH9
        '
        resources.ApplyResources(Me.numInSizeH9, "numInSizeH9")
        Me.numInSizeH9.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeH9.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeH9.Name = "numInSizeH9"
        '
        'Label227
        '
        resources.ApplyResources(Me.Label227, "Label227")
        Me.Label227.Name = "Label227"
        '
        'Label228
        '
        resources.ApplyResources(Me.Label228, "Label228")
        Me.Label228.Name = "Label228"
        '
        'cmbAspectProcess9
        '
        Me.cmbAspectProcess9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAspectProcess9, "cmbAspectProcess9")
        Me.cmbAspectProcess9.FormattingEnabled = True
        Me.cmbAspectProcess9.Items.AddRange(New Object() {resources.GetString("cmbAspectProcess9.Items"), resources.GetString("cmbAspectProcess9.Items1")})
        Me.cmbAspectProcess9.Name = "cmbAspectProcess9"
        '
        'Label229
        '
        resources.ApplyResources(Me.Label229, "Label229")
        Me.Label229.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label229.Name = "Label229"
        '
        'Label230
        '
        resources.ApplyResources(Me.Label230, "Label230")
        Me.Label230.Name = "Label230"
        '
        'numOverScan9
        '
        resources.ApplyResources(Me.numOverScan9, "numOverScan9")
        Me.numOverScan9.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numOverScan9.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numOverScan9.Name = "numOverScan9"
        Me.numOverScan9.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label231
        '
        resources.ApplyResources(Me.Label231, "Label231")
        Me.Label231.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label231.Name = "Label231"
        '
        'Label232
        '
        resources.ApplyResources(Me.Label232, "Label232")
        Me.Label232.Name = "Label232"
        '
        'tabOutputTiming1
        '
        Me.tabOutputTiming1.Controls.Add(Me.TabTimingOut1)
        Me.tabOutputTiming1.Controls.Add(Me.TabTimingOut2)
        Me.tabOutputTiming1.Controls.Add(Me.TabTimingOut3)
        Me.tabOutputTiming1.Controls.Add(Me.TabTimingOut4)
        resources.ApplyResources(Me.tabOutputTiming1, "tabOutputTiming1")
        Me.tabOutputTiming1.Name = "tabOutputTiming1"
        Me.tabOutputTiming1.SelectedIndex = 0
        '
        'TabTimingOut1
        '
        Me.TabTimingOut1.Controls.Add(Me.GroupBox7)
        Me.TabTimingOut1.Controls.Add(Me.GroupBox38)
        Me.TabTimingOut1.Controls.Add(Me.Label27)
        Me.TabTimingOut1.Controls.Add(Me.cmbResolution1)
        Me.TabTimingOut1.Controls.Add(Me.Label32)
        Me.TabTimingOut1.Controls.Add(Me.cmbMonitorAspect1)
        Me.TabTimingOut1.Controls.Add(Me.lblResolution1)
        Me.TabTimingOut1.Controls.Add(Me.lblBackColor)
        Me.TabTimingOut1.Controls.Add(Me.GroupBox3)
        resources.ApplyResources(Me.TabTimingOut1, "TabTimingOut1")
        Me.TabTimingOut1.Name = "TabTimingOut1"
        Me.TabTimingOut1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cmbScroll1)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.cmbTestPattern1)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'cmbScroll1
        '
        Me.cmbScroll1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbScroll1, "cmbScroll1")
        Me.cmbScroll1.FormattingEnabled = True
        Me.cmbScroll1.Items.AddRange(New Object() {resources.GetString("cmbScroll1.Items"), resources.GetString("cmbScroll1.Items1"), resources.GetString("cmbScroll1.Items2"), resources.GetString("cmbScroll1.Items3"), resources.GetString("cmbScroll1.Items4"), resources.GetString("cmbScroll1.Items5"), resources.GetString("cmbScroll1.Items6"), resources.GetString("cmbScroll1.Items7"), resources.GetString("cmbScroll1.Items8"), resources.GetString("cmbScroll1.Items9"), resources.GetString("cmbScroll1.Items10")})
        Me.cmbScroll1.Name = "cmbScroll1"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.btnAuto1)
        Me.GroupBox38.Controls.Add(Me.GroupBox2)
        Me.GroupBox38.Controls.Add(Me.GroupBox4)
        Me.GroupBox38.Controls.Add(Me.GroupBox6)
        resources.ApplyResources(Me.GroupBox38, "GroupBox38")
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.TabStop = False
        '
        'btnAuto1
        '
        resources.ApplyResources(Me.btnAuto1, "btnAuto1")
        Me.btnAuto1.Name = "btnAuto1"
        Me.btnAuto1.TabStop = False
        Me.btnAuto1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NumMaskTop1)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.NumMaskBottom1)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.NumMaskLeft1)
        Me.GroupBox2.Controls.Add(Me.NumMaskRight1)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label51)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'NumMaskTop1
        '
        resources.ApplyResources(Me.NumMaskTop1, "NumMaskTop1")
        Me.NumMaskTop1.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskTop1.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskTop1.Name = "NumMaskTop1"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'NumMaskBottom1
        '
        resources.ApplyResources(Me.NumMaskBottom1, "NumMaskBottom1")
        Me.NumMaskBottom1.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskBottom1.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskBottom1.Name = "NumMaskBottom1"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'NumMaskLeft1
        '
        resources.ApplyResources(Me.NumMaskLeft1, "NumMaskLeft1")
        Me.NumMaskLeft1.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskLeft1.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskLeft1.Name = "NumMaskLeft1"
        '
        'NumMaskRight1
        '
        resources.ApplyResources(Me.NumMaskRight1, "NumMaskRight1")
        Me.NumMaskRight1.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskRight1.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskRight1.Name = "NumMaskRight1"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.NumPosH1)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.NumPosV1)
        Me.GroupBox4.Controls.Add(Me.Label53)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'NumPosH1
        '
        resources.ApplyResources(Me.NumPosH1, "NumPosH1")
        Me.NumPosH1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosH1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosH1.Name = "NumPosH1"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'NumPosV1
        '
        resources.ApplyResources(Me.NumPosV1, "NumPosV1")
        Me.NumPosV1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosV1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosV1.Name = "NumPosV1"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.NumSizeV1)
        Me.GroupBox6.Controls.Add(Me.NumSizeH1)
        Me.GroupBox6.Controls.Add(Me.Label54)
        Me.GroupBox6.Controls.Add(Me.Label56)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'NumSizeV1
        '
        resources.ApplyResources(Me.NumSizeV1, "NumSizeV1")
        Me.NumSizeV1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeV1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeV1.Name = "NumSizeV1"
        '
        'NumSizeH1
        '
        resources.ApplyResources(Me.NumSizeH1, "NumSizeH1")
        Me.NumSizeH1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeH1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeH1.Name = "NumSizeH1"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'TabTimingOut2
        '
        Me.TabTimingOut2.Controls.Add(Me.GroupBox8)
        Me.TabTimingOut2.Controls.Add(Me.GroupBox9)
        Me.TabTimingOut2.Controls.Add(Me.Label25)
        Me.TabTimingOut2.Controls.Add(Me.cmbResolution2)
        Me.TabTimingOut2.Controls.Add(Me.Label26)
        Me.TabTimingOut2.Controls.Add(Me.cmbMonitorAspect2)
        Me.TabTimingOut2.Controls.Add(Me.lblResolution2)
        Me.TabTimingOut2.Controls.Add(Me.Label29)
        Me.TabTimingOut2.Controls.Add(Me.GroupBox13)
        resources.ApplyResources(Me.TabTimingOut2, "TabTimingOut2")
        Me.TabTimingOut2.Name = "TabTimingOut2"
        Me.TabTimingOut2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.cmbScroll2)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.cmbTestPattern2)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'cmbScroll2
        '
        Me.cmbScroll2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbScroll2, "cmbScroll2")
        Me.cmbScroll2.FormattingEnabled = True
        Me.cmbScroll2.Items.AddRange(New Object() {resources.GetString("cmbScroll2.Items"), resources.GetString("cmbScroll2.Items1"), resources.GetString("cmbScroll2.Items2"), resources.GetString("cmbScroll2.Items3"), resources.GetString("cmbScroll2.Items4"), resources.GetString("cmbScroll2.Items5"), resources.GetString("cmbScroll2.Items6"), resources.GetString("cmbScroll2.Items7"), resources.GetString("cmbScroll2.Items8"), resources.GetString("cmbScroll2.Items9"), resources.GetString("cmbScroll2.Items10")})
        Me.cmbScroll2.Name = "cmbScroll2"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'cmbTestPattern2
        '
        Me.cmbTestPattern2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbTestPattern2, "cmbTestPattern2")
        Me.cmbTestPattern2.FormattingEnabled = True
    End Sub
End Class
End Namespace
