Namespace TordaFen
Partial Class frmVideoInput500
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoInput500))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.tabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.numSharpness1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.numBright1 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup1 = New System.Windows.Forms.NumericUpDown()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.numSat1 = New System.Windows.Forms.NumericUpDown()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.numContBlue1 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen1 = New System.Windows.Forms.NumericUpDown()
        Me.numHue1 = New System.Windows.Forms.NumericUpDown()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.numContRed1 = New System.Windows.Forms.NumericUpDown()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.pnlDegital1 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.grpDegital1 = New System.Windows.Forms.GroupBox()
        Me.cmbEqu1 = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP1 = New System.Windows.Forms.ComboBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.optOff1 = New System.Windows.Forms.RadioButton()
        Me.optOn1 = New System.Windows.Forms.RadioButton()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.numCount1 = New System.Windows.Forms.NumericUpDown()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cmbSyncOff1 = New System.Windows.Forms.ComboBox()
        Me.btnTiming1 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.pnlDegital2 = New System.Windows.Forms.Panel()
        Me.grpDegital2 = New System.Windows.Forms.GroupBox()
        Me.cmbEqu2 = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP2 = New System.Windows.Forms.ComboBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.optOn2 = New System.Windows.Forms.RadioButton()
        Me.optOff2 = New System.Windows.Forms.RadioButton()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.numCount2 = New System.Windows.Forms.NumericUpDown()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.cmbSyncOff2 = New System.Windows.Forms.ComboBox()
        Me.lblInputOffCheck2 = New System.Windows.Forms.Label()
        Me.btnTiming2 = New System.Windows.Forms.Button()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.numSharpness2 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.numBright2 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup2 = New System.Windows.Forms.NumericUpDown()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.numSat2 = New System.Windows.Forms.NumericUpDown()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.numContBlue2 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen2 = New System.Windows.Forms.NumericUpDown()
        Me.numHue2 = New System.Windows.Forms.NumericUpDown()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.numContRed2 = New System.Windows.Forms.NumericUpDown()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.pnlDegital3 = New System.Windows.Forms.Panel()
        Me.grpDegital3 = New System.Windows.Forms.GroupBox()
        Me.cmbEqu3 = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP3 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.optOff3 = New System.Windows.Forms.RadioButton()
        Me.optOn3 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numCount3 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbSyncOff3 = New System.Windows.Forms.ComboBox()
        Me.lblInputOffCheck3 = New System.Windows.Forms.Label()
        Me.btnTiming3 = New System.Windows.Forms.Button()
        Me.grpDisplay = New System.Windows.Forms.GroupBox()
        Me.numSharpness3 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.numBright3 = New System.Windows.Forms.NumericUpDown()
        Me.NumSetup3 = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.NumSat3 = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.NumContBlue3 = New System.Windows.Forms.NumericUpDown()
        Me.NumContGreen3 = New System.Windows.Forms.NumericUpDown()
        Me.NumHue3 = New System.Windows.Forms.NumericUpDown()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.NumContRed3 = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.pnlAnalog6 = New System.Windows.Forms.GroupBox()
        Me.pnlAnalog62 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff4 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.cmbKind4 = New System.Windows.Forms.ComboBox()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.btnTiming4 = New System.Windows.Forms.Button()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.numSharpness4 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.numBright4 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup4 = New System.Windows.Forms.NumericUpDown()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.numSat4 = New System.Windows.Forms.NumericUpDown()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.numContBlue4 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen4 = New System.Windows.Forms.NumericUpDown()
        Me.numHue4 = New System.Windows.Forms.NumericUpDown()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.numContRed4 = New System.Windows.Forms.NumericUpDown()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.pnlAnalog7 = New System.Windows.Forms.GroupBox()
        Me.pnlAnalog72 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff5 = New System.Windows.Forms.ComboBox()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.cmbKind5 = New System.Windows.Forms.ComboBox()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnTiming5 = New System.Windows.Forms.Button()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.numSharpness5 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.numBright5 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup5 = New System.Windows.Forms.NumericUpDown()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.numSat5 = New System.Windows.Forms.NumericUpDown()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.numContBlue5 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen5 = New System.Windows.Forms.NumericUpDown()
        Me.numHue5 = New System.Windows.Forms.NumericUpDown()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.numContRed5 = New System.Windows.Forms.NumericUpDown()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.TabAutoSwitching = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.numMaskTime11 = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.numOut1In5 = New System.Windows.Forms.NumericUpDown()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numOut1In4 = New System.Windows.Forms.NumericUpDown()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numOut1in3 = New System.Windows.Forms.NumericUpDown()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.numOut1In2 = New System.Windows.Forms.NumericUpDown()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numOut1In1 = New System.Windows.Forms.NumericUpDown()
        Me.numMaskTime12 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.numMaskTime21 = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numOut2In5 = New System.Windows.Forms.NumericUpDown()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.numOut2In4 = New System.Windows.Forms.NumericUpDown()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.numOut2In3 = New System.Windows.Forms.NumericUpDown()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.numOut2In2 = New System.Windows.Forms.NumericUpDown()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.numOut2In1 = New System.Windows.Forms.NumericUpDown()
        Me.numMaskTime22 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.numSharpness1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDegital1.SuspendLayout()
        Me.grpDegital1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.numCount1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.pnlDegital2.SuspendLayout()
        Me.grpDegital2.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.numCount2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        CType(Me.numSharpness2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.pnlDegital3.SuspendLayout()
        Me.grpDegital3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.numCount3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDisplay.SuspendLayout()
        CType(Me.numSharpness3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSetup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSat3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumContBlue3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumContGreen3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHue3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumContRed3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.pnlAnalog6.SuspendLayout()
        Me.pnlAnalog62.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        CType(Me.numSharpness4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.pnlAnalog7.SuspendLayout()
        Me.pnlAnalog72.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        CType(Me.numSharpness5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAutoSwitching.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.numMaskTime11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.numOut1In5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.numOut1In4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.numOut1in3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.numOut1In2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        CType(Me.numOut1In1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaskTime12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.numMaskTime21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.numOut2In5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.numOut2In4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.numOut2In3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.numOut2In2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.numOut2In1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaskTime22, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.TabPage1)
        Me.tabControl.Controls.Add(Me.TabPage2)
        Me.tabControl.Controls.Add(Me.TabPage3)
        Me.tabControl.Controls.Add(Me.TabPage4)
        Me.tabControl.Controls.Add(Me.TabPage5)
        resources.ApplyResources(Me.tabControl, "tabControl")
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox14)
        Me.TabPage1.Controls.Add(Me.pnlDegital1)
        Me.TabPage1.Controls.Add(Me.btnTiming1)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.numSharpness1)
        Me.GroupBox14.Controls.Add(Me.Label1)
        Me.GroupBox14.Controls.Add(Me.btn1)
        Me.GroupBox14.Controls.Add(Me.Label105)
        Me.GroupBox14.Controls.Add(Me.Label106)
        Me.GroupBox14.Controls.Add(Me.Label107)
        Me.GroupBox14.Controls.Add(Me.Label108)
        Me.GroupBox14.Controls.Add(Me.Label109)
        Me.GroupBox14.Controls.Add(Me.Label110)
        Me.GroupBox14.Controls.Add(Me.Label113)
        Me.GroupBox14.Controls.Add(Me.numBright1)
        Me.GroupBox14.Controls.Add(Me.numSetup1)
        Me.GroupBox14.Controls.Add(Me.Label117)
        Me.GroupBox14.Controls.Add(Me.numSat1)
        Me.GroupBox14.Controls.Add(Me.Label118)
        Me.GroupBox14.Controls.Add(Me.Label119)
        Me.GroupBox14.Controls.Add(Me.Label120)
        Me.GroupBox14.Controls.Add(Me.Label121)
        Me.GroupBox14.Controls.Add(Me.numContBlue1)
        Me.GroupBox14.Controls.Add(Me.numContGreen1)
        Me.GroupBox14.Controls.Add(Me.numHue1)
        Me.GroupBox14.Controls.Add(Me.Label122)
        Me.GroupBox14.Controls.Add(Me.numContRed1)
        Me.GroupBox14.Controls.Add(Me.Label150)
        Me.GroupBox14.Controls.Add(Me.Label151)
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'numSharpness1
        '
        resources.ApplyResources(Me.numSharpness1, "numSharpness1")
        Me.numSharpness1.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSharpness1.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.numSharpness1.Name = "numSharpness1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btn1
        '
        resources.ApplyResources(Me.btn1, "btn1")
        Me.btn1.Name = "btn1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.Name = "Label105"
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
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Name = "Label110"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Name = "Label113"
        '
        'numBright1
        '
        resources.ApplyResources(Me.numBright1, "numBright1")
        Me.numBright1.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright1.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright1.Name = "numBright1"
        Me.numBright1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetup1
        '
        Me.numSetup1.DecimalPlaces = 1
        Me.numSetup1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        resources.ApplyResources(Me.numSetup1, "numSetup1")
        Me.numSetup1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup1.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup1.Name = "numSetup1"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        '
        'numSat1
        '
        resources.ApplyResources(Me.numSat1, "numSat1")
        Me.numSat1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat1.Name = "numSat1"
        Me.numSat1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.Name = "Label118"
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
        'numContBlue1
        '
        resources.ApplyResources(Me.numContBlue1, "numContBlue1")
        Me.numContBlue1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue1.Name = "numContBlue1"
        Me.numContBlue1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen1
        '
        resources.ApplyResources(Me.numContGreen1, "numContGreen1")
        Me.numContGreen1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen1.Name = "numContGreen1"
        Me.numContGreen1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue1
        '
        resources.ApplyResources(Me.numHue1, "numHue1")
        Me.numHue1.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue1.Name = "numHue1"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Name = "Label122"
        '
        'numContRed1
        '
        resources.ApplyResources(Me.numContRed1, "numContRed1")
        Me.numContRed1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed1.Name = "numContRed1"
        Me.numContRed1.Value = New Decimal(New Integer() {100, 0, 0, 0})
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
        'pnlDegital1
        '
        Me.pnlDegital1.Controls.Add(Me.Label18)
        Me.pnlDegital1.Controls.Add(Me.grpDegital1)
        Me.pnlDegital1.Controls.Add(Me.cmbSyncOff1)
        resources.ApplyResources(Me.pnlDegital1, "pnlDegital1")
        Me.pnlDegital1.Name = "pnlDegital1"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'grpDegital1
        '
        Me.grpDegital1.Controls.Add(Me.cmbEqu1)
        Me.grpDegital1.Controls.Add(Me.cmbHDCP1)
        Me.grpDegital1.Controls.Add(Me.Label101)
        Me.grpDegital1.Controls.Add(Me.GroupBox12)
        Me.grpDegital1.Controls.Add(Me.Label103)
        resources.ApplyResources(Me.grpDegital1, "grpDegital1")
        Me.grpDegital1.Name = "grpDegital1"
        Me.grpDegital1.TabStop = False
        '
        'cmbEqu1
        '
        Me.cmbEqu1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu1.FormattingEnabled = True
        Me.cmbEqu1.Items.AddRange(New Object() {resources.GetString("cmbEqu1.Items"), resources.GetString("cmbEqu1.Items1")})
        resources.ApplyResources(Me.cmbEqu1, "cmbEqu1")
        Me.cmbEqu1.Name = "cmbEqu1"
        '
        'cmbHDCP1
        '
        Me.cmbHDCP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP1.FormattingEnabled = True
        Me.cmbHDCP1.Items.AddRange(New Object() {resources.GetString("cmbHDCP1.Items"), resources.GetString("cmbHDCP1.Items1")})
        resources.ApplyResources(Me.cmbHDCP1, "cmbHDCP1")
        Me.cmbHDCP1.Name = "cmbHDCP1"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.optOff1)
        Me.GroupBox12.Controls.Add(Me.optOn1)
        Me.GroupBox12.Controls.Add(Me.Label102)
        Me.GroupBox12.Controls.Add(Me.numCount1)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'optOff1
        '
        resources.ApplyResources(Me.optOff1, "optOff1")
        Me.optOff1.Name = "optOff1"
        Me.optOff1.TabStop = True
        Me.optOff1.UseVisualStyleBackColor = True
        '
        'optOn1
        '
        resources.ApplyResources(Me.optOn1, "optOn1")
        Me.optOn1.Name = "optOn1"
        Me.optOn1.TabStop = True
        Me.optOn1.UseVisualStyleBackColor = True
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'numCount1
        '
        Me.numCount1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numCount1, "numCount1")
        Me.numCount1.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.numCount1.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numCount1.Name = "numCount1"
        Me.numCount1.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'cmbSyncOff1
        '
        Me.cmbSyncOff1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff1.FormattingEnabled = True
        Me.cmbSyncOff1.Items.AddRange(New Object() {resources.GetString("cmbSyncOff1.Items"), resources.GetString("cmbSyncOff1.Items1")})
        resources.ApplyResources(Me.cmbSyncOff1, "cmbSyncOff1")
        Me.cmbSyncOff1.Name = "cmbSyncOff1"
        '
        'btnTiming1
        '
        resources.ApplyResources(Me.btnTiming1, "btnTiming1")
        Me.btnTiming1.Name = "btnTiming1"
        Me.btnTiming1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.pnlDegital2)
        Me.TabPage2.Controls.Add(Me.btnTiming2)
        Me.TabPage2.Controls.Add(Me.GroupBox19)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'pnlDegital2
        '
        Me.pnlDegital2.Controls.Add(Me.grpDegital2)
        Me.pnlDegital2.Controls.Add(Me.cmbSyncOff2)
        Me.pnlDegital2.Controls.Add(Me.lblInputOffCheck2)
        resources.ApplyResources(Me.pnlDegital2, "pnlDegital2")
        Me.pnlDegital2.Name = "pnlDegital2"
        '
        'grpDegital2
        '
        Me.grpDegital2.Controls.Add(Me.cmbEqu2)
        Me.grpDegital2.Controls.Add(Me.cmbHDCP2)
        Me.grpDegital2.Controls.Add(Me.Label166)
        Me.grpDegital2.Controls.Add(Me.GroupBox17)
        Me.grpDegital2.Controls.Add(Me.Label168)
        resources.ApplyResources(Me.grpDegital2, "grpDegital2")
        Me.grpDegital2.Name = "grpDegital2"
        Me.grpDegital2.TabStop = False
        '
        'cmbEqu2
        '
        Me.cmbEqu2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu2.FormattingEnabled = True
        Me.cmbEqu2.Items.AddRange(New Object() {resources.GetString("cmbEqu2.Items"), resources.GetString("cmbEqu2.Items1")})
        resources.ApplyResources(Me.cmbEqu2, "cmbEqu2")
        Me.cmbEqu2.Name = "cmbEqu2"
        '
        'cmbHDCP2
        '
        Me.cmbHDCP2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP2.FormattingEnabled = True
        Me.cmbHDCP2.Items.AddRange(New Object() {resources.GetString("cmbHDCP2.Items"), resources.GetString("cmbHDCP2.Items1")})
        resources.ApplyResources(Me.cmbHDCP2, "cmbHDCP2")
        Me.cmbHDCP2.Name = "cmbHDCP2"
        '
        'Label166
        '
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.Name = "Label166"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.optOn2)
        Me.GroupBox17.Controls.Add(Me.optOff2)
        Me.GroupBox17.Controls.Add(Me.Label167)
        Me.GroupBox17.Controls.Add(Me.numCount2)
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'optOn2
        '
        resources.ApplyResources(Me.optOn2, "optOn2")
        Me.optOn2.Name = "optOn2"
        Me.optOn2.TabStop = True
        Me.optOn2.UseVisualStyleBackColor = True
        '
        'optOff2
        '
        resources.ApplyResources(Me.optOff2, "optOff2")
        Me.optOff2.Name = "optOff2"
        Me.optOff2.TabStop = True
        Me.optOff2.UseVisualStyleBackColor = True
        '
        'Label167
        '
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.Name = "Label167"
        '
        'numCount2
        '
        Me.numCount2.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numCount2, "numCount2")
        Me.numCount2.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.numCount2.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numCount2.Name = "numCount2"
        Me.numCount2.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label168
        '
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.Name = "Label168"
        '
        'cmbSyncOff2
        '
        Me.cmbSyncOff2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff2.FormattingEnabled = True
        Me.cmbSyncOff2.Items.AddRange(New Object() {resources.GetString("cmbSyncOff2.Items"), resources.GetString("cmbSyncOff2.Items1")})
        resources.ApplyResources(Me.cmbSyncOff2, "cmbSyncOff2")
        Me.cmbSyncOff2.Name = "cmbSyncOff2"
        '
        'lblInputOffCheck2
        '
        resources.ApplyResources(Me.lblInputOffCheck2, "lblInputOffCheck2")
        Me.lblInputOffCheck2.Name = "lblInputOffCheck2"
        '
        'btnTiming2
        '
        resources.ApplyResources(Me.btnTiming2, "btnTiming2")
        Me.btnTiming2.Name = "btnTiming2"
        Me.btnTiming2.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.numSharpness2)
        Me.GroupBox19.Controls.Add(Me.Label2)
        Me.GroupBox19.Controls.Add(Me.btn2)
        Me.GroupBox19.Controls.Add(Me.Label170)
        Me.GroupBox19.Controls.Add(Me.Label171)
        Me.GroupBox19.Controls.Add(Me.Label172)
        Me.GroupBox19.Controls.Add(Me.Label173)
        Me.GroupBox19.Controls.Add(Me.Label174)
        Me.GroupBox19.Controls.Add(Me.Label175)
        Me.GroupBox19.Controls.Add(Me.Label178)
        Me.GroupBox19.Controls.Add(Me.numBright2)
        Me.GroupBox19.Controls.Add(Me.numSetup2)
        Me.GroupBox19.Controls.Add(Me.Label182)
        Me.GroupBox19.Controls.Add(Me.numSat2)
        Me.GroupBox19.Controls.Add(Me.Label183)
        Me.GroupBox19.Controls.Add(Me.Label184)
        Me.GroupBox19.Controls.Add(Me.Label185)
        Me.GroupBox19.Controls.Add(Me.Label186)
        Me.GroupBox19.Controls.Add(Me.numContBlue2)
        Me.GroupBox19.Controls.Add(Me.numContGreen2)
        Me.GroupBox19.Controls.Add(Me.numHue2)
        Me.GroupBox19.Controls.Add(Me.Label187)
        Me.GroupBox19.Controls.Add(Me.numContRed2)
        Me.GroupBox19.Controls.Add(Me.Label188)
        Me.GroupBox19.Controls.Add(Me.Label189)
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'numSharpness2
        '
        resources.ApplyResources(Me.numSharpness2, "numSharpness2")
        Me.numSharpness2.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSharpness2.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.numSharpness2.Name = "numSharpness2"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'btn2
        '
        resources.ApplyResources(Me.btn2, "btn2")
        Me.btn2.Name = "btn2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'Label170
        '
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.Name = "Label170"
        '
        'Label171
        '
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.Name = "Label171"
        '
        'Label172
        '
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.Name = "Label172"
        '
        'Label173
        '
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.Name = "Label173"
        '
        'Label174
        '
        resources.ApplyResources(Me.Label174, "Label174")
        Me.Label174.Name = "Label174"
        '
        'Label175
        '
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.Name = "Label175"
        '
        'Label178
        '
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.Name = "Label178"
        '
        'numBright2
        '
        resources.ApplyResources(Me.numBright2, "numBright2")
        Me.numBright2.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright2.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright2.Name = "numBright2"
        Me.numBright2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetup2
        '
        Me.numSetup2.DecimalPlaces = 1
        Me.numSetup2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        resources.ApplyResources(Me.numSetup2, "numSetup2")
        Me.numSetup2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup2.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup2.Name = "numSetup2"
        '
        'Label182
        '
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.Name = "Label182"
        '
        'numSat2
        '
        resources.ApplyResources(Me.numSat2, "numSat2")
        Me.numSat2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat2.Name = "numSat2"
        Me.numSat2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label183
        '
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.Name = "Label183"
        '
        'Label184
        '
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.Name = "Label184"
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
        'numContBlue2
        '
        resources.ApplyResources(Me.numContBlue2, "numContBlue2")
        Me.numContBlue2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue2.Name = "numContBlue2"
        Me.numContBlue2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen2
        '
        resources.ApplyResources(Me.numContGreen2, "numContGreen2")
        Me.numContGreen2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen2.Name = "numContGreen2"
        Me.numContGreen2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue2
        '
        resources.ApplyResources(Me.numHue2, "numHue2")
        Me.numHue2.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue2.Name = "numHue2"
        '
        'Label187
        '
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.Name = "Label187"
        '
        'numContRed2
        '
        resources.ApplyResources(Me.numContRed2, "numContRed2")
        Me.numContRed2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed2.Name = "numContRed2"
        Me.numContRed2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label188
        '
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.Name = "Label188"
        '
        'Label189
        '
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.Name = "Label189"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.pnlDegital3)
        Me.TabPage3.Controls.Add(Me.btnTiming3)
        Me.TabPage3.Controls.Add(Me.grpDisplay)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'pnlDegital3
        '
        Me.pnlDegital3.Controls.Add(Me.grpDegital3)
        Me.pnlDegital3.Controls.Add(Me.cmbSyncOff3)
        Me.pnlDegital3.Controls.Add(Me.lblInputOffCheck3)
        resources.ApplyResources(Me.pnlDegital3, "pnlDegital3")
        Me.pnlDegital3.Name = "pnlDegital3"
        '
        'grpDegital3
        '
        Me.grpDegital3.Controls.Add(Me.cmbEqu3)
        Me.grpDegital3.Controls.Add(Me.cmbHDCP3)
        Me.grpDegital3.Controls.Add(Me.Label30)
        Me.grpDegital3.Controls.Add(Me.GroupBox7)
        Me.grpDegital3.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.grpDegital3, "grpDegital3")
        Me.grpDegital3.Name = "grpDegital3"
        Me.grpDegital3.TabStop = False
        '
        'cmbEqu3
        '
        Me.cmbEqu3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu3.FormattingEnabled = True
        Me.cmbEqu3.Items.AddRange(New Object() {resources.GetString("cmbEqu3.Items"), resources.GetString("cmbEqu3.Items1")})
        resources.ApplyResources(Me.cmbEqu3, "cmbEqu3")
        Me.cmbEqu3.Name = "cmbEqu3"
        '
        'cmbHDCP3
        '
        Me.cmbHDCP3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP3.FormattingEnabled = True
        Me.cmbHDCP3.Items.AddRange(New Object() {resources.GetString("cmbHDCP3.Items"), resources.GetString("cmbHDCP3.Items1")})
        resources.ApplyResources(Me.cmbHDCP3, "cmbHDCP3")
        Me.cmbHDCP3.Name = "cmbHDCP3"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.optOff3)
        Me.GroupBox7.Controls.Add(Me.optOn3)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.numCount3)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'optOff3
        '
        resources.ApplyResources(Me.optOff3, "optOff3")
        Me.optOff3.Name = "optOff3"
        Me.optOff3.TabStop = True
        Me.optOff3.UseVisualStyleBackColor = True
        '
        'optOn3
        '
        resources.ApplyResources(Me.optOn3, "optOn3")
        Me.optOn3.Name = "optOn3"
        Me.optOn3.TabStop = True
        Me.optOn3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'numCount3
        '
        Me.numCount3.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numCount3, "numCount3")
        Me.numCount3.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.numCount3.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numCount3.Name = "numCount3"
        Me.numCount3.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'cmbSyncOff3
        '
        Me.cmbSyncOff3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff3.FormattingEnabled = True
        Me.cmbSyncOff3.Items.AddRange(New Object() {resources.GetString("cmbSyncOff3.Items"), resources.GetString("cmbSyncOff3.Items1")})
        resources.ApplyResources(Me.cmbSyncOff3, "cmbSyncOff3")
        Me.cmbSyncOff3.Name = "cmbSyncOff3"
        '
        'lblInputOffCheck3
        '
        resources.ApplyResources(Me.lblInputOffCheck3, "lblInputOffCheck3")
        Me.lblInputOffCheck3.Name = "lblInputOffCheck3"
        '
        'btnTiming3
        '
        resources.ApplyResources(Me.btnTiming3, "btnTiming3")
        Me.btnTiming3.Name = "btnTiming3"
        Me.btnTiming3.UseVisualStyleBackColor = True
        '
        'grpDisplay
        '
        Me.grpDisplay.Controls.Add(Me.numSharpness3)
        Me.grpDisplay.Controls.Add(Me.Label5)
        Me.grpDisplay.Controls.Add(Me.Button1)
        Me.grpDisplay.Controls.Add(Me.Label37)
        Me.grpDisplay.Controls.Add(Me.Label32)
        Me.grpDisplay.Controls.Add(Me.Label35)
        Me.grpDisplay.Controls.Add(Me.Label36)
        Me.grpDisplay.Controls.Add(Me.Label66)
        Me.grpDisplay.Controls.Add(Me.Label51)
        Me.grpDisplay.Controls.Add(Me.Label34)
        Me.grpDisplay.Controls.Add(Me.numBright3)
        Me.grpDisplay.Controls.Add(Me.NumSetup3)
        Me.grpDisplay.Controls.Add(Me.Label46)
        Me.grpDisplay.Controls.Add(Me.NumSat3)
        Me.grpDisplay.Controls.Add(Me.Label45)
        Me.grpDisplay.Controls.Add(Me.Label44)
        Me.grpDisplay.Controls.Add(Me.Label43)
        Me.grpDisplay.Controls.Add(Me.Label42)
        Me.grpDisplay.Controls.Add(Me.NumContBlue3)
        Me.grpDisplay.Controls.Add(Me.NumContGreen3)
        Me.grpDisplay.Controls.Add(Me.NumHue3)
        Me.grpDisplay.Controls.Add(Me.Label38)
        Me.grpDisplay.Controls.Add(Me.NumContRed3)
        Me.grpDisplay.Controls.Add(Me.Label39)
        Me.grpDisplay.Controls.Add(Me.Label40)
        resources.ApplyResources(Me.grpDisplay, "grpDisplay")
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.TabStop = False
        '
        'numSharpness3
        '
        resources.ApplyResources(Me.numSharpness3, "numSharpness3")
        Me.numSharpness3.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSharpness3.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.numSharpness3.Name = "numSharpness3"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'numBright3
        '
        resources.ApplyResources(Me.numBright3, "numBright3")
        Me.numBright3.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright3.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright3.Name = "numBright3"
        Me.numBright3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumSetup3
        '
        Me.NumSetup3.DecimalPlaces = 1
        Me.NumSetup3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        resources.ApplyResources(Me.NumSetup3, "NumSetup3")
        Me.NumSetup3.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumSetup3.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.NumSetup3.Name = "NumSetup3"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'NumSat3
        '
        resources.ApplyResources(Me.NumSat3, "NumSat3")
        Me.NumSat3.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumSat3.Name = "NumSat3"
        Me.NumSat3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'NumContBlue3
        '
        resources.ApplyResources(Me.NumContBlue3, "NumContBlue3")
        Me.NumContBlue3.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumContBlue3.Name = "NumContBlue3"
        Me.NumContBlue3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumContGreen3
        '
        resources.ApplyResources(Me.NumContGreen3, "NumContGreen3")
        Me.NumContGreen3.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumContGreen3.Name = "NumContGreen3"
        Me.NumContGreen3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumHue3
        '
        resources.ApplyResources(Me.NumHue3, "NumHue3")
        Me.NumHue3.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.NumHue3.Name = "NumHue3"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'NumContRed3
        '
        resources.ApplyResources(Me.NumContRed3, "NumContRed3")
        Me.NumContRed3.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumContRed3.Name = "NumContRed3"
        Me.NumContRed3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.pnlAnalog6)
        Me.TabPage4.Controls.Add(Me.btnTiming4)
        Me.TabPage4.Controls.Add(Me.GroupBox42)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'pnlAnalog6
        '
        Me.pnlAnalog6.Controls.Add(Me.pnlAnalog62)
        resources.ApplyResources(Me.pnlAnalog6, "pnlAnalog6")
        Me.pnlAnalog6.Name = "pnlAnalog6"
        Me.pnlAnalog6.TabStop = False
        '
        'pnlAnalog62
        '
        Me.pnlAnalog62.Controls.Add(Me.cmbSyncOff4)
        Me.pnlAnalog62.Controls.Add(Me.Label21)
        Me.pnlAnalog62.Controls.Add(Me.GroupBox41)
        resources.ApplyResources(Me.pnlAnalog62, "pnlAnalog62")
        Me.pnlAnalog62.Name = "pnlAnalog62"
        '
        'cmbSyncOff4
        '
        Me.cmbSyncOff4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff4.FormattingEnabled = True
        Me.cmbSyncOff4.Items.AddRange(New Object() {resources.GetString("cmbSyncOff4.Items"), resources.GetString("cmbSyncOff4.Items1")})
        resources.ApplyResources(Me.cmbSyncOff4, "cmbSyncOff4")
        Me.cmbSyncOff4.Name = "cmbSyncOff4"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.cmbKind4)
        Me.GroupBox41.Controls.Add(Me.Label285)
        resources.ApplyResources(Me.GroupBox41, "GroupBox41")
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.TabStop = False
        '
        'cmbKind4
        '
        Me.cmbKind4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKind4.FormattingEnabled = True
        Me.cmbKind4.Items.AddRange(New Object() {resources.GetString("cmbKind4.Items"), resources.GetString("cmbKind4.Items1"), resources.GetString("cmbKind4.Items2"), resources.GetString("cmbKind4.Items3"), resources.GetString("cmbKind4.Items4"), resources.GetString("cmbKind4.Items5")})
        resources.ApplyResources(Me.cmbKind4, "cmbKind4")
        Me.cmbKind4.Name = "cmbKind4"
        '
        'Label285
        '
        resources.ApplyResources(Me.Label285, "Label285")
        Me.Label285.Name = "Label285"
        '
        'btnTiming4
        '
        resources.ApplyResources(Me.btnTiming4, "btnTiming4")
        Me.btnTiming4.Name = "btnTiming4"
        Me.btnTiming4.UseVisualStyleBackColor = True
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.numSharpness4)
        Me.GroupBox42.Controls.Add(Me.Label6)
        Me.GroupBox42.Controls.Add(Me.btn4)
        Me.GroupBox42.Controls.Add(Me.Label286)
        Me.GroupBox42.Controls.Add(Me.Label287)
        Me.GroupBox42.Controls.Add(Me.Label288)
        Me.GroupBox42.Controls.Add(Me.Label289)
        Me.GroupBox42.Controls.Add(Me.Label290)
        Me.GroupBox42.Controls.Add(Me.Label291)
        Me.GroupBox42.Controls.Add(Me.Label294)
        Me.GroupBox42.Controls.Add(Me.numBright4)
        Me.GroupBox42.Controls.Add(Me.numSetup4)
        Me.GroupBox42.Controls.Add(Me.Label298)
        Me.GroupBox42.Controls.Add(Me.numSat4)
        Me.GroupBox42.Controls.Add(Me.Label299)
        Me.GroupBox42.Controls.Add(Me.Label300)
        Me.GroupBox42.Controls.Add(Me.Label301)
        Me.GroupBox42.Controls.Add(Me.Label302)
        Me.GroupBox42.Controls.Add(Me.numContBlue4)
        Me.GroupBox42.Controls.Add(Me.numContGreen4)
        Me.GroupBox42.Controls.Add(Me.numHue4)
        Me.GroupBox42.Controls.Add(Me.Label303)
        Me.GroupBox42.Controls.Add(Me.numContRed4)
        Me.GroupBox42.Controls.Add(Me.Label304)
        Me.GroupBox42.Controls.Add(Me.Label305)
        resources.ApplyResources(Me.GroupBox42, "GroupBox42")
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.TabStop = False
        '
        'numSharpness4
        '
        resources.ApplyResources(Me.numSharpness4, "numSharpness4")
        Me.numSharpness4.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSharpness4.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.numSharpness4.Name = "numSharpness4"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'btn4
        '
        resources.ApplyResources(Me.btn4, "btn4")
        Me.btn4.Name = "btn4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'Label286
        '
        resources.ApplyResources(Me.Label286, "Label286")
        Me.Label286.Name = "Label286"
        '
        'Label287
        '
        resources.ApplyResources(Me.Label287, "Label287")
        Me.Label287.Name = "Label287"
        '
        'Label288
        '
        resources.ApplyResources(Me.Label288, "Label288")
        Me.Label288.Name = "Label288"
        '
        'Label289
        '
        resources.ApplyResources(Me.Label289, "Label289")
        Me.Label289.Name = "Label289"
        '
        'Label290
        '
        resources.ApplyResources(Me.Label290, "Label290")
        Me.Label290.Name = "Label290"
        '
        'Label291
        '
        resources.ApplyResources(Me.Label291, "Label291")
        Me.Label291.Name = "Label291"
        '
        'Label294
        '
        resources.ApplyResources(Me.Label294, "Label294")
        Me.Label294.Name = "Label294"
        '
        'numBright4
        '
        resources.ApplyResources(Me.numBright4, "numBright4")
        Me.numBright4.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright4.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright4.Name = "numBright4"
        Me.numBright4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetup4
        '
        Me.numSetup4.DecimalPlaces = 1
        Me.numSetup4.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        resources.ApplyResources(Me.numSetup4, "numSetup4")
        Me.numSetup4.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup4.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup4.Name = "numSetup4"
        '
        'Label298
        '
        resources.ApplyResources(Me.Label298, "Label298")
        Me.Label298.Name = "Label298"
        '
        'numSat4
        '
        resources.ApplyResources(Me.numSat4, "numSat4")
        Me.numSat4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat4.Name = "numSat4"
        Me.numSat4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label299
        '
        resources.ApplyResources(Me.Label299, "Label299")
        Me.Label299.Name = "Label299"
        '
        'Label300
        '
        resources.ApplyResources(Me.Label300, "Label300")
        Me.Label300.Name = "Label300"
        '
        'Label301
        '
        resources.ApplyResources(Me.Label301, "Label301")
        Me.Label301.Name = "Label301"
        '
        'Label302
        '
        resources.ApplyResources(Me.Label302, "Label302")
        Me.Label302.Name = "Label302"
        '
        'numContBlue4
        '
        resources.ApplyResources(Me.numContBlue4, "numContBlue4")
        Me.numContBlue4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue4.Name = "numContBlue4"
        Me.numContBlue4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen4
        '
        resources.ApplyResources(Me.numContGreen4, "numContGreen4")
        Me.numContGreen4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen4.Name = "numContGreen4"
        Me.numContGreen4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue4
        '
        resources.ApplyResources(Me.numHue4, "numHue4")
        Me.numHue4.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue4.Name = "numHue4"
        '
        'Label303
        '
        resources.ApplyResources(Me.Label303, "Label303")
        Me.Label303.Name = "Label303"
        '
        'numContRed4
        '
        resources.ApplyResources(Me.numContRed4, "numContRed4")
        Me.numContRed4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed4.Name = "numContRed4"
        Me.numContRed4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label304
        '
        resources.ApplyResources(Me.Label304, "Label304")
        Me.Label304.Name = "Label304"
        '
        'Label305
        '
        resources.ApplyResources(Me.Label305, "Label305")
        Me.Label305.Name = "Label305"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.pnlAnalog7)
        Me.TabPage5.Controls.Add(Me.btnTiming5)
        Me.TabPage5.Controls.Add(Me.GroupBox47)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'pnlAnalog7
        '
        Me.pnlAnalog7.Controls.Add(Me.pnlAnalog72)
        resources.ApplyResources(Me.pnlAnalog7, "pnlAnalog7")
        Me.pnlAnalog7.Name = "pnlAnalog7"
        Me.pnlAnalog7.TabStop = False
        '
        'pnlAnalog72
        '
        Me.pnlAnalog72.Controls.Add(Me.cmbSyncOff5)
        Me.pnlAnalog72.Controls.Add(Me.GroupBox46)
        Me.pnlAnalog72.Controls.Add(Me.Label22)
        resources.ApplyResources(Me.pnlAnalog72, "pnlAnalog72")
        Me.pnlAnalog72.Name = "pnlAnalog72"
        '
        'cmbSyncOff5
        '
        Me.cmbSyncOff5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff5.FormattingEnabled = True
        Me.cmbSyncOff5.Items.AddRange(New Object() {resources.GetString("cmbSyncOff5.Items"), resources.GetString("cmbSyncOff5.Items1")})
        resources.ApplyResources(Me.cmbSyncOff5, "cmbSyncOff5")
        Me.cmbSyncOff5.Name = "cmbSyncOff5"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.cmbKind5)
        Me.GroupBox46.Controls.Add(Me.Label323)
        resources.ApplyResources(Me.GroupBox46, "GroupBox46")
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.TabStop = False
        '
        'cmbKind5
        '
        Me.cmbKind5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKind5.FormattingEnabled = True
        Me.cmbKind5.Items.AddRange(New Object() {resources.GetString("cmbKind5.Items"), resources.GetString("cmbKind5.Items1"), resources.GetString("cmbKind5.Items2"), resources.GetString("cmbKind5.Items3"), resources.GetString("cmbKind5.Items4"), resources.GetString("cmbKind5.Items5")})
        resources.ApplyResources(Me.cmbKind5, "cmbKind5")
        Me.cmbKind5.Name = "cmbKind5"
        '
        'Label323
        '
        resources.ApplyResources(Me.Label323, "Label323")
        Me.Label323.Name = "Label323"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'btnTiming5
        '
        resources.ApplyResources(Me.btnTiming5, "btnTiming5")
        Me.btnTiming5.Name = "btnTiming5"
        Me.btnTiming5.UseVisualStyleBackColor = True
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.numSharpness5)
        Me.GroupBox47.Controls.Add(Me.Label7)
        Me.GroupBox47.Controls.Add(Me.btn7)
        Me.GroupBox47.Controls.Add(Me.Label324)
        Me.GroupBox47.Controls.Add(Me.Label325)
        Me.GroupBox47.Controls.Add(Me.Label326)
        Me.GroupBox47.Controls.Add(Me.Label327)
        Me.GroupBox47.Controls.Add(Me.Label328)
        Me.GroupBox47.Controls.Add(Me.Label329)
        Me.GroupBox47.Controls.Add(Me.Label332)
        Me.GroupBox47.Controls.Add(Me.numBright5)
        Me.GroupBox47.Controls.Add(Me.numSetup5)
        Me.GroupBox47.Controls.Add(Me.Label336)
        Me.GroupBox47.Controls.Add(Me.numSat5)
        Me.GroupBox47.Controls.Add(Me.Label337)
        Me.GroupBox47.Controls.Add(Me.Label338)
        Me.GroupBox47.Controls.Add(Me.Label339)
        Me.GroupBox47.Controls.Add(Me.Label340)
        Me.GroupBox47.Controls.Add(Me.numContBlue5)
        Me.GroupBox47.Controls.Add(Me.numContGreen5)
        Me.GroupBox47.Controls.Add(Me.numHue5)
        Me.GroupBox47.Controls.Add(Me.Label341)
        Me.GroupBox47.Controls.Add(Me.numContRed5)
        Me.GroupBox47.Controls.Add(Me.Label342)
        Me.GroupBox47.Controls.Add(Me.Label343)
        resources.ApplyResources(Me.GroupBox47, "GroupBox47")
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.TabStop = False
        '
        'numSharpness5
        '
        resources.ApplyResources(Me.numSharpness5, "numSharpness5")
        Me.numSharpness5.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSharpness5.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.numSharpness5.Name = "numSharpness5"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'btn7
        '
        resources.ApplyResources(Me.btn7, "btn7")
        Me.btn7.Name = "btn7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'Label324
        '
        resources.ApplyResources(Me.Label324, "Label324")
        Me.Label324.Name = "Label324"
        '
        'Label325
        '
        resources.ApplyResources(Me.Label325, "Label325")
        Me.Label325.Name = "Label325"
        '
        'Label326
        '
        resources.ApplyResources(Me.Label326, "Label326")
        Me.Label326.Name = "Label326"
        '
        'Label327
        '
        resources.ApplyResources(Me.Label327, "Label327")
        Me.Label327.Name = "Label327"
        '
        'Label328
        '
        resources.ApplyResources(Me.Label328, "Label328")
        Me.Label328.Name = "Label328"
        '
        'Label329
        '
        resources.ApplyResources(Me.Label329, "Label329")
        Me.Label329.Name = "Label329"
        '
        'Label332
        '
        resources.ApplyResources(Me.Label332, "Label332")
        Me.Label332.Name = "Label332"
        '
        'numBright5
        '
        resources.ApplyResources(Me.numBright5, "numBright5")
        Me.numBright5.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright5.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright5.Name = "numBright5"
        Me.numBright5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetup5
        '
        Me.numSetup5.DecimalPlaces = 1
        Me.numSetup5.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        resources.ApplyResources(Me.numSetup5, "numSetup5")
        Me.numSetup5.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup5.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup5.Name = "numSetup5"
        '
        'Label336
        '
        resources.ApplyResources(Me.Label336, "Label336")
        Me.Label336.Name = "Label336"
        '
        'numSat5
        '
        resources.ApplyResources(Me.numSat5, "numSat5")
        Me.numSat5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat5.Name = "numSat5"
        Me.numSat5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label337
        '
        resources.ApplyResources(Me.Label337, "Label337")
        Me.Label337.Name = "Label337"
        '
        'Label338
        '
        resources.ApplyResources(Me.Label338, "Label338")
        Me.Label338.Name = "Label338"
        '
        'Label339
        '
        resources.ApplyResources(Me.Label339, "Label339")
        Me.Label339.Name = "Label339"
        '
        'Label340
        '
        resources.ApplyResources(Me.Label340, "Label340")
        Me.Label340.Name = "Label340"
        '
        'numContBlue5
        '
        resources.ApplyResources(Me.numContBlue5, "numContBlue5")
        Me.numContBlue5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue5.Name = "numContBlue5"
        Me.numContBlue5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen5
        '
        resources.ApplyResources(Me.numContGreen5, "numContGreen5")
        Me.numContGreen5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen5.Name = "numContGreen5"
        Me.numContGreen5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue5
        '
        resources.ApplyResources(Me.numHue5, "numHue5")
        Me.numHue5.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue5.Name = "numHue5"
        '
        'Label341
        '
        resources.ApplyResources(Me.Label341, "Label341")
        Me.Label341.Name = "Label341"
        '
        'numContRed5
        '
        resources.ApplyResources(Me.numContRed5, "numContRed5")
        Me.numContRed5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed5.Name = "numContRed5"
        Me.numContRed5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label342
        '
        resources.ApplyResources(Me.Label342, "Label342")
        Me.Label342.Name = "Label342"
        '
        'Label343
        '
        resources.ApplyResources(Me.Label343, "Label343")
        Me.Label343.Name = "Label343"
        '
        'TabAutoSwitching
        '
        Me.TabAutoSwitching.Controls.Add(Me.TabPage6)
        Me.TabAutoSwitching.Controls.Add(Me.TabPage7)
        resources.ApplyResources(Me.TabAutoSwitching, "TabAutoSwitching")
        Me.TabAutoSwitching.Name = "TabAutoSwitching"
        Me.TabAutoSwitching.SelectedIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label8)
        Me.TabPage6.Controls.Add(Me.numMaskTime11)
        Me.TabPage6.Controls.Add(Me.Label28)
        Me.TabPage6.Controls.Add(Me.GroupBox1)
        Me.TabPage6.Controls.Add(Me.numMaskTime12)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.Label16)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'numMaskTime11
        '
        resources.ApplyResources(Me.numMaskTime11, "numMaskTime11")
        Me.numMaskTime11.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaskTime11.Name = "numMaskTime11"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel10)
        Me.GroupBox1.Controls.Add(Me.Panel11)
        Me.GroupBox1.Controls.Add(Me.Panel12)
        Me.GroupBox1.Controls.Add(Me.Panel13)
        Me.GroupBox1.Controls.Add(Me.Panel14)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.numOut1In5)
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'numOut1In5
        '
        resources.ApplyResources(Me.numOut1In5, "numOut1In5")
        Me.numOut1In5.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numOut1In5.Name = "numOut1In5"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Controls.Add(Me.numOut1In4)
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'numOut1In4
        '
        resources.ApplyResources(Me.numOut1In4, "numOut1In4")
        Me.numOut1In4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numOut1In4.Name = "numOut1In4"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Controls.Add(Me.numOut1in3)
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'numOut1in3
        '
        resources.ApplyResources(Me.numOut1in3, "numOut1in3")
        Me.numOut1in3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numOut1in3.Name = "numOut1in3"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Controls.Add(Me.numOut1In2)
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'numOut1In2
        '
        resources.ApplyResources(Me.numOut1In2, "numOut1In2")
        Me.numOut1In2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numOut1In2.Name = "numOut1In2"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label14)
        Me.Panel14.Controls.Add(Me.numOut1In1)
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.Name = "Panel14"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'numOut1In1
        '
        resources.ApplyResources(Me.numOut1In1, "numOut1In1")
        Me.numOut1In1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numOut1In1.Name = "numOut1In1"
        '
        'numMaskTime12
        '
        resources.ApplyResources(Me.numMaskTime12, "numMaskTime12")
        Me.numMaskTime12.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaskTime12.Name = "numMaskTime12"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label9)
        Me.TabPage7.Controls.Add(Me.numMaskTime21)
        Me.TabPage7.Controls.Add(Me.Label17)
        Me.TabPage7.Controls.Add(Me.GroupBox2)
        Me.TabPage7.Controls.Add(Me.numMaskTime22)
        Me.TabPage7.Controls.Add(Me.Label27)
        Me.TabPage7.Controls.Add(Me.Label29)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'numMaskTime21
        '
        resources.ApplyResources(Me.numMaskTime21, "numMaskTime21")
        Me.numMaskTime21.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaskTime21.Name = "numMaskTime21"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel8)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.numOut2In5)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'numOut2In5
        '
        resources.ApplyResources(Me.numOut2In5, "numOut2In5")
        Me.numOut2In5.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numOut2In5.Name = "numOut2In5"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.numOut2In4)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'numOut2In4
        '
        resources.ApplyResources(Me.numOut2In4, "numOut2In4")
        Me.numOut2In4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numOut2In4.Name = "numOut2In4"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Controls.Add(Me.numOut2In3)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'numOut2In3
        '
        resources.ApplyResources(Me.numOut2In3, "numOut2In3")
        Me.numOut2In3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numOut2In3.Name = "numOut2In3"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.numOut2In2)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'numOut2In2
        '
        resources.ApplyResources(Me.numOut2In2, "numOut2In2")
        Me.numOut2In2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numOut2In2.Name = "numOut2In2"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label26)
        Me.Panel8.Controls.Add(Me.numOut2In1)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'numOut2In1
        '
        resources.ApplyResources(Me.numOut2In1, "numOut2In1")
        Me.numOut2In1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numOut2In1.Name = "numOut2In1"
        '
        'numMaskTime22
        '
        resources.ApplyResources(Me.numMaskTime22, "numMaskTime22")
        Me.numMaskTime22.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaskTime22.Name = "numMaskTime22"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'frmVideoInput500
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabAutoSwitching)
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoInput500"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.numSharpness1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDegital1.ResumeLayout(False)
        Me.grpDegital1.ResumeLayout(False)
        Me.grpDegital1.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.numCount1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.pnlDegital2.ResumeLayout(False)
        Me.grpDegital2.ResumeLayout(False)
        Me.grpDegital2.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.numCount2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.numSharpness2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.pnlDegital3.ResumeLayout(False)
        Me.grpDegital3.ResumeLayout(False)
        Me.grpDegital3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.numCount3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDisplay.ResumeLayout(False)
        Me.grpDisplay.PerformLayout()
        CType(Me.numSharpness3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSetup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSat3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumContBlue3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumContGreen3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHue3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumContRed3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.pnlAnalog6.ResumeLayout(False)
        Me.pnlAnalog62.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        CType(Me.numSharpness4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.pnlAnalog7.ResumeLayout(False)
        Me.pnlAnalog72.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        CType(Me.numSharpness5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAutoSwitching.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.numMaskTime11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.numOut1In5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        CType(Me.numOut1In4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.numOut1in3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        CType(Me.numOut1In2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        CType(Me.numOut1In1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaskTime12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.numMaskTime21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.numOut2In5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.numOut2In4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.numOut2In3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.numOut2In2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        CType(Me.numOut2In1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaskTime22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
