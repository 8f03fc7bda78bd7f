Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoOutput))
        Me.cmbTestPattern1.Items.AddRange(New Object() {resources.GetString("cmbTestPattern1.Items"), resources.GetString("cmbTestPattern1.Items1"), resources.GetString("cmbTestPattern1.Items2"), resources.GetString("cmbTestPattern1.Items3"), resources.GetString("cmbTestPattern1.Items4"), resources.GetString("cmbTestPattern1.Items5"), resources.GetString("cmbTestPattern1.Items6"), resources.GetString("cmbTestPattern1.Items7"), resources.GetString("cmbTestPattern1.Items8"), resources.GetString("cmbTestPattern1.Items9"), resources.GetString("cmbTestPattern1.Items10"), resources.GetString("cmbTestPattern1.Items11"), resources.GetString("cmbTestPattern1.Items12"), resources.GetString("cmbTestPattern1.Items13"), resources.GetString("cmbTestPattern1.Items14"), resources.GetString("cmbTestPattern1.Items15"), resources.GetString("cmbTestPattern1.Items16"), resources.GetString("cmbTestPattern1.Items17")})
        Me.cmbTestPattern1.Name = "cmbTestPattern1"
        '
        'cmbCECConnect1
        '
        Me.cmbCECConnect1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCECConnect1, "cmbCECConnect1")
        Me.cmbCECConnect1.FormattingEnabled = True
        Me.cmbCECConnect1.Items.AddRange(New Object() {resources.GetString("cmbCECConnect1.Items"), resources.GetString("cmbCECConnect1.Items1"), resources.GetString("cmbCECConnect1.Items2"), resources.GetString("cmbCECConnect1.Items3"), resources.GetString("cmbCECConnect1.Items4"), resources.GetString("cmbCECConnect1.Items5"), resources.GetString("cmbCECConnect1.Items6")})
        Me.cmbCECConnect1.Name = "cmbCECConnect1"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'lblResolution1
        '
        resources.ApplyResources(Me.lblResolution1, "lblResolution1")
        Me.lblResolution1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResolution1.Name = "lblResolution1"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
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
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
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
        'lblBackColor
        '
        resources.ApplyResources(Me.lblBackColor, "lblBackColor")
        Me.lblBackColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBackColor.Name = "lblBackColor"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnBackColor1)
        Me.GroupBox3.Controls.Add(Me.picBackColor1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'btnBackColor1
        '
        resources.ApplyResources(Me.btnBackColor1, "btnBackColor1")
        Me.btnBackColor1.Name = "btnBackColor1"
        Me.btnBackColor1.TabStop = False
        Me.btnBackColor1.UseVisualStyleBackColor = True
        '
        'picBackColor1
        '
        Me.picBackColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picBackColor1, "picBackColor1")
        Me.picBackColor1.Name = "picBackColor1"
        Me.picBackColor1.TabStop = False
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'cmbVideoOutput1
        '
        Me.cmbVideoOutput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbVideoOutput1, "cmbVideoOutput1")
        Me.cmbVideoOutput1.FormattingEnabled = True
        Me.cmbVideoOutput1.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput1.Items"), resources.GetString("cmbVideoOutput1.Items1"), resources.GetString("cmbVideoOutput1.Items2")})
        Me.cmbVideoOutput1.Name = "cmbVideoOutput1"
        '
        'cmbVideoSwitching1
        '
        Me.cmbVideoSwitching1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbVideoSwitching1, "cmbVideoSwitching1")
        Me.cmbVideoSwitching1.FormattingEnabled = True
        Me.cmbVideoSwitching1.Name = "cmbVideoSwitching1"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.tabOutputTiming2)
        Me.TabPage15.Controls.Add(Me.tabOutputTiming1)
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'tabOutputTiming2
        '
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn1)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn2)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn3)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn4)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn5)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn6)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn7)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn8)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn9)
        resources.ApplyResources(Me.tabOutputTiming2, "tabOutputTiming2")
        Me.tabOutputTiming2.Name = "tabOutputTiming2"
        Me.tabOutputTiming2.SelectedIndex = 0
        '
        'TabTimingIn1
        '
        Me.TabTimingIn1.Controls.Add(Me.cmbInputAspect1)
        Me.TabTimingIn1.Controls.Add(Me.btnInAuto1)
        Me.TabTimingIn1.Controls.Add(Me.GroupBox5)
        Me.TabTimingIn1.Controls.Add(Me.cmbAspectProcess1)
        Me.TabTimingIn1.Controls.Add(Me.Label189)
        Me.TabTimingIn1.Controls.Add(Me.Label11)
        Me.TabTimingIn1.Controls.Add(Me.numOverScan1)
        Me.TabTimingIn1.Controls.Add(Me.Label188)
        Me.TabTimingIn1.Controls.Add(Me.Label8)
        resources.ApplyResources(Me.TabTimingIn1, "TabTimingIn1")
        Me.TabTimingIn1.Name = "TabTimingIn1"
        Me.TabTimingIn1.UseVisualStyleBackColor = True
        '
        'cmbInputAspect1
        '
        Me.cmbInputAspect1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbInputAspect1, "cmbInputAspect1")
        Me.cmbInputAspect1.FormattingEnabled = True
        Me.cmbInputAspect1.Items.AddRange(New Object() {resources.GetString("cmbInputAspect1.Items"), resources.GetString("cmbInputAspect1.Items1"), resources.GetString("cmbInputAspect1.Items2"), resources.GetString("cmbInputAspect1.Items3"), resources.GetString("cmbInputAspect1.Items4"), resources.GetString("cmbInputAspect1.Items5"), resources.GetString("cmbInputAspect1.Items6"), resources.GetString("cmbInputAspect1.Items7"), resources.GetString("cmbInputAspect1.Items8"), resources.GetString("cmbInputAspect1.Items9"), resources.GetString("cmbInputAspect1.Items10")})
        Me.cmbInputAspect1.Name = "cmbInputAspect1"
        '
        'btnInAuto1
        '
        resources.ApplyResources(Me.btnInAuto1, "btnInAuto1")
        Me.btnInAuto1.Name = "btnInAuto1"
        Me.btnInAuto1.TabStop = False
        Me.btnInAuto1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox35)
        Me.GroupBox5.Controls.Add(Me.GroupBox36)
        Me.GroupBox5.Controls.Add(Me.GroupBox37)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.numInMaskTop1)
        Me.GroupBox35.Controls.Add(Me.Label183)
        Me.GroupBox35.Controls.Add(Me.numInMaskBottom1)
        Me.GroupBox35.Controls.Add(Me.Label184)
        Me.GroupBox35.Controls.Add(Me.numInMaskLeft1)
        Me.GroupBox35.Controls.Add(Me.numInMaskRight1)
        Me.GroupBox35.Controls.Add(Me.Label185)
        Me.GroupBox35.Controls.Add(Me.Label186)
        resources.ApplyResources(Me.GroupBox35, "GroupBox35")
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.TabStop = False
        '
        'numInMaskTop1
        '
        resources.ApplyResources(Me.numInMaskTop1, "numInMaskTop1")
        Me.numInMaskTop1.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskTop1.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskTop1.Name = "numInMaskTop1"
        '
        'Label183
        '
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.Name = "Label183"
        '
        'numInMaskBottom1
        '
        resources.ApplyResources(Me.numInMaskBottom1, "numInMaskBottom1")
        Me.numInMaskBottom1.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskBottom1.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskBottom1.Name = "numInMaskBottom1"
        '
        'Label184
        '
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.Name = "Label184"
        '
        'numInMaskLeft1
        '
        resources.ApplyResources(Me.numInMaskLeft1, "numInMaskLeft1")
        Me.numInMaskLeft1.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskLeft1.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskLeft1.Name = "numInMaskLeft1"
        '
        'numInMaskRight1
        '
        resources.ApplyResources(Me.numInMaskRight1, "numInMaskRight1")
        Me.numInMaskRight1.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskRight1.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskRight1.Name = "numInMaskRight1"
        '
        'Label185
        '
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.Name = "Label185"
        '
        'Label186
        '
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.Name = "Label186"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.numInPosH1)
        Me.GroupBox36.Controls.Add(Me.Label187)
        Me.GroupBox36.Controls.Add(Me.numInPosV1)
        Me.GroupBox36.Controls.Add(Me.Label190)
        resources.ApplyResources(Me.GroupBox36, "GroupBox36")
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.TabStop = False
        '
        'numInPosH1
        '
        resources.ApplyResources(Me.numInPosH1, "numInPosH1")
        Me.numInPosH1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosH1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosH1.Name = "numInPosH1"
        '
        'Label187
        '
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.Name = "Label187"
        '
        'numInPosV1
        '
        resources.ApplyResources(Me.numInPosV1, "numInPosV1")
        Me.numInPosV1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosV1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosV1.Name = "numInPosV1"
        '
        'Label190
        '
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.Name = "Label190"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.numInSizeV1)
        Me.GroupBox37.Controls.Add(Me.numInSizeH1)
        Me.GroupBox37.Controls.Add(Me.Label191)
        Me.GroupBox37.Controls.Add(Me.Label192)
        resources.ApplyResources(Me.GroupBox37, "GroupBox37")
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.TabStop = False
        '
        'numInSizeV1
        '
        resources.ApplyResources(Me.numInSizeV1, "numInSizeV1")
        Me.numInSizeV1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeV1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeV1.Name = "numInSizeV1"
        '
        'numInSizeH1
        '
        resources.ApplyResources(Me.numInSizeH1, "numInSizeH1")
        Me.numInSizeH1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeH1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeH1.Name = "numInSizeH1"
        '
        'Label191
        '
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.Name = "Label191"
        '
        'Label192
        '
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.Name = "Label192"
        '
        'cmbAspectProcess1
        '
        Me.cmbAspectProcess1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAspectProcess1, "cmbAspectProcess1")
        Me.cmbAspectProcess1.FormattingEnabled = True
        Me.cmbAspectProcess1.Items.AddRange(New Object() {resources.GetString("cmbAspectProcess1.Items"), resources.GetString("cmbAspectProcess1.Items1")})
        Me.cmbAspectProcess1.Name = "cmbAspectProcess1"
        '
        'Label189
        '
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label189.Name = "Label189"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'numOverScan1
        '
        resources.ApplyResources(Me.numOverScan1, "numOverScan1")
        Me.numOverScan1.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numOverScan1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numOverScan1.Name = "numOverScan1"
        Me.numOverScan1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label188
        '
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label188.Name = "Label188"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TabTimingIn2
        '
        Me.TabTimingIn2.Controls.Add(Me.cmbInputAspect2)
        Me.TabTimingIn2.Controls.Add(Me.btnInAuto2)
        Me.TabTimingIn2.Controls.Add(Me.GroupBox41)
        Me.TabTimingIn2.Controls.Add(Me.cmbAspectProcess2)
        Me.TabTimingIn2.Controls.Add(Me.Label127)
        Me.TabTimingIn2.Controls.Add(Me.Label128)
        Me.TabTimingIn2.Controls.Add(Me.numOverScan2)
        Me.TabTimingIn2.Controls.Add(Me.Label129)
        Me.TabTimingIn2.Controls.Add(Me.Label130)
        resources.ApplyResources(Me.TabTimingIn2, "TabTimingIn2")
        Me.TabTimingIn2.Name = "TabTimingIn2"
        Me.TabTimingIn2.UseVisualStyleBackColor = True
        '
        'cmbInputAspect2
        '
        Me.cmbInputAspect2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbInputAspect2, "cmbInputAspect2")
        Me.cmbInputAspect2.FormattingEnabled = True
        Me.cmbInputAspect2.Items.AddRange(New Object() {resources.GetString("cmbInputAspect2.Items"), resources.GetString("cmbInputAspect2.Items1"), resources.GetString("cmbInputAspect2.Items2"), resources.GetString("cmbInputAspect2.Items3"), resources.GetString("cmbInputAspect2.Items4"), resources.GetString("cmbInputAspect2.Items5"), resources.GetString("cmbInputAspect2.Items6"), resources.GetString("cmbInputAspect2.Items7"), resources.GetString("cmbInputAspect2.Items8"), resources.GetString("cmbInputAspect2.Items9"), resources.GetString("cmbInputAspect2.Items10")})
        Me.cmbInputAspect2.Name = "cmbInputAspect2"
        '
        'btnInAuto2
        '
        resources.ApplyResources(Me.btnInAuto2, "btnInAuto2")
        Me.btnInAuto2.Name = "btnInAuto2"
        Me.btnInAuto2.UseVisualStyleBackColor = True
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.GroupBox42)
        Me.GroupBox41.Controls.Add(Me.GroupBox43)
        Me.GroupBox41.Controls.Add(Me.GroupBox44)
        resources.ApplyResources(Me.GroupBox41, "GroupBox41")
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.TabStop = False
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.numInMaskTop2)
        Me.GroupBox42.Controls.Add(Me.Label119)
        Me.GroupBox42.Controls.Add(Me.numInMaskBottom2)
        Me.GroupBox42.Controls.Add(Me.Label120)
        Me.GroupBox42.Controls.Add(Me.numInMaskLeft2)
        Me.GroupBox42.Controls.Add(Me.numInMaskRight2)
        Me.GroupBox42.Controls.Add(Me.Label121)
        Me.GroupBox42.Controls.Add(Me.Label122)
        resources.ApplyResources(Me.GroupBox42, "GroupBox42")
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.TabStop = False
        '
        'numInMaskTop2
        '
        resources.ApplyResources(Me.numInMaskTop2, "numInMaskTop2")
        Me.numInMaskTop2.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskTop2.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskTop2.Name = "numInMaskTop2"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.Name = "Label119"
        '
        'numInMaskBottom2
        '
        resources.ApplyResources(Me.numInMaskBottom2, "numInMaskBottom2")
        Me.numInMaskBottom2.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskBottom2.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskBottom2.Name = "numInMaskBottom2"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.Name = "Label120"
        '
        'numInMaskLeft2
        '
        resources.ApplyResources(Me.numInMaskLeft2, "numInMaskLeft2")
        Me.numInMaskLeft2.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskLeft2.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskLeft2.Name = "numInMaskLeft2"
        '
        'numInMaskRight2
        '
        resources.ApplyResources(Me.numInMaskRight2, "numInMaskRight2")
        Me.numInMaskRight2.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskRight2.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskRight2.Name = "numInMaskRight2"
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.Name = "Label121"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Name = "Label122"
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.numInPosH2)
        Me.GroupBox43.Controls.Add(Me.Label123)
        Me.GroupBox43.Controls.Add(Me.numInPosV2)
        Me.GroupBox43.Controls.Add(Me.Label124)
        resources.ApplyResources(Me.GroupBox43, "GroupBox43")
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.TabStop = False
        '
        'numInPosH2
        '
        resources.ApplyResources(Me.numInPosH2, "numInPosH2")
        Me.numInPosH2.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosH2.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosH2.Name = "numInPosH2"
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.Name = "Label123"
        '
        'numInPosV2
        '
        resources.ApplyResources(Me.numInPosV2, "numInPosV2")
        Me.numInPosV2.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosV2.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosV2.Name = "numInPosV2"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.Name = "Label124"
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.numInSizeV2)
        Me.GroupBox44.Controls.Add(Me.numInSizeH2)
        Me.GroupBox44.Controls.Add(Me.Label125)
        Me.GroupBox44.Controls.Add(Me.Label126)
        resources.ApplyResources(Me.GroupBox44, "GroupBox44")
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.TabStop = False
        '
        'numInSizeV2
        '
        resources.ApplyResources(Me.numInSizeV2, "numInSizeV2")
        Me.numInSizeV2.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeV2.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeV2.Name = "numInSizeV2"
        '
        'numInSizeH2
        '
        resources.ApplyResources(Me.numInSizeH2, "numInSizeH2")
        Me.numInSizeH2.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeH2.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeH2.Name = "numInSizeH2"
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.Name = "Label125"
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.Name = "Label126"
        '
        'cmbAspectProcess2
        '
        Me.cmbAspectProcess2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAspectProcess2, "cmbAspectProcess2")
        Me.cmbAspectProcess2.FormattingEnabled = True
        Me.cmbAspectProcess2.Items.AddRange(New Object() {resources.GetString("cmbAspectProcess2.Items"), resources.GetString("cmbAspectProcess2.Items1")})
        Me.cmbAspectProcess2.Name = "cmbAspectProcess2"
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.Name = "Label127"
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.Name = "Label128"
        '
        'numOverScan2
        '
        resources.ApplyResources(Me.numOverScan2, "numOverScan2")
        Me.numOverScan2.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numOverScan2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numOverScan2.Name = "numOverScan2"
        Me.numOverScan2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label129.Name = "Label129"
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.Name = "Label130"
        '
        'TabTimingIn3
        '
        Me.TabTimingIn3.Controls.Add(Me.cmbInputAspect3)
        Me.TabTimingIn3.Controls.Add(Me.btnInAuto3)
        Me.TabTimingIn3.Controls.Add(Me.GroupBox45)
        Me.TabTimingIn3.Controls.Add(Me.cmbAspectProcess3)
        Me.TabTimingIn3.Controls.Add(Me.Label139)
        Me.TabTimingIn3.Controls.Add(Me.Label152)
        Me.TabTimingIn3.Controls.Add(Me.numOverScan3)
        Me.TabTimingIn3.Controls.Add(Me.Label153)
        Me.TabTimingIn3.Controls.Add(Me.Label154)
        resources.ApplyResources(Me.TabTimingIn3, "TabTimingIn3")
        Me.TabTimingIn3.Name = "TabTimingIn3"
        Me.TabTimingIn3.UseVisualStyleBackColor = True
        '
        'cmbInputAspect3
        '
        Me.cmbInputAspect3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbInputAspect3, "cmbInputAspect3")
        Me.cmbInputAspect3.FormattingEnabled = True
        Me.cmbInputAspect3.Items.AddRange(New Object() {resources.GetString("cmbInputAspect3.Items"), resources.GetString("cmbInputAspect3.Items1"), resources.GetString("cmbInputAspect3.Items2"), resources.GetString("cmbInputAspect3.Items3"), resources.GetString("cmbInputAspect3.Items4"), resources.GetString("cmbInputAspect3.Items5"), resources.GetString("cmbInputAspect3.Items6"), resources.GetString("cmbInputAspect3.Items7"), resources.GetString("cmbInputAspect3.Items8"), resources.GetString("cmbInputAspect3.Items9"), resources.GetString("cmbInputAspect3.Items10")})
        Me.cmbInputAspect3.Name = "cmbInputAspect3"
        '
        'btnInAuto3
        '
        resources.ApplyResources(Me.btnInAuto3, "btnInAuto3")
        Me.btnInAuto3.Name = "btnInAuto3"
        Me.btnInAuto3.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.GroupBox46)
        Me.GroupBox45.Controls.Add(Me.GroupBox47)
        Me.GroupBox45.Controls.Add(Me.GroupBox48)
        resources.ApplyResources(Me.GroupBox45, "GroupBox45")
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.TabStop = False
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.numInMaskTop3)
        Me.GroupBox46.Controls.Add(Me.lblinMaskTop3)
        Me.GroupBox46.Controls.Add(Me.numInMaskBottom3)
        Me.GroupBox46.Controls.Add(Me.Label132)
        Me.GroupBox46.Controls.Add(Me.numInMaskLeft3)
        Me.GroupBox46.Controls.Add(Me.numInMaskRight3)
        Me.GroupBox46.Controls.Add(Me.Label133)
        Me.GroupBox46.Controls.Add(Me.Label134)
        resources.ApplyResources(Me.GroupBox46, "GroupBox46")
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.TabStop = False
        '
        'numInMaskTop3
        '
        resources.ApplyResources(Me.numInMaskTop3, "numInMaskTop3")
        Me.numInMaskTop3.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskTop3.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskTop3.Name = "numInMaskTop3"
        '
        'lblinMaskTop3
        '
        resources.ApplyResources(Me.lblinMaskTop3, "lblinMaskTop3")
        Me.lblinMaskTop3.Name = "lblinMaskTop3"
        '
        'numInMaskBottom3
        '
        resources.ApplyResources(Me.numInMaskBottom3, "numInMaskBottom3")
        Me.numInMaskBottom3.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskBottom3.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskBottom3.Name = "numInMaskBottom3"
        '
        'Label132
        '
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.Name = "Label132"
        '
        'numInMaskLeft3
        '
        resources.ApplyResources(Me.numInMaskLeft3, "numInMaskLeft3")
        Me.numInMaskLeft3.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskLeft3.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskLeft3.Name = "numInMaskLeft3"
        '
        'numInMaskRight3
        '
        resources.ApplyResources(Me.numInMaskRight3, "numInMaskRight3")
        Me.numInMaskRight3.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskRight3.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskRight3.Name = "numInMaskRight3"
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.Name = "Label133"
        '
        'Label134
        '
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.Name = "Label134"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.numInPosH3)
        Me.GroupBox47.Controls.Add(Me.Label135)
        Me.GroupBox47.Controls.Add(Me.numInPosV3)
        Me.GroupBox47.Controls.Add(Me.Label136)
        resources.ApplyResources(Me.GroupBox47, "GroupBox47")
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.TabStop = False
        '
        'numInPosH3
        '
        resources.ApplyResources(Me.numInPosH3, "numInPosH3")
        Me.numInPosH3.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosH3.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosH3.Name = "numInPosH3"
        '
        'Label135
        '
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.Name = "Label135"
        '
        'numInPosV3
        '
        resources.ApplyResources(Me.numInPosV3, "numInPosV3")
        Me.numInPosV3.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosV3.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosV3.Name = "numInPosV3"
        '
        'Label136
        '
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.Name = "Label136"
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.numInSizeV3)
        Me.GroupBox48.Controls.Add(Me.numInSizeH3)
        Me.GroupBox48.Controls.Add(Me.Label137)
        Me.GroupBox48.Controls.Add(Me.Label138)
        resources.ApplyResources(Me.GroupBox48, "GroupBox48")
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.TabStop = False
        '
        'numInSizeV3
        '
        resources.ApplyResources(Me.numInSizeV3, "numInSizeV3")
        Me.numInSizeV3.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeV3.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeV3.Name = "numInSizeV3"
        '
        'numInSizeH3
        '
        resources.ApplyResources(Me.numInSizeH3, "numInSizeH3")
        Me.numInSizeH3.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeH3.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeH3.Name = "numInSizeH3"
        '
        'Label137
        '
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.Name = "Label137"
        '
        'Label138
        '
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.Name = "Label138"
        '
        'cmbAspectProcess3
        '
        Me.cmbAspectProcess3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAspectProcess3, "cmbAspectProcess3")
        Me.cmbAspectProcess3.FormattingEnabled = True
        Me.cmbAspectProcess3.Items.AddRange(New Object() {resources.GetString("cmbAspectProcess3.Items"), resources.GetString("cmbAspectProcess3.Items1")})
        Me.cmbAspectProcess3.Name = "cmbAspectProcess3"
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label139.Name = "Label139"
        '
        'Label152
        '
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.Name = "Label152"
        '
        'numOverScan3
        '
        resources.ApplyResources(Me.numOverScan3, "numOverScan3")
        Me.numOverScan3.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numOverScan3.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numOverScan3.Name = "numOverScan3"
        Me.numOverScan3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label153
        '
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label153.Name = "Label153"
        '
        'Label154
        '
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.Name = "Label154"
        '
        'TabTimingIn4
        '
        Me.TabTimingIn4.Controls.Add(Me.cmbInputAspect4)
        Me.TabTimingIn4.Controls.Add(Me.btnInAuto4)
        Me.TabTimingIn4.Controls.Add(Me.GroupBox49)
        Me.TabTimingIn4.Controls.Add(Me.cmbAspectProcess4)
        Me.TabTimingIn4.Controls.Add(Me.Label163)
        Me.TabTimingIn4.Controls.Add(Me.Label164)
        Me.TabTimingIn4.Controls.Add(Me.numOverScan4)
        Me.TabTimingIn4.Controls.Add(Me.Label165)
        Me.TabTimingIn4.Controls.Add(Me.Label166)
        resources.ApplyResources(Me.TabTimingIn4, "TabTimingIn4")
        Me.TabTimingIn4.Name = "TabTimingIn4"
        Me.TabTimingIn4.UseVisualStyleBackColor = True
        '
        'cmbInputAspect4
        '
        Me.cmbInputAspect4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbInputAspect4, "cmbInputAspect4")
        Me.cmbInputAspect4.FormattingEnabled = True
        Me.cmbInputAspect4.Items.AddRange(New Object() {resources.GetString("cmbInputAspect4.Items"), resources.GetString("cmbInputAspect4.Items1"), resources.GetString("cmbInputAspect4.Items2"), resources.GetString("cmbInputAspect4.Items3"), resources.GetString("cmbInputAspect4.Items4"), resources.GetString("cmbInputAspect4.Items5"), resources.GetString("cmbInputAspect4.Items6"), resources.GetString("cmbInputAspect4.Items7"), resources.GetString("cmbInputAspect4.Items8"), resources.GetString("cmbInputAspect4.Items9"), resources.GetString("cmbInputAspect4.Items10")})
        Me.cmbInputAspect4.Name = "cmbInputAspect4"
        '
        'btnInAuto4
        '
        resources.ApplyResources(Me.btnInAuto4, "btnInAuto4")
        Me.btnInAuto4.Name = "btnInAuto4"
        Me.btnInAuto4.UseVisualStyleBackColor = True
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.GroupBox50)
        Me.GroupBox49.Controls.Add(Me.GroupBox51)
        Me.GroupBox49.Controls.Add(Me.GroupBox52)
        resources.ApplyResources(Me.GroupBox49, "GroupBox49")
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.TabStop = False
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.numInMaskTop4)
        Me.GroupBox50.Controls.Add(Me.Label155)
        Me.GroupBox50.Controls.Add(Me.numInMaskBottom4)
        Me.GroupBox50.Controls.Add(Me.Label156)
        Me.GroupBox50.Controls.Add(Me.numInMaskLeft4)
        Me.GroupBox50.Controls.Add(Me.numInMaskRight4)
        Me.GroupBox50.Controls.Add(Me.Label157)
        Me.GroupBox50.Controls.Add(Me.Label158)
        resources.ApplyResources(Me.GroupBox50, "GroupBox50")
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.TabStop = False
        '
        'numInMaskTop4
        '
        resources.ApplyResources(Me.numInMaskTop4, "numInMaskTop4")
        Me.numInMaskTop4.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskTop4.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskTop4.Name = "numInMaskTop4"
        '
        'Label155
        '
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.Name = "Label155"
        '
        'numInMaskBottom4
        '
        resources.ApplyResources(Me.numInMaskBottom4, "numInMaskBottom4")
        Me.numInMaskBottom4.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskBottom4.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskBottom4.Name = "numInMaskBottom4"
        '
        'Label156
        '
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.Name = "Label156"
        '
        'numInMaskLeft4
        '
        resources.ApplyResources(Me.numInMaskLeft4, "numInMaskLeft4")
        Me.numInMaskLeft4.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskLeft4.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskLeft4.Name = "numInMaskLeft4"
        '
        'numInMaskRight4
        '
        resources.ApplyResources(Me.numInMaskRight4, "numInMaskRight4")
        Me.numInMaskRight4.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskRight4.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskRight4.Name = "numInMaskRight4"
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.Name = "Label157"
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.Name = "Label158"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.numInPosH4)
        Me.GroupBox51.Controls.Add(Me.Label159)
        Me.GroupBox51.Controls.Add(Me.numInPosV4)
        Me.GroupBox51.Controls.Add(Me.Label160)
        resources.ApplyResources(Me.GroupBox51, "GroupBox51")
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.TabStop = False
        '
        'numInPosH4
        '
        resources.ApplyResources(Me.numInPosH4, "numInPosH4")
        Me.numInPosH4.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosH4.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosH4.Name = "numInPosH4"
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.Name = "Label159"
        '
        'numInPosV4
        '
        resources.ApplyResources(Me.numInPosV4, "numInPosV4")
        Me.numInPosV4.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosV4.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosV4.Name = "numInPosV4"
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.Name = "Label160"
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.numInSizeV4)
        Me.GroupBox52.Controls.Add(Me.numInSizeH4)
        Me.GroupBox52.Controls.Add(Me.Label161)
        Me.GroupBox52.Controls.Add(Me.Label162)
        resources.ApplyResources(Me.GroupBox52, "GroupBox52")
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.TabStop = False
        '
        'numInSizeV4
        '
        resources.ApplyResources(Me.numInSizeV4, "numInSizeV4")
        Me.numInSizeV4.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeV4.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeV4.Name = "numInSizeV4"
        '
        'numInSizeH4
        '
        resources.ApplyResources(Me.numInSizeH4, "numInSizeH4")
        Me.numInSizeH4.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeH4.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeH4.Name = "numInSizeH4"
        '
        'Label161
        '
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.Name = "Label161"
        '
        'Label162
        '
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.Name = "Label162"
        '
        'cmbAspectProcess4
        '
        Me.cmbAspectProcess4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAspectProcess4, "cmbAspectProcess4")
        Me.cmbAspectProcess4.FormattingEnabled = True
        Me.cmbAspectProcess4.Items.AddRange(New Object() {resources.GetString("cmbAspectProcess4.Items"), resources.GetString("cmbAspectProcess4.Items1")})
        Me.cmbAspectProcess4.Name = "cmbAspectProcess4"
        '
        'Label163
        '
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label163.Name = "Label163"
        '
        'Label164
        '
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.Name = "Label164"
        '
        'numOverScan4
        '
        resources.ApplyResources(Me.numOverScan4, "numOverScan4")
        Me.numOverScan4.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numOverScan4.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numOverScan4.Name = "numOverScan4"
        Me.numOverScan4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label165
        '
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label165.Name = "Label165"
        '
        'Label166
        '
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.Name = "Label166"
        '
        'TabTimingIn5
        '
        Me.TabTimingIn5.Controls.Add(Me.cmbInputAspect5)
        Me.TabTimingIn5.Controls.Add(Me.btnInAuto5)
        Me.TabTimingIn5.Controls.Add(Me.GroupBox53)
        Me.TabTimingIn5.Controls.Add(Me.cmbAspectProcess5)
        Me.TabTimingIn5.Controls.Add(Me.Label171)
        Me.TabTimingIn5.Controls.Add(Me.Label172)
        Me.TabTimingIn5.Controls.Add(Me.numOverScan5)
        Me.TabTimingIn5.Controls.Add(Me.Label173)
        Me.TabTimingIn5.Controls.Add(Me.Label174)
        resources.ApplyResources(Me.TabTimingIn5, "TabTimingIn5")
        Me.TabTimingIn5.Name = "TabTimingIn5"
        Me.TabTimingIn5.UseVisualStyleBackColor = True
        '
        'cmbInputAspect5
        '
        Me.cmbInputAspect5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbInputAspect5, "cmbInputAspect5")
        Me.cmbInputAspect5.FormattingEnabled = True
        Me.cmbInputAspect5.Items.AddRange(New Object() {resources.GetString("cmbInputAspect5.Items"), resources.GetString("cmbInputAspect5.Items1"), resources.GetString("cmbInputAspect5.Items2"), resources.GetString("cmbInputAspect5.Items3"), resources.GetString("cmbInputAspect5.Items4"), resources.GetString("cmbInputAspect5.Items5"), resources.GetString("cmbInputAspect5.Items6"), resources.GetString("cmbInputAspect5.Items7"), resources.GetString("cmbInputAspect5.Items8"), resources.GetString("cmbInputAspect5.Items9"), resources.GetString("cmbInputAspect5.Items10")})
        Me.cmbInputAspect5.Name = "cmbInputAspect5"
        '
        'btnInAuto5
        '
        resources.ApplyResources(Me.btnInAuto5, "btnInAuto5")
        Me.btnInAuto5.Name = "btnInAuto5"
        Me.btnInAuto5.UseVisualStyleBackColor = True
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.GroupBox54)
        Me.GroupBox53.Controls.Add(Me.GroupBox55)
        Me.GroupBox53.Controls.Add(Me.GroupBox56)
        resources.ApplyResources(Me.GroupBox53, "GroupBox53")
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.TabStop = False
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.numInMaskTop5)
        Me.GroupBox54.Controls.Add(Me.Label28)
        Me.GroupBox54.Controls.Add(Me.numInMaskBottom5)
        Me.GroupBox54.Controls.Add(Me.Label45)
        Me.GroupBox54.Controls.Add(Me.numInMaskLeft5)
        Me.GroupBox54.Controls.Add(Me.numInMaskRight5)
        Me.GroupBox54.Controls.Add(Me.Label117)
        Me.GroupBox54.Controls.Add(Me.Label131)
        resources.ApplyResources(Me.GroupBox54, "GroupBox54")
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.TabStop = False
        '
        'numInMaskTop5
        '
        resources.ApplyResources(Me.numInMaskTop5, "numInMaskTop5")
        Me.numInMaskTop5.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskTop5.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskTop5.Name = "numInMaskTop5"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'numInMaskBottom5
        '
        resources.ApplyResources(Me.numInMaskBottom5, "numInMaskBottom5")
        Me.numInMaskBottom5.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskBottom5.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskBottom5.Name = "numInMaskBottom5"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'numInMaskLeft5
        '
        resources.ApplyResources(Me.numInMaskLeft5, "numInMaskLeft5")
        Me.numInMaskLeft5.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskLeft5.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskLeft5.Name = "numInMaskLeft5"
        '
        'numInMaskRight5
        '
        resources.ApplyResources(Me.numInMaskRight5, "numInMaskRight5")
        Me.numInMaskRight5.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInMaskRight5.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInMaskRight5.Name = "numInMaskRight5"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        '
        'Label131
        '
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.Name = "Label131"
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.numInPosH5)
        Me.GroupBox55.Controls.Add(Me.Label167)
        Me.GroupBox55.Controls.Add(Me.numInPosV5)
        Me.GroupBox55.Controls.Add(Me.Label168)
        resources.ApplyResources(Me.GroupBox55, "GroupBox55")
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.TabStop = False
        '
        'numInPosH5
        '
        resources.ApplyResources(Me.numInPosH5, "numInPosH5")
        Me.numInPosH5.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosH5.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosH5.Name = "numInPosH5"
        '
        'Label167
        '
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.Name = "Label167"
        '
        'numInPosV5
        '
        resources.ApplyResources(Me.numInPosV5, "numInPosV5")
        Me.numInPosV5.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosV5.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosV5.Name = "numInPosV5"
        '
        'Label168
        '
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.Name = "Label168"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.numInSizeV5)
        Me.GroupBox56.Controls.Add(Me.numInSizeH5)
        Me.GroupBox56.Controls.Add(Me.Label169)
        Me.GroupBox56.Controls.Add(Me.Label170)
        resources.ApplyResources(Me.GroupBox56, "GroupBox56")
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.TabStop = False
        '
        'numInSizeV5
        '
        resources.ApplyResources(Me.numInSizeV5, "numInSizeV5")
        Me.numInSizeV5.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeV5.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeV5.Name = "numInSizeV5"
    End Sub

End Class
End Namespace
