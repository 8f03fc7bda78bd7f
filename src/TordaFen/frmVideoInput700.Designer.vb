Namespace TordaFen
Partial Class frmVideoInput700
    Inherits System.Windows.Forms.Form

    'メモ: (ｺﾝﾄﾛｰﾙを編集するには、デザイナーを使用する必要があります。
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoInput700))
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
        Me.lblInputOffCheck1 = New System.Windows.Forms.Label()
        Me.btnTiming1 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.numSharpness2 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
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
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grpDisplay = New System.Windows.Forms.GroupBox()
        Me.numSharpness3 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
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
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.numSharpness4 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numBright4 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup4 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.numSat4 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.numContBlue4 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen4 = New System.Windows.Forms.NumericUpDown()
        Me.numHue4 = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numContRed4 = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.pnlDegital4 = New System.Windows.Forms.Panel()
        Me.grpDegital4 = New System.Windows.Forms.GroupBox()
        Me.cmbEqu4 = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP4 = New System.Windows.Forms.ComboBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.optOff4 = New System.Windows.Forms.RadioButton()
        Me.optOn4 = New System.Windows.Forms.RadioButton()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.numCount4 = New System.Windows.Forms.NumericUpDown()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.cmbSyncOff4 = New System.Windows.Forms.ComboBox()
        Me.lblInputOffCheck4 = New System.Windows.Forms.Label()
        Me.btnTiming4 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.numSharpness5 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.numBright5 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup5 = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.numSat5 = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.numContBlue5 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen5 = New System.Windows.Forms.NumericUpDown()
        Me.numHue5 = New System.Windows.Forms.NumericUpDown()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.numContRed5 = New System.Windows.Forms.NumericUpDown()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.pnlDegital5 = New System.Windows.Forms.Panel()
        Me.grpDigitalSelect = New System.Windows.Forms.GroupBox()
        Me.optDigital = New System.Windows.Forms.RadioButton()
        Me.optAnalog = New System.Windows.Forms.RadioButton()
        Me.cmbSyncOff5 = New System.Windows.Forms.ComboBox()
        Me.grp5SignalKind = New System.Windows.Forms.GroupBox()
        Me.cmbKind5 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpDegital5 = New System.Windows.Forms.GroupBox()
        Me.cmbEqu5 = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP5 = New System.Windows.Forms.ComboBox()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.optOff5 = New System.Windows.Forms.RadioButton()
        Me.optOn5 = New System.Windows.Forms.RadioButton()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.numCount5 = New System.Windows.Forms.NumericUpDown()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.lblInputOffCheck5 = New System.Windows.Forms.Label()
        Me.btnTiming5 = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.pnlAnalog6 = New System.Windows.Forms.GroupBox()
        Me.pnlAnalog62 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff6 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.cmbKind6 = New System.Windows.Forms.ComboBox()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.btnTiming6 = New System.Windows.Forms.Button()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.numSharpness6 = New System.Windows.Forms.NumericUpDown()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.numBright6 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup6 = New System.Windows.Forms.NumericUpDown()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.numSat6 = New System.Windows.Forms.NumericUpDown()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.numContBlue6 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen6 = New System.Windows.Forms.NumericUpDown()
        Me.numHue6 = New System.Windows.Forms.NumericUpDown()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.numContRed6 = New System.Windows.Forms.NumericUpDown()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.numSharpness7 = New System.Windows.Forms.NumericUpDown()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.numBright7 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup7 = New System.Windows.Forms.NumericUpDown()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.numSat7 = New System.Windows.Forms.NumericUpDown()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.numContBlue7 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen7 = New System.Windows.Forms.NumericUpDown()
        Me.numHue7 = New System.Windows.Forms.NumericUpDown()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.numContRed7 = New System.Windows.Forms.NumericUpDown()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.pnlAnalog7 = New System.Windows.Forms.GroupBox()
        Me.pnlAnalog72 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff7 = New System.Windows.Forms.ComboBox()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.cmbKind7 = New System.Windows.Forms.ComboBox()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnTiming7 = New System.Windows.Forms.Button()
        Me.TabAutoSwitching = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.numMaskTime12 = New System.Windows.Forms.NumericUpDown()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.numOut1In7 = New System.Windows.Forms.NumericUpDown()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.numOut1In6 = New System.Windows.Forms.NumericUpDown()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.numOut1In5 = New System.Windows.Forms.NumericUpDown()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.numOut1In4 = New System.Windows.Forms.NumericUpDown()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.numOut1in3 = New System.Windows.Forms.NumericUpDown()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.numOut1In2 = New System.Windows.Forms.NumericUpDown()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.numOut1In1 = New System.Windows.Forms.NumericUpDown()
        Me.numMaskTime11 = New System.Windows.Forms.NumericUpDown()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.numMaskTime22 = New System.Windows.Forms.NumericUpDown()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.numOut2In7 = New System.Windows.Forms.NumericUpDown()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.numOut2In6 = New System.Windows.Forms.NumericUpDown()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.numOut2In5 = New System.Windows.Forms.NumericUpDown()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.numOut2In4 = New System.Windows.Forms.NumericUpDown()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.numOut2In3 = New System.Windows.Forms.NumericUpDown()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.numOut2In2 = New System.Windows.Forms.NumericUpDown()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.numOut2In1 = New System.Windows.Forms.NumericUpDown()
        Me.numMaskTime21 = New System.Windows.Forms.NumericUpDown()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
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
        Me.GroupBox19.SuspendLayout()
        CType(Me.numSharpness2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDegital2.SuspendLayout()
        Me.grpDegital2.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.numCount2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.grpDisplay.SuspendLayout()
        CType(Me.numSharpness3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSetup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSat3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumContBlue3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumContGreen3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHue3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumContRed3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDegital3.SuspendLayout()
        Me.grpDegital3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.numCount3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numSharpness4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDegital4.SuspendLayout()
        Me.grpDegital4.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        CType(Me.numCount4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numSharpness5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDegital5.SuspendLayout()
        Me.grpDigitalSelect.SuspendLayout()
        Me.grp5SignalKind.SuspendLayout()
        Me.grpDegital5.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        CType(Me.numCount5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.pnlAnalog6.SuspendLayout()
        Me.pnlAnalog62.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        CType(Me.numSharpness6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        CType(Me.numSharpness7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAnalog7.SuspendLayout()
        Me.pnlAnalog72.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.TabAutoSwitching.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.numMaskTime12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.numOut1In7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.numOut1In6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.numMaskTime11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.numMaskTime22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.numOut2In7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.numOut2In6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.numMaskTime21, System.ComponentModel.ISupportInitialize).BeginInit()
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
        resources.ApplyResources(Me.tabControl, "tabControl")
        Me.tabControl.Controls.Add(Me.TabPage1)
        Me.tabControl.Controls.Add(Me.TabPage2)
        Me.tabControl.Controls.Add(Me.TabPage3)
        Me.tabControl.Controls.Add(Me.TabPage4)
        Me.tabControl.Controls.Add(Me.TabPage5)
        Me.tabControl.Controls.Add(Me.TabPage6)
        Me.tabControl.Controls.Add(Me.TabPage7)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.GroupBox14)
        Me.TabPage1.Controls.Add(Me.pnlDegital1)
        Me.TabPage1.Controls.Add(Me.btnTiming1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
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
        resources.ApplyResources(Me.numSetup1, "numSetup1")
        Me.numSetup1.DecimalPlaces = 1
        Me.numSetup1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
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
        resources.ApplyResources(Me.pnlDegital1, "pnlDegital1")
        Me.pnlDegital1.Controls.Add(Me.grpDegital1)
        Me.pnlDegital1.Controls.Add(Me.cmbSyncOff1)
        Me.pnlDegital1.Controls.Add(Me.lblInputOffCheck1)
        Me.pnlDegital1.Name = "pnlDegital1"
        '
        'grpDegital1
        '
        resources.ApplyResources(Me.grpDegital1, "grpDegital1")
        Me.grpDegital1.Controls.Add(Me.cmbEqu1)
        Me.grpDegital1.Controls.Add(Me.cmbHDCP1)
        Me.grpDegital1.Controls.Add(Me.Label101)
        Me.grpDegital1.Controls.Add(Me.GroupBox12)
        Me.grpDegital1.Controls.Add(Me.Label103)
        Me.grpDegital1.Name = "grpDegital1"
        Me.grpDegital1.TabStop = False
        '
        'cmbEqu1
        '
        resources.ApplyResources(Me.cmbEqu1, "cmbEqu1")
        Me.cmbEqu1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu1.FormattingEnabled = True
        Me.cmbEqu1.Items.AddRange(New Object() {resources.GetString("cmbEqu1.Items"), resources.GetString("cmbEqu1.Items1")})
        Me.cmbEqu1.Name = "cmbEqu1"
        '
        'cmbHDCP1
        '
        resources.ApplyResources(Me.cmbHDCP1, "cmbHDCP1")
        Me.cmbHDCP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP1.FormattingEnabled = True
        Me.cmbHDCP1.Items.AddRange(New Object() {resources.GetString("cmbHDCP1.Items"), resources.GetString("cmbHDCP1.Items1")})
        Me.cmbHDCP1.Name = "cmbHDCP1"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'GroupBox12
        '
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Controls.Add(Me.optOff1)
        Me.GroupBox12.Controls.Add(Me.optOn1)
        Me.GroupBox12.Controls.Add(Me.Label102)
        Me.GroupBox12.Controls.Add(Me.numCount1)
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
        resources.ApplyResources(Me.numCount1, "numCount1")
        Me.numCount1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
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
        resources.ApplyResources(Me.cmbSyncOff1, "cmbSyncOff1")
        Me.cmbSyncOff1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff1.FormattingEnabled = True
        Me.cmbSyncOff1.Items.AddRange(New Object() {resources.GetString("cmbSyncOff1.Items"), resources.GetString("cmbSyncOff1.Items1")})
        Me.cmbSyncOff1.Name = "cmbSyncOff1"
        '
        'lblInputOffCheck1
        '
        resources.ApplyResources(Me.lblInputOffCheck1, "lblInputOffCheck1")
        Me.lblInputOffCheck1.Name = "lblInputOffCheck1"
        '
        'btnTiming1
        '
        resources.ApplyResources(Me.btnTiming1, "btnTiming1")
        Me.btnTiming1.Name = "btnTiming1"
        Me.btnTiming1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.GroupBox19)
        Me.TabPage2.Controls.Add(Me.pnlDegital2)
        Me.TabPage2.Controls.Add(Me.btnTiming2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Controls.Add(Me.numSharpness2)
        Me.GroupBox19.Controls.Add(Me.Label5)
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
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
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
        resources.ApplyResources(Me.numSetup2, "numSetup2")
        Me.numSetup2.DecimalPlaces = 1
        Me.numSetup2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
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
        'pnlDegital2
        '
        resources.ApplyResources(Me.pnlDegital2, "pnlDegital2")
        Me.pnlDegital2.Controls.Add(Me.grpDegital2)
        Me.pnlDegital2.Controls.Add(Me.cmbSyncOff2)
        Me.pnlDegital2.Controls.Add(Me.lblInputOffCheck2)
        Me.pnlDegital2.Name = "pnlDegital2"
        '
        'grpDegital2
        '
        resources.ApplyResources(Me.grpDegital2, "grpDegital2")
        Me.grpDegital2.Controls.Add(Me.cmbEqu2)
        Me.grpDegital2.Controls.Add(Me.cmbHDCP2)
        Me.grpDegital2.Controls.Add(Me.Label166)
        Me.grpDegital2.Controls.Add(Me.GroupBox17)
        Me.grpDegital2.Controls.Add(Me.Label168)
        Me.grpDegital2.Name = "grpDegital2"
        Me.grpDegital2.TabStop = False
        '
        'cmbEqu2
        '
        resources.ApplyResources(Me.cmbEqu2, "cmbEqu2")
        Me.cmbEqu2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu2.FormattingEnabled = True
        Me.cmbEqu2.Items.AddRange(New Object() {resources.GetString("cmbEqu2.Items"), resources.GetString("cmbEqu2.Items1")})
        Me.cmbEqu2.Name = "cmbEqu2"
        '
        'cmbHDCP2
        '
        resources.ApplyResources(Me.cmbHDCP2, "cmbHDCP2")
        Me.cmbHDCP2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP2.FormattingEnabled = True
        Me.cmbHDCP2.Items.AddRange(New Object() {resources.GetString("cmbHDCP2.Items"), resources.GetString("cmbHDCP2.Items1")})
        Me.cmbHDCP2.Name = "cmbHDCP2"
        '
        'Label166
        '
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.Name = "Label166"
        '
        'GroupBox17
        '
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Controls.Add(Me.optOn2)
        Me.GroupBox17.Controls.Add(Me.optOff2)
        Me.GroupBox17.Controls.Add(Me.Label167)
        Me.GroupBox17.Controls.Add(Me.numCount2)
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
        resources.ApplyResources(Me.numCount2, "numCount2")
        Me.numCount2.Increment = New Decimal(New Integer() {100, 0, 0, 0})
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
        resources.ApplyResources(Me.cmbSyncOff2, "cmbSyncOff2")
        Me.cmbSyncOff2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff2.FormattingEnabled = True
        Me.cmbSyncOff2.Items.AddRange(New Object() {resources.GetString("cmbSyncOff2.Items"), resources.GetString("cmbSyncOff2.Items1")})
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
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.grpDisplay)
        Me.TabPage3.Controls.Add(Me.pnlDegital3)
        Me.TabPage3.Controls.Add(Me.btnTiming3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'grpDisplay
        '
        resources.ApplyResources(Me.grpDisplay, "grpDisplay")
        Me.grpDisplay.Controls.Add(Me.numSharpness3)
        Me.grpDisplay.Controls.Add(Me.Label6)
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
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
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
        resources.ApplyResources(Me.NumSetup3, "NumSetup3")
        Me.NumSetup3.DecimalPlaces = 1
        Me.NumSetup3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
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
        'pnlDegital3
        '
        resources.ApplyResources(Me.pnlDegital3, "pnlDegital3")
        Me.pnlDegital3.Controls.Add(Me.grpDegital3)
        Me.pnlDegital3.Controls.Add(Me.cmbSyncOff3)
        Me.pnlDegital3.Controls.Add(Me.lblInputOffCheck3)
        Me.pnlDegital3.Name = "pnlDegital3"
        '
        'grpDegital3
        '
        resources.ApplyResources(Me.grpDegital3, "grpDegital3")
        Me.grpDegital3.Controls.Add(Me.cmbEqu3)
        Me.grpDegital3.Controls.Add(Me.cmbHDCP3)
        Me.grpDegital3.Controls.Add(Me.Label30)
        Me.grpDegital3.Controls.Add(Me.GroupBox7)
        Me.grpDegital3.Controls.Add(Me.Label4)
        Me.grpDegital3.Name = "grpDegital3"
        Me.grpDegital3.TabStop = False
        '
        'cmbEqu3
        '
        resources.ApplyResources(Me.cmbEqu3, "cmbEqu3")
        Me.cmbEqu3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu3.FormattingEnabled = True
        Me.cmbEqu3.Items.AddRange(New Object() {resources.GetString("cmbEqu3.Items"), resources.GetString("cmbEqu3.Items1")})
        Me.cmbEqu3.Name = "cmbEqu3"
        '
        'cmbHDCP3
        '
        resources.ApplyResources(Me.cmbHDCP3, "cmbHDCP3")
        Me.cmbHDCP3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP3.FormattingEnabled = True
        Me.cmbHDCP3.Items.AddRange(New Object() {resources.GetString("cmbHDCP3.Items"), resources.GetString("cmbHDCP3.Items1")})
        Me.cmbHDCP3.Name = "cmbHDCP3"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.optOff3)
        Me.GroupBox7.Controls.Add(Me.optOn3)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.numCount3)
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
        resources.ApplyResources(Me.numCount3, "numCount3")
        Me.numCount3.Increment = New Decimal(New Integer() {100, 0, 0, 0})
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
        resources.ApplyResources(Me.cmbSyncOff3, "cmbSyncOff3")
        Me.cmbSyncOff3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff3.FormattingEnabled = True
        Me.cmbSyncOff3.Items.AddRange(New Object() {resources.GetString("cmbSyncOff3.Items"), resources.GetString("cmbSyncOff3.Items1")})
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
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.pnlDegital4)
        Me.TabPage4.Controls.Add(Me.btnTiming4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.numSharpness4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.btn4)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.numBright4)
        Me.GroupBox1.Controls.Add(Me.numSetup4)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.numSat4)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.numContBlue4)
        Me.GroupBox1.Controls.Add(Me.numContGreen4)
        Me.GroupBox1.Controls.Add(Me.numHue4)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.numContRed4)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'numSharpness4
        '
        resources.ApplyResources(Me.numSharpness4, "numSharpness4")
        Me.numSharpness4.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSharpness4.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.numSharpness4.Name = "numSharpness4"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'btn4
        '
        resources.ApplyResources(Me.btn4, "btn4")
        Me.btn4.Name = "btn4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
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
        resources.ApplyResources(Me.numSetup4, "numSetup4")
        Me.numSetup4.DecimalPlaces = 1
        Me.numSetup4.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numSetup4.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup4.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup4.Name = "numSetup4"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'numSat4
        '
        resources.ApplyResources(Me.numSat4, "numSat4")
        Me.numSat4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat4.Name = "numSat4"
        Me.numSat4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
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
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'numContRed4
        '
        resources.ApplyResources(Me.numContRed4, "numContRed4")
        Me.numContRed4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed4.Name = "numContRed4"
        Me.numContRed4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'pnlDegital4
        '
        resources.ApplyResources(Me.pnlDegital4, "pnlDegital4")
        Me.pnlDegital4.Controls.Add(Me.grpDegital4)
        Me.pnlDegital4.Controls.Add(Me.cmbSyncOff4)
        Me.pnlDegital4.Controls.Add(Me.lblInputOffCheck4)
        Me.pnlDegital4.Name = "pnlDegital4"
        '
        'grpDegital4
        '
        resources.ApplyResources(Me.grpDegital4, "grpDegital4")
        Me.grpDegital4.Controls.Add(Me.cmbEqu4)
        Me.grpDegital4.Controls.Add(Me.cmbHDCP4)
        Me.grpDegital4.Controls.Add(Me.Label206)
        Me.grpDegital4.Controls.Add(Me.GroupBox22)
        Me.grpDegital4.Controls.Add(Me.Label208)
        Me.grpDegital4.Name = "grpDegital4"
        Me.grpDegital4.TabStop = False
        '
        'cmbEqu4
        '
        resources.ApplyResources(Me.cmbEqu4, "cmbEqu4")
        Me.cmbEqu4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu4.FormattingEnabled = True
        Me.cmbEqu4.Items.AddRange(New Object() {resources.GetString("cmbEqu4.Items"), resources.GetString("cmbEqu4.Items1")})
        Me.cmbEqu4.Name = "cmbEqu4"
        '
        'cmbHDCP4
        '
        resources.ApplyResources(Me.cmbHDCP4, "cmbHDCP4")
        Me.cmbHDCP4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP4.FormattingEnabled = True
        Me.cmbHDCP4.Items.AddRange(New Object() {resources.GetString("cmbHDCP4.Items"), resources.GetString("cmbHDCP4.Items1")})
        Me.cmbHDCP4.Name = "cmbHDCP4"
        '
        'Label206
        '
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.Name = "Label206"
        '
        'GroupBox22
        '
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Controls.Add(Me.optOff4)
        Me.GroupBox22.Controls.Add(Me.optOn4)
        Me.GroupBox22.Controls.Add(Me.Label207)
        Me.GroupBox22.Controls.Add(Me.numCount4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'optOff4
        '
        resources.ApplyResources(Me.optOff4, "optOff4")
        Me.optOff4.Name = "optOff4"
        Me.optOff4.TabStop = True
        Me.optOff4.UseVisualStyleBackColor = True
        '
        'optOn4
        '
        resources.ApplyResources(Me.optOn4, "optOn4")
        Me.optOn4.Name = "optOn4"
        Me.optOn4.TabStop = True
        Me.optOn4.UseVisualStyleBackColor = True
        '
        'Label207
        '
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.Name = "Label207"
        '
        'numCount4
        '
        resources.ApplyResources(Me.numCount4, "numCount4")
        Me.numCount4.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numCount4.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.numCount4.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numCount4.Name = "numCount4"
        Me.numCount4.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label208
        '
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.Name = "Label208"
        '
        'cmbSyncOff4
        '
        resources.ApplyResources(Me.cmbSyncOff4, "cmbSyncOff4")
        Me.cmbSyncOff4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff4.FormattingEnabled = True
        Me.cmbSyncOff4.Items.AddRange(New Object() {resources.GetString("cmbSyncOff4.Items"), resources.GetString("cmbSyncOff4.Items1")})
        Me.cmbSyncOff4.Name = "cmbSyncOff4"
        '
        'lblInputOffCheck4
        '
        resources.ApplyResources(Me.lblInputOffCheck4, "lblInputOffCheck4")
        Me.lblInputOffCheck4.Name = "lblInputOffCheck4"
        '
        'btnTiming4
        '
        resources.ApplyResources(Me.btnTiming4, "btnTiming4")
        Me.btnTiming4.Name = "btnTiming4"
        Me.btnTiming4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.pnlDegital5)
        Me.TabPage5.Controls.Add(Me.btnTiming5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.numSharpness5)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.numBright5)
        Me.GroupBox2.Controls.Add(Me.numSetup5)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.numSat5)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.numContBlue5)
        Me.GroupBox2.Controls.Add(Me.numContGreen5)
        Me.GroupBox2.Controls.Add(Me.numHue5)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.numContRed5)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'numSharpness5
        '
        resources.ApplyResources(Me.numSharpness5, "numSharpness5")
        Me.numSharpness5.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSharpness5.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.numSharpness5.Name = "numSharpness5"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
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
        resources.ApplyResources(Me.numSetup5, "numSetup5")
        Me.numSetup5.DecimalPlaces = 1
        Me.numSetup5.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numSetup5.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup5.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup5.Name = "numSetup5"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'numSat5
        '
        resources.ApplyResources(Me.numSat5, "numSat5")
        Me.numSat5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat5.Name = "numSat5"
        Me.numSat5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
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
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'numContRed5
        '
        resources.ApplyResources(Me.numContRed5, "numContRed5")
        Me.numContRed5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed5.Name = "numContRed5"
        Me.numContRed5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        '
        'pnlDegital5
        '
        resources.ApplyResources(Me.pnlDegital5, "pnlDegital5")
        Me.pnlDegital5.Controls.Add(Me.grpDigitalSelect)
        Me.pnlDegital5.Controls.Add(Me.cmbSyncOff5)
        Me.pnlDegital5.Controls.Add(Me.grp5SignalKind)
        Me.pnlDegital5.Controls.Add(Me.grpDegital5)
        Me.pnlDegital5.Controls.Add(Me.lblInputOffCheck5)
        Me.pnlDegital5.Name = "pnlDegital5"
        '
        'grpDigitalSelect
        '
        resources.ApplyResources(Me.grpDigitalSelect, "grpDigitalSelect")
        Me.grpDigitalSelect.Controls.Add(Me.optDigital)
        Me.grpDigitalSelect.Controls.Add(Me.optAnalog)
        Me.grpDigitalSelect.Name = "grpDigitalSelect"
        Me.grpDigitalSelect.TabStop = False
        '
        'optDigital
        '
        resources.ApplyResources(Me.optDigital, "optDigital")
        Me.optDigital.Name = "optDigital"
        Me.optDigital.TabStop = True
        Me.optDigital.UseVisualStyleBackColor = True
        '
        'optAnalog
        '
        resources.ApplyResources(Me.optAnalog, "optAnalog")
        Me.optAnalog.Name = "optAnalog"
        Me.optAnalog.TabStop = True
        Me.optAnalog.UseVisualStyleBackColor = True
        '
        'cmbSyncOff5
        '
        resources.ApplyResources(Me.cmbSyncOff5, "cmbSyncOff5")
        Me.cmbSyncOff5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff5.FormattingEnabled = True
        Me.cmbSyncOff5.Items.AddRange(New Object() {resources.GetString("cmbSyncOff5.Items"), resources.GetString("cmbSyncOff5.Items1")})
        Me.cmbSyncOff5.Name = "cmbSyncOff5"
        '
        'grp5SignalKind
        '
        resources.ApplyResources(Me.grp5SignalKind, "grp5SignalKind")
        Me.grp5SignalKind.Controls.Add(Me.cmbKind5)
        Me.grp5SignalKind.Controls.Add(Me.Label2)
        Me.grp5SignalKind.Name = "grp5SignalKind"
        Me.grp5SignalKind.TabStop = False
        '
        'cmbKind5
        '
        resources.ApplyResources(Me.cmbKind5, "cmbKind5")
        Me.cmbKind5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKind5.FormattingEnabled = True
        Me.cmbKind5.Items.AddRange(New Object() {resources.GetString("cmbKind5.Items"), resources.GetString("cmbKind5.Items1"), resources.GetString("cmbKind5.Items2"), resources.GetString("cmbKind5.Items3"), resources.GetString("cmbKind5.Items4"), resources.GetString("cmbKind5.Items5")})
        Me.cmbKind5.Name = "cmbKind5"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'grpDegital5
        '
        resources.ApplyResources(Me.grpDegital5, "grpDegital5")
        Me.grpDegital5.Controls.Add(Me.cmbEqu5)
        Me.grpDegital5.Controls.Add(Me.cmbHDCP5)
        Me.grpDegital5.Controls.Add(Me.Label244)
        Me.grpDegital5.Controls.Add(Me.GroupBox27)
        Me.grpDegital5.Controls.Add(Me.Label246)
        Me.grpDegital5.Name = "grpDegital5"
        Me.grpDegital5.TabStop = False
        '
        'cmbEqu5
        '
        resources.ApplyResources(Me.cmbEqu5, "cmbEqu5")
        Me.cmbEqu5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu5.FormattingEnabled = True
        Me.cmbEqu5.Items.AddRange(New Object() {resources.GetString("cmbEqu5.Items"), resources.GetString("cmbEqu5.Items1")})
        Me.cmbEqu5.Name = "cmbEqu5"
        '
        'cmbHDCP5
        '
        resources.ApplyResources(Me.cmbHDCP5, "cmbHDCP5")
        Me.cmbHDCP5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP5.FormattingEnabled = True
        Me.cmbHDCP5.Items.AddRange(New Object() {resources.GetString("cmbHDCP5.Items"), resources.GetString("cmbHDCP5.Items1")})
        Me.cmbHDCP5.Name = "cmbHDCP5"
        '
        'Label244
        '
        resources.ApplyResources(Me.Label244, "Label244")
        Me.Label244.Name = "Label244"
        '
        'GroupBox27
        '
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Controls.Add(Me.optOff5)
        Me.GroupBox27.Controls.Add(Me.optOn5)
        Me.GroupBox27.Controls.Add(Me.Label245)
        Me.GroupBox27.Controls.Add(Me.numCount5)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'optOff5
        '
        resources.ApplyResources(Me.optOff5, "optOff5")
        Me.optOff5.Name = "optOff5"
        Me.optOff5.TabStop = True
        Me.optOff5.UseVisualStyleBackColor = True
        '
        'optOn5
        '
        resources.ApplyResources(Me.optOn5, "optOn5")
        Me.optOn5.Name = "optOn5"
        Me.optOn5.TabStop = True
        Me.optOn5.UseVisualStyleBackColor = True
        '
        'Label245
        '
        resources.ApplyResources(Me.Label245, "Label245")
        Me.Label245.Name = "Label245"
        '
        'numCount5
        '
        resources.ApplyResources(Me.numCount5, "numCount5")
        Me.numCount5.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numCount5.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.numCount5.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numCount5.Name = "numCount5"
        Me.numCount5.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label246
        '
        resources.ApplyResources(Me.Label246, "Label246")
        Me.Label246.Name = "Label246"
        '
        'lblInputOffCheck5
        '
        resources.ApplyResources(Me.lblInputOffCheck5, "lblInputOffCheck5")
        Me.lblInputOffCheck5.Name = "lblInputOffCheck5"
        '
        'btnTiming5
        '
        resources.ApplyResources(Me.btnTiming5, "btnTiming5")
        Me.btnTiming5.Name = "btnTiming5"
        Me.btnTiming5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.pnlAnalog6)
        Me.TabPage6.Controls.Add(Me.btnTiming6)
        Me.TabPage6.Controls.Add(Me.GroupBox42)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'pnlAnalog6
        '
        resources.ApplyResources(Me.pnlAnalog6, "pnlAnalog6")
        Me.pnlAnalog6.Controls.Add(Me.pnlAnalog62)
        Me.pnlAnalog6.Name = "pnlAnalog6"
        Me.pnlAnalog6.TabStop = False
        '
        'pnlAnalog62
        '
        resources.ApplyResources(Me.pnlAnalog62, "pnlAnalog62")
        Me.pnlAnalog62.Controls.Add(Me.cmbSyncOff6)
        Me.pnlAnalog62.Controls.Add(Me.Label21)
        Me.pnlAnalog62.Controls.Add(Me.GroupBox41)
        Me.pnlAnalog62.Name = "pnlAnalog62"
        '
        'cmbSyncOff6
        '
        resources.ApplyResources(Me.cmbSyncOff6, "cmbSyncOff6")
        Me.cmbSyncOff6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff6.FormattingEnabled = True
        Me.cmbSyncOff6.Items.AddRange(New Object() {resources.GetString("cmbSyncOff6.Items"), resources.GetString("cmbSyncOff6.Items1")})
        Me.cmbSyncOff6.Name = "cmbSyncOff6"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'GroupBox41
        '
        resources.ApplyResources(Me.GroupBox41, "GroupBox41")
        Me.GroupBox41.Controls.Add(Me.cmbKind6)
        Me.GroupBox41.Controls.Add(Me.Label285)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.TabStop = False
        '
        'cmbKind6
        '
        resources.ApplyResources(Me.cmbKind6, "cmbKind6")
        Me.cmbKind6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKind6.FormattingEnabled = True
        Me.cmbKind6.Items.AddRange(New Object() {resources.GetString("cmbKind6.Items"), resources.GetString("cmbKind6.Items1"), resources.GetString("cmbKind6.Items2"), resources.GetString("cmbKind6.Items3"), resources.GetString("cmbKind6.Items4"), resources.GetString("cmbKind6.Items5")})
        Me.cmbKind6.Name = "cmbKind6"
        '
        'Label285
        '
        resources.ApplyResources(Me.Label285, "Label285")
        Me.Label285.Name = "Label285"
        '
        'btnTiming6
        '
        resources.ApplyResources(Me.btnTiming6, "btnTiming6")
        Me.btnTiming6.Name = "btnTiming6"
        Me.btnTiming6.UseVisualStyleBackColor = True
        '
        'GroupBox42
        '
        resources.ApplyResources(Me.GroupBox42, "GroupBox42")
        Me.GroupBox42.Controls.Add(Me.numSharpness6)
        Me.GroupBox42.Controls.Add(Me.Label56)
        Me.GroupBox42.Controls.Add(Me.btn6)
        Me.GroupBox42.Controls.Add(Me.Label286)
        Me.GroupBox42.Controls.Add(Me.Label287)
        Me.GroupBox42.Controls.Add(Me.Label288)
        Me.GroupBox42.Controls.Add(Me.Label289)
        Me.GroupBox42.Controls.Add(Me.Label290)
        Me.GroupBox42.Controls.Add(Me.Label291)
        Me.GroupBox42.Controls.Add(Me.Label294)
        Me.GroupBox42.Controls.Add(Me.numBright6)
        Me.GroupBox42.Controls.Add(Me.numSetup6)
        Me.GroupBox42.Controls.Add(Me.Label298)
        Me.GroupBox42.Controls.Add(Me.numSat6)
        Me.GroupBox42.Controls.Add(Me.Label299)
        Me.GroupBox42.Controls.Add(Me.Label300)
        Me.GroupBox42.Controls.Add(Me.Label301)
        Me.GroupBox42.Controls.Add(Me.Label302)
        Me.GroupBox42.Controls.Add(Me.numContBlue6)
        Me.GroupBox42.Controls.Add(Me.numContGreen6)
        Me.GroupBox42.Controls.Add(Me.numHue6)
        Me.GroupBox42.Controls.Add(Me.Label303)
        Me.GroupBox42.Controls.Add(Me.numContRed6)
        Me.GroupBox42.Controls.Add(Me.Label304)
        Me.GroupBox42.Controls.Add(Me.Label305)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.TabStop = False
        '
        'numSharpness6
        '
        resources.ApplyResources(Me.numSharpness6, "numSharpness6")
        Me.numSharpness6.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSharpness6.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.numSharpness6.Name = "numSharpness6"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'btn6
        '
        resources.ApplyResources(Me.btn6, "btn6")
        Me.btn6.Name = "btn6"
        Me.btn6.UseVisualStyleBackColor = True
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
        'numBright6
        '
        resources.ApplyResources(Me.numBright6, "numBright6")
        Me.numBright6.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright6.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright6.Name = "numBright6"
        Me.numBright6.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetup6
        '
        resources.ApplyResources(Me.numSetup6, "numSetup6")
        Me.numSetup6.DecimalPlaces = 1
        Me.numSetup6.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numSetup6.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup6.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup6.Name = "numSetup6"
        '
        'Label298
        '
        resources.ApplyResources(Me.Label298, "Label298")
        Me.Label298.Name = "Label298"
        '
        'numSat6
        '
        resources.ApplyResources(Me.numSat6, "numSat6")
        Me.numSat6.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat6.Name = "numSat6"
        Me.numSat6.Value = New Decimal(New Integer() {100, 0, 0, 0})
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
        'numContBlue6
        '
        resources.ApplyResources(Me.numContBlue6, "numContBlue6")
        Me.numContBlue6.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue6.Name = "numContBlue6"
        Me.numContBlue6.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen6
        '
        resources.ApplyResources(Me.numContGreen6, "numContGreen6")
        Me.numContGreen6.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen6.Name = "numContGreen6"
        Me.numContGreen6.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue6
        '
        resources.ApplyResources(Me.numHue6, "numHue6")
        Me.numHue6.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue6.Name = "numHue6"
        '
        'Label303
        '
        resources.ApplyResources(Me.Label303, "Label303")
        Me.Label303.Name = "Label303"
        '
        'numContRed6
        '
        resources.ApplyResources(Me.numContRed6, "numContRed6")
        Me.numContRed6.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed6.Name = "numContRed6"
        Me.numContRed6.Value = New Decimal(New Integer() {100, 0, 0, 0})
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
        'TabPage7
        '
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Controls.Add(Me.GroupBox47)
        Me.TabPage7.Controls.Add(Me.pnlAnalog7)
        Me.TabPage7.Controls.Add(Me.btnTiming7)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox47
        '
        resources.ApplyResources(Me.GroupBox47, "GroupBox47")
        Me.GroupBox47.Controls.Add(Me.numSharpness7)
        Me.GroupBox47.Controls.Add(Me.Label57)
        Me.GroupBox47.Controls.Add(Me.btn7)
        Me.GroupBox47.Controls.Add(Me.Label324)
        Me.GroupBox47.Controls.Add(Me.Label325)
        Me.GroupBox47.Controls.Add(Me.Label326)
        Me.GroupBox47.Controls.Add(Me.Label327)
        Me.GroupBox47.Controls.Add(Me.Label328)
        Me.GroupBox47.Controls.Add(Me.Label329)
        Me.GroupBox47.Controls.Add(Me.Label332)
        Me.GroupBox47.Controls.Add(Me.numBright7)
        Me.GroupBox47.Controls.Add(Me.numSetup7)
        Me.GroupBox47.Controls.Add(Me.Label336)
        Me.GroupBox47.Controls.Add(Me.numSat7)
        Me.GroupBox47.Controls.Add(Me.Label337)
        Me.GroupBox47.Controls.Add(Me.Label338)
        Me.GroupBox47.Controls.Add(Me.Label339)
        Me.GroupBox47.Controls.Add(Me.Label340)
        Me.GroupBox47.Controls.Add(Me.numContBlue7)
        Me.GroupBox47.Controls.Add(Me.numContGreen7)
        Me.GroupBox47.Controls.Add(Me.numHue7)
        Me.GroupBox47.Controls.Add(Me.Label341)
        Me.GroupBox47.Controls.Add(Me.numContRed7)
        Me.GroupBox47.Controls.Add(Me.Label342)
        Me.GroupBox47.Controls.Add(Me.Label343)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.TabStop = False
        '
        'numSharpness7
        '
        resources.ApplyResources(Me.numSharpness7, "numSharpness7")
        Me.numSharpness7.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSharpness7.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.numSharpness7.Name = "numSharpness7"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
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
        'numBright7
        '
        resources.ApplyResources(Me.numBright7, "numBright7")
        Me.numBright7.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright7.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright7.Name = "numBright7"
        Me.numBright7.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetup7
        '
        resources.ApplyResources(Me.numSetup7, "numSetup7")
        Me.numSetup7.DecimalPlaces = 1
        Me.numSetup7.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numSetup7.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup7.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup7.Name = "numSetup7"
        '
        'Label336
        '
        resources.ApplyResources(Me.Label336, "Label336")
        Me.Label336.Name = "Label336"
        '
        'numSat7
        '
        resources.ApplyResources(Me.numSat7, "numSat7")
        Me.numSat7.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat7.Name = "numSat7"
        Me.numSat7.Value = New Decimal(New Integer() {100, 0, 0, 0})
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
        'numContBlue7
        '
        resources.ApplyResources(Me.numContBlue7, "numContBlue7")
        Me.numContBlue7.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue7.Name = "numContBlue7"
        Me.numContBlue7.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen7
        '
        resources.ApplyResources(Me.numContGreen7, "numContGreen7")
        Me.numContGreen7.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen7.Name = "numContGreen7"
        Me.numContGreen7.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue7
        '
        resources.ApplyResources(Me.numHue7, "numHue7")
        Me.numHue7.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue7.Name = "numHue7"
        '
        'Label341
        '
        resources.ApplyResources(Me.Label341, "Label341")
        Me.Label341.Name = "Label341"
        '
        'numContRed7
        '
        resources.ApplyResources(Me.numContRed7, "numContRed7")
        Me.numContRed7.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed7.Name = "numContRed7"
        Me.numContRed7.Value = New Decimal(New Integer() {100, 0, 0, 0})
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
        'pnlAnalog7
        '
        resources.ApplyResources(Me.pnlAnalog7, "pnlAnalog7")
        Me.pnlAnalog7.Controls.Add(Me.pnlAnalog72)
        Me.pnlAnalog7.Name = "pnlAnalog7"
        Me.pnlAnalog7.TabStop = False
        '
        'pnlAnalog72
        '
        resources.ApplyResources(Me.pnlAnalog72, "pnlAnalog72")
        Me.pnlAnalog72.Controls.Add(Me.cmbSyncOff7)
        Me.pnlAnalog72.Controls.Add(Me.GroupBox46)
        Me.pnlAnalog72.Controls.Add(Me.Label22)
        Me.pnlAnalog72.Name = "pnlAnalog72"
        '
        'cmbSyncOff7
        '
        resources.ApplyResources(Me.cmbSyncOff7, "cmbSyncOff7")
        Me.cmbSyncOff7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff7.FormattingEnabled = True
        Me.cmbSyncOff7.Items.AddRange(New Object() {resources.GetString("cmbSyncOff7.Items"), resources.GetString("cmbSyncOff7.Items1")})
        Me.cmbSyncOff7.Name = "cmbSyncOff7"
        '
        'GroupBox46
        '
        resources.ApplyResources(Me.GroupBox46, "GroupBox46")
        Me.GroupBox46.Controls.Add(Me.cmbKind7)
        Me.GroupBox46.Controls.Add(Me.Label323)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.TabStop = False
        '
        'cmbKind7
        '
        resources.ApplyResources(Me.cmbKind7, "cmbKind7")
        Me.cmbKind7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKind7.FormattingEnabled = True
        Me.cmbKind7.Items.AddRange(New Object() {resources.GetString("cmbKind7.Items"), resources.GetString("cmbKind7.Items1"), resources.GetString("cmbKind7.Items2"), resources.GetString("cmbKind7.Items3"), resources.GetString("cmbKind7.Items4"), resources.GetString("cmbKind7.Items5")})
        Me.cmbKind7.Name = "cmbKind7"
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
        'btnTiming7
        '
        resources.ApplyResources(Me.btnTiming7, "btnTiming7")
        Me.btnTiming7.Name = "btnTiming7"
        Me.btnTiming7.UseVisualStyleBackColor = True
        '
        'TabAutoSwitching
        '
        resources.ApplyResources(Me.TabAutoSwitching, "TabAutoSwitching")
        Me.TabAutoSwitching.Controls.Add(Me.TabPage8)
        Me.TabAutoSwitching.Controls.Add(Me.TabPage9)
        Me.TabAutoSwitching.Name = "TabAutoSwitching"
        Me.TabAutoSwitching.SelectedIndex = 0
        '
        'TabPage8
        '
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Controls.Add(Me.numMaskTime12)
        Me.TabPage8.Controls.Add(Me.Label81)
        Me.TabPage8.Controls.Add(Me.Label58)
        Me.TabPage8.Controls.Add(Me.GroupBox3)
        Me.TabPage8.Controls.Add(Me.numMaskTime11)
        Me.TabPage8.Controls.Add(Me.Label67)
        Me.TabPage8.Controls.Add(Me.Label68)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'numMaskTime12
        '
        resources.ApplyResources(Me.numMaskTime12, "numMaskTime12")
        Me.numMaskTime12.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaskTime12.Name = "numMaskTime12"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Name = "Label81"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Controls.Add(Me.Panel9)
        Me.GroupBox3.Controls.Add(Me.Panel10)
        Me.GroupBox3.Controls.Add(Me.Panel11)
        Me.GroupBox3.Controls.Add(Me.Panel12)
        Me.GroupBox3.Controls.Add(Me.Panel13)
        Me.GroupBox3.Controls.Add(Me.Panel14)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.numOut1In7)
        Me.Panel2.Name = "Panel2"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        '
        'numOut1In7
        '
        resources.ApplyResources(Me.numOut1In7, "numOut1In7")
        Me.numOut1In7.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut1In7.Name = "numOut1In7"
        '
        'Panel9
        '
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Controls.Add(Me.Label60)
        Me.Panel9.Controls.Add(Me.numOut1In6)
        Me.Panel9.Name = "Panel9"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        '
        'numOut1In6
        '
        resources.ApplyResources(Me.numOut1In6, "numOut1In6")
        Me.numOut1In6.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut1In6.Name = "numOut1In6"
        '
        'Panel10
        '
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Controls.Add(Me.Label61)
        Me.Panel10.Controls.Add(Me.numOut1In5)
        Me.Panel10.Name = "Panel10"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        '
        'numOut1In5
        '
        resources.ApplyResources(Me.numOut1In5, "numOut1In5")
        Me.numOut1In5.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut1In5.Name = "numOut1In5"
        '
        'Panel11
        '
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Controls.Add(Me.Label62)
        Me.Panel11.Controls.Add(Me.numOut1In4)
        Me.Panel11.Name = "Panel11"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        '
        'numOut1In4
        '
        resources.ApplyResources(Me.numOut1In4, "numOut1In4")
        Me.numOut1In4.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut1In4.Name = "numOut1In4"
        '
        'Panel12
        '
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Controls.Add(Me.Label63)
        Me.Panel12.Controls.Add(Me.numOut1in3)
        Me.Panel12.Name = "Panel12"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        '
        'numOut1in3
        '
        resources.ApplyResources(Me.numOut1in3, "numOut1in3")
        Me.numOut1in3.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut1in3.Name = "numOut1in3"
        '
        'Panel13
        '
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Controls.Add(Me.Label64)
        Me.Panel13.Controls.Add(Me.numOut1In2)
        Me.Panel13.Name = "Panel13"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        '
        'numOut1In2
        '
        resources.ApplyResources(Me.numOut1In2, "numOut1In2")
        Me.numOut1In2.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut1In2.Name = "numOut1In2"
        '
        'Panel14
        '
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.Controls.Add(Me.Label65)
        Me.Panel14.Controls.Add(Me.numOut1In1)
        Me.Panel14.Name = "Panel14"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        '
        'numOut1In1
        '
        resources.ApplyResources(Me.numOut1In1, "numOut1In1")
        Me.numOut1In1.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut1In1.Name = "numOut1In1"
        '
        'numMaskTime11
        '
        resources.ApplyResources(Me.numMaskTime11, "numMaskTime11")
        Me.numMaskTime11.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaskTime11.Name = "numMaskTime11"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Name = "Label67"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        '
        'TabPage9
        '
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Controls.Add(Me.Label80)
        Me.TabPage9.Controls.Add(Me.numMaskTime22)
        Me.TabPage9.Controls.Add(Me.Label69)
        Me.TabPage9.Controls.Add(Me.GroupBox4)
        Me.TabPage9.Controls.Add(Me.numMaskTime21)
        Me.TabPage9.Controls.Add(Me.Label77)
        Me.TabPage9.Controls.Add(Me.Label78)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Name = "Label80"
        '
        'numMaskTime22
        '
        resources.ApplyResources(Me.numMaskTime22, "numMaskTime22")
        Me.numMaskTime22.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaskTime22.Name = "numMaskTime22"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Controls.Add(Me.Panel6)
        Me.GroupBox4.Controls.Add(Me.Panel7)
        Me.GroupBox4.Controls.Add(Me.Panel8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.numOut2In7)
        Me.Panel1.Name = "Panel1"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Name = "Label70"
        '
        'numOut2In7
        '
        resources.ApplyResources(Me.numOut2In7, "numOut2In7")
        Me.numOut2In7.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut2In7.Name = "numOut2In7"
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Controls.Add(Me.Label71)
        Me.Panel3.Controls.Add(Me.numOut2In6)
        Me.Panel3.Name = "Panel3"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        '
        'numOut2In6
        '
        resources.ApplyResources(Me.numOut2In6, "numOut2In6")
        Me.numOut2In6.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut2In6.Name = "numOut2In6"
        '
        'Panel4
        '
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Controls.Add(Me.Label72)
        Me.Panel4.Controls.Add(Me.numOut2In5)
        Me.Panel4.Name = "Panel4"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'numOut2In5
        '
        resources.ApplyResources(Me.numOut2In5, "numOut2In5")
        Me.numOut2In5.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut2In5.Name = "numOut2In5"
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Controls.Add(Me.Label73)
        Me.Panel5.Controls.Add(Me.numOut2In4)
        Me.Panel5.Name = "Panel5"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'numOut2In4
        '
        resources.ApplyResources(Me.numOut2In4, "numOut2In4")
        Me.numOut2In4.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut2In4.Name = "numOut2In4"
        '
        'Panel6
        '
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Controls.Add(Me.Label74)
        Me.Panel6.Controls.Add(Me.numOut2In3)
        Me.Panel6.Name = "Panel6"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        '
        'numOut2In3
        '
        resources.ApplyResources(Me.numOut2In3, "numOut2In3")
        Me.numOut2In3.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut2In3.Name = "numOut2In3"
        '
        'Panel7
        '
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Controls.Add(Me.Label75)
        Me.Panel7.Controls.Add(Me.numOut2In2)
        Me.Panel7.Name = "Panel7"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        '
        'numOut2In2
        '
        resources.ApplyResources(Me.numOut2In2, "numOut2In2")
        Me.numOut2In2.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut2In2.Name = "numOut2In2"
        '
        'Panel8
        '
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Controls.Add(Me.Label76)
        Me.Panel8.Controls.Add(Me.numOut2In1)
        Me.Panel8.Name = "Panel8"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Name = "Label76"
        '
        'numOut2In1
        '
        resources.ApplyResources(Me.numOut2In1, "numOut2In1")
        Me.numOut2In1.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numOut2In1.Name = "numOut2In1"
        '
        'numMaskTime21
        '
        resources.ApplyResources(Me.numMaskTime21, "numMaskTime21")
        Me.numMaskTime21.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaskTime21.Name = "numMaskTime21"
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
        'frmVideoInput700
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
        Me.Name = "frmVideoInput700"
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
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.numCount1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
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
        Me.pnlDegital2.ResumeLayout(False)
        Me.grpDegital2.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.numCount2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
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
        Me.pnlDegital3.ResumeLayout(False)
        Me.grpDegital3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.numCount3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numSharpness4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDegital4.ResumeLayout(False)
        Me.grpDegital4.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        CType(Me.numCount4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numSharpness5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDegital5.ResumeLayout(False)
        Me.grpDigitalSelect.ResumeLayout(False)
        Me.grpDigitalSelect.PerformLayout()
        Me.grp5SignalKind.ResumeLayout(False)
        Me.grpDegital5.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.numCount5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.pnlAnalog6.ResumeLayout(False)
        Me.pnlAnalog62.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        CType(Me.numSharpness6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        CType(Me.numSharpness7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAnalog7.ResumeLayout(False)
        Me.pnlAnalog72.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.TabAutoSwitching.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.numMaskTime12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.numOut1In7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        CType(Me.numOut1In6, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.numMaskTime11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.numMaskTime22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.numOut2In7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.numOut2In6, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.numMaskTime21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
