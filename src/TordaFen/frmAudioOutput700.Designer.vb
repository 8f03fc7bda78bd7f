Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAudioOutput700
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAudioOutput700))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblDigitalOutput6 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput2B = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblDigitalOutput5 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput1B = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblOutAudioPriority2 = New System.Windows.Forms.Label()
        Me.cmbOutAudioPriority2 = New System.Windows.Forms.ComboBox()
        Me.lblSampling2 = New System.Windows.Forms.Label()
        Me.lblDigitalOutput2 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput2A = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio2A = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker2A = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdTestTone2A = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbOutputConnector2A = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numLipSync2A = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq2A = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblOutAudioPriority1 = New System.Windows.Forms.Label()
        Me.cmbOutAudioPriority1 = New System.Windows.Forms.ComboBox()
        Me.lblSampling1 = New System.Windows.Forms.Label()
        Me.lblDigitalOutput1 = New System.Windows.Forms.Label()
        Me.cmbDigitalOutput1A = New System.Windows.Forms.ComboBox()
        Me.numLipSync1A = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio1A = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker1A = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdTestTone1A = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSample = New System.Windows.Forms.Label()
        Me.cmbOutputConnector1A = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq1A = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numLipSync2A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.numLipSync1A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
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
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.lblDigitalOutput6)
        Me.TabPage6.Controls.Add(Me.cmbDigitalOutput2B)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lblDigitalOutput6
        '
        resources.ApplyResources(Me.lblDigitalOutput6, "lblDigitalOutput6")
        Me.lblDigitalOutput6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput6.Name = "lblDigitalOutput6"
        '
        'cmbDigitalOutput2B
        '
        resources.ApplyResources(Me.cmbDigitalOutput2B, "cmbDigitalOutput2B")
        Me.cmbDigitalOutput2B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput2B.FormattingEnabled = True
        Me.cmbDigitalOutput2B.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput2B.Items"), resources.GetString("cmbDigitalOutput2B.Items1")})
        Me.cmbDigitalOutput2B.Name = "cmbDigitalOutput2B"
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.lblDigitalOutput5)
        Me.TabPage5.Controls.Add(Me.cmbDigitalOutput1B)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lblDigitalOutput5
        '
        resources.ApplyResources(Me.lblDigitalOutput5, "lblDigitalOutput5")
        Me.lblDigitalOutput5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitalOutput5.Name = "lblDigitalOutput5"
        '
        'cmbDigitalOutput1B
        '
        resources.ApplyResources(Me.cmbDigitalOutput1B, "cmbDigitalOutput1B")
        Me.cmbDigitalOutput1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput1B.FormattingEnabled = True
        Me.cmbDigitalOutput1B.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput1B.Items"), resources.GetString("cmbDigitalOutput1B.Items1")})
        Me.cmbDigitalOutput1B.Name = "cmbDigitalOutput1B"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.lblOutAudioPriority2)
        Me.TabPage2.Controls.Add(Me.cmbOutAudioPriority2)
        Me.TabPage2.Controls.Add(Me.lblSampling2)
        Me.TabPage2.Controls.Add(Me.lblDigitalOutput2)
        Me.TabPage2.Controls.Add(Me.cmbDigitalOutput2A)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.cmbMultiAudio2A)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.cmbOutputConnector2A)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.numLipSync2A)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.cmbSamplingFreq2A)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblOutAudioPriority2
        '
        resources.ApplyResources(Me.lblOutAudioPriority2, "lblOutAudioPriority2")
        Me.lblOutAudioPriority2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutAudioPriority2.Name = "lblOutAudioPriority2"
        '
        'cmbOutAudioPriority2
        '
        resources.ApplyResources(Me.cmbOutAudioPriority2, "cmbOutAudioPriority2")
        Me.cmbOutAudioPriority2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutAudioPriority2.FormattingEnabled = True
        Me.cmbOutAudioPriority2.Items.AddRange(New Object() {resources.GetString("cmbOutAudioPriority2.Items"), resources.GetString("cmbOutAudioPriority2.Items1")})
        Me.cmbOutAudioPriority2.Name = "cmbOutAudioPriority2"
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
        'cmbDigitalOutput2A
        '
        resources.ApplyResources(Me.cmbDigitalOutput2A, "cmbDigitalOutput2A")
        Me.cmbDigitalOutput2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput2A.FormattingEnabled = True
        Me.cmbDigitalOutput2A.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput2A.Items"), resources.GetString("cmbDigitalOutput2A.Items1")})
        Me.cmbDigitalOutput2A.Name = "cmbDigitalOutput2A"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'cmbMultiAudio2A
        '
        resources.ApplyResources(Me.cmbMultiAudio2A, "cmbMultiAudio2A")
        Me.cmbMultiAudio2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio2A.FormattingEnabled = True
        Me.cmbMultiAudio2A.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio2A.Items"), resources.GetString("cmbMultiAudio2A.Items1"), resources.GetString("cmbMultiAudio2A.Items2"), resources.GetString("cmbMultiAudio2A.Items3"), resources.GetString("cmbMultiAudio2A.Items4"), resources.GetString("cmbMultiAudio2A.Items5"), resources.GetString("cmbMultiAudio2A.Items6"), resources.GetString("cmbMultiAudio2A.Items7"), resources.GetString("cmbMultiAudio2A.Items8")})
        Me.cmbMultiAudio2A.Name = "cmbMultiAudio2A"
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
        Me.GroupBox2.Controls.Add(Me.cmbSpeeker2A)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cmdTestTone2A)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'cmbSpeeker2A
        '
        resources.ApplyResources(Me.cmbSpeeker2A, "cmbSpeeker2A")
        Me.cmbSpeeker2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker2A.FormattingEnabled = True
        Me.cmbSpeeker2A.Items.AddRange(New Object() {resources.GetString("cmbSpeeker2A.Items"), resources.GetString("cmbSpeeker2A.Items1"), resources.GetString("cmbSpeeker2A.Items2"), resources.GetString("cmbSpeeker2A.Items3"), resources.GetString("cmbSpeeker2A.Items4"), resources.GetString("cmbSpeeker2A.Items5"), resources.GetString("cmbSpeeker2A.Items6"), resources.GetString("cmbSpeeker2A.Items7"), resources.GetString("cmbSpeeker2A.Items8"), resources.GetString("cmbSpeeker2A.Items9"), resources.GetString("cmbSpeeker2A.Items10"), resources.GetString("cmbSpeeker2A.Items11")})
        Me.cmbSpeeker2A.Name = "cmbSpeeker2A"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'cmdTestTone2A
        '
        resources.ApplyResources(Me.cmdTestTone2A, "cmdTestTone2A")
        Me.cmdTestTone2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone2A.FormattingEnabled = True
        Me.cmdTestTone2A.Items.AddRange(New Object() {resources.GetString("cmdTestTone2A.Items"), resources.GetString("cmdTestTone2A.Items1"), resources.GetString("cmdTestTone2A.Items2")})
        Me.cmdTestTone2A.Name = "cmdTestTone2A"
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
        'cmbOutputConnector2A
        '
        resources.ApplyResources(Me.cmbOutputConnector2A, "cmbOutputConnector2A")
        Me.cmbOutputConnector2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector2A.FormattingEnabled = True
        Me.cmbOutputConnector2A.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector2A.Items"), resources.GetString("cmbOutputConnector2A.Items1"), resources.GetString("cmbOutputConnector2A.Items2")})
        Me.cmbOutputConnector2A.Name = "cmbOutputConnector2A"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        '
        'numLipSync2A
        '
        resources.ApplyResources(Me.numLipSync2A, "numLipSync2A")
        Me.numLipSync2A.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync2A.Name = "numLipSync2A"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'cmbSamplingFreq2A
        '
        resources.ApplyResources(Me.cmbSamplingFreq2A, "cmbSamplingFreq2A")
        Me.cmbSamplingFreq2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq2A.FormattingEnabled = True
        Me.cmbSamplingFreq2A.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq2A.Items"), resources.GetString("cmbSamplingFreq2A.Items1"), resources.GetString("cmbSamplingFreq2A.Items2"), resources.GetString("cmbSamplingFreq2A.Items3"), resources.GetString("cmbSamplingFreq2A.Items4"), resources.GetString("cmbSamplingFreq2A.Items5"), resources.GetString("cmbSamplingFreq2A.Items6")})
        Me.cmbSamplingFreq2A.Name = "cmbSamplingFreq2A"
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.lblOutAudioPriority1)
        Me.TabPage1.Controls.Add(Me.cmbOutAudioPriority1)
        Me.TabPage1.Controls.Add(Me.lblSampling1)
        Me.TabPage1.Controls.Add(Me.lblDigitalOutput1)
        Me.TabPage1.Controls.Add(Me.cmbDigitalOutput1A)
        Me.TabPage1.Controls.Add(Me.numLipSync1A)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cmbMultiAudio1A)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.lblSample)
        Me.TabPage1.Controls.Add(Me.cmbOutputConnector1A)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.cmbSamplingFreq1A)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblOutAudioPriority1
        '
        resources.ApplyResources(Me.lblOutAudioPriority1, "lblOutAudioPriority1")
        Me.lblOutAudioPriority1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutAudioPriority1.Name = "lblOutAudioPriority1"
        '
        'cmbOutAudioPriority1
        '
        resources.ApplyResources(Me.cmbOutAudioPriority1, "cmbOutAudioPriority1")
        Me.cmbOutAudioPriority1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutAudioPriority1.FormattingEnabled = True
        Me.cmbOutAudioPriority1.Items.AddRange(New Object() {resources.GetString("cmbOutAudioPriority1.Items"), resources.GetString("cmbOutAudioPriority1.Items1")})
        Me.cmbOutAudioPriority1.Name = "cmbOutAudioPriority1"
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
        'cmbDigitalOutput1A
        '
        resources.ApplyResources(Me.cmbDigitalOutput1A, "cmbDigitalOutput1A")
        Me.cmbDigitalOutput1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalOutput1A.FormattingEnabled = True
        Me.cmbDigitalOutput1A.Items.AddRange(New Object() {resources.GetString("cmbDigitalOutput1A.Items"), resources.GetString("cmbDigitalOutput1A.Items1")})
        Me.cmbDigitalOutput1A.Name = "cmbDigitalOutput1A"
        '
        'numLipSync1A
        '
        resources.ApplyResources(Me.numLipSync1A, "numLipSync1A")
        Me.numLipSync1A.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync1A.Name = "numLipSync1A"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'cmbMultiAudio1A
        '
        resources.ApplyResources(Me.cmbMultiAudio1A, "cmbMultiAudio1A")
        Me.cmbMultiAudio1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio1A.FormattingEnabled = True
        Me.cmbMultiAudio1A.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio1A.Items"), resources.GetString("cmbMultiAudio1A.Items1"), resources.GetString("cmbMultiAudio1A.Items2"), resources.GetString("cmbMultiAudio1A.Items3"), resources.GetString("cmbMultiAudio1A.Items4"), resources.GetString("cmbMultiAudio1A.Items5"), resources.GetString("cmbMultiAudio1A.Items6"), resources.GetString("cmbMultiAudio1A.Items7"), resources.GetString("cmbMultiAudio1A.Items8")})
        Me.cmbMultiAudio1A.Name = "cmbMultiAudio1A"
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
        Me.GroupBox1.Controls.Add(Me.cmbSpeeker1A)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmdTestTone1A)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmbSpeeker1A
        '
        resources.ApplyResources(Me.cmbSpeeker1A, "cmbSpeeker1A")
        Me.cmbSpeeker1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker1A.FormattingEnabled = True
        Me.cmbSpeeker1A.Items.AddRange(New Object() {resources.GetString("cmbSpeeker1A.Items"), resources.GetString("cmbSpeeker1A.Items1"), resources.GetString("cmbSpeeker1A.Items2"), resources.GetString("cmbSpeeker1A.Items3"), resources.GetString("cmbSpeeker1A.Items4"), resources.GetString("cmbSpeeker1A.Items5"), resources.GetString("cmbSpeeker1A.Items6"), resources.GetString("cmbSpeeker1A.Items7"), resources.GetString("cmbSpeeker1A.Items8"), resources.GetString("cmbSpeeker1A.Items9"), resources.GetString("cmbSpeeker1A.Items10"), resources.GetString("cmbSpeeker1A.Items11")})
        Me.cmbSpeeker1A.Name = "cmbSpeeker1A"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'cmdTestTone1A
        '
        resources.ApplyResources(Me.cmdTestTone1A, "cmdTestTone1A")
        Me.cmdTestTone1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone1A.FormattingEnabled = True
        Me.cmdTestTone1A.Items.AddRange(New Object() {resources.GetString("cmdTestTone1A.Items"), resources.GetString("cmdTestTone1A.Items1"), resources.GetString("cmdTestTone1A.Items2")})
        Me.cmdTestTone1A.Name = "cmdTestTone1A"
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
        'cmbOutputConnector1A
        '
        resources.ApplyResources(Me.cmbOutputConnector1A, "cmbOutputConnector1A")
        Me.cmbOutputConnector1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector1A.FormattingEnabled = True
        Me.cmbOutputConnector1A.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector1A.Items"), resources.GetString("cmbOutputConnector1A.Items1"), resources.GetString("cmbOutputConnector1A.Items2")})
        Me.cmbOutputConnector1A.Name = "cmbOutputConnector1A"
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
        'cmbSamplingFreq1A
        '
        resources.ApplyResources(Me.cmbSamplingFreq1A, "cmbSamplingFreq1A")
        Me.cmbSamplingFreq1A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq1A.FormattingEnabled = True
        Me.cmbSamplingFreq1A.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq1A.Items"), resources.GetString("cmbSamplingFreq1A.Items1"), resources.GetString("cmbSamplingFreq1A.Items2"), resources.GetString("cmbSamplingFreq1A.Items3"), resources.GetString("cmbSamplingFreq1A.Items4"), resources.GetString("cmbSamplingFreq1A.Items5"), resources.GetString("cmbSamplingFreq1A.Items6")})
        Me.cmbSamplingFreq1A.Name = "cmbSamplingFreq1A"
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'frmAudioOutput700
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAudioOutput700"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.numLipSync2A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.numLipSync1A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents lblDigitalOutput6 As Label
    Friend WithEvents cmbDigitalOutput2B As ComboBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents lblDigitalOutput5 As Label
    Friend WithEvents cmbDigitalOutput1B As ComboBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents lblSampling2 As Label
    Friend WithEvents lblDigitalOutput2 As Label
    Friend WithEvents cmbDigitalOutput2A As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbMultiAudio2A As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmbSpeeker2A As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cmdTestTone2A As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents cmbOutputConnector2A As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents numLipSync2A As NumericUpDown
    Friend WithEvents Label13 As Label
    Friend WithEvents cmbSamplingFreq2A As ComboBox
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents lblSampling1 As Label
    Friend WithEvents lblDigitalOutput1 As Label
    Friend WithEvents cmbDigitalOutput1A As ComboBox
    Friend WithEvents numLipSync1A As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbMultiAudio1A As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmbSpeeker1A As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cmdTestTone1A As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents lblSample As Label
    Friend WithEvents cmbOutputConnector1A As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents cmbSamplingFreq1A As ComboBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents lblOutAudioPriority2 As Label
    Friend WithEvents cmbOutAudioPriority2 As ComboBox
    Friend WithEvents lblOutAudioPriority1 As Label
    Friend WithEvents cmbOutAudioPriority1 As ComboBox
End Class
End Namespace
