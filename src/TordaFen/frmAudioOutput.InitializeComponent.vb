Namespace TordaFen
Partial Public Class frmAudioOutput
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAudioOutput))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.lblDigitalOutput8 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput8 = New System.Windows.Forms.ComboBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.lblDigitalOutput7 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput7 = New System.Windows.Forms.ComboBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblDigitalOutput6 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput6 = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblDigitalOutput5 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput5 = New System.Windows.Forms.ComboBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lblSampling4 = New System.Windows.Forms.Label()
        Me.lblDigitalOutput4 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput4 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio4 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker4 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmdTestTone4 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector4 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.numLipSync4 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq4 = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblSampling3 = New System.Windows.Forms.Label()
        Me.lblDigitalOutput3 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput3 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio3 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker3 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdTestTone3 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector3 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.numLipSync3 = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq3 = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblSampling2 = New System.Windows.Forms.Label()
        Me.lblDigitalOutput2 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio2 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker2 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdTestTone2 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector2 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numLipSync2 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq2 = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblSampling1 = New System.Windows.Forms.Label()
        Me.lblDigitalOutput1 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput1 = New System.Windows.Forms.ComboBox()
        Me.numLipSync1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdTestTone1 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSample = New System.Windows.Forms.Label()
        Me.cmbOutputConnector1 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq1 = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.lblSampling9 = New System.Windows.Forms.Label()
        Me.lblDigitalOutput9 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput9 = New System.Windows.Forms.ComboBox()
        Me.numLipSync9 = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio9 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker9 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmdTestTone9 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector9 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq9 = New System.Windows.Forms.ComboBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.lblSampling10 = New System.Windows.Forms.Label()
        Me.lblDigitalOutput10 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput10 = New System.Windows.Forms.ComboBox()
        Me.numLipSync10 = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio10 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker10 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cmdTestTone10 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector10 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq10 = New System.Windows.Forms.ComboBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.lblSampling11 = New System.Windows.Forms.Label()
        Me.lblDigitalOutput11 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput11 = New System.Windows.Forms.ComboBox()
        Me.numLipSync11 = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio11 = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker11 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cmdTestTone11 = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector11 = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq11 = New System.Windows.Forms.ComboBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.lblSampling12 = New System.Windows.Forms.Label()
        Me.lblDigitalOutput12 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput12 = New System.Windows.Forms.ComboBox()
        Me.numLipSync12 = New System.Windows.Forms.NumericUpDown()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio12 = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker12 = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cmdTestTone12 = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector12 = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq12 = New System.Windows.Forms.ComboBox()
        Me.lblAnalogOutput = New System.Windows.Forms.Label()
        Me.cmbAnalogOutput = New System.Windows.Forms.ComboBox()
        Me.PanelAnalogOutput = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.numLipSync4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numLipSync3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numLipSync2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.numLipSync1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.numLipSync9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        CType(Me.numLipSync10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.numLipSync11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        CType(Me.numLipSync12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.PanelAnalogOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.TabStop = True
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'TabPage8
        '
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Controls.Add(Me.lblDigitalOutput8)
        Me.TabPage8.Controls.Add(Me.cmbDigitalOutput8)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'lblDigitalOutput8
        '
        resources.ApplyResources(Me.lblDigitalOutput8, "lblDigitalOutput8")
        Me.lblDigitalOutput8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput8.Name = "lblDigitalOutput8"
        '
        'cmbDigitalOutput8
        '
        resources.ApplyResources(Me.cmbDigitalOutput8, "cmbDigitalOutput8")
        Me.cmbDigitalOutput8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput8.FormattingEnabled = True
        Me.cmbDigitalOutput8.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput8.Items"), resources.GetString("cmbDigitalOutput8.Items1")})
        Me.cmbDigitalOutput8.Name = "cmbDigitalOutput8"
        '
        'TabPage7
        '
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Controls.Add(Me.lblDigitalOutput7)
        Me.TabPage7.Controls.Add(Me.cmbDigitalOutput7)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'lblDigitalOutput7
        '
        resources.ApplyResources(Me.lblDigitalOutput7, "lblDigitalOutput7")
        Me.lblDigitalOutput7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput7.Name = "lblDigitalOutput7"
        '
        'cmbDigitalOutput7
        '
        resources.ApplyResources(Me.cmbDigitalOutput7, "cmbDigitalOutput7")
        Me.cmbDigitalOutput7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput7.FormattingEnabled = True
        Me.cmbDigitalOutput7.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput7.Items"), resources.GetString("cmbDigitalOutput7.Items1")})
        Me.cmbDigitalOutput7.Name = "cmbDigitalOutput7"
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.lblDigitalOutput6)
        Me.TabPage6.Controls.Add(Me.cmbDigitalOutput6)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lblDigitalOutput6
        '
        resources.ApplyResources(Me.lblDigitalOutput6, "lblDigitalOutput6")
        Me.lblDigitalOutput6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput6.Name = "lblDigitalOutput6"
        '
        'cmbDigitalOutput6
        '
        resources.ApplyResources(Me.cmbDigitalOutput6, "cmbDigitalOutput6")
        Me.cmbDigitalOutput6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput6.FormattingEnabled = True
        Me.cmbDigitalOutput6.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput6.Items"), resources.GetString("cmbDigitalOutput6.Items1")})
        Me.cmbDigitalOutput6.Name = "cmbDigitalOutput6"
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.lblDigitalOutput5)
        Me.TabPage5.Controls.Add(Me.cmbDigitalOutput5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lblDigitalOutput5
        '
        resources.ApplyResources(Me.lblDigitalOutput5, "lblDigitalOutput5")
        Me.lblDigitalOutput5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput5.Name = "lblDigitalOutput5"
        '
        'cmbDigitalOutput5
        '
        resources.ApplyResources(Me.cmbDigitalOutput5, "cmbDigitalOutput5")
        Me.cmbDigitalOutput5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput5.FormattingEnabled = True
        Me.cmbDigitalOutput5.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput5.Items"), resources.GetString("cmbDigitalOutput5.Items1")})
        Me.cmbDigitalOutput5.Name = "cmbDigitalOutput5"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Controls.Add(Me.lblSampling4)
        Me.TabPage4.Controls.Add(Me.lblDigitalOutput4)
        Me.TabPage4.Controls.Add(Me.cmbDigitalOutput4)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.cmbMultiAudio4)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.cmbOutputConnector4)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.numLipSync4)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.cmbSamplingFreq4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lblSampling4
        '
        resources.ApplyResources(Me.lblSampling4, "lblSampling4")
        Me.lblSampling4.Name = "lblSampling4"
        '
        'lblDigitalOutput4
        '
        resources.ApplyResources(Me.lblDigitalOutput4, "lblDigitalOutput4")
        Me.lblDigitalOutput4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput4.Name = "lblDigitalOutput4"
        '
        'cmbDigitalOutput4
        '
        resources.ApplyResources(Me.cmbDigitalOutput4, "cmbDigitalOutput4")
        Me.cmbDigitalOutput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput4.FormattingEnabled = True
        Me.cmbDigitalOutput4.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput4.Items"), resources.GetString("cmbDigitalOutput4.Items1")})
        Me.cmbDigitalOutput4.Name = "cmbDigitalOutput4"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Name = "Label21"
        '
        'cmbMultiAudio4
        '
        resources.ApplyResources(Me.cmbMultiAudio4, "cmbMultiAudio4")
        Me.cmbMultiAudio4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio4.FormattingEnabled = True
        Me.cmbMultiAudio4.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio4.Items"), resources.GetString("cmbMultiAudio4.Items1"), resources.GetString("cmbMultiAudio4.Items2"), resources.GetString("cmbMultiAudio4.Items3"), resources.GetString("cmbMultiAudio4.Items4"), resources.GetString("cmbMultiAudio4.Items5"), resources.GetString("cmbMultiAudio4.Items6"), resources.GetString("cmbMultiAudio4.Items7"), resources.GetString("cmbMultiAudio4.Items8")})
        Me.cmbMultiAudio4.Name = "cmbMultiAudio4"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Name = "Label22"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.cmbSpeeker4)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.cmdTestTone4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'cmbSpeeker4
        '
        resources.ApplyResources(Me.cmbSpeeker4, "cmbSpeeker4")
        Me.cmbSpeeker4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker4.FormattingEnabled = True
        Me.cmbSpeeker4.Items.AddRange(New Object() {resources.GetString("cmbSpeeker4.Items"), resources.GetString("cmbSpeeker4.Items1"), resources.GetString("cmbSpeeker4.Items2"), resources.GetString("cmbSpeeker4.Items3"), resources.GetString("cmbSpeeker4.Items4"), resources.GetString("cmbSpeeker4.Items5"), resources.GetString("cmbSpeeker4.Items6"), resources.GetString("cmbSpeeker4.Items7"), resources.GetString("cmbSpeeker4.Items8"), resources.GetString("cmbSpeeker4.Items9"), resources.GetString("cmbSpeeker4.Items10"), resources.GetString("cmbSpeeker4.Items11")})
        Me.cmbSpeeker4.Name = "cmbSpeeker4"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Name = "Label23"
        '
        'cmdTestTone4
        '
        resources.ApplyResources(Me.cmdTestTone4, "cmdTestTone4")
        Me.cmdTestTone4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone4.FormattingEnabled = True
        Me.cmdTestTone4.Items.AddRange(New Object() {resources.GetString("cmdTestTone4.Items"), resources.GetString("cmdTestTone4.Items1"), resources.GetString("cmdTestTone4.Items2")})
        Me.cmdTestTone4.Name = "cmdTestTone4"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Name = "Label25"
        '
        'cmbOutputConnector4
        '
        resources.ApplyResources(Me.cmbOutputConnector4, "cmbOutputConnector4")
        Me.cmbOutputConnector4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector4.FormattingEnabled = True
        Me.cmbOutputConnector4.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector4.Items"), resources.GetString("cmbOutputConnector4.Items1"), resources.GetString("cmbOutputConnector4.Items2")})
        Me.cmbOutputConnector4.Name = "cmbOutputConnector4"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Name = "Label26"
        '
        'numLipSync4
        '
        resources.ApplyResources(Me.numLipSync4, "numLipSync4")
        Me.numLipSync4.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync4.Name = "numLipSync4"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'cmbSamplingFreq4
        '
        resources.ApplyResources(Me.cmbSamplingFreq4, "cmbSamplingFreq4")
        Me.cmbSamplingFreq4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq4.FormattingEnabled = True
        Me.cmbSamplingFreq4.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq4.Items"), resources.GetString("cmbSamplingFreq4.Items1"), resources.GetString("cmbSamplingFreq4.Items2"), resources.GetString("cmbSamplingFreq4.Items3"), resources.GetString("cmbSamplingFreq4.Items4"), resources.GetString("cmbSamplingFreq4.Items5")})
        Me.cmbSamplingFreq4.Name = "cmbSamplingFreq4"
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.lblSampling3)
        Me.TabPage3.Controls.Add(Me.lblDigitalOutput3)
        Me.TabPage3.Controls.Add(Me.cmbDigitalOutput3)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.cmbMultiAudio3)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.cmbOutputConnector3)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.numLipSync3)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.cmbSamplingFreq3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblSampling3
        '
        resources.ApplyResources(Me.lblSampling3, "lblSampling3")
        Me.lblSampling3.Name = "lblSampling3"
        '
        'lblDigitalOutput3
        '
        resources.ApplyResources(Me.lblDigitalOutput3, "lblDigitalOutput3")
        Me.lblDigitalOutput3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput3.Name = "lblDigitalOutput3"
        '
        'cmbDigitalOutput3
        '
        resources.ApplyResources(Me.cmbDigitalOutput3, "cmbDigitalOutput3")
        Me.cmbDigitalOutput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput3.FormattingEnabled = True
        Me.cmbDigitalOutput3.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput3.Items"), resources.GetString("cmbDigitalOutput3.Items1")})
        Me.cmbDigitalOutput3.Name = "cmbDigitalOutput3"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        '
        'cmbMultiAudio3
        '
        resources.ApplyResources(Me.cmbMultiAudio3, "cmbMultiAudio3")
        Me.cmbMultiAudio3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio3.FormattingEnabled = True
        Me.cmbMultiAudio3.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio3.Items"), resources.GetString("cmbMultiAudio3.Items1"), resources.GetString("cmbMultiAudio3.Items2"), resources.GetString("cmbMultiAudio3.Items3"), resources.GetString("cmbMultiAudio3.Items4"), resources.GetString("cmbMultiAudio3.Items5"), resources.GetString("cmbMultiAudio3.Items6"), resources.GetString("cmbMultiAudio3.Items7"), resources.GetString("cmbMultiAudio3.Items8")})
        Me.cmbMultiAudio3.Name = "cmbMultiAudio3"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Name = "Label15"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.cmbSpeeker3)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.cmdTestTone3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'cmbSpeeker3
        '
        resources.ApplyResources(Me.cmbSpeeker3, "cmbSpeeker3")
        Me.cmbSpeeker3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker3.FormattingEnabled = True
        Me.cmbSpeeker3.Items.AddRange(New Object() {resources.GetString("cmbSpeeker3.Items"), resources.GetString("cmbSpeeker3.Items1"), resources.GetString("cmbSpeeker3.Items2"), resources.GetString("cmbSpeeker3.Items3"), resources.GetString("cmbSpeeker3.Items4"), resources.GetString("cmbSpeeker3.Items5"), resources.GetString("cmbSpeeker3.Items6"), resources.GetString("cmbSpeeker3.Items7"), resources.GetString("cmbSpeeker3.Items8"), resources.GetString("cmbSpeeker3.Items9"), resources.GetString("cmbSpeeker3.Items10"), resources.GetString("cmbSpeeker3.Items11")})
        Me.cmbSpeeker3.Name = "cmbSpeeker3"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Name = "Label16"
        '
        'cmdTestTone3
        '
        resources.ApplyResources(Me.cmdTestTone3, "cmdTestTone3")
        Me.cmdTestTone3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone3.FormattingEnabled = True
        Me.cmdTestTone3.Items.AddRange(New Object() {resources.GetString("cmdTestTone3.Items"), resources.GetString("cmdTestTone3.Items1"), resources.GetString("cmdTestTone3.Items2")})
        Me.cmdTestTone3.Name = "cmdTestTone3"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Name = "Label18"
        '
        'cmbOutputConnector3
        '
        resources.ApplyResources(Me.cmbOutputConnector3, "cmbOutputConnector3")
        Me.cmbOutputConnector3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector3.FormattingEnabled = True
        Me.cmbOutputConnector3.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector3.Items"), resources.GetString("cmbOutputConnector3.Items1"), resources.GetString("cmbOutputConnector3.Items2")})
        Me.cmbOutputConnector3.Name = "cmbOutputConnector3"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Name = "Label19"
        '
        'numLipSync3
        '
        resources.ApplyResources(Me.numLipSync3, "numLipSync3")
        Me.numLipSync3.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync3.Name = "numLipSync3"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'cmbSamplingFreq3
        '
        resources.ApplyResources(Me.cmbSamplingFreq3, "cmbSamplingFreq3")
        Me.cmbSamplingFreq3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq3.FormattingEnabled = True
        Me.cmbSamplingFreq3.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq3.Items"), resources.GetString("cmbSamplingFreq3.Items1"), resources.GetString("cmbSamplingFreq3.Items2"), resources.GetString("cmbSamplingFreq3.Items3"), resources.GetString("cmbSamplingFreq3.Items4"), resources.GetString("cmbSamplingFreq3.Items5")})
        Me.cmbSamplingFreq3.Name = "cmbSamplingFreq3"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.lblSampling2)
        Me.TabPage2.Controls.Add(Me.lblDigitalOutput2)
        Me.TabPage2.Controls.Add(Me.cmbDigitalOutput2)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.cmbMultiAudio2)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.cmbOutputConnector2)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.numLipSync2)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.cmbSamplingFreq2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblSampling2
        '
        resources.ApplyResources(Me.lblSampling2, "lblSampling2")
        Me.lblSampling2.Name = "lblSampling2"
        '
        'lblDigitalOutput2
        '
        resources.ApplyResources(Me.lblDigitalOutput2, "lblDigitalOutput2")
        Me.lblDigitalOutput2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput2.Name = "lblDigitalOutput2"
        '
        'cmbDigitalOutput2
        '
        resources.ApplyResources(Me.cmbDigitalOutput2, "cmbDigitalOutput2")
        Me.cmbDigitalOutput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput2.FormattingEnabled = True
        Me.cmbDigitalOutput2.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput2.Items"), resources.GetString("cmbDigitalOutput2.Items1")})
        Me.cmbDigitalOutput2.Name = "cmbDigitalOutput2"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'cmbMultiAudio2
        '
        resources.ApplyResources(Me.cmbMultiAudio2, "cmbMultiAudio2")
        Me.cmbMultiAudio2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio2.FormattingEnabled = True
        Me.cmbMultiAudio2.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio2.Items"), resources.GetString("cmbMultiAudio2.Items1"), resources.GetString("cmbMultiAudio2.Items2"), resources.GetString("cmbMultiAudio2.Items3"), resources.GetString("cmbMultiAudio2.Items4"), resources.GetString("cmbMultiAudio2.Items5"), resources.GetString("cmbMultiAudio2.Items6"), resources.GetString("cmbMultiAudio2.Items7"), resources.GetString("cmbMultiAudio2.Items8")})
        Me.cmbMultiAudio2.Name = "cmbMultiAudio2"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.cmbSpeeker2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cmdTestTone2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'cmbSpeeker2
        '
        resources.ApplyResources(Me.cmbSpeeker2, "cmbSpeeker2")
        Me.cmbSpeeker2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker2.FormattingEnabled = True
        Me.cmbSpeeker2.Items.AddRange(New Object() {resources.GetString("cmbSpeeker2.Items"), resources.GetString("cmbSpeeker2.Items1"), resources.GetString("cmbSpeeker2.Items2"), resources.GetString("cmbSpeeker2.Items3"), resources.GetString("cmbSpeeker2.Items4"), resources.GetString("cmbSpeeker2.Items5"), resources.GetString("cmbSpeeker2.Items6"), resources.GetString("cmbSpeeker2.Items7"), resources.GetString("cmbSpeeker2.Items8"), resources.GetString("cmbSpeeker2.Items9"), resources.GetString("cmbSpeeker2.Items10"), resources.GetString("cmbSpeeker2.Items11")})
        Me.cmbSpeeker2.Name = "cmbSpeeker2"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'cmdTestTone2
        '
        resources.ApplyResources(Me.cmdTestTone2, "cmdTestTone2")
        Me.cmdTestTone2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone2.FormattingEnabled = True
        Me.cmdTestTone2.Items.AddRange(New Object() {resources.GetString("cmdTestTone2.Items"), resources.GetString("cmdTestTone2.Items1"), resources.GetString("cmdTestTone2.Items2")})
        Me.cmdTestTone2.Name = "cmdTestTone2"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        '
        'cmbOutputConnector2
        '
        resources.ApplyResources(Me.cmbOutputConnector2, "cmbOutputConnector2")
        Me.cmbOutputConnector2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector2.FormattingEnabled = True
        Me.cmbOutputConnector2.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector2.Items"), resources.GetString("cmbOutputConnector2.Items1"), resources.GetString("cmbOutputConnector2.Items2")})
        Me.cmbOutputConnector2.Name = "cmbOutputConnector2"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        '
        'numLipSync2
        '
        resources.ApplyResources(Me.numLipSync2, "numLipSync2")
        Me.numLipSync2.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync2.Name = "numLipSync2"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'cmbSamplingFreq2
        '
        resources.ApplyResources(Me.cmbSamplingFreq2, "cmbSamplingFreq2")
        Me.cmbSamplingFreq2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq2.FormattingEnabled = True
        Me.cmbSamplingFreq2.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq2.Items"), resources.GetString("cmbSamplingFreq2.Items1"), resources.GetString("cmbSamplingFreq2.Items2"), resources.GetString("cmbSamplingFreq2.Items3"), resources.GetString("cmbSamplingFreq2.Items4"), resources.GetString("cmbSamplingFreq2.Items5")})
        Me.cmbSamplingFreq2.Name = "cmbSamplingFreq2"
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.lblSampling1)
        Me.TabPage1.Controls.Add(Me.lblDigitalOutput1)
        Me.TabPage1.Controls.Add(Me.cmbDigitalOutput1)
        Me.TabPage1.Controls.Add(Me.numLipSync1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cmbMultiAudio1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.lblSample)
        Me.TabPage1.Controls.Add(Me.cmbOutputConnector1)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.cmbSamplingFreq1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblSampling1
        '
        resources.ApplyResources(Me.lblSampling1, "lblSampling1")
        Me.lblSampling1.Name = "lblSampling1"
        '
        'lblDigitalOutput1
        '
        resources.ApplyResources(Me.lblDigitalOutput1, "lblDigitalOutput1")
        Me.lblDigitalOutput1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput1.Name = "lblDigitalOutput1"
        '
        'cmbDigitalOutput1
        '
        resources.ApplyResources(Me.cmbDigitalOutput1, "cmbDigitalOutput1")
        Me.cmbDigitalOutput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput1.FormattingEnabled = True
        Me.cmbDigitalOutput1.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput1.Items"), resources.GetString("cmbDigitalOutput1.Items1")})
        Me.cmbDigitalOutput1.Name = "cmbDigitalOutput1"
        '
        'numLipSync1
        '
        resources.ApplyResources(Me.numLipSync1, "numLipSync1")
        Me.numLipSync1.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync1.Name = "numLipSync1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'cmbMultiAudio1
        '
        resources.ApplyResources(Me.cmbMultiAudio1, "cmbMultiAudio1")
        Me.cmbMultiAudio1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio1.FormattingEnabled = True
        Me.cmbMultiAudio1.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio1.Items"), resources.GetString("cmbMultiAudio1.Items1"), resources.GetString("cmbMultiAudio1.Items2"), resources.GetString("cmbMultiAudio1.Items3"), resources.GetString("cmbMultiAudio1.Items4"), resources.GetString("cmbMultiAudio1.Items5"), resources.GetString("cmbMultiAudio1.Items6"), resources.GetString("cmbMultiAudio1.Items7"), resources.GetString("cmbMultiAudio1.Items8")})
        Me.cmbMultiAudio1.Name = "cmbMultiAudio1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.cmbSpeeker1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmdTestTone1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmbSpeeker1
        '
        resources.ApplyResources(Me.cmbSpeeker1, "cmbSpeeker1")
        Me.cmbSpeeker1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker1.FormattingEnabled = True
        Me.cmbSpeeker1.Items.AddRange(New Object() {resources.GetString("cmbSpeeker1.Items"), resources.GetString("cmbSpeeker1.Items1"), resources.GetString("cmbSpeeker1.Items2"), resources.GetString("cmbSpeeker1.Items3"), resources.GetString("cmbSpeeker1.Items4"), resources.GetString("cmbSpeeker1.Items5"), resources.GetString("cmbSpeeker1.Items6"), resources.GetString("cmbSpeeker1.Items7"), resources.GetString("cmbSpeeker1.Items8"), resources.GetString("cmbSpeeker1.Items9"), resources.GetString("cmbSpeeker1.Items10"), resources.GetString("cmbSpeeker1.Items11")})
        Me.cmbSpeeker1.Name = "cmbSpeeker1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'cmdTestTone1
        '
        resources.ApplyResources(Me.cmdTestTone1, "cmdTestTone1")
        Me.cmdTestTone1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone1.FormattingEnabled = True
        Me.cmdTestTone1.Items.AddRange(New Object() {resources.GetString("cmdTestTone1.Items"), resources.GetString("cmdTestTone1.Items1"), resources.GetString("cmdTestTone1.Items2")})
        Me.cmdTestTone1.Name = "cmdTestTone1"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        '
        'lblSample
        '
        resources.ApplyResources(Me.lblSample, "lblSample")
        Me.lblSample.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSample.Name = "lblSample"
        '
        'cmbOutputConnector1
        '
        resources.ApplyResources(Me.cmbOutputConnector1, "cmbOutputConnector1")
        Me.cmbOutputConnector1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector1.FormattingEnabled = True
        Me.cmbOutputConnector1.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector1.Items"), resources.GetString("cmbOutputConnector1.Items1"), resources.GetString("cmbOutputConnector1.Items2")})
        Me.cmbOutputConnector1.Name = "cmbOutputConnector1"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'cmbSamplingFreq1
        '
        resources.ApplyResources(Me.cmbSamplingFreq1, "cmbSamplingFreq1")
        Me.cmbSamplingFreq1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq1.FormattingEnabled = True
        Me.cmbSamplingFreq1.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq1.Items"), resources.GetString("cmbSamplingFreq1.Items1"), resources.GetString("cmbSamplingFreq1.Items2"), resources.GetString("cmbSamplingFreq1.Items3"), resources.GetString("cmbSamplingFreq1.Items4"), resources.GetString("cmbSamplingFreq1.Items5")})
        Me.cmbSamplingFreq1.Name = "cmbSamplingFreq1"
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage9
        '
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Controls.Add(Me.lblSampling9)
        Me.TabPage9.Controls.Add(Me.lblDigitalOutput9)
        Me.TabPage9.Controls.Add(Me.cmbDigitalOutput9)
        Me.TabPage9.Controls.Add(Me.numLipSync9)
        Me.TabPage9.Controls.Add(Me.Label30)
        Me.TabPage9.Controls.Add(Me.cmbMultiAudio9)
        Me.TabPage9.Controls.Add(Me.Label31)
        Me.TabPage9.Controls.Add(Me.GroupBox5)
        Me.TabPage9.Controls.Add(Me.Label33)
        Me.TabPage9.Controls.Add(Me.Label34)
        Me.TabPage9.Controls.Add(Me.cmbOutputConnector9)
        Me.TabPage9.Controls.Add(Me.Label35)
        Me.TabPage9.Controls.Add(Me.Label36)
        Me.TabPage9.Controls.Add(Me.cmbSamplingFreq9)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'lblSampling9
        '
        resources.ApplyResources(Me.lblSampling9, "lblSampling9")
        Me.lblSampling9.Name = "lblSampling9"
        '
        'lblDigitalOutput9
        '
        resources.ApplyResources(Me.lblDigitalOutput9, "lblDigitalOutput9")
        Me.lblDigitalOutput9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput9.Name = "lblDigitalOutput9"
        '
        'cmbDigitalOutput9
        '
        resources.ApplyResources(Me.cmbDigitalOutput9, "cmbDigitalOutput9")
        Me.cmbDigitalOutput9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput9.FormattingEnabled = True
        Me.cmbDigitalOutput9.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput9.Items"), resources.GetString("cmbDigitalOutput9.Items1")})
        Me.cmbDigitalOutput9.Name = "cmbDigitalOutput9"
        '
        'numLipSync9
        '
        resources.ApplyResources(Me.numLipSync9, "numLipSync9")
        Me.numLipSync9.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync9.Name = "numLipSync9"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Name = "Label30"
        '
        'cmbMultiAudio9
        '
        resources.ApplyResources(Me.cmbMultiAudio9, "cmbMultiAudio9")
        Me.cmbMultiAudio9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio9.FormattingEnabled = True
        Me.cmbMultiAudio9.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio9.Items"), resources.GetString("cmbMultiAudio9.Items1"), resources.GetString("cmbMultiAudio9.Items2"), resources.GetString("cmbMultiAudio9.Items3"), resources.GetString("cmbMultiAudio9.Items4"), resources.GetString("cmbMultiAudio9.Items5"), resources.GetString("cmbMultiAudio9.Items6"), resources.GetString("cmbMultiAudio9.Items7"), resources.GetString("cmbMultiAudio9.Items8")})
        Me.cmbMultiAudio9.Name = "cmbMultiAudio9"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Name = "Label31"
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.cmbSpeeker9)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.cmdTestTone9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'cmbSpeeker9
        '
        resources.ApplyResources(Me.cmbSpeeker9, "cmbSpeeker9")
        Me.cmbSpeeker9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker9.FormattingEnabled = True
        Me.cmbSpeeker9.Items.AddRange(New Object() {resources.GetString("cmbSpeeker9.Items"), resources.GetString("cmbSpeeker9.Items1"), resources.GetString("cmbSpeeker9.Items2"), resources.GetString("cmbSpeeker9.Items3"), resources.GetString("cmbSpeeker9.Items4"), resources.GetString("cmbSpeeker9.Items5"), resources.GetString("cmbSpeeker9.Items6"), resources.GetString("cmbSpeeker9.Items7"), resources.GetString("cmbSpeeker9.Items8"), resources.GetString("cmbSpeeker9.Items9"), resources.GetString("cmbSpeeker9.Items10"), resources.GetString("cmbSpeeker9.Items11")})
        Me.cmbSpeeker9.Name = "cmbSpeeker9"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Name = "Label32"
        '
        'cmdTestTone9
        '
        resources.ApplyResources(Me.cmdTestTone9, "cmdTestTone9")
        Me.cmdTestTone9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone9.FormattingEnabled = True
        Me.cmdTestTone9.Items.AddRange(New Object() {resources.GetString("cmdTestTone9.Items"), resources.GetString("cmdTestTone9.Items1"), resources.GetString("cmdTestTone9.Items2")})
        Me.cmdTestTone9.Name = "cmdTestTone9"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Name = "Label33"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Name = "Label34"
        '
        'cmbOutputConnector9
        '
        resources.ApplyResources(Me.cmbOutputConnector9, "cmbOutputConnector9")
        Me.cmbOutputConnector9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector9.FormattingEnabled = True
        Me.cmbOutputConnector9.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector9.Items"), resources.GetString("cmbOutputConnector9.Items1"), resources.GetString("cmbOutputConnector9.Items2")})
        Me.cmbOutputConnector9.Name = "cmbOutputConnector9"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Name = "Label35"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'cmbSamplingFreq9
        '
        resources.ApplyResources(Me.cmbSamplingFreq9, "cmbSamplingFreq9")
        Me.cmbSamplingFreq9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq9.FormattingEnabled = True
        Me.cmbSamplingFreq9.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq9.Items"), resources.GetString("cmbSamplingFreq9.Items1"), resources.GetString("cmbSamplingFreq9.Items2"), resources.GetString("cmbSamplingFreq9.Items3"), resources.GetString("cmbSamplingFreq9.Items4"), resources.GetString("cmbSamplingFreq9.Items5")})
        Me.cmbSamplingFreq9.Name = "cmbSamplingFreq9"
        '
        'TabPage10
        '
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Controls.Add(Me.lblSampling10)
        Me.TabPage10.Controls.Add(Me.lblDigitalOutput10)
        Me.TabPage10.Controls.Add(Me.cmbDigitalOutput10)
        Me.TabPage10.Controls.Add(Me.numLipSync10)
        Me.TabPage10.Controls.Add(Me.Label39)
        Me.TabPage10.Controls.Add(Me.cmbMultiAudio10)
        Me.TabPage10.Controls.Add(Me.Label40)
        Me.TabPage10.Controls.Add(Me.GroupBox6)
        Me.TabPage10.Controls.Add(Me.Label42)
        Me.TabPage10.Controls.Add(Me.Label43)
        Me.TabPage10.Controls.Add(Me.cmbOutputConnector10)
        Me.TabPage10.Controls.Add(Me.Label44)
        Me.TabPage10.Controls.Add(Me.Label45)
        Me.TabPage10.Controls.Add(Me.cmbSamplingFreq10)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'lblSampling10
        '
        resources.ApplyResources(Me.lblSampling10, "lblSampling10")
        Me.lblSampling10.Name = "lblSampling10"
        '
        'lblDigitalOutput10
        '
        resources.ApplyResources(Me.lblDigitalOutput10, "lblDigitalOutput10")
        Me.lblDigitalOutput10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput10.Name = "lblDigitalOutput10"
        '
        'cmbDigitalOutput10
        '
        resources.ApplyResources(Me.cmbDigitalOutput10, "cmbDigitalOutput10")
        Me.cmbDigitalOutput10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput10.FormattingEnabled = True
        Me.cmbDigitalOutput10.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput10.Items"), resources.GetString("cmbDigitalOutput10.Items1")})
        Me.cmbDigitalOutput10.Name = "cmbDigitalOutput10"
        '
        'numLipSync10
        '
        resources.ApplyResources(Me.numLipSync10, "numLipSync10")
        Me.numLipSync10.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync10.Name = "numLipSync10"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Name = "Label39"
        '
        'cmbMultiAudio10
        '
        resources.ApplyResources(Me.cmbMultiAudio10, "cmbMultiAudio10")
        Me.cmbMultiAudio10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio10.FormattingEnabled = True
        Me.cmbMultiAudio10.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio10.Items"), resources.GetString("cmbMultiAudio10.Items1"), resources.GetString("cmbMultiAudio10.Items2"), resources.GetString("cmbMultiAudio10.Items3"), resources.GetString("cmbMultiAudio10.Items4"), resources.GetString("cmbMultiAudio10.Items5"), resources.GetString("cmbMultiAudio10.Items6"), resources.GetString("cmbMultiAudio10.Items7"), resources.GetString("cmbMultiAudio10.Items8")})
        Me.cmbMultiAudio10.Name = "cmbMultiAudio10"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Name = "Label40"
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.cmbSpeeker10)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.cmdTestTone10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'cmbSpeeker10
        '
        resources.ApplyResources(Me.cmbSpeeker10, "cmbSpeeker10")
        Me.cmbSpeeker10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker10.FormattingEnabled = True
        Me.cmbSpeeker10.Items.AddRange(New Object() {resources.GetString("cmbSpeeker10.Items"), resources.GetString("cmbSpeeker10.Items1"), resources.GetString("cmbSpeeker10.Items2"), resources.GetString("cmbSpeeker10.Items3"), resources.GetString("cmbSpeeker10.Items4"), resources.GetString("cmbSpeeker10.Items5"), resources.GetString("cmbSpeeker10.Items6"), resources.GetString("cmbSpeeker10.Items7"), resources.GetString("cmbSpeeker10.Items8"), resources.GetString("cmbSpeeker10.Items9"), resources.GetString("cmbSpeeker10.Items10"), resources.GetString("cmbSpeeker10.Items11")})
        Me.cmbSpeeker10.Name = "cmbSpeeker10"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Name = "Label41"
        '
        'cmdTestTone10
        '
        resources.ApplyResources(Me.cmdTestTone10, "cmdTestTone10")
        Me.cmdTestTone10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone10.FormattingEnabled = True
        Me.cmdTestTone10.Items.AddRange(New Object() {resources.GetString("cmdTestTone10.Items"), resources.GetString("cmdTestTone10.Items1"), resources.GetString("cmdTestTone10.Items2")})
        Me.cmdTestTone10.Name = "cmdTestTone10"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Name = "Label42"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Name = "Label43"
        '
        'cmbOutputConnector10
        '
        resources.ApplyResources(Me.cmbOutputConnector10, "cmbOutputConnector10")
        Me.cmbOutputConnector10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector10.FormattingEnabled = True
        Me.cmbOutputConnector10.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector10.Items"), resources.GetString("cmbOutputConnector10.Items1"), resources.GetString("cmbOutputConnector10.Items2")})
        Me.cmbOutputConnector10.Name = "cmbOutputConnector10"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'cmbSamplingFreq10
        '
        resources.ApplyResources(Me.cmbSamplingFreq10, "cmbSamplingFreq10")
        Me.cmbSamplingFreq10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq10.FormattingEnabled = True
        Me.cmbSamplingFreq10.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq10.Items"), resources.GetString("cmbSamplingFreq10.Items1"), resources.GetString("cmbSamplingFreq10.Items2"), resources.GetString("cmbSamplingFreq10.Items3"), resources.GetString("cmbSamplingFreq10.Items4"), resources.GetString("cmbSamplingFreq10.Items5")})
        Me.cmbSamplingFreq10.Name = "cmbSamplingFreq10"
        '
        'TabPage11
        '
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Controls.Add(Me.lblSampling11)
        Me.TabPage11.Controls.Add(Me.lblDigitalOutput11)
        Me.TabPage11.Controls.Add(Me.cmbDigitalOutput11)
        Me.TabPage11.Controls.Add(Me.numLipSync11)
        Me.TabPage11.Controls.Add(Me.Label48)
        Me.TabPage11.Controls.Add(Me.cmbMultiAudio11)
        Me.TabPage11.Controls.Add(Me.Label49)
        Me.TabPage11.Controls.Add(Me.GroupBox7)
        Me.TabPage11.Controls.Add(Me.Label51)
        Me.TabPage11.Controls.Add(Me.Label52)
        Me.TabPage11.Controls.Add(Me.cmbOutputConnector11)
        Me.TabPage11.Controls.Add(Me.Label53)
        Me.TabPage11.Controls.Add(Me.Label54)
        Me.TabPage11.Controls.Add(Me.cmbSamplingFreq11)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'lblSampling11
        '
        resources.ApplyResources(Me.lblSampling11, "lblSampling11")
        Me.lblSampling11.Name = "lblSampling11"
        '
        'lblDigitalOutput11
        '
        resources.ApplyResources(Me.lblDigitalOutput11, "lblDigitalOutput11")
        Me.lblDigitalOutput11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput11.Name = "lblDigitalOutput11"
        '
        'cmbDigitalOutput11
        '
        resources.ApplyResources(Me.cmbDigitalOutput11, "cmbDigitalOutput11")
        Me.cmbDigitalOutput11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput11.FormattingEnabled = True
        Me.cmbDigitalOutput11.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput11.Items"), resources.GetString("cmbDigitalOutput11.Items1")})
        Me.cmbDigitalOutput11.Name = "cmbDigitalOutput11"
        '
        'numLipSync11
        '
        resources.ApplyResources(Me.numLipSync11, "numLipSync11")
        Me.numLipSync11.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync11.Name = "numLipSync11"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Name = "Label48"
        '
        'cmbMultiAudio11
        '
        resources.ApplyResources(Me.cmbMultiAudio11, "cmbMultiAudio11")
        Me.cmbMultiAudio11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio11.FormattingEnabled = True
        Me.cmbMultiAudio11.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio11.Items"), resources.GetString("cmbMultiAudio11.Items1"), resources.GetString("cmbMultiAudio11.Items2"), resources.GetString("cmbMultiAudio11.Items3"), resources.GetString("cmbMultiAudio11.Items4"), resources.GetString("cmbMultiAudio11.Items5"), resources.GetString("cmbMultiAudio11.Items6"), resources.GetString("cmbMultiAudio11.Items7"), resources.GetString("cmbMultiAudio11.Items8")})
        Me.cmbMultiAudio11.Name = "cmbMultiAudio11"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Name = "Label49"
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.cmbSpeeker11)
        Me.GroupBox7.Controls.Add(Me.Label50)
        Me.GroupBox7.Controls.Add(Me.cmdTestTone11)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'cmbSpeeker11
        '
        resources.ApplyResources(Me.cmbSpeeker11, "cmbSpeeker11")
        Me.cmbSpeeker11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker11.FormattingEnabled = True
        Me.cmbSpeeker11.Items.AddRange(New Object() {resources.GetString("cmbSpeeker11.Items"), resources.GetString("cmbSpeeker11.Items1"), resources.GetString("cmbSpeeker11.Items2"), resources.GetString("cmbSpeeker11.Items3"), resources.GetString("cmbSpeeker11.Items4"), resources.GetString("cmbSpeeker11.Items5"), resources.GetString("cmbSpeeker11.Items6"), resources.GetString("cmbSpeeker11.Items7"), resources.GetString("cmbSpeeker11.Items8"), resources.GetString("cmbSpeeker11.Items9"), resources.GetString("cmbSpeeker11.Items10"), resources.GetString("cmbSpeeker11.Items11")})
        Me.cmbSpeeker11.Name = "cmbSpeeker11"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Name = "Label50"
        '
        'cmdTestTone11
        '
        resources.ApplyResources(Me.cmdTestTone11, "cmdTestTone11")
        Me.cmdTestTone11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone11.FormattingEnabled = True
        Me.cmdTestTone11.Items.AddRange(New Object() {resources.GetString("cmdTestTone11.Items"), resources.GetString("cmdTestTone11.Items1"), resources.GetString("cmdTestTone11.Items2")})
        Me.cmdTestTone11.Name = "cmdTestTone11"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Name = "Label52"
        '
        'cmbOutputConnector11
        '
        resources.ApplyResources(Me.cmbOutputConnector11, "cmbOutputConnector11")
        Me.cmbOutputConnector11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector11.FormattingEnabled = True
        Me.cmbOutputConnector11.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector11.Items"), resources.GetString("cmbOutputConnector11.Items1"), resources.GetString("cmbOutputConnector11.Items2")})
        Me.cmbOutputConnector11.Name = "cmbOutputConnector11"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'cmbSamplingFreq11
        '
        resources.ApplyResources(Me.cmbSamplingFreq11, "cmbSamplingFreq11")
        Me.cmbSamplingFreq11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq11.FormattingEnabled = True
        Me.cmbSamplingFreq11.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq11.Items"), resources.GetString("cmbSamplingFreq11.Items1"), resources.GetString("cmbSamplingFreq11.Items2"), resources.GetString("cmbSamplingFreq11.Items3"), resources.GetString("cmbSamplingFreq11.Items4"), resources.GetString("cmbSamplingFreq11.Items5")})
        Me.cmbSamplingFreq11.Name = "cmbSamplingFreq11"
        '
        'TabPage12
        '
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Controls.Add(Me.lblSampling12)
        Me.TabPage12.Controls.Add(Me.lblDigitalOutput12)
        Me.TabPage12.Controls.Add(Me.cmbDigitalOutput12)
        Me.TabPage12.Controls.Add(Me.numLipSync12)
        Me.TabPage12.Controls.Add(Me.Label57)
        Me.TabPage12.Controls.Add(Me.cmbMultiAudio12)
        Me.TabPage12.Controls.Add(Me.Label58)
        Me.TabPage12.Controls.Add(Me.GroupBox8)
        Me.TabPage12.Controls.Add(Me.Label60)
        Me.TabPage12.Controls.Add(Me.Label61)
        Me.TabPage12.Controls.Add(Me.cmbOutputConnector12)
        Me.TabPage12.Controls.Add(Me.Label62)
        Me.TabPage12.Controls.Add(Me.Label63)
        Me.TabPage12.Controls.Add(Me.cmbSamplingFreq12)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'lblSampling12
        '
        resources.ApplyResources(Me.lblSampling12, "lblSampling12")
        Me.lblSampling12.Name = "lblSampling12"
        '
        'lblDigitalOutput12
        '
        resources.ApplyResources(Me.lblDigitalOutput12, "lblDigitalOutput12")
        Me.lblDigitalOutput12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput12.Name = "lblDigitalOutput12"
        '
        'cmbDigitalOutput12
        '
        resources.ApplyResources(Me.cmbDigitalOutput12, "cmbDigitalOutput12")
        Me.cmbDigitalOutput12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput12.FormattingEnabled = True
        Me.cmbDigitalOutput12.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput12.Items"), resources.GetString("cmbDigitalOutput12.Items1")})
        Me.cmbDigitalOutput12.Name = "cmbDigitalOutput12"
        '
        'numLipSync12
        '
        resources.ApplyResources(Me.numLipSync12, "numLipSync12")
        Me.numLipSync12.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync12.Name = "numLipSync12"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Name = "Label57"
        '
        'cmbMultiAudio12
        '
        resources.ApplyResources(Me.cmbMultiAudio12, "cmbMultiAudio12")
        Me.cmbMultiAudio12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio12.FormattingEnabled = True
        Me.cmbMultiAudio12.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio12.Items"), resources.GetString("cmbMultiAudio12.Items1"), resources.GetString("cmbMultiAudio12.Items2"), resources.GetString("cmbMultiAudio12.Items3"), resources.GetString("cmbMultiAudio12.Items4"), resources.GetString("cmbMultiAudio12.Items5"), resources.GetString("cmbMultiAudio12.Items6"), resources.GetString("cmbMultiAudio12.Items7"), resources.GetString("cmbMultiAudio12.Items8")})
        Me.cmbMultiAudio12.Name = "cmbMultiAudio12"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Name = "Label58"
        '
        'GroupBox8
        '
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Controls.Add(Me.cmbSpeeker12)
        Me.GroupBox8.Controls.Add(Me.Label59)
        Me.GroupBox8.Controls.Add(Me.cmdTestTone12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'cmbSpeeker12
        '
        resources.ApplyResources(Me.cmbSpeeker12, "cmbSpeeker12")
        Me.cmbSpeeker12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker12.FormattingEnabled = True
        Me.cmbSpeeker12.Items.AddRange(New Object() {resources.GetString("cmbSpeeker12.Items"), resources.GetString("cmbSpeeker12.Items1"), resources.GetString("cmbSpeeker12.Items2"), resources.GetString("cmbSpeeker12.Items3"), resources.GetString("cmbSpeeker12.Items4"), resources.GetString("cmbSpeeker12.Items5"), resources.GetString("cmbSpeeker12.Items6"), resources.GetString("cmbSpeeker12.Items7"), resources.GetString("cmbSpeeker12.Items8"), resources.GetString("cmbSpeeker12.Items9"), resources.GetString("cmbSpeeker12.Items10"), resources.GetString("cmbSpeeker12.Items11")})
        Me.cmbSpeeker12.Name = "cmbSpeeker12"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Name = "Label59"
        '
        'cmdTestTone12
        '
        resources.ApplyResources(Me.cmdTestTone12, "cmdTestTone12")
        Me.cmdTestTone12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone12.FormattingEnabled = True
        Me.cmdTestTone12.Items.AddRange(New Object() {resources.GetString("cmdTestTone12.Items"), resources.GetString("cmdTestTone12.Items1"), resources.GetString("cmdTestTone12.Items2")})
        Me.cmdTestTone12.Name = "cmdTestTone12"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Name = "Label60"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Name = "Label61"
        '
        'cmbOutputConnector12
        '
        resources.ApplyResources(Me.cmbOutputConnector12, "cmbOutputConnector12")
        Me.cmbOutputConnector12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector12.FormattingEnabled = True
        Me.cmbOutputConnector12.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector12.Items"), resources.GetString("cmbOutputConnector12.Items1"), resources.GetString("cmbOutputConnector12.Items2")})
        Me.cmbOutputConnector12.Name = "cmbOutputConnector12"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Name = "Label62"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        '
        'cmbSamplingFreq12
        '
        resources.ApplyResources(Me.cmbSamplingFreq12, "cmbSamplingFreq12")
        Me.cmbSamplingFreq12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq12.FormattingEnabled = True
        Me.cmbSamplingFreq12.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq12.Items"), resources.GetString("cmbSamplingFreq12.Items1"), resources.GetString("cmbSamplingFreq12.Items2"), resources.GetString("cmbSamplingFreq12.Items3"), resources.GetString("cmbSamplingFreq12.Items4"), resources.GetString("cmbSamplingFreq12.Items5")})
        Me.cmbSamplingFreq12.Name = "cmbSamplingFreq12"
        '
        'lblAnalogOutput
        '
        resources.ApplyResources(Me.lblAnalogOutput, "lblAnalogOutput")
        Me.lblAnalogOutput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnalogOutput.Name = "lblAnalogOutput"
        '
        'cmbAnalogOutput
        '
        resources.ApplyResources(Me.cmbAnalogOutput, "cmbAnalogOutput")
        Me.cmbAnalogOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnalogOutput.FormattingEnabled = True
        Me.cmbAnalogOutput.Items.AddRange(New Object() {resources.GetString("cmbAnalogOutput.Items"), resources.GetString("cmbAnalogOutput.Items1"), resources.GetString("cmbAnalogOutput.Items2")})
        Me.cmbAnalogOutput.Name = "cmbAnalogOutput"
        '
        'PanelAnalogOutput
        '
        resources.ApplyResources(Me.PanelAnalogOutput, "PanelAnalogOutput")
        Me.PanelAnalogOutput.Controls.Add(Me.cmbAnalogOutput)
        Me.PanelAnalogOutput.Controls.Add(Me.lblAnalogOutput)
        Me.PanelAnalogOutput.Name = "PanelAnalogOutput"
        '
        'frmAudioOutput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelAnalogOutput)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAudioOutput"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.numLipSync4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.numLipSync3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.numLipSync2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.numLipSync1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        CType(Me.numLipSync9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        CType(Me.numLipSync10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        CType(Me.numLipSync11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        CType(Me.numLipSync12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.PanelAnalogOutput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
