Namespace TordaFen
Partial Class frmVideoOutput
	Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoOutput))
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
        Me.Label115.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Name = "Label115"
        Me.cmbResolution4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResolution4.FormattingEnabled = True
        Me.cmbResolution4.Items.AddRange(New Object() {resources.GetString("cmbResolution4.Items"), resources.GetString("cmbResolution4.Items1"), resources.GetString("cmbResolution4.Items2"), resources.GetString("cmbResolution4.Items3"), resources.GetString("cmbResolution4.Items4"), resources.GetString("cmbResolution4.Items5"), resources.GetString("cmbResolution4.Items6"), resources.GetString("cmbResolution4.Items7"), resources.GetString("cmbResolution4.Items8"), resources.GetString("cmbResolution4.Items9"), resources.GetString("cmbResolution4.Items10"), resources.GetString("cmbResolution4.Items11"), resources.GetString("cmbResolution4.Items12"), resources.GetString("cmbResolution4.Items13"), resources.GetString("cmbResolution4.Items14"), resources.GetString("cmbResolution4.Items15"), resources.GetString("cmbResolution4.Items16"), resources.GetString("cmbResolution4.Items17"), resources.GetString("cmbResolution4.Items18"), resources.GetString("cmbResolution4.Items19"), resources.GetString("cmbResolution4.Items20"), resources.GetString("cmbResolution4.Items21"), resources.GetString("cmbResolution4.Items22"), resources.GetString("cmbResolution4.Items23"), resources.GetString("cmbResolution4.Items24"), resources.GetString("cmbResolution4.Items25"), resources.GetString("cmbResolution4.Items26"), resources.GetString("cmbResolution4.Items27"), resources.GetString("cmbResolution4.Items28"), resources.GetString("cmbResolution4.Items29"), resources.GetString("cmbResolution4.Items30")})
        resources.ApplyResources(Me.cmbResolution4, "cmbResolution4")
        Me.cmbResolution4.Name = "cmbResolution4"
        Me.Label116.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.Name = "Label116"
        Me.cmbMonitorAspect4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonitorAspect4.FormattingEnabled = True
        Me.cmbMonitorAspect4.Items.AddRange(New Object() {resources.GetString("cmbMonitorAspect4.Items"), resources.GetString("cmbMonitorAspect4.Items1"), resources.GetString("cmbMonitorAspect4.Items2"), resources.GetString("cmbMonitorAspect4.Items3"), resources.GetString("cmbMonitorAspect4.Items4"), resources.GetString("cmbMonitorAspect4.Items5")})
        resources.ApplyResources(Me.cmbMonitorAspect4, "cmbMonitorAspect4")
        Me.cmbMonitorAspect4.Name = "cmbMonitorAspect4"
        Me.lblResolution4.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblResolution4, "lblResolution4")
        Me.lblResolution4.Name = "lblResolution4"
        Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label118, "Label118")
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
        Me.TabEffectOut1.Controls.Add(Me.lblOutputGamma1)
        Me.TabEffectOut1.Controls.Add(Me.numOutputGamma1)
        Me.TabEffectOut1.Controls.Add(Me.Label1)
        Me.TabEffectOut1.Controls.Add(Me.Label3)
        Me.TabEffectOut1.Controls.Add(Me.Label4)
        Me.TabEffectOut1.Controls.Add(Me.Label5)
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
        resources.ApplyResources(Me.lblOutputGamma1, "lblOutputGamma1")
        Me.lblOutputGamma1.Name = "lblOutputGamma1"
        Me.numOutputGamma1.DecimalPlaces = 1
        Me.numOutputGamma1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.numOutputGamma1, "numOutputGamma1")
        Me.numOutputGamma1.Maximum = New Decimal(New Integer() {30, 0, 0, 65536})
        Me.numOutputGamma1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numOutputGamma1.Name = "numOutputGamma1"
        Me.numOutputGamma1.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        resources.ApplyResources(Me.btnEffect1, "btnEffect1")
        Me.btnEffect1.Name = "btnEffect1"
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
        Me.TabEffectOut2.Controls.Add(Me.lblOutputGamma2)
        Me.TabEffectOut2.Controls.Add(Me.numOutputGamma2)
        Me.TabEffectOut2.Controls.Add(Me.Label6)
        Me.TabEffectOut2.Controls.Add(Me.Label7)
        Me.TabEffectOut2.Controls.Add(Me.Label10)
        Me.TabEffectOut2.Controls.Add(Me.Label13)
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
        resources.ApplyResources(Me.lblOutputGamma2, "lblOutputGamma2")
        Me.lblOutputGamma2.Name = "lblOutputGamma2"
        Me.numOutputGamma2.DecimalPlaces = 1
        Me.numOutputGamma2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.numOutputGamma2, "numOutputGamma2")
        Me.numOutputGamma2.Maximum = New Decimal(New Integer() {30, 0, 0, 65536})
        Me.numOutputGamma2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numOutputGamma2.Name = "numOutputGamma2"
        Me.numOutputGamma2.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        resources.ApplyResources(Me.btnEffect2, "btnEffect2")
        Me.btnEffect2.Name = "btnEffect2"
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
        Me.TabEffectOut3.Controls.Add(Me.lblOutputGamma3)
        Me.TabEffectOut3.Controls.Add(Me.numOutputGamma3)
        Me.TabEffectOut3.Controls.Add(Me.Label19)
        Me.TabEffectOut3.Controls.Add(Me.Label248)
        Me.TabEffectOut3.Controls.Add(Me.Label249)
        Me.TabEffectOut3.Controls.Add(Me.Label250)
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
        resources.ApplyResources(Me.lblOutputGamma3, "lblOutputGamma3")
        Me.lblOutputGamma3.Name = "lblOutputGamma3"
        Me.numOutputGamma3.DecimalPlaces = 1
        Me.numOutputGamma3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.numOutputGamma3, "numOutputGamma3")
        Me.numOutputGamma3.Maximum = New Decimal(New Integer() {30, 0, 0, 65536})
        Me.numOutputGamma3.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numOutputGamma3.Name = "numOutputGamma3"
        Me.numOutputGamma3.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.Name = "Label248"
        resources.ApplyResources(Me.Label249, "Label249")
        Me.Label249.Name = "Label249"
        resources.ApplyResources(Me.Label250, "Label250")
        Me.Label250.Name = "Label250"
        resources.ApplyResources(Me.btnEffect3, "btnEffect3")
        Me.btnEffect3.Name = "btnEffect3"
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
        Me.TabEffectOut4.Controls.Add(Me.lblOutputGamma4)
        Me.TabEffectOut4.Controls.Add(Me.numOutputGamma4)
        Me.TabEffectOut4.Controls.Add(Me.Label252)
        Me.TabEffectOut4.Controls.Add(Me.Label253)
        Me.TabEffectOut4.Controls.Add(Me.Label256)
        Me.TabEffectOut4.Controls.Add(Me.Label258)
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
        resources.ApplyResources(Me.lblOutputGamma4, "lblOutputGamma4")
        Me.lblOutputGamma4.Name = "lblOutputGamma4"
        Me.numOutputGamma4.DecimalPlaces = 1
        Me.numOutputGamma4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.numOutputGamma4, "numOutputGamma4")
        Me.numOutputGamma4.Maximum = New Decimal(New Integer() {30, 0, 0, 65536})
        Me.numOutputGamma4.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numOutputGamma4.Name = "numOutputGamma4"
        Me.numOutputGamma4.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        resources.ApplyResources(Me.Label252, "Label252")
        Me.Label252.Name = "Label252"
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.Name = "Label253"
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.Name = "Label256"
        resources.ApplyResources(Me.Label258, "Label258")
        Me.Label258.Name = "Label258"
        resources.ApplyResources(Me.btnEffect4, "btnEffect4")
        Me.btnEffect4.Name = "btnEffect4"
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
        Me.cmbFrameLock.FormattingEnabled = True
        Me.cmbFrameLock.Items.AddRange(New Object() {resources.GetString("cmbFrameLock.Items"), resources.GetString("cmbFrameLock.Items1")})
        resources.ApplyResources(Me.cmbFrameLock, "cmbFrameLock")
        Me.cmbFrameLock.Name = "cmbFrameLock"
        resources.ApplyResources(Me.lblFrameLock, "lblFrameLock")
        Me.lblFrameLock.Name = "lblFrameLock"
        Me.TabOutputSetting.Controls.Add(Me.TabPage17)
        Me.TabOutputSetting.Controls.Add(Me.TabPage1)
        Me.TabOutputSetting.Controls.Add(Me.TabPage2)
        Me.TabOutputSetting.Controls.Add(Me.TabPage3)
        Me.TabOutputSetting.Controls.Add(Me.TabPage18)
        Me.TabOutputSetting.Controls.Add(Me.TabPage5)
        Me.TabOutputSetting.Controls.Add(Me.TabPage6)
        Me.TabOutputSetting.Controls.Add(Me.TabPage12)
        Me.TabOutputSetting.Controls.Add(Me.TabPage13)
        Me.TabOutputSetting.Controls.Add(Me.TabPage16)
        Me.TabOutputSetting.Controls.Add(Me.TabPage19)
        Me.TabOutputSetting.Controls.Add(Me.TabPage20)
        resources.ApplyResources(Me.TabOutputSetting, "TabOutputSetting")
        Me.TabOutputSetting.Name = "TabOutputSetting"
        Me.TabOutputSetting.SelectedIndex = 0
        Me.TabPage17.Controls.Add(Me.GroupBox93)
        Me.TabPage17.Controls.Add(Me.GroupBox92)
        Me.TabPage17.Controls.Add(Me.cmbOutputConnector1)
        Me.TabPage17.Controls.Add(Me.lblOutputConnector1)
        Me.TabPage17.Controls.Add(Me.btnHDCP1)
        Me.TabPage17.Controls.Add(Me.cmbEqualizer1)
        Me.TabPage17.Controls.Add(Me.lblEqualizer1)
        Me.TabPage17.Controls.Add(Me.cmbCECConnect1)
        Me.TabPage17.Controls.Add(Me.lblWipColor1)
        Me.TabPage17.Controls.Add(Me.lblCECConnect1)
        Me.TabPage17.Controls.Add(Me.GroupBox14)
        Me.TabPage17.Controls.Add(Me.lblOutputMode1)
        Me.TabPage17.Controls.Add(Me.grpHDCP1)
        Me.TabPage17.Controls.Add(Me.cmbHDCPOutputMode1)
        Me.TabPage17.Controls.Add(Me.lblHDCP1)
        Me.TabPage17.Controls.Add(Me.cmbOutputMode1)
        Me.TabPage17.Controls.Add(Me.lblHDCPOutputMode1)
        Me.TabPage17.Controls.Add(Me.lblDeepColorOutput1)
        Me.TabPage17.Controls.Add(Me.cmbDeepColorOutput1)
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        Me.GroupBox93.Controls.Add(Me.lblVideoOutput1)
        Me.GroupBox93.Controls.Add(Me.cmbVideoOutput1)
        Me.GroupBox93.Controls.Add(Me.cmbSyncOutput1)
        Me.GroupBox93.Controls.Add(Me.lblSyncOutput1)
        resources.ApplyResources(Me.GroupBox93, "GroupBox93")
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.TabStop = False
        Me.GroupBox92.Controls.Add(Me.cmbVideoSwitching1)
        Me.GroupBox92.Controls.Add(Me.lblVideoSwitching1)
        Me.GroupBox92.Controls.Add(Me.numSwitchingSpeed1)
        Me.GroupBox92.Controls.Add(Me.lblSwitchingSpeedx1)
        Me.GroupBox92.Controls.Add(Me.lblSwitchingSpeed1)
        resources.ApplyResources(Me.GroupBox92, "GroupBox92")
        Me.GroupBox92.Name = "GroupBox92"
        Me.GroupBox92.TabStop = False
        Me.cmbOutputConnector1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector1.FormattingEnabled = True
        Me.cmbOutputConnector1.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector1.Items"), resources.GetString("cmbOutputConnector1.Items1")})
        resources.ApplyResources(Me.cmbOutputConnector1, "cmbOutputConnector1")
        Me.cmbOutputConnector1.Name = "cmbOutputConnector1"
        resources.ApplyResources(Me.lblOutputConnector1, "lblOutputConnector1")
        Me.lblOutputConnector1.Name = "lblOutputConnector1"
        resources.ApplyResources(Me.btnHDCP1, "btnHDCP1")
        Me.btnHDCP1.Name = "btnHDCP1"
        Me.btnHDCP1.UseVisualStyleBackColor = True
        Me.TabPage1.Controls.Add(Me.GroupBox95)
        Me.TabPage1.Controls.Add(Me.GroupBox94)
        Me.TabPage1.Controls.Add(Me.cmbOutputConnector2)
        Me.TabPage1.Controls.Add(Me.lblOutputConnector2)
        Me.TabPage1.Controls.Add(Me.btnHDCP2)
        Me.TabPage1.Controls.Add(Me.cmbEqualizer2)
        Me.TabPage1.Controls.Add(Me.lblEqualizer2)
        Me.TabPage1.Controls.Add(Me.cmbCECConnect2)
        Me.TabPage1.Controls.Add(Me.lblWipColor2)
        Me.TabPage1.Controls.Add(Me.lblCECConnect2)
        Me.TabPage1.Controls.Add(Me.GroupBox73)
        Me.TabPage1.Controls.Add(Me.lblOutputMode2)
        Me.TabPage1.Controls.Add(Me.GroupBox74)
        Me.TabPage1.Controls.Add(Me.cmbHDCPOutputMode2)
        Me.TabPage1.Controls.Add(Me.lblHDCP2)
        Me.TabPage1.Controls.Add(Me.cmbOutputMode2)
        Me.TabPage1.Controls.Add(Me.lblHDCPOutputMode2)
        Me.TabPage1.Controls.Add(Me.lblDeepColorOutput2)
        Me.TabPage1.Controls.Add(Me.cmbDeepColorOutput2)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.GroupBox95.Controls.Add(Me.lblVideoOutput2)
        Me.GroupBox95.Controls.Add(Me.cmbVideoOutput2)
        Me.GroupBox95.Controls.Add(Me.cmbSyncOutput2)
        Me.GroupBox95.Controls.Add(Me.lblSyncOutput2)
        resources.ApplyResources(Me.GroupBox95, "GroupBox95")
        Me.GroupBox95.Name = "GroupBox95"
        Me.GroupBox95.TabStop = False
        resources.ApplyResources(Me.lblVideoOutput2, "lblVideoOutput2")
        Me.lblVideoOutput2.Name = "lblVideoOutput2"
        Me.cmbVideoOutput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoOutput2.FormattingEnabled = True
        Me.cmbVideoOutput2.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput2.Items"), resources.GetString("cmbVideoOutput2.Items1"), resources.GetString("cmbVideoOutput2.Items2")})
        resources.ApplyResources(Me.cmbVideoOutput2, "cmbVideoOutput2")
        Me.cmbVideoOutput2.Name = "cmbVideoOutput2"
        Me.cmbSyncOutput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOutput2.FormattingEnabled = True
        Me.cmbSyncOutput2.Items.AddRange(New Object() {resources.GetString("cmbSyncOutput2.Items"), resources.GetString("cmbSyncOutput2.Items1")})
        resources.ApplyResources(Me.cmbSyncOutput2, "cmbSyncOutput2")
        Me.cmbSyncOutput2.Name = "cmbSyncOutput2"
        resources.ApplyResources(Me.lblSyncOutput2, "lblSyncOutput2")
        Me.lblSyncOutput2.Name = "lblSyncOutput2"
        Me.GroupBox94.Controls.Add(Me.cmbVideoSwitching2)
        Me.GroupBox94.Controls.Add(Me.lblVideoSwitching2)
        Me.GroupBox94.Controls.Add(Me.numSwitchingSpeed2)
        Me.GroupBox94.Controls.Add(Me.lblSwitchingSpeed2)
        Me.GroupBox94.Controls.Add(Me.lblSwitchingSpeedx2)
        resources.ApplyResources(Me.GroupBox94, "GroupBox94")
        Me.GroupBox94.Name = "GroupBox94"
        Me.GroupBox94.TabStop = False
        Me.cmbVideoSwitching2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoSwitching2.FormattingEnabled = True
        resources.ApplyResources(Me.cmbVideoSwitching2, "cmbVideoSwitching2")
        Me.cmbVideoSwitching2.Name = "cmbVideoSwitching2"
        resources.ApplyResources(Me.lblVideoSwitching2, "lblVideoSwitching2")
        Me.lblVideoSwitching2.Name = "lblVideoSwitching2"
        Me.numSwitchingSpeed2.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.numSwitchingSpeed2, "numSwitchingSpeed2")
        Me.numSwitchingSpeed2.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numSwitchingSpeed2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numSwitchingSpeed2.Name = "numSwitchingSpeed2"
        Me.numSwitchingSpeed2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.lblSwitchingSpeed2, "lblSwitchingSpeed2")
        Me.lblSwitchingSpeed2.Name = "lblSwitchingSpeed2"
        Me.lblSwitchingSpeedx2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblSwitchingSpeedx2, "lblSwitchingSpeedx2")
        Me.lblSwitchingSpeedx2.Name = "lblSwitchingSpeedx2"
        Me.cmbOutputConnector2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector2.FormattingEnabled = True
        Me.cmbOutputConnector2.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector2.Items"), resources.GetString("cmbOutputConnector2.Items1")})
        resources.ApplyResources(Me.cmbOutputConnector2, "cmbOutputConnector2")
        Me.cmbOutputConnector2.Name = "cmbOutputConnector2"
        resources.ApplyResources(Me.lblOutputConnector2, "lblOutputConnector2")
        Me.lblOutputConnector2.Name = "lblOutputConnector2"
        resources.ApplyResources(Me.btnHDCP2, "btnHDCP2")
        Me.btnHDCP2.Name = "btnHDCP2"
        Me.btnHDCP2.UseVisualStyleBackColor = True
        Me.cmbEqualizer2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqualizer2.FormattingEnabled = True
        Me.cmbEqualizer2.Items.AddRange(New Object() {resources.GetString("cmbEqualizer2.Items"), resources.GetString("cmbEqualizer2.Items1"), resources.GetString("cmbEqualizer2.Items2"), resources.GetString("cmbEqualizer2.Items3")})
        resources.ApplyResources(Me.cmbEqualizer2, "cmbEqualizer2")
        Me.cmbEqualizer2.Name = "cmbEqualizer2"
        resources.ApplyResources(Me.lblEqualizer2, "lblEqualizer2")
        Me.lblEqualizer2.Name = "lblEqualizer2"
        Me.cmbCECConnect2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCECConnect2.FormattingEnabled = True
        Me.cmbCECConnect2.Items.AddRange(New Object() {resources.GetString("cmbCECConnect2.Items"), resources.GetString("cmbCECConnect2.Items1"), resources.GetString("cmbCECConnect2.Items2"), resources.GetString("cmbCECConnect2.Items3"), resources.GetString("cmbCECConnect2.Items4"), resources.GetString("cmbCECConnect2.Items5"), resources.GetString("cmbCECConnect2.Items6")})
        resources.ApplyResources(Me.cmbCECConnect2, "cmbCECConnect2")
        Me.cmbCECConnect2.Name = "cmbCECConnect2"
        Me.lblWipColor2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblWipColor2, "lblWipColor2")
        Me.lblWipColor2.Name = "lblWipColor2"
        resources.ApplyResources(Me.lblCECConnect2, "lblCECConnect2")
        Me.lblCECConnect2.Name = "lblCECConnect2"
        Me.GroupBox73.Controls.Add(Me.btnWipColor2)
        Me.GroupBox73.Controls.Add(Me.picWipColor2)
        resources.ApplyResources(Me.GroupBox73, "GroupBox73")
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.TabStop = False
        resources.ApplyResources(Me.btnWipColor2, "btnWipColor2")
        Me.btnWipColor2.Name = "btnWipColor2"
        Me.btnWipColor2.UseVisualStyleBackColor = True
        Me.picWipColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picWipColor2, "picWipColor2")
        Me.picWipColor2.Name = "picWipColor2"
        Me.picWipColor2.TabStop = False
        resources.ApplyResources(Me.lblOutputMode2, "lblOutputMode2")
        Me.lblOutputMode2.Name = "lblOutputMode2"
        Me.GroupBox74.Controls.Add(Me.Label254)
        Me.GroupBox74.Controls.Add(Me.numHDCPRetryCount2)
        Me.GroupBox74.Controls.Add(Me.optRetryCount2)
        Me.GroupBox74.Controls.Add(Me.optRetryNone2)
        Me.GroupBox74.Controls.Add(Me.optRetryAlways2)
        resources.ApplyResources(Me.GroupBox74, "GroupBox74")
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.TabStop = False
        Me.Label254.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label254, "Label254")
        Me.Label254.Name = "Label254"
        resources.ApplyResources(Me.numHDCPRetryCount2, "numHDCPRetryCount2")
        Me.numHDCPRetryCount2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount2.Name = "numHDCPRetryCount2"
        Me.numHDCPRetryCount2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.optRetryCount2, "optRetryCount2")
        Me.optRetryCount2.Name = "optRetryCount2"
        Me.optRetryCount2.TabStop = True
        Me.optRetryCount2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.optRetryNone2, "optRetryNone2")
        Me.optRetryNone2.Name = "optRetryNone2"
        Me.optRetryNone2.TabStop = True
        Me.optRetryNone2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.optRetryAlways2, "optRetryAlways2")
        Me.optRetryAlways2.Name = "optRetryAlways2"
        Me.optRetryAlways2.TabStop = True
        Me.optRetryAlways2.UseVisualStyleBackColor = True
        Me.cmbHDCPOutputMode2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCPOutputMode2.FormattingEnabled = True
        Me.cmbHDCPOutputMode2.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode2.Items"), resources.GetString("cmbHDCPOutputMode2.Items1"), resources.GetString("cmbHDCPOutputMode2.Items2")})
        resources.ApplyResources(Me.cmbHDCPOutputMode2, "cmbHDCPOutputMode2")
        Me.cmbHDCPOutputMode2.Name = "cmbHDCPOutputMode2"
        Me.lblHDCP2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblHDCP2, "lblHDCP2")
        Me.lblHDCP2.Name = "lblHDCP2"
        Me.cmbOutputMode2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputMode2.FormattingEnabled = True
        Me.cmbOutputMode2.Items.AddRange(New Object() {resources.GetString("cmbOutputMode2.Items"), resources.GetString("cmbOutputMode2.Items1"), resources.GetString("cmbOutputMode2.Items2"), resources.GetString("cmbOutputMode2.Items3")})
        resources.ApplyResources(Me.cmbOutputMode2, "cmbOutputMode2")
        Me.cmbOutputMode2.Name = "cmbOutputMode2"
        Me.lblHDCPOutputMode2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblHDCPOutputMode2, "lblHDCPOutputMode2")
        Me.lblHDCPOutputMode2.Name = "lblHDCPOutputMode2"
        resources.ApplyResources(Me.lblDeepColorOutput2, "lblDeepColorOutput2")
        Me.lblDeepColorOutput2.Name = "lblDeepColorOutput2"
        Me.cmbDeepColorOutput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeepColorOutput2.FormattingEnabled = True
        Me.cmbDeepColorOutput2.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput2.Items"), resources.GetString("cmbDeepColorOutput2.Items1")})
        resources.ApplyResources(Me.cmbDeepColorOutput2, "cmbDeepColorOutput2")
        Me.cmbDeepColorOutput2.Name = "cmbDeepColorOutput2"
        Me.TabPage2.Controls.Add(Me.GroupBox97)
        Me.TabPage2.Controls.Add(Me.GroupBox96)
        Me.TabPage2.Controls.Add(Me.cmbOutputConnector3)
        Me.TabPage2.Controls.Add(Me.lblOutputConnector3)
        Me.TabPage2.Controls.Add(Me.btnHDCP3)
        Me.TabPage2.Controls.Add(Me.cmbEqualizer3)
        Me.TabPage2.Controls.Add(Me.lblEqualizer3)
        Me.TabPage2.Controls.Add(Me.cmbCECConnect3)
        Me.TabPage2.Controls.Add(Me.lblWipColor3)
        Me.TabPage2.Controls.Add(Me.lblCECConnect3)
        Me.TabPage2.Controls.Add(Me.GroupBox75)
        Me.TabPage2.Controls.Add(Me.lblOutputMode3)
        Me.TabPage2.Controls.Add(Me.GroupBox76)
        Me.TabPage2.Controls.Add(Me.cmbHDCPOutputMode3)
        Me.TabPage2.Controls.Add(Me.lblHDCP3)
        Me.TabPage2.Controls.Add(Me.cmbOutputMode3)
        Me.TabPage2.Controls.Add(Me.lblHDCPOutputMode3)
        Me.TabPage2.Controls.Add(Me.lblDeepColorOutput3)
        Me.TabPage2.Controls.Add(Me.cmbDeepColorOutput3)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.GroupBox97.Controls.Add(Me.lblVideoOutput3)
        Me.GroupBox97.Controls.Add(Me.cmbVideoOutput3)
        Me.GroupBox97.Controls.Add(Me.cmbSyncOutput3)
        Me.GroupBox97.Controls.Add(Me.lblSyncOutput3)
        resources.ApplyResources(Me.GroupBox97, "GroupBox97")
        Me.GroupBox97.Name = "GroupBox97"
        Me.GroupBox97.TabStop = False
        resources.ApplyResources(Me.lblVideoOutput3, "lblVideoOutput3")
        Me.lblVideoOutput3.Name = "lblVideoOutput3"
        Me.cmbVideoOutput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoOutput3.FormattingEnabled = True
        Me.cmbVideoOutput3.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput3.Items"), resources.GetString("cmbVideoOutput3.Items1"), resources.GetString("cmbVideoOutput3.Items2")})
        resources.ApplyResources(Me.cmbVideoOutput3, "cmbVideoOutput3")
        Me.cmbVideoOutput3.Name = "cmbVideoOutput3"
        Me.cmbSyncOutput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOutput3.FormattingEnabled = True
        Me.cmbSyncOutput3.Items.AddRange(New Object() {resources.GetString("cmbSyncOutput3.Items"), resources.GetString("cmbSyncOutput3.Items1")})
        resources.ApplyResources(Me.cmbSyncOutput3, "cmbSyncOutput3")
        Me.cmbSyncOutput3.Name = "cmbSyncOutput3"
        resources.ApplyResources(Me.lblSyncOutput3, "lblSyncOutput3")
        Me.lblSyncOutput3.Name = "lblSyncOutput3"
        Me.GroupBox96.Controls.Add(Me.lblSwitchingSpeedx3)
        Me.GroupBox96.Controls.Add(Me.cmbVideoSwitching3)
        Me.GroupBox96.Controls.Add(Me.lblVideoSwitching3)
        Me.GroupBox96.Controls.Add(Me.numSwitchingSpeed3)
        Me.GroupBox96.Controls.Add(Me.lblSwitchingSpeed3)
        resources.ApplyResources(Me.GroupBox96, "GroupBox96")
        Me.GroupBox96.Name = "GroupBox96"
        Me.GroupBox96.TabStop = False
        Me.lblSwitchingSpeedx3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblSwitchingSpeedx3, "lblSwitchingSpeedx3")
        Me.lblSwitchingSpeedx3.Name = "lblSwitchingSpeedx3"
        Me.cmbVideoSwitching3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoSwitching3.FormattingEnabled = True
        resources.ApplyResources(Me.cmbVideoSwitching3, "cmbVideoSwitching3")
        Me.cmbVideoSwitching3.Name = "cmbVideoSwitching3"
        resources.ApplyResources(Me.lblVideoSwitching3, "lblVideoSwitching3")
        Me.lblVideoSwitching3.Name = "lblVideoSwitching3"
        Me.numSwitchingSpeed3.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.numSwitchingSpeed3, "numSwitchingSpeed3")
        Me.numSwitchingSpeed3.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numSwitchingSpeed3.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numSwitchingSpeed3.Name = "numSwitchingSpeed3"
        Me.numSwitchingSpeed3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.lblSwitchingSpeed3, "lblSwitchingSpeed3")
        Me.lblSwitchingSpeed3.Name = "lblSwitchingSpeed3"
        Me.cmbOutputConnector3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector3.FormattingEnabled = True
        Me.cmbOutputConnector3.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector3.Items"), resources.GetString("cmbOutputConnector3.Items1")})
        resources.ApplyResources(Me.cmbOutputConnector3, "cmbOutputConnector3")
        Me.cmbOutputConnector3.Name = "cmbOutputConnector3"
        resources.ApplyResources(Me.lblOutputConnector3, "lblOutputConnector3")
        Me.lblOutputConnector3.Name = "lblOutputConnector3"
        resources.ApplyResources(Me.btnHDCP3, "btnHDCP3")
        Me.btnHDCP3.Name = "btnHDCP3"
        Me.btnHDCP3.UseVisualStyleBackColor = True
        Me.cmbEqualizer3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqualizer3.FormattingEnabled = True
        Me.cmbEqualizer3.Items.AddRange(New Object() {resources.GetString("cmbEqualizer3.Items"), resources.GetString("cmbEqualizer3.Items1"), resources.GetString("cmbEqualizer3.Items2"), resources.GetString("cmbEqualizer3.Items3")})
        resources.ApplyResources(Me.cmbEqualizer3, "cmbEqualizer3")
        Me.cmbEqualizer3.Name = "cmbEqualizer3"
        resources.ApplyResources(Me.lblEqualizer3, "lblEqualizer3")
        Me.lblEqualizer3.Name = "lblEqualizer3"
        Me.cmbCECConnect3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCECConnect3.FormattingEnabled = True
        Me.cmbCECConnect3.Items.AddRange(New Object() {resources.GetString("cmbCECConnect3.Items"), resources.GetString("cmbCECConnect3.Items1"), resources.GetString("cmbCECConnect3.Items2"), resources.GetString("cmbCECConnect3.Items3"), resources.GetString("cmbCECConnect3.Items4"), resources.GetString("cmbCECConnect3.Items5"), resources.GetString("cmbCECConnect3.Items6")})
        resources.ApplyResources(Me.cmbCECConnect3, "cmbCECConnect3")
        Me.cmbCECConnect3.Name = "cmbCECConnect3"
        Me.lblWipColor3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblWipColor3, "lblWipColor3")
        Me.lblWipColor3.Name = "lblWipColor3"
        resources.ApplyResources(Me.lblCECConnect3, "lblCECConnect3")
        Me.lblCECConnect3.Name = "lblCECConnect3"
        Me.GroupBox75.Controls.Add(Me.btnWipColor3)
        Me.GroupBox75.Controls.Add(Me.picWipColor3)
        resources.ApplyResources(Me.GroupBox75, "GroupBox75")
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.TabStop = False
        resources.ApplyResources(Me.btnWipColor3, "btnWipColor3")
        Me.btnWipColor3.Name = "btnWipColor3"
        Me.btnWipColor3.UseVisualStyleBackColor = True
        Me.picWipColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picWipColor3, "picWipColor3")
        Me.picWipColor3.Name = "picWipColor3"
        Me.picWipColor3.TabStop = False
        resources.ApplyResources(Me.lblOutputMode3, "lblOutputMode3")
        Me.lblOutputMode3.Name = "lblOutputMode3"
        Me.GroupBox76.Controls.Add(Me.Label267)
        Me.GroupBox76.Controls.Add(Me.numHDCPRetryCount3)
        Me.GroupBox76.Controls.Add(Me.optRetryCount3)
        Me.GroupBox76.Controls.Add(Me.optRetryNone3)
        Me.GroupBox76.Controls.Add(Me.optRetryAlways3)
        resources.ApplyResources(Me.GroupBox76, "GroupBox76")
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.TabStop = False
        Me.Label267.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.Name = "Label267"
        resources.ApplyResources(Me.numHDCPRetryCount3, "numHDCPRetryCount3")
        Me.numHDCPRetryCount3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHDCPRetryCount3.Name = "numHDCPRetryCount3"
        Me.numHDCPRetryCount3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.optRetryCount3, "optRetryCount3")
        Me.optRetryCount3.Name = "optRetryCount3"
        Me.optRetryCount3.TabStop = True
        Me.optRetryCount3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.optRetryNone3, "optRetryNone3")
        Me.optRetryNone3.Name = "optRetryNone3"
        Me.optRetryNone3.TabStop = True
        Me.optRetryNone3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.optRetryAlways3, "optRetryAlways3")
        Me.optRetryAlways3.Name = "optRetryAlways3"
        Me.optRetryAlways3.TabStop = True
        Me.optRetryAlways3.UseVisualStyleBackColor = True
        Me.cmbHDCPOutputMode3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCPOutputMode3.FormattingEnabled = True
        Me.cmbHDCPOutputMode3.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode3.Items"), resources.GetString("cmbHDCPOutputMode3.Items1"), resources.GetString("cmbHDCPOutputMode3.Items2")})
        resources.ApplyResources(Me.cmbHDCPOutputMode3, "cmbHDCPOutputMode3")
        Me.cmbHDCPOutputMode3.Name = "cmbHDCPOutputMode3"
        Me.lblHDCP3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblHDCP3, "lblHDCP3")
        Me.lblHDCP3.Name = "lblHDCP3"
        Me.cmbOutputMode3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputMode3.FormattingEnabled = True
        Me.cmbOutputMode3.Items.AddRange(New Object() {resources.GetString("cmbOutputMode3.Items"), resources.GetString("cmbOutputMode3.Items1"), resources.GetString("cmbOutputMode3.Items2"), resources.GetString("cmbOutputMode3.Items3")})
        resources.ApplyResources(Me.cmbOutputMode3, "cmbOutputMode3")
        Me.cmbOutputMode3.Name = "cmbOutputMode3"
        Me.lblHDCPOutputMode3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblHDCPOutputMode3, "lblHDCPOutputMode3")
        Me.lblHDCPOutputMode3.Name = "lblHDCPOutputMode3"
        resources.ApplyResources(Me.lblDeepColorOutput3, "lblDeepColorOutput3")
        Me.lblDeepColorOutput3.Name = "lblDeepColorOutput3"
        Me.cmbDeepColorOutput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeepColorOutput3.FormattingEnabled = True
        Me.cmbDeepColorOutput3.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput3.Items"), resources.GetString("cmbDeepColorOutput3.Items1")})
        resources.ApplyResources(Me.cmbDeepColorOutput3, "cmbDeepColorOutput3")
        Me.cmbDeepColorOutput3.Name = "cmbDeepColorOutput3"
        Me.TabPage3.Controls.Add(Me.GroupBox99)
        Me.TabPage3.Controls.Add(Me.GroupBox98)
        Me.TabPage3.Controls.Add(Me.cmbOutputConnector4)
        Me.TabPage3.Controls.Add(Me.lblOutputConnector4)
        Me.TabPage3.Controls.Add(Me.btnHDCP4)
        Me.TabPage3.Controls.Add(Me.cmbEqualizer4)
        Me.TabPage3.Controls.Add(Me.lblEqualizer4)
        Me.TabPage3.Controls.Add(Me.cmbCECConnect4)
        Me.TabPage3.Controls.Add(Me.lblWipColor4)
        Me.TabPage3.Controls.Add(Me.lblCECConnect4)
        Me.TabPage3.Controls.Add(Me.GroupBox77)
        Me.TabPage3.Controls.Add(Me.lblOutputMode4)
        Me.TabPage3.Controls.Add(Me.GroupBox78)
        Me.TabPage3.Controls.Add(Me.cmbHDCPOutputMode4)
        Me.TabPage3.Controls.Add(Me.lblHDCP4)
        Me.TabPage3.Controls.Add(Me.cmbOutputMode4)
        Me.TabPage3.Controls.Add(Me.lblHDCPOutputMode4)
        Me.TabPage3.Controls.Add(Me.lblDeepColorOutput4)
        Me.TabPage3.Controls.Add(Me.cmbDeepColorOutput4)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.GroupBox99.Controls.Add(Me.lblVideoOutput4)
        Me.GroupBox99.Controls.Add(Me.cmbVideoOutput4)
        Me.GroupBox99.Controls.Add(Me.cmbSyncOutput4)
        Me.GroupBox99.Controls.Add(Me.lblSyncOutput4)
        resources.ApplyResources(Me.GroupBox99, "GroupBox99")
        Me.GroupBox99.Name = "GroupBox99"
        Me.GroupBox99.TabStop = False
        resources.ApplyResources(Me.lblVideoOutput4, "lblVideoOutput4")
        Me.lblVideoOutput4.Name = "lblVideoOutput4"
        Me.cmbVideoOutput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoOutput4.FormattingEnabled = True
        Me.cmbVideoOutput4.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput4.Items"), resources.GetString("cmbVideoOutput4.Items1"), resources.GetString("cmbVideoOutput4.Items2")})
        resources.ApplyResources(Me.cmbVideoOutput4, "cmbVideoOutput4")
        Me.cmbVideoOutput4.Name = "cmbVideoOutput4"
        Me.cmbSyncOutput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOutput4.FormattingEnabled = True
        Me.cmbSyncOutput4.Items.AddRange(New Object() {resources.GetString("cmbSyncOutput4.Items"), resources.GetString("cmbSyncOutput4.Items1")})
        resources.ApplyResources(Me.cmbSyncOutput4, "cmbSyncOutput4")
        Me.cmbSyncOutput4.Name = "cmbSyncOutput4"
        resources.ApplyResources(Me.lblSyncOutput4, "lblSyncOutput4")
        Me.lblSyncOutput4.Name = "lblSyncOutput4"
        Me.GroupBox98.Controls.Add(Me.lblSwitchingSpeedx4)
        Me.GroupBox98.Controls.Add(Me.cmbVideoSwitching4)
        Me.GroupBox98.Controls.Add(Me.lblVideoSwitching4)
        Me.GroupBox98.Controls.Add(Me.numSwitchingSpeed4)
        Me.GroupBox98.Controls.Add(Me.lblSwitchingSpeed4)
        resources.ApplyResources(Me.GroupBox98, "GroupBox98")
        Me.GroupBox98.Name = "GroupBox98"
        Me.GroupBox98.TabStop = False
        Me.lblSwitchingSpeedx4.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblSwitchingSpeedx4, "lblSwitchingSpeedx4")
        Me.lblSwitchingSpeedx4.Name = "lblSwitchingSpeedx4"
        Me.cmbVideoSwitching4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoSwitching4.FormattingEnabled = True
        resources.ApplyResources(Me.cmbVideoSwitching4, "cmbVideoSwitching4")
        Me.cmbVideoSwitching4.Name = "cmbVideoSwitching4"
        resources.ApplyResources(Me.lblVideoSwitching4, "lblVideoSwitching4")
        Me.lblVideoSwitching4.Name = "lblVideoSwitching4"
        Me.numSwitchingSpeed4.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.numSwitchingSpeed4, "numSwitchingSpeed4")
        Me.numSwitchingSpeed4.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numSwitchingSpeed4.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numSwitchingSpeed4.Name = "numSwitchingSpeed4"
        Me.numSwitchingSpeed4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.lblSwitchingSpeed4, "lblSwitchingSpeed4")
        Me.lblSwitchingSpeed4.Name = "lblSwitchingSpeed4"
        Me.cmbOutputConnector4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector4.FormattingEnabled = True
        Me.cmbOutputConnector4.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector4.Items"), resources.GetString("cmbOutputConnector4.Items1")})
        resources.ApplyResources(Me.cmbOutputConnector4, "cmbOutputConnector4")
        Me.cmbOutputConnector4.Name = "cmbOutputConnector4"
        resources.ApplyResources(Me.lblOutputConnector4, "lblOutputConnector4")
        Me.lblOutputConnector4.Name = "lblOutputConnector4"
        resources.ApplyResources(Me.btnHDCP4, "btnHDCP4")
        Me.btnHDCP4.Name = "btnHDCP4"
        Me.btnHDCP4.UseVisualStyleBackColor = True
        Me.cmbEqualizer4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqualizer4.FormattingEnabled = True
        Me.cmbEqualizer4.Items.AddRange(New Object() {resources.GetString("cmbEqualizer4.Items"), resources.GetString("cmbEqualizer4.Items1"), resources.GetString("cmbEqualizer4.Items2"), resources.GetString("cmbEqualizer4.Items3")})
        resources.ApplyResources(Me.cmbEqualizer4, "cmbEqualizer4")
        Me.cmbEqualizer4.Name = "cmbEqualizer4"
        resources.ApplyResources(Me.lblEqualizer4, "lblEqualizer4")
        Me.lblEqualizer4.Name = "lblEqualizer4"
        Me.cmbCECConnect4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCECConnect4.FormattingEnabled = True
        Me.cmbCECConnect4.Items.AddRange(New Object() {resources.GetString("cmbCECConnect4.Items"), resources.GetString("cmbCECConnect4.Items1"), resources.GetString("cmbCECConnect4.Items2"), resources.GetString("cmbCECConnect4.Items3"), resources.GetString("cmbCECConnect4.Items4"), resources.GetString("cmbCECConnect4.Items5"), resources.GetString("cmbCECConnect4.Items6")})
        resources.ApplyResources(Me.cmbCECConnect4, "cmbCECConnect4")
        Me.cmbCECConnect4.Name = "cmbCECConnect4"
        Me.lblWipColor4.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblWipColor4, "lblWipColor4")
    End Sub

End Class
End Namespace
