Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAudioInput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAudioInput))
        Me.grpInput1 = New System.Windows.Forms.GroupBox
        Me.lblAudioSelect1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.numLip1 = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblCH1 = New System.Windows.Forms.Label
        Me.lblAudioLevel1 = New System.Windows.Forms.Label
        Me.trkAudioLevel1 = New System.Windows.Forms.TrackBar
        Me.cmbSource1 = New System.Windows.Forms.ComboBox
        Me.grpInput2 = New System.Windows.Forms.GroupBox
        Me.lblAudioSelect2 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblCH2 = New System.Windows.Forms.Label
        Me.lblAudioLevel2 = New System.Windows.Forms.Label
        Me.cmbSource2 = New System.Windows.Forms.ComboBox
        Me.numLip2 = New System.Windows.Forms.NumericUpDown
        Me.trkAudioLevel2 = New System.Windows.Forms.TrackBar
        Me.Label5 = New System.Windows.Forms.Label
        Me.grpInput3 = New System.Windows.Forms.GroupBox
        Me.lblAudioSelect3 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.numLip3 = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblCH3 = New System.Windows.Forms.Label
        Me.lblAudioLevel3 = New System.Windows.Forms.Label
        Me.cmbSource3 = New System.Windows.Forms.ComboBox
        Me.trkAudioLevel3 = New System.Windows.Forms.TrackBar
        Me.grpInput4 = New System.Windows.Forms.GroupBox
        Me.lblAudioSelect4 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.numLip4 = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblCH4 = New System.Windows.Forms.Label
        Me.lblAudioLevel4 = New System.Windows.Forms.Label
        Me.cmbSource4 = New System.Windows.Forms.ComboBox
        Me.trkAudioLevel4 = New System.Windows.Forms.TrackBar
        Me.grpInput9 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.numCH9 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblCH9 = New System.Windows.Forms.Label
        Me.lblAudioLevel9 = New System.Windows.Forms.Label
        Me.trkAudioLevel9 = New System.Windows.Forms.TrackBar
        Me.grpInput8 = New System.Windows.Forms.GroupBox
        Me.lblAudioSelect8 = New System.Windows.Forms.Label
        Me.lblInputSelect8 = New System.Windows.Forms.Label
        Me.cmbSource8 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.numLip8 = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblCH8 = New System.Windows.Forms.Label
        Me.lblAudioLevel8 = New System.Windows.Forms.Label
        Me.trkAudioLevel8 = New System.Windows.Forms.TrackBar
        Me.grpInput7 = New System.Windows.Forms.GroupBox
        Me.lblAudioSelect7 = New System.Windows.Forms.Label
        Me.lblInputSelect7 = New System.Windows.Forms.Label
        Me.cmbSource7 = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.numLip7 = New System.Windows.Forms.NumericUpDown
        Me.lblCH7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblAudioLevel7 = New System.Windows.Forms.Label
        Me.trkAudioLevel7 = New System.Windows.Forms.TrackBar
        Me.grpInput6 = New System.Windows.Forms.GroupBox
        Me.lblAudioSelect6 = New System.Windows.Forms.Label
        Me.lblInputSelect6 = New System.Windows.Forms.Label
        Me.cmbSource6 = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.numLip6 = New System.Windows.Forms.NumericUpDown
        Me.lblCH6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAudioLevel6 = New System.Windows.Forms.Label
        Me.trkAudioLevel6 = New System.Windows.Forms.TrackBar
        Me.grpInput5 = New System.Windows.Forms.GroupBox
        Me.lblAudioSelect5 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.numLip5 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblCH5 = New System.Windows.Forms.Label
        Me.lblAudioLevel5 = New System.Windows.Forms.Label
        Me.cmbSource5 = New System.Windows.Forms.ComboBox
        Me.trkAudioLevel5 = New System.Windows.Forms.TrackBar
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.grpInput1.SuspendLayout()
        CType(Me.numLip1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAudioLevel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput2.SuspendLayout()
        CType(Me.numLip2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAudioLevel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput3.SuspendLayout()
        CType(Me.numLip3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAudioLevel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput4.SuspendLayout()
        CType(Me.numLip4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAudioLevel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput9.SuspendLayout()
        CType(Me.numCH9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAudioLevel9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput8.SuspendLayout()
        CType(Me.numLip8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAudioLevel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput7.SuspendLayout()
        CType(Me.numLip7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAudioLevel7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput6.SuspendLayout()
        CType(Me.numLip6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAudioLevel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput5.SuspendLayout()
        CType(Me.numLip5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAudioLevel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInput1
        '
        Me.grpInput1.Controls.Add(Me.lblAudioSelect1)
        Me.grpInput1.Controls.Add(Me.Label10)
        Me.grpInput1.Controls.Add(Me.Label26)
        Me.grpInput1.Controls.Add(Me.numLip1)
        Me.grpInput1.Controls.Add(Me.Label12)
        Me.grpInput1.Controls.Add(Me.Label9)
        Me.grpInput1.Controls.Add(Me.lblCH1)
        Me.grpInput1.Controls.Add(Me.lblAudioLevel1)
        Me.grpInput1.Controls.Add(Me.trkAudioLevel1)
        Me.grpInput1.Controls.Add(Me.cmbSource1)
        resources.ApplyResources(Me.grpInput1, "grpInput1")
        Me.grpInput1.Name = "grpInput1"
        Me.grpInput1.TabStop = False
        '
        'lblAudioSelect1
        '
        resources.ApplyResources(Me.lblAudioSelect1, "lblAudioSelect1")
        Me.lblAudioSelect1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAudioSelect1.Name = "lblAudioSelect1"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Name = "Label10"
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'numLip1
        '
        resources.ApplyResources(Me.numLip1, "numLip1")
        Me.numLip1.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLip1.Name = "numLip1"
        Me.numLip1.TabStop = False
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label12.Name = "Label12"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.Name = "Label9"
        '
        'lblCH1
        '
        Me.lblCH1.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblCH1, "lblCH1")
        Me.lblCH1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCH1.Name = "lblCH1"
        Me.lblCH1.UseMnemonic = False
        '
        'lblAudioLevel1
        '
        Me.lblAudioLevel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.lblAudioLevel1, "lblAudioLevel1")
        Me.lblAudioLevel1.Name = "lblAudioLevel1"
        '
        'trkAudioLevel1
        '
        Me.trkAudioLevel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkAudioLevel1.LargeChange = 1
        resources.ApplyResources(Me.trkAudioLevel1, "trkAudioLevel1")
        Me.trkAudioLevel1.Maximum = 0
        Me.trkAudioLevel1.Minimum = -60
        Me.trkAudioLevel1.Name = "trkAudioLevel1"
        Me.trkAudioLevel1.TabStop = False
        Me.trkAudioLevel1.TickFrequency = 10
        Me.trkAudioLevel1.Value = -20
        '
        'cmbSource1
        '
        Me.cmbSource1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource1.FormattingEnabled = True
        Me.cmbSource1.Items.AddRange(New Object() {resources.GetString("cmbSource1.Items"), resources.GetString("cmbSource1.Items1"), resources.GetString("cmbSource1.Items2")})
        resources.ApplyResources(Me.cmbSource1, "cmbSource1")
        Me.cmbSource1.Name = "cmbSource1"
        Me.cmbSource1.TabStop = False
        '
        'grpInput2
        '
        Me.grpInput2.Controls.Add(Me.lblAudioSelect2)
        Me.grpInput2.Controls.Add(Me.Label15)
        Me.grpInput2.Controls.Add(Me.Label28)
        Me.grpInput2.Controls.Add(Me.Label4)
        Me.grpInput2.Controls.Add(Me.lblCH2)
        Me.grpInput2.Controls.Add(Me.lblAudioLevel2)
        Me.grpInput2.Controls.Add(Me.cmbSource2)
        Me.grpInput2.Controls.Add(Me.numLip2)
        Me.grpInput2.Controls.Add(Me.trkAudioLevel2)
        Me.grpInput2.Controls.Add(Me.Label5)
        resources.ApplyResources(Me.grpInput2, "grpInput2")
        Me.grpInput2.Name = "grpInput2"
        Me.grpInput2.TabStop = False
        '
        'lblAudioSelect2
        '
        resources.ApplyResources(Me.lblAudioSelect2, "lblAudioSelect2")
        Me.lblAudioSelect2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAudioSelect2.Name = "lblAudioSelect2"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Name = "Label15"
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Name = "Label4"
        '
        'lblCH2
        '
        Me.lblCH2.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblCH2, "lblCH2")
        Me.lblCH2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCH2.Name = "lblCH2"
        Me.lblCH2.UseMnemonic = False
        '
        'lblAudioLevel2
        '
        Me.lblAudioLevel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.lblAudioLevel2, "lblAudioLevel2")
        Me.lblAudioLevel2.Name = "lblAudioLevel2"
        '
        'cmbSource2
        '
        Me.cmbSource2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource2.FormattingEnabled = True
        Me.cmbSource2.Items.AddRange(New Object() {resources.GetString("cmbSource2.Items"), resources.GetString("cmbSource2.Items1"), resources.GetString("cmbSource2.Items2")})
        resources.ApplyResources(Me.cmbSource2, "cmbSource2")
        Me.cmbSource2.Name = "cmbSource2"
        Me.cmbSource2.TabStop = False
        '
        'numLip2
        '
        resources.ApplyResources(Me.numLip2, "numLip2")
        Me.numLip2.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLip2.Name = "numLip2"
        Me.numLip2.TabStop = False
        '
        'trkAudioLevel2
        '
        Me.trkAudioLevel2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkAudioLevel2.LargeChange = 1
        resources.ApplyResources(Me.trkAudioLevel2, "trkAudioLevel2")
        Me.trkAudioLevel2.Maximum = 0
        Me.trkAudioLevel2.Minimum = -60
        Me.trkAudioLevel2.Name = "trkAudioLevel2"
        Me.trkAudioLevel2.TabStop = False
        Me.trkAudioLevel2.TickFrequency = 10
        Me.trkAudioLevel2.Value = -20
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Name = "Label5"
        '
        'grpInput3
        '
        Me.grpInput3.Controls.Add(Me.lblAudioSelect3)
        Me.grpInput3.Controls.Add(Me.Label18)
        Me.grpInput3.Controls.Add(Me.Label30)
        Me.grpInput3.Controls.Add(Me.numLip3)
        Me.grpInput3.Controls.Add(Me.Label16)
        Me.grpInput3.Controls.Add(Me.Label8)
        Me.grpInput3.Controls.Add(Me.lblCH3)
        Me.grpInput3.Controls.Add(Me.lblAudioLevel3)
        Me.grpInput3.Controls.Add(Me.cmbSource3)
        Me.grpInput3.Controls.Add(Me.trkAudioLevel3)
        resources.ApplyResources(Me.grpInput3, "grpInput3")
        Me.grpInput3.Name = "grpInput3"
        Me.grpInput3.TabStop = False
        '
        'lblAudioSelect3
        '
        resources.ApplyResources(Me.lblAudioSelect3, "lblAudioSelect3")
        Me.lblAudioSelect3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAudioSelect3.Name = "lblAudioSelect3"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label18.Name = "Label18"
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'numLip3
        '
        resources.ApplyResources(Me.numLip3, "numLip3")
        Me.numLip3.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLip3.Name = "numLip3"
        Me.numLip3.TabStop = False
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Name = "Label16"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Name = "Label8"
        '
        'lblCH3
        '
        Me.lblCH3.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblCH3, "lblCH3")
        Me.lblCH3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCH3.Name = "lblCH3"
        Me.lblCH3.UseMnemonic = False
        '
        'lblAudioLevel3
        '
        Me.lblAudioLevel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.lblAudioLevel3, "lblAudioLevel3")
        Me.lblAudioLevel3.Name = "lblAudioLevel3"
        '
        'cmbSource3
        '
        Me.cmbSource3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource3.FormattingEnabled = True
        Me.cmbSource3.Items.AddRange(New Object() {resources.GetString("cmbSource3.Items"), resources.GetString("cmbSource3.Items1"), resources.GetString("cmbSource3.Items2")})
        resources.ApplyResources(Me.cmbSource3, "cmbSource3")
        Me.cmbSource3.Name = "cmbSource3"
        Me.cmbSource3.TabStop = False
        '
        'trkAudioLevel3
        '
        Me.trkAudioLevel3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkAudioLevel3.LargeChange = 1
        resources.ApplyResources(Me.trkAudioLevel3, "trkAudioLevel3")
        Me.trkAudioLevel3.Maximum = 0
        Me.trkAudioLevel3.Minimum = -60
        Me.trkAudioLevel3.Name = "trkAudioLevel3"
        Me.trkAudioLevel3.TabStop = False
        Me.trkAudioLevel3.TickFrequency = 10
        Me.trkAudioLevel3.Value = -20
        '
        'grpInput4
        '
        Me.grpInput4.Controls.Add(Me.lblAudioSelect4)
        Me.grpInput4.Controls.Add(Me.Label19)
        Me.grpInput4.Controls.Add(Me.Label32)
        Me.grpInput4.Controls.Add(Me.numLip4)
        Me.grpInput4.Controls.Add(Me.Label17)
        Me.grpInput4.Controls.Add(Me.Label13)
        Me.grpInput4.Controls.Add(Me.lblCH4)
        Me.grpInput4.Controls.Add(Me.lblAudioLevel4)
        Me.grpInput4.Controls.Add(Me.cmbSource4)
        Me.grpInput4.Controls.Add(Me.trkAudioLevel4)
        resources.ApplyResources(Me.grpInput4, "grpInput4")
        Me.grpInput4.Name = "grpInput4"
        Me.grpInput4.TabStop = False
        '
        'lblAudioSelect4
        '
        resources.ApplyResources(Me.lblAudioSelect4, "lblAudioSelect4")
        Me.lblAudioSelect4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAudioSelect4.Name = "lblAudioSelect4"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label19.Name = "Label19"
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'numLip4
        '
        resources.ApplyResources(Me.numLip4, "numLip4")
        Me.numLip4.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLip4.Name = "numLip4"
        Me.numLip4.TabStop = False
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label17.Name = "Label17"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label13.Name = "Label13"
        '
        'lblCH4
        '
        Me.lblCH4.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblCH4, "lblCH4")
        Me.lblCH4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCH4.Name = "lblCH4"
        Me.lblCH4.UseMnemonic = False
        '
        'lblAudioLevel4
        '
        Me.lblAudioLevel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.lblAudioLevel4, "lblAudioLevel4")
        Me.lblAudioLevel4.Name = "lblAudioLevel4"
        '
        'cmbSource4
        '
        Me.cmbSource4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource4.FormattingEnabled = True
        Me.cmbSource4.Items.AddRange(New Object() {resources.GetString("cmbSource4.Items"), resources.GetString("cmbSource4.Items1"), resources.GetString("cmbSource4.Items2")})
        resources.ApplyResources(Me.cmbSource4, "cmbSource4")
        Me.cmbSource4.Name = "cmbSource4"
        Me.cmbSource4.TabStop = False
        '
        'trkAudioLevel4
        '
        Me.trkAudioLevel4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkAudioLevel4.LargeChange = 1
        resources.ApplyResources(Me.trkAudioLevel4, "trkAudioLevel4")
        Me.trkAudioLevel4.Maximum = 0
        Me.trkAudioLevel4.Minimum = -60
        Me.trkAudioLevel4.Name = "trkAudioLevel4"
        Me.trkAudioLevel4.TabStop = False
        Me.trkAudioLevel4.TickFrequency = 10
        Me.trkAudioLevel4.Value = -20
        '
        'grpInput9
        '
        Me.grpInput9.Controls.Add(Me.Label24)
        Me.grpInput9.Controls.Add(Me.Label37)
        Me.grpInput9.Controls.Add(Me.numCH9)
        Me.grpInput9.Controls.Add(Me.Label11)
        Me.grpInput9.Controls.Add(Me.lblCH9)
        Me.grpInput9.Controls.Add(Me.lblAudioLevel9)
        Me.grpInput9.Controls.Add(Me.trkAudioLevel9)
        resources.ApplyResources(Me.grpInput9, "grpInput9")
        Me.grpInput9.Name = "grpInput9"
        Me.grpInput9.TabStop = False
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label24.Name = "Label24"
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'numCH9
        '
        resources.ApplyResources(Me.numCH9, "numCH9")
        Me.numCH9.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numCH9.Name = "numCH9"
        Me.numCH9.TabStop = False
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Name = "Label11"
        '
        'lblCH9
        '
        Me.lblCH9.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblCH9, "lblCH9")
        Me.lblCH9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCH9.Name = "lblCH9"
        Me.lblCH9.UseMnemonic = False
        '
        'lblAudioLevel9
        '
        Me.lblAudioLevel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.lblAudioLevel9, "lblAudioLevel9")
        Me.lblAudioLevel9.Name = "lblAudioLevel9"
        '
        'trkAudioLevel9
        '
        Me.trkAudioLevel9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkAudioLevel9.LargeChange = 1
        resources.ApplyResources(Me.trkAudioLevel9, "trkAudioLevel9")
        Me.trkAudioLevel9.Maximum = 0
        Me.trkAudioLevel9.Minimum = -60
        Me.trkAudioLevel9.Name = "trkAudioLevel9"
        Me.trkAudioLevel9.TabStop = False
        Me.trkAudioLevel9.TickFrequency = 10
        Me.trkAudioLevel9.Value = -20
        '
        'grpInput8
        '
        Me.grpInput8.Controls.Add(Me.lblAudioSelect8)
        Me.grpInput8.Controls.Add(Me.lblInputSelect8)
        Me.grpInput8.Controls.Add(Me.cmbSource8)
        Me.grpInput8.Controls.Add(Me.Label23)
        Me.grpInput8.Controls.Add(Me.Label36)
        Me.grpInput8.Controls.Add(Me.numLip8)
        Me.grpInput8.Controls.Add(Me.Label7)
        Me.grpInput8.Controls.Add(Me.lblCH8)
        Me.grpInput8.Controls.Add(Me.lblAudioLevel8)
        Me.grpInput8.Controls.Add(Me.trkAudioLevel8)
        resources.ApplyResources(Me.grpInput8, "grpInput8")
        Me.grpInput8.Name = "grpInput8"
        Me.grpInput8.TabStop = False
        '
        'lblAudioSelect8
        '
        resources.ApplyResources(Me.lblAudioSelect8, "lblAudioSelect8")
        Me.lblAudioSelect8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAudioSelect8.Name = "lblAudioSelect8"
        '
        'lblInputSelect8
        '
        resources.ApplyResources(Me.lblInputSelect8, "lblInputSelect8")
        Me.lblInputSelect8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblInputSelect8.Name = "lblInputSelect8"
        '
        'cmbSource8
        '
        Me.cmbSource8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource8.FormattingEnabled = True
        Me.cmbSource8.Items.AddRange(New Object() {resources.GetString("cmbSource8.Items"), resources.GetString("cmbSource8.Items1"), resources.GetString("cmbSource8.Items2")})
        resources.ApplyResources(Me.cmbSource8, "cmbSource8")
        Me.cmbSource8.Name = "cmbSource8"
        Me.cmbSource8.TabStop = False
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label23.Name = "Label23"
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'numLip8
        '
        resources.ApplyResources(Me.numLip8, "numLip8")
        Me.numLip8.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLip8.Name = "numLip8"
        Me.numLip8.TabStop = False
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Name = "Label7"
        '
        'lblCH8
        '
        Me.lblCH8.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblCH8, "lblCH8")
        Me.lblCH8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCH8.Name = "lblCH8"
        Me.lblCH8.UseMnemonic = False
        '
        'lblAudioLevel8
        '
        Me.lblAudioLevel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.lblAudioLevel8, "lblAudioLevel8")
        Me.lblAudioLevel8.Name = "lblAudioLevel8"
        '
        'trkAudioLevel8
        '
        Me.trkAudioLevel8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkAudioLevel8.LargeChange = 1
        resources.ApplyResources(Me.trkAudioLevel8, "trkAudioLevel8")
        Me.trkAudioLevel8.Maximum = 0
        Me.trkAudioLevel8.Minimum = -60
        Me.trkAudioLevel8.Name = "trkAudioLevel8"
        Me.trkAudioLevel8.TabStop = False
        Me.trkAudioLevel8.TickFrequency = 10
        Me.trkAudioLevel8.Value = -20
        '
        'grpInput7
        '
        Me.grpInput7.Controls.Add(Me.lblAudioSelect7)
        Me.grpInput7.Controls.Add(Me.lblInputSelect7)
        Me.grpInput7.Controls.Add(Me.cmbSource7)
        Me.grpInput7.Controls.Add(Me.Label22)
        Me.grpInput7.Controls.Add(Me.Label35)
        Me.grpInput7.Controls.Add(Me.numLip7)
        Me.grpInput7.Controls.Add(Me.lblCH7)
        Me.grpInput7.Controls.Add(Me.Label6)
        Me.grpInput7.Controls.Add(Me.lblAudioLevel7)
        Me.grpInput7.Controls.Add(Me.trkAudioLevel7)
        resources.ApplyResources(Me.grpInput7, "grpInput7")
        Me.grpInput7.Name = "grpInput7"
        Me.grpInput7.TabStop = False
        '
        'lblAudioSelect7
        '
        resources.ApplyResources(Me.lblAudioSelect7, "lblAudioSelect7")
        Me.lblAudioSelect7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAudioSelect7.Name = "lblAudioSelect7"
        '
        'lblInputSelect7
        '
        resources.ApplyResources(Me.lblInputSelect7, "lblInputSelect7")
        Me.lblInputSelect7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblInputSelect7.Name = "lblInputSelect7"
        '
        'cmbSource7
        '
        Me.cmbSource7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource7.FormattingEnabled = True
        Me.cmbSource7.Items.AddRange(New Object() {resources.GetString("cmbSource7.Items"), resources.GetString("cmbSource7.Items1"), resources.GetString("cmbSource7.Items2")})
        resources.ApplyResources(Me.cmbSource7, "cmbSource7")
        Me.cmbSource7.Name = "cmbSource7"
        Me.cmbSource7.TabStop = False
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label22.Name = "Label22"
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'numLip7
        '
        resources.ApplyResources(Me.numLip7, "numLip7")
        Me.numLip7.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLip7.Name = "numLip7"
        Me.numLip7.TabStop = False
        '
        'lblCH7
        '
        Me.lblCH7.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblCH7, "lblCH7")
        Me.lblCH7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCH7.Name = "lblCH7"
        Me.lblCH7.UseMnemonic = False
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Name = "Label6"
        '
        'lblAudioLevel7
        '
        Me.lblAudioLevel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.lblAudioLevel7, "lblAudioLevel7")
        Me.lblAudioLevel7.Name = "lblAudioLevel7"
        '
        'trkAudioLevel7
        '
        Me.trkAudioLevel7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkAudioLevel7.LargeChange = 1
        resources.ApplyResources(Me.trkAudioLevel7, "trkAudioLevel7")
        Me.trkAudioLevel7.Maximum = 0
        Me.trkAudioLevel7.Minimum = -60
        Me.trkAudioLevel7.Name = "trkAudioLevel7"
        Me.trkAudioLevel7.TabStop = False
        Me.trkAudioLevel7.TickFrequency = 10
        Me.trkAudioLevel7.Value = -20
        '
        'grpInput6
        '
        Me.grpInput6.Controls.Add(Me.lblAudioSelect6)
        Me.grpInput6.Controls.Add(Me.lblInputSelect6)
        Me.grpInput6.Controls.Add(Me.cmbSource6)
        Me.grpInput6.Controls.Add(Me.Label21)
        Me.grpInput6.Controls.Add(Me.Label34)
        Me.grpInput6.Controls.Add(Me.numLip6)
        Me.grpInput6.Controls.Add(Me.lblCH6)
        Me.grpInput6.Controls.Add(Me.Label3)
        Me.grpInput6.Controls.Add(Me.lblAudioLevel6)
        Me.grpInput6.Controls.Add(Me.trkAudioLevel6)
        resources.ApplyResources(Me.grpInput6, "grpInput6")
        Me.grpInput6.Name = "grpInput6"
        Me.grpInput6.TabStop = False
        '
        'lblAudioSelect6
        '
        resources.ApplyResources(Me.lblAudioSelect6, "lblAudioSelect6")
        Me.lblAudioSelect6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAudioSelect6.Name = "lblAudioSelect6"
        '
        'lblInputSelect6
        '
        resources.ApplyResources(Me.lblInputSelect6, "lblInputSelect6")
        Me.lblInputSelect6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblInputSelect6.Name = "lblInputSelect6"
        '
        'cmbSource6
        '
        Me.cmbSource6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource6.FormattingEnabled = True
        Me.cmbSource6.Items.AddRange(New Object() {resources.GetString("cmbSource6.Items"), resources.GetString("cmbSource6.Items1"), resources.GetString("cmbSource6.Items2")})
        resources.ApplyResources(Me.cmbSource6, "cmbSource6")
        Me.cmbSource6.Name = "cmbSource6"
        Me.cmbSource6.TabStop = False
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Name = "Label21"
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'numLip6
        '
        resources.ApplyResources(Me.numLip6, "numLip6")
        Me.numLip6.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLip6.Name = "numLip6"
        Me.numLip6.TabStop = False
        '
        'lblCH6
        '
        Me.lblCH6.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblCH6, "lblCH6")
        Me.lblCH6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCH6.Name = "lblCH6"
        Me.lblCH6.UseMnemonic = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Name = "Label3"
        '
        'lblAudioLevel6
        '
        Me.lblAudioLevel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.lblAudioLevel6, "lblAudioLevel6")
        Me.lblAudioLevel6.Name = "lblAudioLevel6"
        '
        'trkAudioLevel6
        '
        Me.trkAudioLevel6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkAudioLevel6.LargeChange = 1
        resources.ApplyResources(Me.trkAudioLevel6, "trkAudioLevel6")
        Me.trkAudioLevel6.Maximum = 0
        Me.trkAudioLevel6.Minimum = -60
        Me.trkAudioLevel6.Name = "trkAudioLevel6"
        Me.trkAudioLevel6.TabStop = False
        Me.trkAudioLevel6.TickFrequency = 10
        Me.trkAudioLevel6.Value = -20
        '
        'grpInput5
        '
        Me.grpInput5.Controls.Add(Me.lblAudioSelect5)
        Me.grpInput5.Controls.Add(Me.Label20)
        Me.grpInput5.Controls.Add(Me.Label1)
        Me.grpInput5.Controls.Add(Me.numLip5)
        Me.grpInput5.Controls.Add(Me.Label2)
        Me.grpInput5.Controls.Add(Me.Label14)
        Me.grpInput5.Controls.Add(Me.lblCH5)
        Me.grpInput5.Controls.Add(Me.lblAudioLevel5)
        Me.grpInput5.Controls.Add(Me.cmbSource5)
        Me.grpInput5.Controls.Add(Me.trkAudioLevel5)
        resources.ApplyResources(Me.grpInput5, "grpInput5")
        Me.grpInput5.Name = "grpInput5"
        Me.grpInput5.TabStop = False
        '
        'lblAudioSelect5
        '
        resources.ApplyResources(Me.lblAudioSelect5, "lblAudioSelect5")
        Me.lblAudioSelect5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAudioSelect5.Name = "lblAudioSelect5"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label20.Name = "Label20"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'numLip5
        '
        resources.ApplyResources(Me.numLip5, "numLip5")
        Me.numLip5.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLip5.Name = "numLip5"
        Me.numLip5.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Name = "Label2"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label14.Name = "Label14"
        '
        'lblCH5
        '
        Me.lblCH5.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblCH5, "lblCH5")
        Me.lblCH5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCH5.Name = "lblCH5"
        Me.lblCH5.UseMnemonic = False
        '
        'lblAudioLevel5
        '
        Me.lblAudioLevel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.lblAudioLevel5, "lblAudioLevel5")
        Me.lblAudioLevel5.Name = "lblAudioLevel5"
        '
        'cmbSource5
        '
        Me.cmbSource5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource5.FormattingEnabled = True
        Me.cmbSource5.Items.AddRange(New Object() {resources.GetString("cmbSource5.Items"), resources.GetString("cmbSource5.Items1"), resources.GetString("cmbSource5.Items2")})
        resources.ApplyResources(Me.cmbSource5, "cmbSource5")
        Me.cmbSource5.Name = "cmbSource5"
        Me.cmbSource5.TabStop = False
        '
        'trkAudioLevel5
        '
        Me.trkAudioLevel5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkAudioLevel5.LargeChange = 1
        resources.ApplyResources(Me.trkAudioLevel5, "trkAudioLevel5")
        Me.trkAudioLevel5.Maximum = 0
        Me.trkAudioLevel5.Minimum = -60
        Me.trkAudioLevel5.Name = "trkAudioLevel5"
        Me.trkAudioLevel5.TabStop = False
        Me.trkAudioLevel5.TickFrequency = 10
        Me.trkAudioLevel5.Value = -20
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
        'frmAudioInput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.grpInput5)
        Me.Controls.Add(Me.grpInput9)
        Me.Controls.Add(Me.grpInput4)
        Me.Controls.Add(Me.grpInput8)
        Me.Controls.Add(Me.grpInput7)
        Me.Controls.Add(Me.grpInput3)
        Me.Controls.Add(Me.grpInput6)
        Me.Controls.Add(Me.grpInput2)
        Me.Controls.Add(Me.grpInput1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAudioInput"
        Me.ShowInTaskbar = False
        Me.grpInput1.ResumeLayout(False)
        Me.grpInput1.PerformLayout()
        CType(Me.numLip1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput2.ResumeLayout(False)
        Me.grpInput2.PerformLayout()
        CType(Me.numLip2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput3.ResumeLayout(False)
        Me.grpInput3.PerformLayout()
        CType(Me.numLip3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput4.ResumeLayout(False)
        Me.grpInput4.PerformLayout()
        CType(Me.numLip4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput9.ResumeLayout(False)
        Me.grpInput9.PerformLayout()
        CType(Me.numCH9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput8.ResumeLayout(False)
        Me.grpInput8.PerformLayout()
        CType(Me.numLip8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput7.ResumeLayout(False)
        Me.grpInput7.PerformLayout()
        CType(Me.numLip7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput6.ResumeLayout(False)
        Me.grpInput6.PerformLayout()
        CType(Me.numLip6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput5.ResumeLayout(False)
        Me.grpInput5.PerformLayout()
        CType(Me.numLip5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpInput1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbSource1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblAudioLevel1 As System.Windows.Forms.Label
    Friend WithEvents trkAudioLevel1 As System.Windows.Forms.TrackBar
    Friend WithEvents lblCH1 As System.Windows.Forms.Label
    Friend WithEvents grpInput2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCH2 As System.Windows.Forms.Label
    Friend WithEvents lblAudioLevel2 As System.Windows.Forms.Label
    Friend WithEvents trkAudioLevel2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSource2 As System.Windows.Forms.ComboBox
    Friend WithEvents grpInput3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCH3 As System.Windows.Forms.Label
    Friend WithEvents lblAudioLevel3 As System.Windows.Forms.Label
    Friend WithEvents trkAudioLevel3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbSource3 As System.Windows.Forms.ComboBox
    Friend WithEvents grpInput4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCH4 As System.Windows.Forms.Label
    Friend WithEvents lblAudioLevel4 As System.Windows.Forms.Label
    Friend WithEvents trkAudioLevel4 As System.Windows.Forms.TrackBar
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbSource4 As System.Windows.Forms.ComboBox
    Friend WithEvents grpInput9 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCH9 As System.Windows.Forms.Label
    Friend WithEvents lblAudioLevel9 As System.Windows.Forms.Label
    Friend WithEvents trkAudioLevel9 As System.Windows.Forms.TrackBar
    Friend WithEvents grpInput8 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCH8 As System.Windows.Forms.Label
    Friend WithEvents lblAudioLevel8 As System.Windows.Forms.Label
    Friend WithEvents trkAudioLevel8 As System.Windows.Forms.TrackBar
    Friend WithEvents grpInput7 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCH7 As System.Windows.Forms.Label
    Friend WithEvents lblAudioLevel7 As System.Windows.Forms.Label
    Friend WithEvents trkAudioLevel7 As System.Windows.Forms.TrackBar
    Friend WithEvents grpInput6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCH6 As System.Windows.Forms.Label
    Friend WithEvents lblAudioLevel6 As System.Windows.Forms.Label
    Friend WithEvents trkAudioLevel6 As System.Windows.Forms.TrackBar
    Friend WithEvents numLip2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numLip6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numLip8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numLip7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numCH9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numLip1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numLip3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents numLip4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents grpInput5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numLip5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblCH5 As System.Windows.Forms.Label
    Friend WithEvents lblAudioLevel5 As System.Windows.Forms.Label
    Friend WithEvents cmbSource5 As System.Windows.Forms.ComboBox
    Friend WithEvents trkAudioLevel5 As System.Windows.Forms.TrackBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lblInputSelect8 As System.Windows.Forms.Label
    Friend WithEvents cmbSource8 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputSelect7 As System.Windows.Forms.Label
    Friend WithEvents cmbSource7 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputSelect6 As System.Windows.Forms.Label
    Friend WithEvents cmbSource6 As System.Windows.Forms.ComboBox
    Friend WithEvents lblAudioSelect1 As System.Windows.Forms.Label
    Friend WithEvents lblAudioSelect2 As System.Windows.Forms.Label
    Friend WithEvents lblAudioSelect3 As System.Windows.Forms.Label
    Friend WithEvents lblAudioSelect4 As System.Windows.Forms.Label
    Friend WithEvents lblAudioSelect5 As System.Windows.Forms.Label
    Friend WithEvents lblAudioSelect8 As System.Windows.Forms.Label
    Friend WithEvents lblAudioSelect7 As System.Windows.Forms.Label
    Friend WithEvents lblAudioSelect6 As System.Windows.Forms.Label

End Class
End Namespace
