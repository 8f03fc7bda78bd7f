Namespace TELVATO
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoOutput))
        Me.cmbTestPattern2.Items.AddRange(New Object() {resources.GetString("cmbTestPattern2.Items"), resources.GetString("cmbTestPattern2.Items1"), resources.GetString("cmbTestPattern2.Items2"), resources.GetString("cmbTestPattern2.Items3"), resources.GetString("cmbTestPattern2.Items4"), resources.GetString("cmbTestPattern2.Items5"), resources.GetString("cmbTestPattern2.Items6"), resources.GetString("cmbTestPattern2.Items7"), resources.GetString("cmbTestPattern2.Items8"), resources.GetString("cmbTestPattern2.Items9"), resources.GetString("cmbTestPattern2.Items10"), resources.GetString("cmbTestPattern2.Items11"), resources.GetString("cmbTestPattern2.Items12"), resources.GetString("cmbTestPattern2.Items13"), resources.GetString("cmbTestPattern2.Items14"), resources.GetString("cmbTestPattern2.Items15"), resources.GetString("cmbTestPattern2.Items16"), resources.GetString("cmbTestPattern2.Items17")})
        Me.cmbTestPattern2.Name = "cmbTestPattern2"
        Me.GroupBox9.Controls.Add(Me.btnAuto2)
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        Me.GroupBox9.Controls.Add(Me.GroupBox11)
        Me.GroupBox9.Controls.Add(Me.GroupBox12)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        resources.ApplyResources(Me.btnAuto2, "btnAuto2")
        Me.btnAuto2.Name = "btnAuto2"
        Me.btnAuto2.UseVisualStyleBackColor = True
        Me.GroupBox10.Controls.Add(Me.NumMaskTop2)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.NumMaskBottom2)
        Me.GroupBox10.Controls.Add(Me.Label16)
        Me.GroupBox10.Controls.Add(Me.NumMaskLeft2)
        Me.GroupBox10.Controls.Add(Me.NumMaskRight2)
        Me.GroupBox10.Controls.Add(Me.Label17)
        Me.GroupBox10.Controls.Add(Me.Label18)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        resources.ApplyResources(Me.NumMaskTop2, "NumMaskTop2")
        Me.NumMaskTop2.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskTop2.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskTop2.Name = "NumMaskTop2"
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        resources.ApplyResources(Me.NumMaskBottom2, "NumMaskBottom2")
        Me.NumMaskBottom2.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskBottom2.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskBottom2.Name = "NumMaskBottom2"
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        resources.ApplyResources(Me.NumMaskLeft2, "NumMaskLeft2")
        Me.NumMaskLeft2.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskLeft2.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskLeft2.Name = "NumMaskLeft2"
        resources.ApplyResources(Me.NumMaskRight2, "NumMaskRight2")
        Me.NumMaskRight2.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskRight2.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskRight2.Name = "NumMaskRight2"
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        Me.GroupBox11.Controls.Add(Me.NumPosH2)
        Me.GroupBox11.Controls.Add(Me.Label21)
        Me.GroupBox11.Controls.Add(Me.NumPosV2)
        Me.GroupBox11.Controls.Add(Me.Label22)
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        resources.ApplyResources(Me.NumPosH2, "NumPosH2")
        Me.NumPosH2.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosH2.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosH2.Name = "NumPosH2"
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        resources.ApplyResources(Me.NumPosV2, "NumPosV2")
        Me.NumPosV2.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosV2.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosV2.Name = "NumPosV2"
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        Me.GroupBox12.Controls.Add(Me.NumSizeV2)
        Me.GroupBox12.Controls.Add(Me.NumSizeH2)
        Me.GroupBox12.Controls.Add(Me.Label23)
        Me.GroupBox12.Controls.Add(Me.Label24)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        resources.ApplyResources(Me.NumSizeV2, "NumSizeV2")
        Me.NumSizeV2.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeV2.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeV2.Name = "NumSizeV2"
        resources.ApplyResources(Me.NumSizeH2, "NumSizeH2")
        Me.NumSizeH2.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeH2.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeH2.Name = "NumSizeH2"
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Name = "Label25"
        Me.cmbResolution2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbResolution2, "cmbResolution2")
        Me.cmbResolution2.FormattingEnabled = True
        Me.cmbResolution2.Items.AddRange(New Object() {resources.GetString("cmbResolution2.Items"), resources.GetString("cmbResolution2.Items1"), resources.GetString("cmbResolution2.Items2"), resources.GetString("cmbResolution2.Items3"), resources.GetString("cmbResolution2.Items4"), resources.GetString("cmbResolution2.Items5"), resources.GetString("cmbResolution2.Items6"), resources.GetString("cmbResolution2.Items7"), resources.GetString("cmbResolution2.Items8"), resources.GetString("cmbResolution2.Items9"), resources.GetString("cmbResolution2.Items10"), resources.GetString("cmbResolution2.Items11"), resources.GetString("cmbResolution2.Items12"), resources.GetString("cmbResolution2.Items13"), resources.GetString("cmbResolution2.Items14"), resources.GetString("cmbResolution2.Items15"), resources.GetString("cmbResolution2.Items16"), resources.GetString("cmbResolution2.Items17"), resources.GetString("cmbResolution2.Items18"), resources.GetString("cmbResolution2.Items19"), resources.GetString("cmbResolution2.Items20"), resources.GetString("cmbResolution2.Items21"), resources.GetString("cmbResolution2.Items22"), resources.GetString("cmbResolution2.Items23"), resources.GetString("cmbResolution2.Items24"), resources.GetString("cmbResolution2.Items25"), resources.GetString("cmbResolution2.Items26"), resources.GetString("cmbResolution2.Items27"), resources.GetString("cmbResolution2.Items28"), resources.GetString("cmbResolution2.Items29"), resources.GetString("cmbResolution2.Items30")})
        Me.cmbResolution2.Name = "cmbResolution2"
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Name = "Label26"
        Me.cmbMonitorAspect2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMonitorAspect2, "cmbMonitorAspect2")
        Me.cmbMonitorAspect2.FormattingEnabled = True
        Me.cmbMonitorAspect2.Items.AddRange(New Object() {resources.GetString("cmbMonitorAspect2.Items"), resources.GetString("cmbMonitorAspect2.Items1"), resources.GetString("cmbMonitorAspect2.Items2"), resources.GetString("cmbMonitorAspect2.Items3"), resources.GetString("cmbMonitorAspect2.Items4"), resources.GetString("cmbMonitorAspect2.Items5")})
        Me.cmbMonitorAspect2.Name = "cmbMonitorAspect2"
        resources.ApplyResources(Me.lblResolution2, "lblResolution2")
        Me.lblResolution2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResolution2.Name = "lblResolution2"
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Name = "Label29"
        Me.GroupBox13.Controls.Add(Me.btnBackColor2)
        Me.GroupBox13.Controls.Add(Me.picBackColor2)
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        resources.ApplyResources(Me.btnBackColor2, "btnBackColor2")
        Me.btnBackColor2.Name = "btnBackColor2"
        Me.btnBackColor2.UseVisualStyleBackColor = True
        Me.picBackColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picBackColor2, "picBackColor2")
        Me.picBackColor2.Name = "picBackColor2"
        Me.picBackColor2.TabStop = False
        Me.TabTimingOut3.Controls.Add(Me.GroupBox15)
        Me.TabTimingOut3.Controls.Add(Me.GroupBox24)
        Me.TabTimingOut3.Controls.Add(Me.Label43)
        Me.TabTimingOut3.Controls.Add(Me.cmbResolution3)
        Me.TabTimingOut3.Controls.Add(Me.Label44)
        Me.TabTimingOut3.Controls.Add(Me.cmbMonitorAspect3)
        Me.TabTimingOut3.Controls.Add(Me.lblResolution3)
        Me.TabTimingOut3.Controls.Add(Me.Label46)
        Me.TabTimingOut3.Controls.Add(Me.GroupBox28)
        resources.ApplyResources(Me.TabTimingOut3, "TabTimingOut3")
        Me.TabTimingOut3.Name = "TabTimingOut3"
        Me.TabTimingOut3.UseVisualStyleBackColor = True
        Me.GroupBox15.Controls.Add(Me.cmbScroll3)
        Me.GroupBox15.Controls.Add(Me.Label30)
        Me.GroupBox15.Controls.Add(Me.cmbTestPattern3)
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        Me.cmbScroll3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbScroll3, "cmbScroll3")
        Me.cmbScroll3.FormattingEnabled = True
        Me.cmbScroll3.Items.AddRange(New Object() {resources.GetString("cmbScroll3.Items"), resources.GetString("cmbScroll3.Items1"), resources.GetString("cmbScroll3.Items2"), resources.GetString("cmbScroll3.Items3"), resources.GetString("cmbScroll3.Items4"), resources.GetString("cmbScroll3.Items5"), resources.GetString("cmbScroll3.Items6"), resources.GetString("cmbScroll3.Items7"), resources.GetString("cmbScroll3.Items8"), resources.GetString("cmbScroll3.Items9"), resources.GetString("cmbScroll3.Items10")})
        Me.cmbScroll3.Name = "cmbScroll3"
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        Me.cmbTestPattern3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbTestPattern3, "cmbTestPattern3")
        Me.cmbTestPattern3.FormattingEnabled = True
        Me.cmbTestPattern3.Items.AddRange(New Object() {resources.GetString("cmbTestPattern3.Items"), resources.GetString("cmbTestPattern3.Items1"), resources.GetString("cmbTestPattern3.Items2"), resources.GetString("cmbTestPattern3.Items3"), resources.GetString("cmbTestPattern3.Items4"), resources.GetString("cmbTestPattern3.Items5"), resources.GetString("cmbTestPattern3.Items6"), resources.GetString("cmbTestPattern3.Items7"), resources.GetString("cmbTestPattern3.Items8"), resources.GetString("cmbTestPattern3.Items9"), resources.GetString("cmbTestPattern3.Items10"), resources.GetString("cmbTestPattern3.Items11"), resources.GetString("cmbTestPattern3.Items12"), resources.GetString("cmbTestPattern3.Items13"), resources.GetString("cmbTestPattern3.Items14"), resources.GetString("cmbTestPattern3.Items15"), resources.GetString("cmbTestPattern3.Items16"), resources.GetString("cmbTestPattern3.Items17")})
        Me.cmbTestPattern3.Name = "cmbTestPattern3"
        Me.GroupBox24.Controls.Add(Me.btnAuto3)
        Me.GroupBox24.Controls.Add(Me.GroupBox25)
        Me.GroupBox24.Controls.Add(Me.GroupBox26)
        Me.GroupBox24.Controls.Add(Me.GroupBox27)
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        resources.ApplyResources(Me.btnAuto3, "btnAuto3")
        Me.btnAuto3.Name = "btnAuto3"
        Me.btnAuto3.TabStop = False
        Me.btnAuto3.UseVisualStyleBackColor = True
        Me.GroupBox25.Controls.Add(Me.NumMaskTop3)
        Me.GroupBox25.Controls.Add(Me.Label31)
        Me.GroupBox25.Controls.Add(Me.NumMaskBottom3)
        Me.GroupBox25.Controls.Add(Me.Label36)
        Me.GroupBox25.Controls.Add(Me.NumMaskLeft3)
        Me.GroupBox25.Controls.Add(Me.NumMaskRight3)
        Me.GroupBox25.Controls.Add(Me.Label37)
        Me.GroupBox25.Controls.Add(Me.Label38)
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        resources.ApplyResources(Me.NumMaskTop3, "NumMaskTop3")
        Me.NumMaskTop3.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskTop3.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskTop3.Name = "NumMaskTop3"
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        resources.ApplyResources(Me.NumMaskBottom3, "NumMaskBottom3")
        Me.NumMaskBottom3.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskBottom3.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskBottom3.Name = "NumMaskBottom3"
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        resources.ApplyResources(Me.NumMaskLeft3, "NumMaskLeft3")
        Me.NumMaskLeft3.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskLeft3.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskLeft3.Name = "NumMaskLeft3"
        resources.ApplyResources(Me.NumMaskRight3, "NumMaskRight3")
        Me.NumMaskRight3.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskRight3.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskRight3.Name = "NumMaskRight3"
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        Me.GroupBox26.Controls.Add(Me.NumPosH3)
        Me.GroupBox26.Controls.Add(Me.Label39)
        Me.GroupBox26.Controls.Add(Me.NumPosV3)
        Me.GroupBox26.Controls.Add(Me.Label40)
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        resources.ApplyResources(Me.NumPosH3, "NumPosH3")
        Me.NumPosH3.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosH3.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosH3.Name = "NumPosH3"
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        resources.ApplyResources(Me.NumPosV3, "NumPosV3")
        Me.NumPosV3.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosV3.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosV3.Name = "NumPosV3"
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        Me.GroupBox27.Controls.Add(Me.NumSizeV3)
        Me.GroupBox27.Controls.Add(Me.NumSizeH3)
        Me.GroupBox27.Controls.Add(Me.Label41)
        Me.GroupBox27.Controls.Add(Me.Label42)
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        resources.ApplyResources(Me.NumSizeV3, "NumSizeV3")
        Me.NumSizeV3.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeV3.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeV3.Name = "NumSizeV3"
        resources.ApplyResources(Me.NumSizeH3, "NumSizeH3")
        Me.NumSizeH3.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeH3.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeH3.Name = "NumSizeH3"
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Name = "Label43"
        Me.cmbResolution3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbResolution3, "cmbResolution3")
        Me.cmbResolution3.FormattingEnabled = True
        Me.cmbResolution3.Items.AddRange(New Object() {resources.GetString("cmbResolution3.Items"), resources.GetString("cmbResolution3.Items1"), resources.GetString("cmbResolution3.Items2"), resources.GetString("cmbResolution3.Items3"), resources.GetString("cmbResolution3.Items4"), resources.GetString("cmbResolution3.Items5"), resources.GetString("cmbResolution3.Items6"), resources.GetString("cmbResolution3.Items7"), resources.GetString("cmbResolution3.Items8"), resources.GetString("cmbResolution3.Items9"), resources.GetString("cmbResolution3.Items10"), resources.GetString("cmbResolution3.Items11"), resources.GetString("cmbResolution3.Items12"), resources.GetString("cmbResolution3.Items13"), resources.GetString("cmbResolution3.Items14"), resources.GetString("cmbResolution3.Items15"), resources.GetString("cmbResolution3.Items16"), resources.GetString("cmbResolution3.Items17"), resources.GetString("cmbResolution3.Items18"), resources.GetString("cmbResolution3.Items19"), resources.GetString("cmbResolution3.Items20"), resources.GetString("cmbResolution3.Items21"), resources.GetString("cmbResolution3.Items22"), resources.GetString("cmbResolution3.Items23"), resources.GetString("cmbResolution3.Items24"), resources.GetString("cmbResolution3.Items25"), resources.GetString("cmbResolution3.Items26"), resources.GetString("cmbResolution3.Items27"), resources.GetString("cmbResolution3.Items28"), resources.GetString("cmbResolution3.Items29"), resources.GetString("cmbResolution3.Items30")})
        Me.cmbResolution3.Name = "cmbResolution3"
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Name = "Label44"
        Me.cmbMonitorAspect3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMonitorAspect3, "cmbMonitorAspect3")
        Me.cmbMonitorAspect3.FormattingEnabled = True
        Me.cmbMonitorAspect3.Items.AddRange(New Object() {resources.GetString("cmbMonitorAspect3.Items"), resources.GetString("cmbMonitorAspect3.Items1"), resources.GetString("cmbMonitorAspect3.Items2"), resources.GetString("cmbMonitorAspect3.Items3"), resources.GetString("cmbMonitorAspect3.Items4"), resources.GetString("cmbMonitorAspect3.Items5")})
        Me.cmbMonitorAspect3.Name = "cmbMonitorAspect3"
        resources.ApplyResources(Me.lblResolution3, "lblResolution3")
        Me.lblResolution3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResolution3.Name = "lblResolution3"
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Name = "Label46"
        Me.GroupBox28.Controls.Add(Me.btnBackColor3)
        Me.GroupBox28.Controls.Add(Me.picBackColor3)
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        resources.ApplyResources(Me.btnBackColor3, "btnBackColor3")
        Me.btnBackColor3.Name = "btnBackColor3"
        Me.btnBackColor3.TabStop = False
        Me.btnBackColor3.UseVisualStyleBackColor = True
        Me.picBackColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picBackColor3, "picBackColor3")
        Me.picBackColor3.Name = "picBackColor3"
        Me.picBackColor3.TabStop = False
        Me.TabTimingOut4.Controls.Add(Me.GroupBox29)
        Me.TabTimingOut4.Controls.Add(Me.GroupBox32)
        Me.TabTimingOut4.Controls.Add(Me.Label115)
        Me.TabTimingOut4.Controls.Add(Me.cmbResolution4)
        Me.TabTimingOut4.Controls.Add(Me.Label116)
        Me.TabTimingOut4.Controls.Add(Me.cmbMonitorAspect4)
        Me.TabTimingOut4.Controls.Add(Me.lblResolution4)
        Me.TabTimingOut4.Controls.Add(Me.Label118)
        Me.TabTimingOut4.Controls.Add(Me.GroupBox40)
        resources.ApplyResources(Me.TabTimingOut4, "TabTimingOut4")
        Me.TabTimingOut4.Name = "TabTimingOut4"
        Me.TabTimingOut4.UseVisualStyleBackColor = True
        Me.GroupBox29.Controls.Add(Me.cmbScroll4)
        Me.GroupBox29.Controls.Add(Me.Label47)
        Me.GroupBox29.Controls.Add(Me.cmbTestPattern4)
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        Me.cmbScroll4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbScroll4, "cmbScroll4")
        Me.cmbScroll4.FormattingEnabled = True
        Me.cmbScroll4.Items.AddRange(New Object() {resources.GetString("cmbScroll4.Items"), resources.GetString("cmbScroll4.Items1"), resources.GetString("cmbScroll4.Items2"), resources.GetString("cmbScroll4.Items3"), resources.GetString("cmbScroll4.Items4"), resources.GetString("cmbScroll4.Items5"), resources.GetString("cmbScroll4.Items6"), resources.GetString("cmbScroll4.Items7"), resources.GetString("cmbScroll4.Items8"), resources.GetString("cmbScroll4.Items9"), resources.GetString("cmbScroll4.Items10")})
        Me.cmbScroll4.Name = "cmbScroll4"
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        Me.cmbTestPattern4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbTestPattern4, "cmbTestPattern4")
        Me.cmbTestPattern4.FormattingEnabled = True
        Me.cmbTestPattern4.Items.AddRange(New Object() {resources.GetString("cmbTestPattern4.Items"), resources.GetString("cmbTestPattern4.Items1"), resources.GetString("cmbTestPattern4.Items2"), resources.GetString("cmbTestPattern4.Items3"), resources.GetString("cmbTestPattern4.Items4"), resources.GetString("cmbTestPattern4.Items5"), resources.GetString("cmbTestPattern4.Items6"), resources.GetString("cmbTestPattern4.Items7"), resources.GetString("cmbTestPattern4.Items8"), resources.GetString("cmbTestPattern4.Items9"), resources.GetString("cmbTestPattern4.Items10"), resources.GetString("cmbTestPattern4.Items11"), resources.GetString("cmbTestPattern4.Items12"), resources.GetString("cmbTestPattern4.Items13"), resources.GetString("cmbTestPattern4.Items14"), resources.GetString("cmbTestPattern4.Items15"), resources.GetString("cmbTestPattern4.Items16"), resources.GetString("cmbTestPattern4.Items17")})
        Me.cmbTestPattern4.Name = "cmbTestPattern4"
        Me.GroupBox32.Controls.Add(Me.btnAuto4)
        Me.GroupBox32.Controls.Add(Me.GroupBox33)
        Me.GroupBox32.Controls.Add(Me.GroupBox34)
        Me.GroupBox32.Controls.Add(Me.GroupBox39)
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        resources.ApplyResources(Me.btnAuto4, "btnAuto4")
        Me.btnAuto4.Name = "btnAuto4"
        Me.btnAuto4.UseVisualStyleBackColor = True
        Me.GroupBox33.Controls.Add(Me.NumMaskTop4)
        Me.GroupBox33.Controls.Add(Me.Label48)
        Me.GroupBox33.Controls.Add(Me.NumMaskBottom4)
        Me.GroupBox33.Controls.Add(Me.Label50)
        Me.GroupBox33.Controls.Add(Me.NumMaskLeft4)
        Me.GroupBox33.Controls.Add(Me.NumMaskRight4)
        Me.GroupBox33.Controls.Add(Me.Label104)
        Me.GroupBox33.Controls.Add(Me.Label105)
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.TabStop = False
        resources.ApplyResources(Me.NumMaskTop4, "NumMaskTop4")
        Me.NumMaskTop4.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskTop4.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskTop4.Name = "NumMaskTop4"
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        resources.ApplyResources(Me.NumMaskBottom4, "NumMaskBottom4")
        Me.NumMaskBottom4.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskBottom4.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskBottom4.Name = "NumMaskBottom4"
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        resources.ApplyResources(Me.NumMaskLeft4, "NumMaskLeft4")
        Me.NumMaskLeft4.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskLeft4.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskLeft4.Name = "NumMaskLeft4"
        resources.ApplyResources(Me.NumMaskRight4, "NumMaskRight4")
        Me.NumMaskRight4.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskRight4.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskRight4.Name = "NumMaskRight4"
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.Name = "Label104"
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.Name = "Label105"
        Me.GroupBox34.Controls.Add(Me.NumPosH4)
        Me.GroupBox34.Controls.Add(Me.Label106)
        Me.GroupBox34.Controls.Add(Me.NumPosV4)
        Me.GroupBox34.Controls.Add(Me.Label107)
        resources.ApplyResources(Me.GroupBox34, "GroupBox34")
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.TabStop = False
        resources.ApplyResources(Me.NumPosH4, "NumPosH4")
        Me.NumPosH4.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosH4.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosH4.Name = "NumPosH4"
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Name = "Label106"
        resources.ApplyResources(Me.NumPosV4, "NumPosV4")
        Me.NumPosV4.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosV4.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosV4.Name = "NumPosV4"
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.Name = "Label107"
        Me.GroupBox39.Controls.Add(Me.NumSizeV4)
        Me.GroupBox39.Controls.Add(Me.NumSizeH4)
        Me.GroupBox39.Controls.Add(Me.Label113)
        Me.GroupBox39.Controls.Add(Me.Label114)
        resources.ApplyResources(Me.GroupBox39, "GroupBox39")
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.TabStop = False
        resources.ApplyResources(Me.NumSizeV4, "NumSizeV4")
        Me.NumSizeV4.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeV4.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeV4.Name = "NumSizeV4"
        resources.ApplyResources(Me.NumSizeH4, "NumSizeH4")
        Me.NumSizeH4.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeH4.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeH4.Name = "NumSizeH4"
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Name = "Label113"
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.Name = "Label114"
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label115.Name = "Label115"
        Me.cmbResolution4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbResolution4, "cmbResolution4")
        Me.cmbResolution4.FormattingEnabled = True
        Me.cmbResolution4.Items.AddRange(New Object() {resources.GetString("cmbResolution4.Items"), resources.GetString("cmbResolution4.Items1"), resources.GetString("cmbResolution4.Items2"), resources.GetString("cmbResolution4.Items3"), resources.GetString("cmbResolution4.Items4"), resources.GetString("cmbResolution4.Items5"), resources.GetString("cmbResolution4.Items6"), resources.GetString("cmbResolution4.Items7"), resources.GetString("cmbResolution4.Items8"), resources.GetString("cmbResolution4.Items9"), resources.GetString("cmbResolution4.Items10"), resources.GetString("cmbResolution4.Items11"), resources.GetString("cmbResolution4.Items12"), resources.GetString("cmbResolution4.Items13"), resources.GetString("cmbResolution4.Items14"), resources.GetString("cmbResolution4.Items15"), resources.GetString("cmbResolution4.Items16"), resources.GetString("cmbResolution4.Items17"), resources.GetString("cmbResolution4.Items18"), resources.GetString("cmbResolution4.Items19"), resources.GetString("cmbResolution4.Items20"), resources.GetString("cmbResolution4.Items21"), resources.GetString("cmbResolution4.Items22"), resources.GetString("cmbResolution4.Items23"), resources.GetString("cmbResolution4.Items24"), resources.GetString("cmbResolution4.Items25"), resources.GetString("cmbResolution4.Items26"), resources.GetString("cmbResolution4.Items27"), resources.GetString("cmbResolution4.Items28"), resources.GetString("cmbResolution4.Items29"), resources.GetString("cmbResolution4.Items30")})
        Me.cmbResolution4.Name = "cmbResolution4"
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label116.Name = "Label116"
        Me.cmbMonitorAspect4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMonitorAspect4, "cmbMonitorAspect4")
        Me.cmbMonitorAspect4.FormattingEnabled = True
        Me.cmbMonitorAspect4.Items.AddRange(New Object() {resources.GetString("cmbMonitorAspect4.Items"), resources.GetString("cmbMonitorAspect4.Items1"), resources.GetString("cmbMonitorAspect4.Items2"), resources.GetString("cmbMonitorAspect4.Items3"), resources.GetString("cmbMonitorAspect4.Items4"), resources.GetString("cmbMonitorAspect4.Items5")})
        Me.cmbMonitorAspect4.Name = "cmbMonitorAspect4"
        resources.ApplyResources(Me.lblResolution4, "lblResolution4")
        Me.lblResolution4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResolution4.Name = "lblResolution4"
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label118.Name = "Label118"
        Me.GroupBox40.Controls.Add(Me.btnBackColor4)
        Me.GroupBox40.Controls.Add(Me.picBackColor4)
        resources.ApplyResources(Me.GroupBox40, "GroupBox40")
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.TabStop = False
        resources.ApplyResources(Me.btnBackColor4, "btnBackColor4")
        Me.btnBackColor4.Name = "btnBackColor4"
        Me.btnBackColor4.UseVisualStyleBackColor = True
        Me.picBackColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picBackColor4, "picBackColor4")
        Me.picBackColor4.Name = "picBackColor4"
        Me.picBackColor4.TabStop = False
        Me.TabPage11.Controls.Add(Me.TabImageEffect)
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        Me.TabImageEffect.Controls.Add(Me.TabEffectOut1)
        Me.TabImageEffect.Controls.Add(Me.TabEffectOut2)
        Me.TabImageEffect.Controls.Add(Me.TabEffectOut3)
        Me.TabImageEffect.Controls.Add(Me.TabEffectOut4)
        resources.ApplyResources(Me.TabImageEffect, "TabImageEffect")
        Me.TabImageEffect.Name = "TabImageEffect"
        Me.TabImageEffect.SelectedIndex = 0
        Me.TabEffectOut1.Controls.Add(Me.btnEffect1)
        Me.TabEffectOut1.Controls.Add(Me.Label112)
        Me.TabEffectOut1.Controls.Add(Me.Label108)
        Me.TabEffectOut1.Controls.Add(Me.numBri1)
        Me.TabEffectOut1.Controls.Add(Me.numConG1)
        Me.TabEffectOut1.Controls.Add(Me.Label111)
        Me.TabEffectOut1.Controls.Add(Me.Label109)
        Me.TabEffectOut1.Controls.Add(Me.Label110)
        Me.TabEffectOut1.Controls.Add(Me.numConR1)
        Me.TabEffectOut1.Controls.Add(Me.numConB1)
        resources.ApplyResources(Me.TabEffectOut1, "TabEffectOut1")
        Me.TabEffectOut1.Name = "TabEffectOut1"
        Me.TabEffectOut1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.btnEffect1, "btnEffect1")
        Me.btnEffect1.Name = "btnEffect1"
        Me.btnEffect1.TabStop = False
        Me.btnEffect1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.Name = "Label112"
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Name = "Label108"
        resources.ApplyResources(Me.numBri1, "numBri1")
        Me.numBri1.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBri1.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBri1.Name = "numBri1"
        Me.numBri1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numConG1, "numConG1")
        Me.numConG1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConG1.Name = "numConG1"
        Me.numConG1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Name = "Label110"
        resources.ApplyResources(Me.numConR1, "numConR1")
        Me.numConR1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConR1.Name = "numConR1"
        Me.numConR1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numConB1, "numConB1")
        Me.numConB1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConB1.Name = "numConB1"
        Me.numConB1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TabEffectOut2.Controls.Add(Me.btnEffect2)
        Me.TabEffectOut2.Controls.Add(Me.Label233)
        Me.TabEffectOut2.Controls.Add(Me.Label234)
        Me.TabEffectOut2.Controls.Add(Me.numBri2)
        Me.TabEffectOut2.Controls.Add(Me.numConG2)
        Me.TabEffectOut2.Controls.Add(Me.Label235)
        Me.TabEffectOut2.Controls.Add(Me.Label236)
        Me.TabEffectOut2.Controls.Add(Me.Label237)
        Me.TabEffectOut2.Controls.Add(Me.numConR2)
        Me.TabEffectOut2.Controls.Add(Me.numConB2)
        resources.ApplyResources(Me.TabEffectOut2, "TabEffectOut2")
        Me.TabEffectOut2.Name = "TabEffectOut2"
        Me.TabEffectOut2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.btnEffect2, "btnEffect2")
        Me.btnEffect2.Name = "btnEffect2"
        Me.btnEffect2.TabStop = False
        Me.btnEffect2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label233, "Label233")
        Me.Label233.Name = "Label233"
        resources.ApplyResources(Me.Label234, "Label234")
        Me.Label234.Name = "Label234"
        resources.ApplyResources(Me.numBri2, "numBri2")
        Me.numBri2.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBri2.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBri2.Name = "numBri2"
        Me.numBri2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numConG2, "numConG2")
        Me.numConG2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConG2.Name = "numConG2"
        Me.numConG2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.Label235, "Label235")
        Me.Label235.Name = "Label235"
        resources.ApplyResources(Me.Label236, "Label236")
        Me.Label236.Name = "Label236"
        resources.ApplyResources(Me.Label237, "Label237")
        Me.Label237.Name = "Label237"
        resources.ApplyResources(Me.numConR2, "numConR2")
        Me.numConR2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConR2.Name = "numConR2"
        Me.numConR2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numConB2, "numConB2")
        Me.numConB2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConB2.Name = "numConB2"
        Me.numConB2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TabEffectOut3.Controls.Add(Me.btnEffect3)
        Me.TabEffectOut3.Controls.Add(Me.Label238)
        Me.TabEffectOut3.Controls.Add(Me.Label239)
        Me.TabEffectOut3.Controls.Add(Me.numBri3)
        Me.TabEffectOut3.Controls.Add(Me.numConG3)
        Me.TabEffectOut3.Controls.Add(Me.Label240)
        Me.TabEffectOut3.Controls.Add(Me.Label241)
        Me.TabEffectOut3.Controls.Add(Me.Label242)
        Me.TabEffectOut3.Controls.Add(Me.numConR3)
        Me.TabEffectOut3.Controls.Add(Me.numConB3)
        resources.ApplyResources(Me.TabEffectOut3, "TabEffectOut3")
        Me.TabEffectOut3.Name = "TabEffectOut3"
        Me.TabEffectOut3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.btnEffect3, "btnEffect3")
        Me.btnEffect3.Name = "btnEffect3"
        Me.btnEffect3.TabStop = False
        Me.btnEffect3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label238, "Label238")
        Me.Label238.Name = "Label238"
        resources.ApplyResources(Me.Label239, "Label239")
        Me.Label239.Name = "Label239"
        resources.ApplyResources(Me.numBri3, "numBri3")
        Me.numBri3.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBri3.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBri3.Name = "numBri3"
        Me.numBri3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numConG3, "numConG3")
        Me.numConG3.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConG3.Name = "numConG3"
        Me.numConG3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.Label240, "Label240")
        Me.Label240.Name = "Label240"
        resources.ApplyResources(Me.Label241, "Label241")
        Me.Label241.Name = "Label241"
        resources.ApplyResources(Me.Label242, "Label242")
        Me.Label242.Name = "Label242"
        resources.ApplyResources(Me.numConR3, "numConR3")
        Me.numConR3.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConR3.Name = "numConR3"
        Me.numConR3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numConB3, "numConB3")
        Me.numConB3.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConB3.Name = "numConB3"
        Me.numConB3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TabEffectOut4.Controls.Add(Me.btnEffect4)
        Me.TabEffectOut4.Controls.Add(Me.Label243)
        Me.TabEffectOut4.Controls.Add(Me.Label244)
        Me.TabEffectOut4.Controls.Add(Me.numBri4)
        Me.TabEffectOut4.Controls.Add(Me.numConG4)
        Me.TabEffectOut4.Controls.Add(Me.Label245)
        Me.TabEffectOut4.Controls.Add(Me.Label246)
        Me.TabEffectOut4.Controls.Add(Me.Label247)
        Me.TabEffectOut4.Controls.Add(Me.numConR4)
        Me.TabEffectOut4.Controls.Add(Me.numConB4)
        resources.ApplyResources(Me.TabEffectOut4, "TabEffectOut4")
        Me.TabEffectOut4.Name = "TabEffectOut4"
        Me.TabEffectOut4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.btnEffect4, "btnEffect4")
        Me.btnEffect4.Name = "btnEffect4"
        Me.btnEffect4.TabStop = False
        Me.btnEffect4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label243, "Label243")
        Me.Label243.Name = "Label243"
        resources.ApplyResources(Me.Label244, "Label244")
        Me.Label244.Name = "Label244"
        resources.ApplyResources(Me.numBri4, "numBri4")
        Me.numBri4.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBri4.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBri4.Name = "numBri4"
        Me.numBri4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numConG4, "numConG4")
        Me.numConG4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConG4.Name = "numConG4"
        Me.numConG4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.Label245, "Label245")
        Me.Label245.Name = "Label245"
        resources.ApplyResources(Me.Label246, "Label246")
        Me.Label246.Name = "Label246"
        resources.ApplyResources(Me.Label247, "Label247")
        Me.Label247.Name = "Label247"
        resources.ApplyResources(Me.numConR4, "numConR4")
        Me.numConR4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConR4.Name = "numConR4"
        Me.numConR4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numConB4, "numConB4")
        Me.numConB4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConB4.Name = "numConB4"
        Me.numConB4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TabPage14.Controls.Add(Me.cmbFrameLock)
        Me.TabPage14.Controls.Add(Me.lblFrameLock)
        Me.TabPage14.Controls.Add(Me.TabOutputSetting)
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        Me.cmbFrameLock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFrameLock, "cmbFrameLock")
        Me.cmbFrameLock.FormattingEnabled = True
        Me.cmbFrameLock.Items.AddRange(New Object() {resources.GetString("cmbFrameLock.Items"), resources.GetString("cmbFrameLock.Items1")})
        Me.cmbFrameLock.Name = "cmbFrameLock"
        Me.cmbFrameLock.TabStop = False
    End Sub

#End Region

End Class
End Namespace
