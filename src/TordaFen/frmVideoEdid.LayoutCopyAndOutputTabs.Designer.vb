Namespace TordaFen
Partial Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoEdid))
        '
        'ComboBox9
        '
        Me.ComboBox9.Items.AddRange(New Object() {resources.GetString("ComboBox9.Items"), resources.GetString("ComboBox9.Items1")})
        resources.ApplyResources(Me.ComboBox9, "ComboBox9")
        Me.ComboBox9.Name = "ComboBox9"
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {resources.GetString("ComboBox10.Items"), resources.GetString("ComboBox10.Items1")})
        resources.ApplyResources(Me.ComboBox10, "ComboBox10")
        Me.ComboBox10.Name = "ComboBox10"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton1)
        Me.GroupBox6.Controls.Add(Me.RadioButton2)
        Me.GroupBox6.Controls.Add(Me.Label55)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown20)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown20, "NumericUpDown20")
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.NumericUpDown20.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox11)
        Me.GroupBox8.Controls.Add(Me.Label57)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {resources.GetString("ComboBox11.Items"), resources.GetString("ComboBox11.Items1"), resources.GetString("ComboBox11.Items2"), resources.GetString("ComboBox11.Items3"), resources.GetString("ComboBox11.Items4")})
        resources.ApplyResources(Me.ComboBox11, "ComboBox11")
        Me.ComboBox11.Name = "ComboBox11"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Button2)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Controls.Add(Me.Label64)
        Me.GroupBox9.Controls.Add(Me.Label65)
        Me.GroupBox9.Controls.Add(Me.Label69)
        Me.GroupBox9.Controls.Add(Me.Label70)
        Me.GroupBox9.Controls.Add(Me.Label71)
        Me.GroupBox9.Controls.Add(Me.Label73)
        Me.GroupBox9.Controls.Add(Me.Label74)
        Me.GroupBox9.Controls.Add(Me.Label75)
        Me.GroupBox9.Controls.Add(Me.Label76)
        Me.GroupBox9.Controls.Add(Me.Label77)
        Me.GroupBox9.Controls.Add(Me.Label78)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown21)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown22)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown23)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown24)
        Me.GroupBox9.Controls.Add(Me.Label79)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown25)
        Me.GroupBox9.Controls.Add(Me.Label80)
        Me.GroupBox9.Controls.Add(Me.Label81)
        Me.GroupBox9.Controls.Add(Me.Label82)
        Me.GroupBox9.Controls.Add(Me.Label83)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown26)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown27)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown28)
        Me.GroupBox9.Controls.Add(Me.Label84)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown29)
        Me.GroupBox9.Controls.Add(Me.Label85)
        Me.GroupBox9.Controls.Add(Me.Label86)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Name = "Label70"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Name = "Label76"
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.Name = "Label78"
        '
        'NumericUpDown21
        '
        Me.NumericUpDown21.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown21, "NumericUpDown21")
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown21.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown22
        '
        Me.NumericUpDown22.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown22, "NumericUpDown22")
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown22.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown23
        '
        Me.NumericUpDown23.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown23, "NumericUpDown23")
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown23.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.DecimalPlaces = 1
        Me.NumericUpDown24.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        resources.ApplyResources(Me.NumericUpDown24, "NumericUpDown24")
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown24.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Name = "Label79"
        '
        'NumericUpDown25
        '
        Me.NumericUpDown25.Increment = New Decimal(New Integer() {6, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown25, "NumericUpDown25")
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Name = "Label80"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Name = "Label81"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Name = "Label82"
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.Name = "Label83"
        '
        'NumericUpDown26
        '
        Me.NumericUpDown26.Increment = New Decimal(New Integer() {6, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown26, "NumericUpDown26")
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown27
        '
        Me.NumericUpDown27.Increment = New Decimal(New Integer() {6, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown27, "NumericUpDown27")
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown28
        '
        resources.ApplyResources(Me.NumericUpDown28, "NumericUpDown28")
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.Name = "Label84"
        '
        'NumericUpDown29
        '
        Me.NumericUpDown29.Increment = New Decimal(New Integer() {6, 0, 0, 131072})
        resources.ApplyResources(Me.NumericUpDown29, "NumericUpDown29")
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Name = "Label85"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Name = "Label86"
        '
        'numCopyNo
        '
        resources.ApplyResources(Me.numCopyNo, "numCopyNo")
        Me.numCopyNo.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numCopyNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCopyNo.Name = "numCopyNo"
        Me.numCopyNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btnCopy
        '
        resources.ApplyResources(Me.btnCopy, "btnCopy")
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'txName
        '
        resources.ApplyResources(Me.txName, "txName")
        Me.txName.Name = "txName"
        '
        'lblMemoComment
        '
        resources.ApplyResources(Me.lblMemoComment, "lblMemoComment")
        Me.lblMemoComment.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMemoComment.Name = "lblMemoComment"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.numOutputNo)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lblMemoComment)
        Me.GroupBox2.Controls.Add(Me.txName)
        Me.GroupBox2.Controls.Add(Me.numCopyNo)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.btnCopy)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'numOutputNo
        '
        Me.numOutputNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.numOutputNo, "numOutputNo")
        Me.numOutputNo.FormattingEnabled = True
        Me.numOutputNo.Items.AddRange(New Object() {resources.GetString("numOutputNo.Items"), resources.GetString("numOutputNo.Items1"), resources.GetString("numOutputNo.Items2"), resources.GetString("numOutputNo.Items3"), resources.GetString("numOutputNo.Items4"), resources.GetString("numOutputNo.Items5"), resources.GetString("numOutputNo.Items6")})
        Me.numOutputNo.Name = "numOutputNo"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'lblEDIDInfo1
        '
        resources.ApplyResources(Me.lblEDIDInfo1, "lblEDIDInfo1")
        Me.lblEDIDInfo1.Name = "lblEDIDInfo1"
        '
        'btnGet1
        '
        resources.ApplyResources(Me.btnGet1, "btnGet1")
        Me.btnGet1.Name = "btnGet1"
        Me.btnGet1.TabStop = False
        Me.btnGet1.UseVisualStyleBackColor = True
        '
        'TabOutput
        '
        Me.TabOutput.Controls.Add(Me.TabPage10)
        Me.TabOutput.Controls.Add(Me.TabPage12)
        Me.TabOutput.Controls.Add(Me.TabPage13)
        Me.TabOutput.Controls.Add(Me.TabPage14)
        Me.TabOutput.Controls.Add(Me.TabPage11)
        Me.TabOutput.Controls.Add(Me.TabPage15)
        Me.TabOutput.Controls.Add(Me.TabPage16)
        Me.TabOutput.Controls.Add(Me.TabPage17)
        resources.ApplyResources(Me.TabOutput, "TabOutput")
        Me.TabOutput.Name = "TabOutput"
        Me.TabOutput.SelectedIndex = 0
        Me.TabOutput.TabStop = False
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.btnGet1)
        Me.TabPage10.Controls.Add(Me.lblEDIDInfo1)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.btnGet2)
        Me.TabPage12.Controls.Add(Me.lblEDIDInfo2)
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'btnGet2
        '
        resources.ApplyResources(Me.btnGet2, "btnGet2")
        Me.btnGet2.Name = "btnGet2"
        Me.btnGet2.TabStop = False
        Me.btnGet2.UseVisualStyleBackColor = True
        '
        'lblEDIDInfo2
        '
        resources.ApplyResources(Me.lblEDIDInfo2, "lblEDIDInfo2")
        Me.lblEDIDInfo2.Name = "lblEDIDInfo2"
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.btnGet3)
        Me.TabPage13.Controls.Add(Me.lblEDIDInfo3)
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'btnGet3
        '
        resources.ApplyResources(Me.btnGet3, "btnGet3")
        Me.btnGet3.Name = "btnGet3"
        Me.btnGet3.TabStop = False
        Me.btnGet3.UseVisualStyleBackColor = True
        '
        'lblEDIDInfo3
        '
        resources.ApplyResources(Me.lblEDIDInfo3, "lblEDIDInfo3")
        Me.lblEDIDInfo3.Name = "lblEDIDInfo3"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.btnGet4)
        Me.TabPage14.Controls.Add(Me.lblEDIDInfo4)
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'btnGet4
        '
        resources.ApplyResources(Me.btnGet4, "btnGet4")
        Me.btnGet4.Name = "btnGet4"
        Me.btnGet4.UseVisualStyleBackColor = True
        '
        'lblEDIDInfo4
        '
        resources.ApplyResources(Me.lblEDIDInfo4, "lblEDIDInfo4")
        Me.lblEDIDInfo4.Name = "lblEDIDInfo4"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.btnGet5)
        Me.TabPage11.Controls.Add(Me.lblEDIDInfo5)
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'btnGet5
        '
        resources.ApplyResources(Me.btnGet5, "btnGet5")
        Me.btnGet5.Name = "btnGet5"
        Me.btnGet5.TabStop = False
        Me.btnGet5.UseVisualStyleBackColor = True
        '
        'lblEDIDInfo5
        '
        resources.ApplyResources(Me.lblEDIDInfo5, "lblEDIDInfo5")
        Me.lblEDIDInfo5.Name = "lblEDIDInfo5"
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.btnGet6)
        Me.TabPage15.Controls.Add(Me.lblEDIDInfo6)
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'btnGet6
        '
        resources.ApplyResources(Me.btnGet6, "btnGet6")
        Me.btnGet6.Name = "btnGet6"
        Me.btnGet6.TabStop = False
        Me.btnGet6.UseVisualStyleBackColor = True
        '
        'lblEDIDInfo6
        '
        resources.ApplyResources(Me.lblEDIDInfo6, "lblEDIDInfo6")
        Me.lblEDIDInfo6.Name = "lblEDIDInfo6"
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.btnGet7)
        Me.TabPage16.Controls.Add(Me.lblEDIDInfo7)
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'btnGet7
        '
        resources.ApplyResources(Me.btnGet7, "btnGet7")
        Me.btnGet7.Name = "btnGet7"
        Me.btnGet7.TabStop = False
        Me.btnGet7.UseVisualStyleBackColor = True
        '
        'lblEDIDInfo7
        '
        resources.ApplyResources(Me.lblEDIDInfo7, "lblEDIDInfo7")
        Me.lblEDIDInfo7.Name = "lblEDIDInfo7"
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.btnGet8)
        Me.TabPage17.Controls.Add(Me.lblEDIDInfo8)
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'btnGet8
        '
        resources.ApplyResources(Me.btnGet8, "btnGet8")
        Me.btnGet8.Name = "btnGet8"
        Me.btnGet8.TabStop = False
        Me.btnGet8.UseVisualStyleBackColor = True
        '
        'lblEDIDInfo8
        '
        resources.ApplyResources(Me.lblEDIDInfo8, "lblEDIDInfo8")
        Me.lblEDIDInfo8.Name = "lblEDIDInfo8"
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
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'lblInfo
        '
        resources.ApplyResources(Me.lblInfo, "lblInfo")
        Me.lblInfo.Name = "lblInfo"
        '
        'frmVideoEdid
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabOutput)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.tabEDID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoEdid"
        Me.ShowInTaskbar = False
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        CType(Me.NumericUpDown70, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        CType(Me.NumericUpDown71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown72, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        CType(Me.NumericUpDown73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown83, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        CType(Me.NumericUpDown84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown87, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        CType(Me.NumericUpDown88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown91, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEDID.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpEDID.ResumeLayout(False)
        Me.grpEDID.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.pnlSp1.ResumeLayout(False)
        Me.pnlSp1.PerformLayout()
        CType(Me.numSpeekers1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.pnlSp2.ResumeLayout(False)
        Me.pnlSp2.PerformLayout()
        CType(Me.numSpeekers2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.pnlSp3.ResumeLayout(False)
        Me.pnlSp3.PerformLayout()
        CType(Me.numSpeekers3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.pnlSp4.ResumeLayout(False)
        Me.pnlSp4.PerformLayout()
        CType(Me.numSpeekers4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.pnlSp5.ResumeLayout(False)
        Me.pnlSp5.PerformLayout()
        CType(Me.numSpeekers5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.pnlSp6.ResumeLayout(False)
        Me.pnlSp6.PerformLayout()
        CType(Me.numSpeekers6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage19.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.pnlSp7.ResumeLayout(False)
        Me.pnlSp7.PerformLayout()
        CType(Me.numSpeekers7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage20.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.pnlSp8.ResumeLayout(False)
        Me.pnlSp8.PerformLayout()
        CType(Me.numSpeekers8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCopyNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabOutput.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage17.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
