Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAudioOutput
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAudioOutput))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.cmbDigitalOutput8 = New System.Windows.Forms.ComboBox()
        Me.lblDigitalOutput8 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.cmbDigitalOutput7 = New System.Windows.Forms.ComboBox()
        Me.lblDigitalOutput7 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.cmbDigitalOutput6 = New System.Windows.Forms.ComboBox()
        Me.lblDigitalOutput6 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.cmbDigitalOutput5 = New System.Windows.Forms.ComboBox()
        Me.lblDigitalOutput5 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.cmbSamplingFreq4 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.numLipSync4 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector4 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmdTestTone4 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbSpeeker4 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio4 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput4 = New System.Windows.Forms.ComboBox()
        Me.lblDigitalOutput4 = New System.Windows.Forms.Label()
        Me.lblSampling4 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmbSamplingFreq3 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numLipSync3 = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector3 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmdTestTone3 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbSpeeker3 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio3 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput3 = New System.Windows.Forms.ComboBox()
        Me.lblDigitalOutput3 = New System.Windows.Forms.Label()
        Me.lblSampling3 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmbSamplingFreq2 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.numLipSync2 = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector2 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdTestTone2 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbSpeeker2 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput2 = New System.Windows.Forms.ComboBox()
        Me.lblDigitalOutput2 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmbSamplingFreq1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector1 = New System.Windows.Forms.ComboBox()
        Me.lblSample = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdTestTone1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbSpeeker1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numLipSync1 = New System.Windows.Forms.NumericUpDown()
        Me.cmbDigitalOutput1 = New System.Windows.Forms.ComboBox()
        Me.lblDigitalOutput1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.lblSampling2 = New System.Windows.Forms.Label()
        Me.lblSampling1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.numLipSync4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.numLipSync3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.numLipSync2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numLipSync1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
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
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.lblDigitalOutput8)
        Me.TabPage8.Controls.Add(Me.cmbDigitalOutput8)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'cmbDigitalOutput8
        '
        Me.cmbDigitalOutput8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDigitalOutput8, "cmbDigitalOutput8")
        Me.cmbDigitalOutput8.FormattingEnabled = True
        Me.cmbDigitalOutput8.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput8.Items"), resources.GetString("cmbDigitalOutput8.Items1")})
        Me.cmbDigitalOutput8.Name = "cmbDigitalOutput8"
        '
        'lblDigitalOutput8
        '
        resources.ApplyResources(Me.lblDigitalOutput8, "lblDigitalOutput8")
        Me.lblDigitalOutput8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput8.Name = "lblDigitalOutput8"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.lblDigitalOutput7)
        Me.TabPage7.Controls.Add(Me.cmbDigitalOutput7)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'cmbDigitalOutput7
        '
        Me.cmbDigitalOutput7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDigitalOutput7, "cmbDigitalOutput7")
        Me.cmbDigitalOutput7.FormattingEnabled = True
        Me.cmbDigitalOutput7.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput7.Items"), resources.GetString("cmbDigitalOutput7.Items1")})
        Me.cmbDigitalOutput7.Name = "cmbDigitalOutput7"
        '
        'lblDigitalOutput7
        '
        resources.ApplyResources(Me.lblDigitalOutput7, "lblDigitalOutput7")
        Me.lblDigitalOutput7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput7.Name = "lblDigitalOutput7"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.lblDigitalOutput6)
        Me.TabPage6.Controls.Add(Me.cmbDigitalOutput6)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'cmbDigitalOutput6
        '
        Me.cmbDigitalOutput6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDigitalOutput6, "cmbDigitalOutput6")
        Me.cmbDigitalOutput6.FormattingEnabled = True
        Me.cmbDigitalOutput6.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput6.Items"), resources.GetString("cmbDigitalOutput6.Items1")})
        Me.cmbDigitalOutput6.Name = "cmbDigitalOutput6"
        '
        'lblDigitalOutput6
        '
        resources.ApplyResources(Me.lblDigitalOutput6, "lblDigitalOutput6")
        Me.lblDigitalOutput6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput6.Name = "lblDigitalOutput6"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lblDigitalOutput5)
        Me.TabPage5.Controls.Add(Me.cmbDigitalOutput5)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'cmbDigitalOutput5
        '
        Me.cmbDigitalOutput5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDigitalOutput5, "cmbDigitalOutput5")
        Me.cmbDigitalOutput5.FormattingEnabled = True
        Me.cmbDigitalOutput5.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput5.Items"), resources.GetString("cmbDigitalOutput5.Items1")})
        Me.cmbDigitalOutput5.Name = "cmbDigitalOutput5"
        '
        'lblDigitalOutput5
        '
        resources.ApplyResources(Me.lblDigitalOutput5, "lblDigitalOutput5")
        Me.lblDigitalOutput5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput5.Name = "lblDigitalOutput5"
        '
        'TabPage4
        '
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
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cmbSamplingFreq4
        '
        Me.cmbSamplingFreq4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbSamplingFreq4, "cmbSamplingFreq4")
        Me.cmbSamplingFreq4.FormattingEnabled = True
        Me.cmbSamplingFreq4.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq4.Items"), resources.GetString("cmbSamplingFreq4.Items1"), resources.GetString("cmbSamplingFreq4.Items2"), resources.GetString("cmbSamplingFreq4.Items3"), resources.GetString("cmbSamplingFreq4.Items4"), resources.GetString("cmbSamplingFreq4.Items5")})
        Me.cmbSamplingFreq4.Name = "cmbSamplingFreq4"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'numLipSync4
        '
        resources.ApplyResources(Me.numLipSync4, "numLipSync4")
        Me.numLipSync4.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync4.Name = "numLipSync4"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Name = "Label26"
        '
        'cmbOutputConnector4
        '
        Me.cmbOutputConnector4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector4, "cmbOutputConnector4")
        Me.cmbOutputConnector4.FormattingEnabled = True
        Me.cmbOutputConnector4.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector4.Items"), resources.GetString("cmbOutputConnector4.Items1"), resources.GetString("cmbOutputConnector4.Items2")})
        Me.cmbOutputConnector4.Name = "cmbOutputConnector4"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Name = "Label25"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Name = "Label24"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmbSpeeker4)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.cmdTestTone4)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'cmdTestTone4
        '
        Me.cmdTestTone4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone4.FormattingEnabled = True
        Me.cmdTestTone4.Items.AddRange(New Object() {resources.GetString("cmdTestTone4.Items"), resources.GetString("cmdTestTone4.Items1"), resources.GetString("cmdTestTone4.Items2")})
        resources.ApplyResources(Me.cmdTestTone4, "cmdTestTone4")
        Me.cmdTestTone4.Name = "cmdTestTone4"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Name = "Label23"
        '
        'cmbSpeeker4
        '
        Me.cmbSpeeker4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker4.FormattingEnabled = True
        Me.cmbSpeeker4.Items.AddRange(New Object() {resources.GetString("cmbSpeeker4.Items"), resources.GetString("cmbSpeeker4.Items1"), resources.GetString("cmbSpeeker4.Items2"), resources.GetString("cmbSpeeker4.Items3"), resources.GetString("cmbSpeeker4.Items4"), resources.GetString("cmbSpeeker4.Items5"), resources.GetString("cmbSpeeker4.Items6"), resources.GetString("cmbSpeeker4.Items7"), resources.GetString("cmbSpeeker4.Items8"), resources.GetString("cmbSpeeker4.Items9"), resources.GetString("cmbSpeeker4.Items10"), resources.GetString("cmbSpeeker4.Items11")})
        resources.ApplyResources(Me.cmbSpeeker4, "cmbSpeeker4")
        Me.cmbSpeeker4.Name = "cmbSpeeker4"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Name = "Label22"
        '
        'cmbMultiAudio4
        '
        Me.cmbMultiAudio4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMultiAudio4, "cmbMultiAudio4")
        Me.cmbMultiAudio4.FormattingEnabled = True
        Me.cmbMultiAudio4.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio4.Items"), resources.GetString("cmbMultiAudio4.Items1"), resources.GetString("cmbMultiAudio4.Items2"), resources.GetString("cmbMultiAudio4.Items3"), resources.GetString("cmbMultiAudio4.Items4"), resources.GetString("cmbMultiAudio4.Items5"), resources.GetString("cmbMultiAudio4.Items6"), resources.GetString("cmbMultiAudio4.Items7"), resources.GetString("cmbMultiAudio4.Items8")})
        Me.cmbMultiAudio4.Name = "cmbMultiAudio4"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Name = "Label21"
        '
        'cmbDigitalOutput4
        '
        Me.cmbDigitalOutput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDigitalOutput4, "cmbDigitalOutput4")
        Me.cmbDigitalOutput4.FormattingEnabled = True
        Me.cmbDigitalOutput4.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput4.Items"), resources.GetString("cmbDigitalOutput4.Items1")})
        Me.cmbDigitalOutput4.Name = "cmbDigitalOutput4"
        '
        'lblDigitalOutput4
        '
        resources.ApplyResources(Me.lblDigitalOutput4, "lblDigitalOutput4")
        Me.lblDigitalOutput4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput4.Name = "lblDigitalOutput4"
        '
        'lblSampling4
        '
        resources.ApplyResources(Me.lblSampling4, "lblSampling4")
        Me.lblSampling4.Name = "lblSampling4"
        '
        'TabPage3
        '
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
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cmbSamplingFreq3
        '
        Me.cmbSamplingFreq3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbSamplingFreq3, "cmbSamplingFreq3")
        Me.cmbSamplingFreq3.FormattingEnabled = True
        Me.cmbSamplingFreq3.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq3.Items"), resources.GetString("cmbSamplingFreq3.Items1"), resources.GetString("cmbSamplingFreq3.Items2"), resources.GetString("cmbSamplingFreq3.Items3"), resources.GetString("cmbSamplingFreq3.Items4"), resources.GetString("cmbSamplingFreq3.Items5")})
        Me.cmbSamplingFreq3.Name = "cmbSamplingFreq3"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'numLipSync3
        '
        resources.ApplyResources(Me.numLipSync3, "numLipSync3")
        Me.numLipSync3.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync3.Name = "numLipSync3"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Name = "Label19"
        '
        'cmbOutputConnector3
        '
        Me.cmbOutputConnector3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector3, "cmbOutputConnector3")
        Me.cmbOutputConnector3.FormattingEnabled = True
        Me.cmbOutputConnector3.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector3.Items"), resources.GetString("cmbOutputConnector3.Items1"), resources.GetString("cmbOutputConnector3.Items2")})
        Me.cmbOutputConnector3.Name = "cmbOutputConnector3"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Name = "Label18"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Name = "Label17"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbSpeeker3)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.cmdTestTone3)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'cmdTestTone3
        '
        Me.cmdTestTone3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone3.FormattingEnabled = True
        Me.cmdTestTone3.Items.AddRange(New Object() {resources.GetString("cmdTestTone3.Items"), resources.GetString("cmdTestTone3.Items1"), resources.GetString("cmdTestTone3.Items2")})
        resources.ApplyResources(Me.cmdTestTone3, "cmdTestTone3")
        Me.cmdTestTone3.Name = "cmdTestTone3"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Name = "Label16"
        '
        'cmbSpeeker3
        '
        Me.cmbSpeeker3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker3.FormattingEnabled = True
        Me.cmbSpeeker3.Items.AddRange(New Object() {resources.GetString("cmbSpeeker3.Items"), resources.GetString("cmbSpeeker3.Items1"), resources.GetString("cmbSpeeker3.Items2"), resources.GetString("cmbSpeeker3.Items3"), resources.GetString("cmbSpeeker3.Items4"), resources.GetString("cmbSpeeker3.Items5"), resources.GetString("cmbSpeeker3.Items6"), resources.GetString("cmbSpeeker3.Items7"), resources.GetString("cmbSpeeker3.Items8"), resources.GetString("cmbSpeeker3.Items9"), resources.GetString("cmbSpeeker3.Items10"), resources.GetString("cmbSpeeker3.Items11")})
        resources.ApplyResources(Me.cmbSpeeker3, "cmbSpeeker3")
        Me.cmbSpeeker3.Name = "cmbSpeeker3"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Name = "Label15"
        '
        'cmbMultiAudio3
        '
        Me.cmbMultiAudio3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMultiAudio3, "cmbMultiAudio3")
        Me.cmbMultiAudio3.FormattingEnabled = True
        Me.cmbMultiAudio3.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio3.Items"), resources.GetString("cmbMultiAudio3.Items1"), resources.GetString("cmbMultiAudio3.Items2"), resources.GetString("cmbMultiAudio3.Items3"), resources.GetString("cmbMultiAudio3.Items4"), resources.GetString("cmbMultiAudio3.Items5"), resources.GetString("cmbMultiAudio3.Items6"), resources.GetString("cmbMultiAudio3.Items7"), resources.GetString("cmbMultiAudio3.Items8")})
        Me.cmbMultiAudio3.Name = "cmbMultiAudio3"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        '
        'cmbDigitalOutput3
        '
        Me.cmbDigitalOutput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDigitalOutput3, "cmbDigitalOutput3")
        Me.cmbDigitalOutput3.FormattingEnabled = True
        Me.cmbDigitalOutput3.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput3.Items"), resources.GetString("cmbDigitalOutput3.Items1")})
        Me.cmbDigitalOutput3.Name = "cmbDigitalOutput3"
        '
        'lblDigitalOutput3
        '
        resources.ApplyResources(Me.lblDigitalOutput3, "lblDigitalOutput3")
        Me.lblDigitalOutput3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput3.Name = "lblDigitalOutput3"
        '
        'lblSampling3
        '
        resources.ApplyResources(Me.lblSampling3, "lblSampling3")
        Me.lblSampling3.Name = "lblSampling3"
        '
        'TabPage2
        '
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
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cmbSamplingFreq2
        '
        Me.cmbSamplingFreq2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbSamplingFreq2, "cmbSamplingFreq2")
        Me.cmbSamplingFreq2.FormattingEnabled = True
        Me.cmbSamplingFreq2.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq2.Items"), resources.GetString("cmbSamplingFreq2.Items1"), resources.GetString("cmbSamplingFreq2.Items2"), resources.GetString("cmbSamplingFreq2.Items3"), resources.GetString("cmbSamplingFreq2.Items4"), resources.GetString("cmbSamplingFreq2.Items5")})
        Me.cmbSamplingFreq2.Name = "cmbSamplingFreq2"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'numLipSync2
        '
        resources.ApplyResources(Me.numLipSync2, "numLipSync2")
        Me.numLipSync2.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync2.Name = "numLipSync2"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        '
        'cmbOutputConnector2
        '
        Me.cmbOutputConnector2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector2, "cmbOutputConnector2")
        Me.cmbOutputConnector2.FormattingEnabled = True
        Me.cmbOutputConnector2.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector2.Items"), resources.GetString("cmbOutputConnector2.Items1"), resources.GetString("cmbOutputConnector2.Items2")})
        Me.cmbOutputConnector2.Name = "cmbOutputConnector2"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbSpeeker2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cmdTestTone2)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'cmdTestTone2
        '
        Me.cmdTestTone2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone2.FormattingEnabled = True
        Me.cmdTestTone2.Items.AddRange(New Object() {resources.GetString("cmdTestTone2.Items"), resources.GetString("cmdTestTone2.Items1"), resources.GetString("cmdTestTone2.Items2")})
        resources.ApplyResources(Me.cmdTestTone2, "cmdTestTone2")
        Me.cmdTestTone2.Name = "cmdTestTone2"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'cmbSpeeker2
        '
        Me.cmbSpeeker2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker2.FormattingEnabled = True
        Me.cmbSpeeker2.Items.AddRange(New Object() {resources.GetString("cmbSpeeker2.Items"), resources.GetString("cmbSpeeker2.Items1"), resources.GetString("cmbSpeeker2.Items2"), resources.GetString("cmbSpeeker2.Items3"), resources.GetString("cmbSpeeker2.Items4"), resources.GetString("cmbSpeeker2.Items5"), resources.GetString("cmbSpeeker2.Items6"), resources.GetString("cmbSpeeker2.Items7"), resources.GetString("cmbSpeeker2.Items8"), resources.GetString("cmbSpeeker2.Items9"), resources.GetString("cmbSpeeker2.Items10"), resources.GetString("cmbSpeeker2.Items11")})
        resources.ApplyResources(Me.cmbSpeeker2, "cmbSpeeker2")
        Me.cmbSpeeker2.Name = "cmbSpeeker2"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'cmbMultiAudio2
        '
        Me.cmbMultiAudio2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMultiAudio2, "cmbMultiAudio2")
        Me.cmbMultiAudio2.FormattingEnabled = True
        Me.cmbMultiAudio2.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio2.Items"), resources.GetString("cmbMultiAudio2.Items1"), resources.GetString("cmbMultiAudio2.Items2"), resources.GetString("cmbMultiAudio2.Items3"), resources.GetString("cmbMultiAudio2.Items4"), resources.GetString("cmbMultiAudio2.Items5"), resources.GetString("cmbMultiAudio2.Items6"), resources.GetString("cmbMultiAudio2.Items7"), resources.GetString("cmbMultiAudio2.Items8")})
        Me.cmbMultiAudio2.Name = "cmbMultiAudio2"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'cmbDigitalOutput2
        '
        Me.cmbDigitalOutput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDigitalOutput2, "cmbDigitalOutput2")
        Me.cmbDigitalOutput2.FormattingEnabled = True
        Me.cmbDigitalOutput2.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput2.Items"), resources.GetString("cmbDigitalOutput2.Items1")})
        Me.cmbDigitalOutput2.Name = "cmbDigitalOutput2"
        '
        'lblDigitalOutput2
        '
        resources.ApplyResources(Me.lblDigitalOutput2, "lblDigitalOutput2")
        Me.lblDigitalOutput2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput2.Name = "lblDigitalOutput2"
        '
        'TabPage1
        '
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
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmbSamplingFreq1
        '
        Me.cmbSamplingFreq1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbSamplingFreq1, "cmbSamplingFreq1")
        Me.cmbSamplingFreq1.FormattingEnabled = True
        Me.cmbSamplingFreq1.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq1.Items"), resources.GetString("cmbSamplingFreq1.Items1"), resources.GetString("cmbSamplingFreq1.Items2"), resources.GetString("cmbSamplingFreq1.Items3"), resources.GetString("cmbSamplingFreq1.Items4"), resources.GetString("cmbSamplingFreq1.Items5")})
        Me.cmbSamplingFreq1.Name = "cmbSamplingFreq1"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        '
        'cmbOutputConnector1
        '
        Me.cmbOutputConnector1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputConnector1, "cmbOutputConnector1")
        Me.cmbOutputConnector1.FormattingEnabled = True
        Me.cmbOutputConnector1.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector1.Items"), resources.GetString("cmbOutputConnector1.Items1"), resources.GetString("cmbOutputConnector1.Items2")})
        Me.cmbOutputConnector1.Name = "cmbOutputConnector1"
        '
        'lblSample
        '
        resources.ApplyResources(Me.lblSample, "lblSample")
        Me.lblSample.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSample.Name = "lblSample"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbSpeeker1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmdTestTone1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmdTestTone1
        '
        Me.cmdTestTone1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmdTestTone1, "cmdTestTone1")
        Me.cmdTestTone1.FormattingEnabled = True
        Me.cmdTestTone1.Items.AddRange(New Object() {resources.GetString("cmdTestTone1.Items"), resources.GetString("cmdTestTone1.Items1"), resources.GetString("cmdTestTone1.Items2")})
        Me.cmdTestTone1.Name = "cmdTestTone1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'cmbSpeeker1
        '
        Me.cmbSpeeker1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbSpeeker1, "cmbSpeeker1")
        Me.cmbSpeeker1.FormattingEnabled = True
        Me.cmbSpeeker1.Items.AddRange(New Object() {resources.GetString("cmbSpeeker1.Items"), resources.GetString("cmbSpeeker1.Items1"), resources.GetString("cmbSpeeker1.Items2"), resources.GetString("cmbSpeeker1.Items3"), resources.GetString("cmbSpeeker1.Items4"), resources.GetString("cmbSpeeker1.Items5"), resources.GetString("cmbSpeeker1.Items6"), resources.GetString("cmbSpeeker1.Items7"), resources.GetString("cmbSpeeker1.Items8"), resources.GetString("cmbSpeeker1.Items9"), resources.GetString("cmbSpeeker1.Items10"), resources.GetString("cmbSpeeker1.Items11")})
        Me.cmbSpeeker1.Name = "cmbSpeeker1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'cmbMultiAudio1
        '
        Me.cmbMultiAudio1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMultiAudio1, "cmbMultiAudio1")
        Me.cmbMultiAudio1.FormattingEnabled = True
        Me.cmbMultiAudio1.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio1.Items"), resources.GetString("cmbMultiAudio1.Items1"), resources.GetString("cmbMultiAudio1.Items2"), resources.GetString("cmbMultiAudio1.Items3"), resources.GetString("cmbMultiAudio1.Items4"), resources.GetString("cmbMultiAudio1.Items5"), resources.GetString("cmbMultiAudio1.Items6"), resources.GetString("cmbMultiAudio1.Items7"), resources.GetString("cmbMultiAudio1.Items8")})
        Me.cmbMultiAudio1.Name = "cmbMultiAudio1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'numLipSync1
        '
        resources.ApplyResources(Me.numLipSync1, "numLipSync1")
        Me.numLipSync1.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync1.Name = "numLipSync1"
        '
        'cmbDigitalOutput1
        '
        Me.cmbDigitalOutput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDigitalOutput1, "cmbDigitalOutput1")
        Me.cmbDigitalOutput1.FormattingEnabled = True
        Me.cmbDigitalOutput1.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput1.Items"), resources.GetString("cmbDigitalOutput1.Items1")})
        Me.cmbDigitalOutput1.Name = "cmbDigitalOutput1"
        '
        'lblDigitalOutput1
        '
        resources.ApplyResources(Me.lblDigitalOutput1, "lblDigitalOutput1")
        Me.lblDigitalOutput1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput1.Name = "lblDigitalOutput1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'lblSampling2
        '
        resources.ApplyResources(Me.lblSampling2, "lblSampling2")
        Me.lblSampling2.Name = "lblSampling2"
        '
        'lblSampling1
        '
        resources.ApplyResources(Me.lblSampling1, "lblSampling1")
        Me.lblSampling1.Name = "lblSampling1"
        '
        'frmAudioOutput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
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
        CType(Me.numLipSync4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.numLipSync3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.numLipSync2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.numLipSync1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents lblDigitalOutput8 As System.Windows.Forms.Label
    Friend WithEvents cmbDigitalOutput8 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents lblDigitalOutput7 As System.Windows.Forms.Label
    Friend WithEvents cmbDigitalOutput7 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents lblDigitalOutput6 As System.Windows.Forms.Label
    Friend WithEvents cmbDigitalOutput6 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents lblDigitalOutput5 As System.Windows.Forms.Label
    Friend WithEvents cmbDigitalOutput5 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lblSampling4 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalOutput4 As System.Windows.Forms.Label
    Friend WithEvents cmbDigitalOutput4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmbMultiAudio4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSpeeker4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmdTestTone4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputConnector4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents numLipSync4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmbSamplingFreq4 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblSampling3 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalOutput3 As System.Windows.Forms.Label
    Friend WithEvents cmbDigitalOutput3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbMultiAudio3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSpeeker3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdTestTone3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputConnector3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents numLipSync3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbSamplingFreq3 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblSampling2 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalOutput2 As System.Windows.Forms.Label
    Friend WithEvents cmbDigitalOutput2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbMultiAudio2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSpeeker2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdTestTone2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputConnector2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numLipSync2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbSamplingFreq2 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblSampling1 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalOutput1 As System.Windows.Forms.Label
    Friend WithEvents cmbDigitalOutput1 As System.Windows.Forms.ComboBox
    Friend WithEvents numLipSync1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbMultiAudio1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSpeeker1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdTestTone1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblSample As System.Windows.Forms.Label
    Friend WithEvents cmbOutputConnector1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbSamplingFreq1 As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
End Class
End Namespace
