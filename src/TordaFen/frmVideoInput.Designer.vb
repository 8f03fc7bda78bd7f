Namespace TordaFen
Partial Class frmVideoInput
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoInput))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.tabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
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
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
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
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.numBright4 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup4 = New System.Windows.Forms.NumericUpDown()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.numSat4 = New System.Windows.Forms.NumericUpDown()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.numContBlue4 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen4 = New System.Windows.Forms.NumericUpDown()
        Me.numHue4 = New System.Windows.Forms.NumericUpDown()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.numContRed4 = New System.Windows.Forms.NumericUpDown()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.pnlDegital5 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff5 = New System.Windows.Forms.ComboBox()
        Me.lblInputOffCheck5 = New System.Windows.Forms.Label()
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
        Me.btnTiming5 = New System.Windows.Forms.Button()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.numBright5 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup5 = New System.Windows.Forms.NumericUpDown()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.numSat5 = New System.Windows.Forms.NumericUpDown()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.numContBlue5 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen5 = New System.Windows.Forms.NumericUpDown()
        Me.numHue5 = New System.Windows.Forms.NumericUpDown()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.numContRed5 = New System.Windows.Forms.NumericUpDown()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.pnlAnalog6 = New System.Windows.Forms.GroupBox()
        Me.pnlAnalog62 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff6 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.cmbKind6 = New System.Windows.Forms.ComboBox()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.pnlDegital6 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff6_2 = New System.Windows.Forms.ComboBox()
        Me.lblInputOffCheck6 = New System.Windows.Forms.Label()
        Me.grpDegital6 = New System.Windows.Forms.GroupBox()
        Me.cmbEqu6 = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP6 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optOff6 = New System.Windows.Forms.RadioButton()
        Me.optOn6 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.numCount6 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnTiming6 = New System.Windows.Forms.Button()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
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
        Me.pnlAnalog7 = New System.Windows.Forms.GroupBox()
        Me.pnlAnalog72 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff7 = New System.Windows.Forms.ComboBox()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.cmbKind7 = New System.Windows.Forms.ComboBox()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.pnlDegital7 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff7_2 = New System.Windows.Forms.ComboBox()
        Me.lblInputOffCheck7 = New System.Windows.Forms.Label()
        Me.grpDegital7 = New System.Windows.Forms.GroupBox()
        Me.cmbEqu7 = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP7 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.optOff7 = New System.Windows.Forms.RadioButton()
        Me.optOn7 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numCount7 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnTiming7 = New System.Windows.Forms.Button()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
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
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.pnlAnalog8 = New System.Windows.Forms.GroupBox()
        Me.pnlAnalog82 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff8 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.cmbKind8 = New System.Windows.Forms.ComboBox()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.pnlDegital8 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff8_2 = New System.Windows.Forms.ComboBox()
        Me.lblInputOffCheck8 = New System.Windows.Forms.Label()
        Me.grpDegital8 = New System.Windows.Forms.GroupBox()
        Me.cmbEqu8 = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP8 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.optOff8 = New System.Windows.Forms.RadioButton()
        Me.optOn8 = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.numCount8 = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnTiming8 = New System.Windows.Forms.Button()
        Me.GroupBox52 = New System.Windows.Forms.GroupBox()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.numBright8 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup8 = New System.Windows.Forms.NumericUpDown()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.numSat8 = New System.Windows.Forms.NumericUpDown()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.numContBlue8 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen8 = New System.Windows.Forms.NumericUpDown()
        Me.numHue8 = New System.Windows.Forms.NumericUpDown()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.numContRed8 = New System.Windows.Forms.NumericUpDown()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbSyncOff9 = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox56 = New System.Windows.Forms.GroupBox()
        Me.cmbKind9 = New System.Windows.Forms.ComboBox()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.btnTiming9 = New System.Windows.Forms.Button()
        Me.GroupBox57 = New System.Windows.Forms.GroupBox()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.numBright9 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup9 = New System.Windows.Forms.NumericUpDown()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.numSat9 = New System.Windows.Forms.NumericUpDown()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Label415 = New System.Windows.Forms.Label()
        Me.Label416 = New System.Windows.Forms.Label()
        Me.numContBlue9 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen9 = New System.Windows.Forms.NumericUpDown()
        Me.numHue9 = New System.Windows.Forms.NumericUpDown()
        Me.Label417 = New System.Windows.Forms.Label()
        Me.numContRed9 = New System.Windows.Forms.NumericUpDown()
        Me.Label418 = New System.Windows.Forms.Label()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlDegital1.SuspendLayout()
        Me.grpDegital1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.numCount1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.numBright1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.pnlDegital2.SuspendLayout()
        Me.grpDegital2.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.numCount2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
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
        CType(Me.numBright3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSetup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSat3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumContBlue3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumContGreen3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHue3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumContRed3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.pnlDegital4.SuspendLayout()
        Me.grpDegital4.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        CType(Me.numCount4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox24.SuspendLayout()
        CType(Me.numBright4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.pnlDegital5.SuspendLayout()
        Me.grpDegital5.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        CType(Me.numCount5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox29.SuspendLayout()
        CType(Me.numBright5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.pnlAnalog6.SuspendLayout()
        Me.pnlAnalog62.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.pnlDegital6.SuspendLayout()
        Me.grpDegital6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numCount6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox42.SuspendLayout()
        CType(Me.numBright6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.pnlAnalog7.SuspendLayout()
        Me.pnlAnalog72.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.pnlDegital7.SuspendLayout()
        Me.grpDegital7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.numCount7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox47.SuspendLayout()
        CType(Me.numBright7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.pnlAnalog8.SuspendLayout()
        Me.pnlAnalog82.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.pnlDegital8.SuspendLayout()
        Me.grpDegital8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.numCount8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox52.SuspendLayout()
        CType(Me.numBright8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        CType(Me.numBright9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.TabStop = True
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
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
        Me.tabControl.Controls.Add(Me.TabPage8)
        Me.tabControl.Controls.Add(Me.TabPage9)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.pnlDegital1)
        Me.TabPage1.Controls.Add(Me.btnTiming1)
        Me.TabPage1.Controls.Add(Me.GroupBox14)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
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
        'GroupBox14
        '
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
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
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.pnlDegital2)
        Me.TabPage2.Controls.Add(Me.btnTiming2)
        Me.TabPage2.Controls.Add(Me.GroupBox19)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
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
        'GroupBox19
        '
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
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
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.pnlDegital3)
        Me.TabPage3.Controls.Add(Me.btnTiming3)
        Me.TabPage3.Controls.Add(Me.grpDisplay)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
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
        'grpDisplay
        '
        resources.ApplyResources(Me.grpDisplay, "grpDisplay")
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
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Controls.Add(Me.pnlDegital4)
        Me.TabPage4.Controls.Add(Me.btnTiming4)
        Me.TabPage4.Controls.Add(Me.GroupBox24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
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
        'GroupBox24
        '
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Controls.Add(Me.btn4)
        Me.GroupBox24.Controls.Add(Me.Label210)
        Me.GroupBox24.Controls.Add(Me.Label211)
        Me.GroupBox24.Controls.Add(Me.Label212)
        Me.GroupBox24.Controls.Add(Me.Label213)
        Me.GroupBox24.Controls.Add(Me.Label214)
        Me.GroupBox24.Controls.Add(Me.Label215)
        Me.GroupBox24.Controls.Add(Me.Label218)
        Me.GroupBox24.Controls.Add(Me.numBright4)
        Me.GroupBox24.Controls.Add(Me.numSetup4)
        Me.GroupBox24.Controls.Add(Me.Label222)
        Me.GroupBox24.Controls.Add(Me.numSat4)
        Me.GroupBox24.Controls.Add(Me.Label223)
        Me.GroupBox24.Controls.Add(Me.Label224)
        Me.GroupBox24.Controls.Add(Me.Label225)
        Me.GroupBox24.Controls.Add(Me.Label226)
        Me.GroupBox24.Controls.Add(Me.numContBlue4)
        Me.GroupBox24.Controls.Add(Me.numContGreen4)
        Me.GroupBox24.Controls.Add(Me.numHue4)
        Me.GroupBox24.Controls.Add(Me.Label227)
        Me.GroupBox24.Controls.Add(Me.numContRed4)
        Me.GroupBox24.Controls.Add(Me.Label228)
        Me.GroupBox24.Controls.Add(Me.Label229)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'btn4
        '
        resources.ApplyResources(Me.btn4, "btn4")
        Me.btn4.Name = "btn4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'Label210
        '
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.Name = "Label210"
        '
        'Label211
        '
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.Name = "Label211"
        '
        'Label212
        '
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.Name = "Label212"
        '
        'Label213
        '
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.Name = "Label213"
        '
        'Label214
        '
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.Name = "Label214"
        '
        'Label215
        '
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.Name = "Label215"
        '
        'Label218
        '
        resources.ApplyResources(Me.Label218, "Label218")
        Me.Label218.Name = "Label218"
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
        'Label222
        '
        resources.ApplyResources(Me.Label222, "Label222")
        Me.Label222.Name = "Label222"
        '
        'numSat4
        '
        resources.ApplyResources(Me.numSat4, "numSat4")
        Me.numSat4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat4.Name = "numSat4"
        Me.numSat4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label223
        '
        resources.ApplyResources(Me.Label223, "Label223")
        Me.Label223.Name = "Label223"
        '
        'Label224
        '
        resources.ApplyResources(Me.Label224, "Label224")
        Me.Label224.Name = "Label224"
        '
        'Label225
        '
        resources.ApplyResources(Me.Label225, "Label225")
        Me.Label225.Name = "Label225"
        '
        'Label226
        '
        resources.ApplyResources(Me.Label226, "Label226")
        Me.Label226.Name = "Label226"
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
        'Label227
        '
        resources.ApplyResources(Me.Label227, "Label227")
        Me.Label227.Name = "Label227"
        '
        'numContRed4
        '
        resources.ApplyResources(Me.numContRed4, "numContRed4")
        Me.numContRed4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed4.Name = "numContRed4"
        Me.numContRed4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label228
        '
        resources.ApplyResources(Me.Label228, "Label228")
        Me.Label228.Name = "Label228"
        '
        'Label229
        '
        resources.ApplyResources(Me.Label229, "Label229")
        Me.Label229.Name = "Label229"
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.pnlDegital5)
        Me.TabPage5.Controls.Add(Me.btnTiming5)
        Me.TabPage5.Controls.Add(Me.GroupBox29)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'pnlDegital5
        '
        resources.ApplyResources(Me.pnlDegital5, "pnlDegital5")
        Me.pnlDegital5.Controls.Add(Me.cmbSyncOff5)
        Me.pnlDegital5.Controls.Add(Me.lblInputOffCheck5)
        Me.pnlDegital5.Controls.Add(Me.grpDegital5)
        Me.pnlDegital5.Name = "pnlDegital5"
        '
        'cmbSyncOff5
        '
        resources.ApplyResources(Me.cmbSyncOff5, "cmbSyncOff5")
        Me.cmbSyncOff5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff5.FormattingEnabled = True
        Me.cmbSyncOff5.Items.AddRange(New Object() {resources.GetString("cmbSyncOff5.Items"), resources.GetString("cmbSyncOff5.Items1")})
        Me.cmbSyncOff5.Name = "cmbSyncOff5"
        '
        'lblInputOffCheck5
        '
        resources.ApplyResources(Me.lblInputOffCheck5, "lblInputOffCheck5")
        Me.lblInputOffCheck5.Name = "lblInputOffCheck5"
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
        'btnTiming5
        '
        resources.ApplyResources(Me.btnTiming5, "btnTiming5")
        Me.btnTiming5.Name = "btnTiming5"
        Me.btnTiming5.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Controls.Add(Me.btn5)
        Me.GroupBox29.Controls.Add(Me.Label248)
        Me.GroupBox29.Controls.Add(Me.Label249)
        Me.GroupBox29.Controls.Add(Me.Label250)
        Me.GroupBox29.Controls.Add(Me.Label251)
        Me.GroupBox29.Controls.Add(Me.Label252)
        Me.GroupBox29.Controls.Add(Me.Label253)
        Me.GroupBox29.Controls.Add(Me.Label256)
        Me.GroupBox29.Controls.Add(Me.numBright5)
        Me.GroupBox29.Controls.Add(Me.numSetup5)
        Me.GroupBox29.Controls.Add(Me.Label260)
        Me.GroupBox29.Controls.Add(Me.numSat5)
        Me.GroupBox29.Controls.Add(Me.Label261)
        Me.GroupBox29.Controls.Add(Me.Label262)
        Me.GroupBox29.Controls.Add(Me.Label263)
        Me.GroupBox29.Controls.Add(Me.Label264)
        Me.GroupBox29.Controls.Add(Me.numContBlue5)
        Me.GroupBox29.Controls.Add(Me.numContGreen5)
        Me.GroupBox29.Controls.Add(Me.numHue5)
        Me.GroupBox29.Controls.Add(Me.Label265)
        Me.GroupBox29.Controls.Add(Me.numContRed5)
        Me.GroupBox29.Controls.Add(Me.Label266)
        Me.GroupBox29.Controls.Add(Me.Label267)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'btn5
        '
        resources.ApplyResources(Me.btn5, "btn5")
        Me.btn5.Name = "btn5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'Label248
        '
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.Name = "Label248"
        '
        'Label249
        '
        resources.ApplyResources(Me.Label249, "Label249")
        Me.Label249.Name = "Label249"
        '
        'Label250
        '
        resources.ApplyResources(Me.Label250, "Label250")
        Me.Label250.Name = "Label250"
        '
        'Label251
        '
        resources.ApplyResources(Me.Label251, "Label251")
        Me.Label251.Name = "Label251"
        '
        'Label252
        '
        resources.ApplyResources(Me.Label252, "Label252")
        Me.Label252.Name = "Label252"
        '
        'Label253
        '
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.Name = "Label253"
        '
        'Label256
        '
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.Name = "Label256"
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
        'Label260
        '
        resources.ApplyResources(Me.Label260, "Label260")
        Me.Label260.Name = "Label260"
        '
        'numSat5
        '
        resources.ApplyResources(Me.numSat5, "numSat5")
        Me.numSat5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat5.Name = "numSat5"
        Me.numSat5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label261
        '
        resources.ApplyResources(Me.Label261, "Label261")
        Me.Label261.Name = "Label261"
        '
        'Label262
        '
        resources.ApplyResources(Me.Label262, "Label262")
        Me.Label262.Name = "Label262"
        '
        'Label263
        '
        resources.ApplyResources(Me.Label263, "Label263")
        Me.Label263.Name = "Label263"
        '
        'Label264
        '
        resources.ApplyResources(Me.Label264, "Label264")
        Me.Label264.Name = "Label264"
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
        'Label265
        '
        resources.ApplyResources(Me.Label265, "Label265")
        Me.Label265.Name = "Label265"
        '
        'numContRed5
        '
        resources.ApplyResources(Me.numContRed5, "numContRed5")
        Me.numContRed5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed5.Name = "numContRed5"
        Me.numContRed5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label266
        '
        resources.ApplyResources(Me.Label266, "Label266")
        Me.Label266.Name = "Label266"
        '
        'Label267
        '
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.Name = "Label267"
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.pnlAnalog6)
        Me.TabPage6.Controls.Add(Me.pnlDegital6)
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
        'pnlDegital6
        '
        resources.ApplyResources(Me.pnlDegital6, "pnlDegital6")
        Me.pnlDegital6.Controls.Add(Me.cmbSyncOff6_2)
        Me.pnlDegital6.Controls.Add(Me.lblInputOffCheck6)
        Me.pnlDegital6.Controls.Add(Me.grpDegital6)
        Me.pnlDegital6.Name = "pnlDegital6"
        '
        'cmbSyncOff6_2
        '
        resources.ApplyResources(Me.cmbSyncOff6_2, "cmbSyncOff6_2")
        Me.cmbSyncOff6_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff6_2.FormattingEnabled = True
        Me.cmbSyncOff6_2.Items.AddRange(New Object() {resources.GetString("cmbSyncOff6_2.Items"), resources.GetString("cmbSyncOff6_2.Items1")})
        Me.cmbSyncOff6_2.Name = "cmbSyncOff6_2"
        '
        'lblInputOffCheck6
        '
        resources.ApplyResources(Me.lblInputOffCheck6, "lblInputOffCheck6")
        Me.lblInputOffCheck6.Name = "lblInputOffCheck6"
        '
        'grpDegital6
        '
        resources.ApplyResources(Me.grpDegital6, "grpDegital6")
        Me.grpDegital6.Controls.Add(Me.cmbEqu6)
        Me.grpDegital6.Controls.Add(Me.cmbHDCP6)
        Me.grpDegital6.Controls.Add(Me.Label7)
        Me.grpDegital6.Controls.Add(Me.GroupBox2)
        Me.grpDegital6.Controls.Add(Me.Label9)
        Me.grpDegital6.Name = "grpDegital6"
        Me.grpDegital6.TabStop = False
        '
        'cmbEqu6
        '
        resources.ApplyResources(Me.cmbEqu6, "cmbEqu6")
        Me.cmbEqu6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu6.FormattingEnabled = True
        Me.cmbEqu6.Items.AddRange(New Object() {resources.GetString("cmbEqu6.Items"), resources.GetString("cmbEqu6.Items1")})
        Me.cmbEqu6.Name = "cmbEqu6"
        '
        'cmbHDCP6
        '
        resources.ApplyResources(Me.cmbHDCP6, "cmbHDCP6")
        Me.cmbHDCP6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP6.FormattingEnabled = True
        Me.cmbHDCP6.Items.AddRange(New Object() {resources.GetString("cmbHDCP6.Items"), resources.GetString("cmbHDCP6.Items1")})
        Me.cmbHDCP6.Name = "cmbHDCP6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.optOff6)
        Me.GroupBox2.Controls.Add(Me.optOn6)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.numCount6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'optOff6
        '
        resources.ApplyResources(Me.optOff6, "optOff6")
        Me.optOff6.Name = "optOff6"
        Me.optOff6.TabStop = True
        Me.optOff6.UseVisualStyleBackColor = True
        '
        'optOn6
        '
        resources.ApplyResources(Me.optOn6, "optOn6")
        Me.optOn6.Name = "optOn6"
        Me.optOn6.TabStop = True
        Me.optOn6.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'numCount6
        '
        resources.ApplyResources(Me.numCount6, "numCount6")
        Me.numCount6.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numCount6.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.numCount6.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numCount6.Name = "numCount6"
        Me.numCount6.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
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
        Me.TabPage7.Controls.Add(Me.pnlAnalog7)
        Me.TabPage7.Controls.Add(Me.pnlDegital7)
        Me.TabPage7.Controls.Add(Me.btnTiming7)
        Me.TabPage7.Controls.Add(Me.GroupBox47)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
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
        'pnlDegital7
        '
        resources.ApplyResources(Me.pnlDegital7, "pnlDegital7")
        Me.pnlDegital7.Controls.Add(Me.cmbSyncOff7_2)
        Me.pnlDegital7.Controls.Add(Me.lblInputOffCheck7)
        Me.pnlDegital7.Controls.Add(Me.grpDegital7)
        Me.pnlDegital7.Name = "pnlDegital7"
        '
        'cmbSyncOff7_2
        '
        resources.ApplyResources(Me.cmbSyncOff7_2, "cmbSyncOff7_2")
        Me.cmbSyncOff7_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff7_2.FormattingEnabled = True
        Me.cmbSyncOff7_2.Items.AddRange(New Object() {resources.GetString("cmbSyncOff7_2.Items"), resources.GetString("cmbSyncOff7_2.Items1")})
        Me.cmbSyncOff7_2.Name = "cmbSyncOff7_2"
        '
        'lblInputOffCheck7
        '
        resources.ApplyResources(Me.lblInputOffCheck7, "lblInputOffCheck7")
        Me.lblInputOffCheck7.Name = "lblInputOffCheck7"
        '
        'grpDegital7
        '
        resources.ApplyResources(Me.grpDegital7, "grpDegital7")
        Me.grpDegital7.Controls.Add(Me.cmbEqu7)
        Me.grpDegital7.Controls.Add(Me.cmbHDCP7)
        Me.grpDegital7.Controls.Add(Me.Label11)
        Me.grpDegital7.Controls.Add(Me.GroupBox4)
        Me.grpDegital7.Controls.Add(Me.Label13)
        Me.grpDegital7.Name = "grpDegital7"
        Me.grpDegital7.TabStop = False
        '
        'cmbEqu7
        '
        resources.ApplyResources(Me.cmbEqu7, "cmbEqu7")
        Me.cmbEqu7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu7.FormattingEnabled = True
        Me.cmbEqu7.Items.AddRange(New Object() {resources.GetString("cmbEqu7.Items"), resources.GetString("cmbEqu7.Items1")})
        Me.cmbEqu7.Name = "cmbEqu7"
        '
        'cmbHDCP7
        '
        resources.ApplyResources(Me.cmbHDCP7, "cmbHDCP7")
        Me.cmbHDCP7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP7.FormattingEnabled = True
        Me.cmbHDCP7.Items.AddRange(New Object() {resources.GetString("cmbHDCP7.Items"), resources.GetString("cmbHDCP7.Items1")})
        Me.cmbHDCP7.Name = "cmbHDCP7"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.optOff7)
        Me.GroupBox4.Controls.Add(Me.optOn7)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.numCount7)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'optOff7
        '
        resources.ApplyResources(Me.optOff7, "optOff7")
        Me.optOff7.Name = "optOff7"
        Me.optOff7.TabStop = True
        Me.optOff7.UseVisualStyleBackColor = True
        '
        'optOn7
        '
        resources.ApplyResources(Me.optOn7, "optOn7")
        Me.optOn7.Name = "optOn7"
        Me.optOn7.TabStop = True
        Me.optOn7.UseVisualStyleBackColor = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'numCount7
        '
        resources.ApplyResources(Me.numCount7, "numCount7")
        Me.numCount7.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numCount7.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.numCount7.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numCount7.Name = "numCount7"
        Me.numCount7.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'btnTiming7
        '
        resources.ApplyResources(Me.btnTiming7, "btnTiming7")
        Me.btnTiming7.Name = "btnTiming7"
        Me.btnTiming7.UseVisualStyleBackColor = True
        '
        'GroupBox47
        '
        resources.ApplyResources(Me.GroupBox47, "GroupBox47")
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
        'TabPage8
        '
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Controls.Add(Me.pnlAnalog8)
        Me.TabPage8.Controls.Add(Me.pnlDegital8)
        Me.TabPage8.Controls.Add(Me.btnTiming8)
        Me.TabPage8.Controls.Add(Me.GroupBox52)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'pnlAnalog8
        '
        resources.ApplyResources(Me.pnlAnalog8, "pnlAnalog8")
        Me.pnlAnalog8.Controls.Add(Me.pnlAnalog82)
        Me.pnlAnalog8.Name = "pnlAnalog8"
        Me.pnlAnalog8.TabStop = False
        '
        'pnlAnalog82
        '
        resources.ApplyResources(Me.pnlAnalog82, "pnlAnalog82")
        Me.pnlAnalog82.Controls.Add(Me.cmbSyncOff8)
        Me.pnlAnalog82.Controls.Add(Me.Label28)
        Me.pnlAnalog82.Controls.Add(Me.GroupBox51)
        Me.pnlAnalog82.Name = "pnlAnalog82"
        '
        'cmbSyncOff8
        '
        resources.ApplyResources(Me.cmbSyncOff8, "cmbSyncOff8")
        Me.cmbSyncOff8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff8.FormattingEnabled = True
        Me.cmbSyncOff8.Items.AddRange(New Object() {resources.GetString("cmbSyncOff8.Items"), resources.GetString("cmbSyncOff8.Items1")})
        Me.cmbSyncOff8.Name = "cmbSyncOff8"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'GroupBox51
        '
        resources.ApplyResources(Me.GroupBox51, "GroupBox51")
        Me.GroupBox51.Controls.Add(Me.cmbKind8)
        Me.GroupBox51.Controls.Add(Me.Label361)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.TabStop = False
        '
        'cmbKind8
        '
        resources.ApplyResources(Me.cmbKind8, "cmbKind8")
        Me.cmbKind8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKind8.FormattingEnabled = True
        Me.cmbKind8.Items.AddRange(New Object() {resources.GetString("cmbKind8.Items"), resources.GetString("cmbKind8.Items1"), resources.GetString("cmbKind8.Items2"), resources.GetString("cmbKind8.Items3"), resources.GetString("cmbKind8.Items4"), resources.GetString("cmbKind8.Items5")})
        Me.cmbKind8.Name = "cmbKind8"
        '
        'Label361
        '
        resources.ApplyResources(Me.Label361, "Label361")
        Me.Label361.Name = "Label361"
        '
        'pnlDegital8
        '
        resources.ApplyResources(Me.pnlDegital8, "pnlDegital8")
        Me.pnlDegital8.Controls.Add(Me.cmbSyncOff8_2)
        Me.pnlDegital8.Controls.Add(Me.lblInputOffCheck8)
        Me.pnlDegital8.Controls.Add(Me.grpDegital8)
        Me.pnlDegital8.Name = "pnlDegital8"
        '
        'cmbSyncOff8_2
        '
        resources.ApplyResources(Me.cmbSyncOff8_2, "cmbSyncOff8_2")
        Me.cmbSyncOff8_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff8_2.FormattingEnabled = True
        Me.cmbSyncOff8_2.Items.AddRange(New Object() {resources.GetString("cmbSyncOff8_2.Items"), resources.GetString("cmbSyncOff8_2.Items1")})
        Me.cmbSyncOff8_2.Name = "cmbSyncOff8_2"
        '
        'lblInputOffCheck8
        '
        resources.ApplyResources(Me.lblInputOffCheck8, "lblInputOffCheck8")
        Me.lblInputOffCheck8.Name = "lblInputOffCheck8"
        '
        'grpDegital8
        '
        resources.ApplyResources(Me.grpDegital8, "grpDegital8")
        Me.grpDegital8.Controls.Add(Me.cmbEqu8)
        Me.grpDegital8.Controls.Add(Me.cmbHDCP8)
        Me.grpDegital8.Controls.Add(Me.Label15)
        Me.grpDegital8.Controls.Add(Me.GroupBox6)
        Me.grpDegital8.Controls.Add(Me.Label17)
        Me.grpDegital8.Name = "grpDegital8"
        Me.grpDegital8.TabStop = False
        '
        'cmbEqu8
        '
        resources.ApplyResources(Me.cmbEqu8, "cmbEqu8")
        Me.cmbEqu8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu8.FormattingEnabled = True
        Me.cmbEqu8.Items.AddRange(New Object() {resources.GetString("cmbEqu8.Items"), resources.GetString("cmbEqu8.Items1")})
        Me.cmbEqu8.Name = "cmbEqu8"
        '
        'cmbHDCP8
        '
        resources.ApplyResources(Me.cmbHDCP8, "cmbHDCP8")
        Me.cmbHDCP8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP8.FormattingEnabled = True
        Me.cmbHDCP8.Items.AddRange(New Object() {resources.GetString("cmbHDCP8.Items"), resources.GetString("cmbHDCP8.Items1")})
        Me.cmbHDCP8.Name = "cmbHDCP8"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.optOff8)
        Me.GroupBox6.Controls.Add(Me.optOn8)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.numCount8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'optOff8
        '
        resources.ApplyResources(Me.optOff8, "optOff8")
        Me.optOff8.Name = "optOff8"
        Me.optOff8.TabStop = True
        Me.optOff8.UseVisualStyleBackColor = True
        '
        'optOn8
        '
        resources.ApplyResources(Me.optOn8, "optOn8")
        Me.optOn8.Name = "optOn8"
        Me.optOn8.TabStop = True
        Me.optOn8.UseVisualStyleBackColor = True
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'numCount8
        '
        resources.ApplyResources(Me.numCount8, "numCount8")
        Me.numCount8.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numCount8.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.numCount8.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numCount8.Name = "numCount8"
        Me.numCount8.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'btnTiming8
        '
        resources.ApplyResources(Me.btnTiming8, "btnTiming8")
        Me.btnTiming8.Name = "btnTiming8"
        Me.btnTiming8.UseVisualStyleBackColor = True
        '
        'GroupBox52
        '
        resources.ApplyResources(Me.GroupBox52, "GroupBox52")
        Me.GroupBox52.Controls.Add(Me.btn8)
        Me.GroupBox52.Controls.Add(Me.Label362)
        Me.GroupBox52.Controls.Add(Me.Label363)
        Me.GroupBox52.Controls.Add(Me.Label364)
        Me.GroupBox52.Controls.Add(Me.Label365)
        Me.GroupBox52.Controls.Add(Me.Label366)
        Me.GroupBox52.Controls.Add(Me.Label367)
        Me.GroupBox52.Controls.Add(Me.Label370)
        Me.GroupBox52.Controls.Add(Me.numBright8)
        Me.GroupBox52.Controls.Add(Me.numSetup8)
        Me.GroupBox52.Controls.Add(Me.Label374)
        Me.GroupBox52.Controls.Add(Me.numSat8)
        Me.GroupBox52.Controls.Add(Me.Label375)
        Me.GroupBox52.Controls.Add(Me.Label376)
        Me.GroupBox52.Controls.Add(Me.Label377)
        Me.GroupBox52.Controls.Add(Me.Label378)
        Me.GroupBox52.Controls.Add(Me.numContBlue8)
        Me.GroupBox52.Controls.Add(Me.numContGreen8)
        Me.GroupBox52.Controls.Add(Me.numHue8)
        Me.GroupBox52.Controls.Add(Me.Label379)
        Me.GroupBox52.Controls.Add(Me.numContRed8)
        Me.GroupBox52.Controls.Add(Me.Label380)
        Me.GroupBox52.Controls.Add(Me.Label381)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.TabStop = False
        '
        'btn8
        '
        resources.ApplyResources(Me.btn8, "btn8")
        Me.btn8.Name = "btn8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'Label362
        '
        resources.ApplyResources(Me.Label362, "Label362")
        Me.Label362.Name = "Label362"
        '
        'Label363
        '
        resources.ApplyResources(Me.Label363, "Label363")
        Me.Label363.Name = "Label363"
        '
        'Label364
        '
        resources.ApplyResources(Me.Label364, "Label364")
        Me.Label364.Name = "Label364"
        '
        'Label365
        '
        resources.ApplyResources(Me.Label365, "Label365")
        Me.Label365.Name = "Label365"
        '
        'Label366
        '
        resources.ApplyResources(Me.Label366, "Label366")
        Me.Label366.Name = "Label366"
        '
        'Label367
        '
        resources.ApplyResources(Me.Label367, "Label367")
        Me.Label367.Name = "Label367"
        '
        'Label370
        '
        resources.ApplyResources(Me.Label370, "Label370")
        Me.Label370.Name = "Label370"
        '
        'numBright8
        '
        resources.ApplyResources(Me.numBright8, "numBright8")
        Me.numBright8.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright8.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright8.Name = "numBright8"
        Me.numBright8.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetup8
        '
        resources.ApplyResources(Me.numSetup8, "numSetup8")
        Me.numSetup8.DecimalPlaces = 1
        Me.numSetup8.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numSetup8.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup8.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup8.Name = "numSetup8"
        '
        'Label374
        '
        resources.ApplyResources(Me.Label374, "Label374")
        Me.Label374.Name = "Label374"
        '
        'numSat8
        '
        resources.ApplyResources(Me.numSat8, "numSat8")
        Me.numSat8.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat8.Name = "numSat8"
        Me.numSat8.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label375
        '
        resources.ApplyResources(Me.Label375, "Label375")
        Me.Label375.Name = "Label375"
        '
        'Label376
        '
        resources.ApplyResources(Me.Label376, "Label376")
        Me.Label376.Name = "Label376"
        '
        'Label377
        '
        resources.ApplyResources(Me.Label377, "Label377")
        Me.Label377.Name = "Label377"
        '
        'Label378
        '
        resources.ApplyResources(Me.Label378, "Label378")
        Me.Label378.Name = "Label378"
        '
        'numContBlue8
        '
        resources.ApplyResources(Me.numContBlue8, "numContBlue8")
        Me.numContBlue8.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue8.Name = "numContBlue8"
        Me.numContBlue8.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen8
        '
        resources.ApplyResources(Me.numContGreen8, "numContGreen8")
        Me.numContGreen8.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen8.Name = "numContGreen8"
        Me.numContGreen8.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue8
        '
        resources.ApplyResources(Me.numHue8, "numHue8")
        Me.numHue8.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue8.Name = "numHue8"
        '
        'Label379
        '
        resources.ApplyResources(Me.Label379, "Label379")
        Me.Label379.Name = "Label379"
        '
        'numContRed8
        '
        resources.ApplyResources(Me.numContRed8, "numContRed8")
        Me.numContRed8.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed8.Name = "numContRed8"
        Me.numContRed8.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label380
        '
        resources.ApplyResources(Me.Label380, "Label380")
        Me.Label380.Name = "Label380"
        '
        'Label381
        '
        resources.ApplyResources(Me.Label381, "Label381")
        Me.Label381.Name = "Label381"
        '
        'TabPage9
        '
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Controls.Add(Me.GroupBox1)
        Me.TabPage9.Controls.Add(Me.btnTiming9)
        Me.TabPage9.Controls.Add(Me.GroupBox57)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.cmbSyncOff9)
        Me.Panel2.Controls.Add(Me.Label49)
        Me.Panel2.Controls.Add(Me.GroupBox56)
        Me.Panel2.Name = "Panel2"
        '
        'cmbSyncOff9
        '
        resources.ApplyResources(Me.cmbSyncOff9, "cmbSyncOff9")
        Me.cmbSyncOff9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff9.FormattingEnabled = True
        Me.cmbSyncOff9.Items.AddRange(New Object() {resources.GetString("cmbSyncOff9.Items"), resources.GetString("cmbSyncOff9.Items1")})
        Me.cmbSyncOff9.Name = "cmbSyncOff9"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'GroupBox56
        '
        resources.ApplyResources(Me.GroupBox56, "GroupBox56")
        Me.GroupBox56.Controls.Add(Me.cmbKind9)
        Me.GroupBox56.Controls.Add(Me.Label399)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.TabStop = False
        '
        'cmbKind9
        '
        resources.ApplyResources(Me.cmbKind9, "cmbKind9")
        Me.cmbKind9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKind9.FormattingEnabled = True
        Me.cmbKind9.Items.AddRange(New Object() {resources.GetString("cmbKind9.Items"), resources.GetString("cmbKind9.Items1"), resources.GetString("cmbKind9.Items2"), resources.GetString("cmbKind9.Items3"), resources.GetString("cmbKind9.Items4"), resources.GetString("cmbKind9.Items5")})
        Me.cmbKind9.Name = "cmbKind9"
        '
        'Label399
        '
        resources.ApplyResources(Me.Label399, "Label399")
        Me.Label399.Name = "Label399"
        '
        'btnTiming9
        '
        resources.ApplyResources(Me.btnTiming9, "btnTiming9")
        Me.btnTiming9.Name = "btnTiming9"
        Me.btnTiming9.UseVisualStyleBackColor = True
        '
        'GroupBox57
        '
        resources.ApplyResources(Me.GroupBox57, "GroupBox57")
        Me.GroupBox57.Controls.Add(Me.btn9)
        Me.GroupBox57.Controls.Add(Me.Label400)
        Me.GroupBox57.Controls.Add(Me.Label401)
        Me.GroupBox57.Controls.Add(Me.Label402)
        Me.GroupBox57.Controls.Add(Me.Label403)
        Me.GroupBox57.Controls.Add(Me.Label404)
        Me.GroupBox57.Controls.Add(Me.Label405)
        Me.GroupBox57.Controls.Add(Me.Label408)
        Me.GroupBox57.Controls.Add(Me.numBright9)
        Me.GroupBox57.Controls.Add(Me.numSetup9)
        Me.GroupBox57.Controls.Add(Me.Label412)
        Me.GroupBox57.Controls.Add(Me.numSat9)
        Me.GroupBox57.Controls.Add(Me.Label413)
        Me.GroupBox57.Controls.Add(Me.Label414)
        Me.GroupBox57.Controls.Add(Me.Label415)
        Me.GroupBox57.Controls.Add(Me.Label416)
        Me.GroupBox57.Controls.Add(Me.numContBlue9)
        Me.GroupBox57.Controls.Add(Me.numContGreen9)
        Me.GroupBox57.Controls.Add(Me.numHue9)
        Me.GroupBox57.Controls.Add(Me.Label417)
        Me.GroupBox57.Controls.Add(Me.numContRed9)
        Me.GroupBox57.Controls.Add(Me.Label418)
        Me.GroupBox57.Controls.Add(Me.Label419)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.TabStop = False
        '
        'btn9
        '
        resources.ApplyResources(Me.btn9, "btn9")
        Me.btn9.Name = "btn9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'Label400
        '
        resources.ApplyResources(Me.Label400, "Label400")
        Me.Label400.Name = "Label400"
        '
        'Label401
        '
        resources.ApplyResources(Me.Label401, "Label401")
        Me.Label401.Name = "Label401"
        '
        'Label402
        '
        resources.ApplyResources(Me.Label402, "Label402")
        Me.Label402.Name = "Label402"
        '
        'Label403
        '
        resources.ApplyResources(Me.Label403, "Label403")
        Me.Label403.Name = "Label403"
        '
        'Label404
        '
        resources.ApplyResources(Me.Label404, "Label404")
        Me.Label404.Name = "Label404"
        '
        'Label405
        '
        resources.ApplyResources(Me.Label405, "Label405")
        Me.Label405.Name = "Label405"
        '
        'Label408
        '
        resources.ApplyResources(Me.Label408, "Label408")
        Me.Label408.Name = "Label408"
        '
        'numBright9
        '
        resources.ApplyResources(Me.numBright9, "numBright9")
        Me.numBright9.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright9.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright9.Name = "numBright9"
        Me.numBright9.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetup9
        '
        resources.ApplyResources(Me.numSetup9, "numSetup9")
        Me.numSetup9.DecimalPlaces = 1
        Me.numSetup9.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numSetup9.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup9.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup9.Name = "numSetup9"
        '
        'Label412
        '
        resources.ApplyResources(Me.Label412, "Label412")
        Me.Label412.Name = "Label412"
        '
        'numSat9
        '
        resources.ApplyResources(Me.numSat9, "numSat9")
        Me.numSat9.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat9.Name = "numSat9"
        Me.numSat9.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label413
        '
        resources.ApplyResources(Me.Label413, "Label413")
        Me.Label413.Name = "Label413"
        '
        'Label414
        '
        resources.ApplyResources(Me.Label414, "Label414")
        Me.Label414.Name = "Label414"
        '
        'Label415
        '
        resources.ApplyResources(Me.Label415, "Label415")
        Me.Label415.Name = "Label415"
        '
        'Label416
        '
        resources.ApplyResources(Me.Label416, "Label416")
        Me.Label416.Name = "Label416"
        '
        'numContBlue9
        '
        resources.ApplyResources(Me.numContBlue9, "numContBlue9")
        Me.numContBlue9.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue9.Name = "numContBlue9"
        Me.numContBlue9.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen9
        '
        resources.ApplyResources(Me.numContGreen9, "numContGreen9")
        Me.numContGreen9.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen9.Name = "numContGreen9"
        Me.numContGreen9.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue9
        '
        resources.ApplyResources(Me.numHue9, "numHue9")
        Me.numHue9.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue9.Name = "numHue9"
        '
        'Label417
        '
        resources.ApplyResources(Me.Label417, "Label417")
        Me.Label417.Name = "Label417"
        '
        'numContRed9
        '
        resources.ApplyResources(Me.numContRed9, "numContRed9")
        Me.numContRed9.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed9.Name = "numContRed9"
        Me.numContRed9.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label418
        '
        resources.ApplyResources(Me.Label418, "Label418")
        Me.Label418.Name = "Label418"
        '
        'Label419
        '
        resources.ApplyResources(Me.Label419, "Label419")
        Me.Label419.Name = "Label419"
        '
        'Panel15
        '
        resources.ApplyResources(Me.Panel15, "Panel15")
        Me.Panel15.Name = "Panel15"
        '
        'NumericUpDown15
        '
        resources.ApplyResources(Me.NumericUpDown15, "NumericUpDown15")
        Me.NumericUpDown15.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'Panel14
        '
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.Name = "Panel14"
        '
        'NumericUpDown14
        '
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'Panel13
        '
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        '
        'NumericUpDown13
        '
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Panel12
        '
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        '
        'NumericUpDown12
        '
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Panel11
        '
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        '
        'NumericUpDown11
        '
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Panel10
        '
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        '
        'NumericUpDown10
        '
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Panel9
        '
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        '
        'NumericUpDown9
        '
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'frmVideoInput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoInput"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pnlDegital1.ResumeLayout(False)
        Me.grpDegital1.ResumeLayout(False)
        Me.grpDegital1.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.numCount1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.numBright1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.pnlDegital2.ResumeLayout(False)
        Me.grpDegital2.ResumeLayout(False)
        Me.grpDegital2.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.numCount2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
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
        CType(Me.numBright3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSetup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSat3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumContBlue3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumContGreen3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHue3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumContRed3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.pnlDegital4.ResumeLayout(False)
        Me.grpDegital4.ResumeLayout(False)
        Me.grpDegital4.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        CType(Me.numCount4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.numBright4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.pnlDegital5.ResumeLayout(False)
        Me.grpDegital5.ResumeLayout(False)
        Me.grpDegital5.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.numCount5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        CType(Me.numBright5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.pnlAnalog6.ResumeLayout(False)
        Me.pnlAnalog62.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.pnlDegital6.ResumeLayout(False)
        Me.grpDegital6.ResumeLayout(False)
        Me.grpDegital6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numCount6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        CType(Me.numBright6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.pnlAnalog7.ResumeLayout(False)
        Me.pnlAnalog72.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.pnlDegital7.ResumeLayout(False)
        Me.grpDegital7.ResumeLayout(False)
        Me.grpDegital7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.numCount7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        CType(Me.numBright7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.pnlAnalog8.ResumeLayout(False)
        Me.pnlAnalog82.ResumeLayout(False)
        Me.GroupBox51.ResumeLayout(False)
        Me.pnlDegital8.ResumeLayout(False)
        Me.grpDegital8.ResumeLayout(False)
        Me.grpDegital8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.numCount8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        CType(Me.numBright8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        CType(Me.numBright9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
