Namespace TordaFen
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIP))
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmbRS_Func2 = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbRS_Func1 = New System.Windows.Forms.ComboBox()
        Me.TabSocket = New System.Windows.Forms.TabControl()
        Me.TabPage01 = New System.Windows.Forms.TabPage()
        Me.lblMemoComment = New System.Windows.Forms.Label()
        Me.cmbPJLink1 = New System.Windows.Forms.ComboBox()
        Me.txSendPort1 = New System.Windows.Forms.NumericUpDown()
        Me.txPort1 = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.txSendIp14 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp13 = New System.Windows.Forms.NumericUpDown()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.txSendIp12 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp11 = New System.Windows.Forms.NumericUpDown()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.txPass1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cmbLAN_Func1 = New System.Windows.Forms.ComboBox()
        Me.TabPage02 = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txSendPort2 = New System.Windows.Forms.NumericUpDown()
        Me.txPort2 = New System.Windows.Forms.NumericUpDown()
        Me.txPass2 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.cmbPJLink2 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbLAN_Func2 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txSendIp21 = New System.Windows.Forms.NumericUpDown()
        Me.lbldot22 = New System.Windows.Forms.Label()
        Me.txSendIp24 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp23 = New System.Windows.Forms.NumericUpDown()
        Me.lbldot23 = New System.Windows.Forms.Label()
        Me.txSendIp22 = New System.Windows.Forms.NumericUpDown()
        Me.lbldot21 = New System.Windows.Forms.Label()
        Me.TabPage03 = New System.Windows.Forms.TabPage()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txSendPort3 = New System.Windows.Forms.NumericUpDown()
        Me.txPort3 = New System.Windows.Forms.NumericUpDown()
        Me.txPass3 = New System.Windows.Forms.TextBox()
        Me.cmbLAN_Func3 = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmbPJLink3 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txSendIp31 = New System.Windows.Forms.NumericUpDown()
        Me.lbldot32 = New System.Windows.Forms.Label()
        Me.txSendIp34 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp33 = New System.Windows.Forms.NumericUpDown()
        Me.lbldot33 = New System.Windows.Forms.Label()
        Me.txSendIp32 = New System.Windows.Forms.NumericUpDown()
        Me.lbldot31 = New System.Windows.Forms.Label()
        Me.TabPage04 = New System.Windows.Forms.TabPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txSendPort4 = New System.Windows.Forms.NumericUpDown()
        Me.txPort4 = New System.Windows.Forms.NumericUpDown()
        Me.txPass4 = New System.Windows.Forms.TextBox()
        Me.cmbLAN_Func4 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmbPJLink4 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txSendIp41 = New System.Windows.Forms.NumericUpDown()
        Me.lbl42 = New System.Windows.Forms.Label()
        Me.txSendIp44 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp43 = New System.Windows.Forms.NumericUpDown()
        Me.lbl43 = New System.Windows.Forms.Label()
        Me.txSendIp42 = New System.Windows.Forms.NumericUpDown()
        Me.Label41_ = New System.Windows.Forms.Label()
        Me.TabPage05 = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txSendPort5 = New System.Windows.Forms.NumericUpDown()
        Me.txPort5 = New System.Windows.Forms.NumericUpDown()
        Me.cmbLAN_Func5 = New System.Windows.Forms.ComboBox()
        Me.txPass5 = New System.Windows.Forms.TextBox()
        Me.cmbPJLink5 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txSendIp51 = New System.Windows.Forms.NumericUpDown()
        Me.lbl52 = New System.Windows.Forms.Label()
        Me.txSendIp54 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp53 = New System.Windows.Forms.NumericUpDown()
        Me.lbl53 = New System.Windows.Forms.Label()
        Me.txSendIp52 = New System.Windows.Forms.NumericUpDown()
        Me.lbl51 = New System.Windows.Forms.Label()
        Me.TabPage06 = New System.Windows.Forms.TabPage()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txSendPort6 = New System.Windows.Forms.NumericUpDown()
        Me.txPort6 = New System.Windows.Forms.NumericUpDown()
        Me.txPass6 = New System.Windows.Forms.TextBox()
        Me.cmbLAN_Func6 = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.cmbPJLink6 = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txSendIp61 = New System.Windows.Forms.NumericUpDown()
        Me.lbl62 = New System.Windows.Forms.Label()
        Me.txSendIp64 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp63 = New System.Windows.Forms.NumericUpDown()
        Me.lbl63 = New System.Windows.Forms.Label()
        Me.txSendIp62 = New System.Windows.Forms.NumericUpDown()
        Me.lbl61 = New System.Windows.Forms.Label()
        Me.TabPage07 = New System.Windows.Forms.TabPage()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txSendPort7 = New System.Windows.Forms.NumericUpDown()
        Me.txPort7 = New System.Windows.Forms.NumericUpDown()
        Me.txPass7 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.cmbPJLink7 = New System.Windows.Forms.ComboBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.cmbLAN_Func7 = New System.Windows.Forms.ComboBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txSendIp71 = New System.Windows.Forms.NumericUpDown()
        Me.lbl72 = New System.Windows.Forms.Label()
        Me.txSendIp74 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp73 = New System.Windows.Forms.NumericUpDown()
        Me.lbl73 = New System.Windows.Forms.Label()
        Me.txSendIp72 = New System.Windows.Forms.NumericUpDown()
        Me.lbl71 = New System.Windows.Forms.Label()
        Me.TabPage08 = New System.Windows.Forms.TabPage()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txSendPort8 = New System.Windows.Forms.NumericUpDown()
        Me.txPort8 = New System.Windows.Forms.NumericUpDown()
        Me.txPass8 = New System.Windows.Forms.TextBox()
        Me.cmbLAN_Func8 = New System.Windows.Forms.ComboBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.cmbPJLink8 = New System.Windows.Forms.ComboBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txSendIp81 = New System.Windows.Forms.NumericUpDown()
        Me.lbl82 = New System.Windows.Forms.Label()
        Me.txSendIp84 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp83 = New System.Windows.Forms.NumericUpDown()
        Me.lbl83 = New System.Windows.Forms.Label()
        Me.txSendIp82 = New System.Windows.Forms.NumericUpDown()
        Me.lbl81 = New System.Windows.Forms.Label()
        Me.TabPage09 = New System.Windows.Forms.TabPage()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txSendPort9 = New System.Windows.Forms.NumericUpDown()
        Me.txPort9 = New System.Windows.Forms.NumericUpDown()
        Me.txPass9 = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.cmbPJLink9 = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cmbLAN_Func9 = New System.Windows.Forms.ComboBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.txSendIp91 = New System.Windows.Forms.NumericUpDown()
        Me.lbl92 = New System.Windows.Forms.Label()
        Me.txSendIp94 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp93 = New System.Windows.Forms.NumericUpDown()
        Me.lbl93 = New System.Windows.Forms.Label()
        Me.txSendIp92 = New System.Windows.Forms.NumericUpDown()
        Me.lbl91 = New System.Windows.Forms.Label()
        Me.TabPage0A = New System.Windows.Forms.TabPage()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txSendPort10 = New System.Windows.Forms.NumericUpDown()
        Me.txPort10 = New System.Windows.Forms.NumericUpDown()
        Me.txPass10 = New System.Windows.Forms.TextBox()
        Me.cmbLAN_Func10 = New System.Windows.Forms.ComboBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.cmbPJLink10 = New System.Windows.Forms.ComboBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.txSendIp101 = New System.Windows.Forms.NumericUpDown()
        Me.lbl102 = New System.Windows.Forms.Label()
        Me.txSendIp104 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp103 = New System.Windows.Forms.NumericUpDown()
        Me.lbl103 = New System.Windows.Forms.Label()
        Me.txSendIp102 = New System.Windows.Forms.NumericUpDown()
        Me.lbl101 = New System.Windows.Forms.Label()
        Me.TabPage0B = New System.Windows.Forms.TabPage()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txSendPort11 = New System.Windows.Forms.NumericUpDown()
        Me.txPort11 = New System.Windows.Forms.NumericUpDown()
        Me.txPass11 = New System.Windows.Forms.TextBox()
        Me.cmbLAN_Func11 = New System.Windows.Forms.ComboBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.cmbPJLink11 = New System.Windows.Forms.ComboBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.txSendIp111 = New System.Windows.Forms.NumericUpDown()
        Me.lbl112 = New System.Windows.Forms.Label()
        Me.txSendIp114 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp113 = New System.Windows.Forms.NumericUpDown()
        Me.lbl113 = New System.Windows.Forms.Label()
        Me.txSendIp112 = New System.Windows.Forms.NumericUpDown()
        Me.lbl111 = New System.Windows.Forms.Label()
        Me.TabPage0C = New System.Windows.Forms.TabPage()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txSendPort12 = New System.Windows.Forms.NumericUpDown()
        Me.txPort12 = New System.Windows.Forms.NumericUpDown()
        Me.txPass12 = New System.Windows.Forms.TextBox()
        Me.cmbLAN_Func12 = New System.Windows.Forms.ComboBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.cmbPJLink12 = New System.Windows.Forms.ComboBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.txSendIp121 = New System.Windows.Forms.NumericUpDown()
        Me.lbl122 = New System.Windows.Forms.Label()
        Me.txSendIp124 = New System.Windows.Forms.NumericUpDown()
        Me.txSendIp123 = New System.Windows.Forms.NumericUpDown()
        Me.lbl123 = New System.Windows.Forms.Label()
        Me.txSendIp122 = New System.Windows.Forms.NumericUpDown()
        Me.lbl121 = New System.Windows.Forms.Label()
        Me.TabRS = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmbStopBit1 = New System.Windows.Forms.ComboBox()
        Me.cmbParity1 = New System.Windows.Forms.ComboBox()
        Me.cmbDataBit1 = New System.Windows.Forms.ComboBox()
        Me.cmbBps1 = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmbStopBit2 = New System.Windows.Forms.ComboBox()
        Me.cmbParity2 = New System.Windows.Forms.ComboBox()
        Me.cmbDataBit2 = New System.Windows.Forms.ComboBox()
        Me.cmbBps2 = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmbStopBit1B = New System.Windows.Forms.ComboBox()
        Me.cmbParity1B = New System.Windows.Forms.ComboBox()
        Me.cmbDataBit1B = New System.Windows.Forms.ComboBox()
        Me.cmbBps1B = New System.Windows.Forms.ComboBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.cmbRS_Func1B = New System.Windows.Forms.ComboBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.cmbStopBit2B = New System.Windows.Forms.ComboBox()
        Me.cmbParity2B = New System.Windows.Forms.ComboBox()
        Me.cmbDataBit2B = New System.Windows.Forms.ComboBox()
        Me.cmbBps2B = New System.Windows.Forms.ComboBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.cmbRS_Func2B = New System.Windows.Forms.ComboBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.cmbStopBit3B = New System.Windows.Forms.ComboBox()
        Me.cmbParity3B = New System.Windows.Forms.ComboBox()
        Me.cmbDataBit3B = New System.Windows.Forms.ComboBox()
        Me.cmbBps3B = New System.Windows.Forms.ComboBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.cmbRS_Func3B = New System.Windows.Forms.ComboBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.cmbStopBit4B = New System.Windows.Forms.ComboBox()
        Me.cmbParity4B = New System.Windows.Forms.ComboBox()
        Me.cmbDataBit4B = New System.Windows.Forms.ComboBox()
        Me.cmbBps4B = New System.Windows.Forms.ComboBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.cmbRS_Func4B = New System.Windows.Forms.ComboBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.TabNet = New System.Windows.Forms.TabControl()
        Me.TabNet1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txGwa14 = New System.Windows.Forms.NumericUpDown()
        Me.txGwa13 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txGwa12 = New System.Windows.Forms.NumericUpDown()
        Me.txGwa11 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.txSub14 = New System.Windows.Forms.NumericUpDown()
        Me.txSub13 = New System.Windows.Forms.NumericUpDown()
        Me.txIp14 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txSub12 = New System.Windows.Forms.NumericUpDown()
        Me.txIp13 = New System.Windows.Forms.NumericUpDown()
        Me.txSub11 = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.txIp12 = New System.Windows.Forms.NumericUpDown()
        Me.txIp11 = New System.Windows.Forms.NumericUpDown()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.TabNet2 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txGwa24 = New System.Windows.Forms.NumericUpDown()
        Me.txGwa23 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txGwa22 = New System.Windows.Forms.NumericUpDown()
        Me.txGwa21 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.txSub24 = New System.Windows.Forms.NumericUpDown()
        Me.txsub23 = New System.Windows.Forms.NumericUpDown()
        Me.txIp24 = New System.Windows.Forms.NumericUpDown()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.txSub22 = New System.Windows.Forms.NumericUpDown()
        Me.txIp23 = New System.Windows.Forms.NumericUpDown()
        Me.txSub21 = New System.Windows.Forms.NumericUpDown()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.txIp22 = New System.Windows.Forms.NumericUpDown()
        Me.txIp21 = New System.Windows.Forms.NumericUpDown()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmbOutBSCIConnect = New System.Windows.Forms.ComboBox()
        Me.lblOutBSCIConnect = New System.Windows.Forms.Label()
        Me.TabSocket.SuspendLayout()
        Me.TabPage01.SuspendLayout()
        CType(Me.txSendPort1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txSendIp14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage02.SuspendLayout()
        CType(Me.txSendPort2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.txSendIp21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage03.SuspendLayout()
        CType(Me.txSendPort3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.txSendIp31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage04.SuspendLayout()
        CType(Me.txSendPort4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.txSendIp41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage05.SuspendLayout()
        CType(Me.txSendPort5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.txSendIp51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp52, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage06.SuspendLayout()
        CType(Me.txSendPort6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.txSendIp61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp62, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage07.SuspendLayout()
        CType(Me.txSendPort7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.txSendIp71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp72, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage08.SuspendLayout()
        CType(Me.txSendPort8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.txSendIp81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp82, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage09.SuspendLayout()
        CType(Me.txSendPort9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.txSendIp91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp92, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage0A.SuspendLayout()
        CType(Me.txSendPort10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.txSendIp101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp102, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage0B.SuspendLayout()
        CType(Me.txSendPort11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.txSendIp111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp112, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage0C.SuspendLayout()
        CType(Me.txSendPort12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txPort12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.txSendIp121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp123, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSendIp122, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRS.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabNet.SuspendLayout()
        Me.TabNet1.SuspendLayout()
        CType(Me.txGwa14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txGwa13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txGwa12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txGwa11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSub14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSub13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSub12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSub11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNet2.SuspendLayout()
        CType(Me.txGwa24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txGwa23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txGwa22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txGwa21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSub24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txsub23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSub22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txSub21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioButton25
        '
        resources.ApplyResources(Me.RadioButton25, "RadioButton25")
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        resources.ApplyResources(Me.RadioButton26, "RadioButton26")
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        resources.ApplyResources(Me.RadioButton27, "RadioButton27")
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        resources.ApplyResources(Me.RadioButton28, "RadioButton28")
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        resources.ApplyResources(Me.RadioButton29, "RadioButton29")
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        resources.ApplyResources(Me.RadioButton30, "RadioButton30")
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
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
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label56.Name = "Label56"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'cmbRS_Func2
        '
        Me.cmbRS_Func2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRS_Func2.FormattingEnabled = True
        Me.cmbRS_Func2.Items.AddRange(New Object() {resources.GetString("cmbRS_Func2.Items"), resources.GetString("cmbRS_Func2.Items1")})
        resources.ApplyResources(Me.cmbRS_Func2, "cmbRS_Func2")
        Me.cmbRS_Func2.Name = "cmbRS_Func2"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label55.Name = "Label55"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'cmbRS_Func1
        '
        Me.cmbRS_Func1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRS_Func1.FormattingEnabled = True
        Me.cmbRS_Func1.Items.AddRange(New Object() {resources.GetString("cmbRS_Func1.Items"), resources.GetString("cmbRS_Func1.Items1")})
        resources.ApplyResources(Me.cmbRS_Func1, "cmbRS_Func1")
        Me.cmbRS_Func1.Name = "cmbRS_Func1"
        '
        'TabSocket
        '
        Me.TabSocket.Controls.Add(Me.TabPage01)
        Me.TabSocket.Controls.Add(Me.TabPage02)
        Me.TabSocket.Controls.Add(Me.TabPage03)
        Me.TabSocket.Controls.Add(Me.TabPage04)
        Me.TabSocket.Controls.Add(Me.TabPage05)
        Me.TabSocket.Controls.Add(Me.TabPage06)
        Me.TabSocket.Controls.Add(Me.TabPage07)
        Me.TabSocket.Controls.Add(Me.TabPage08)
        Me.TabSocket.Controls.Add(Me.TabPage09)
        Me.TabSocket.Controls.Add(Me.TabPage0A)
        Me.TabSocket.Controls.Add(Me.TabPage0B)
        Me.TabSocket.Controls.Add(Me.TabPage0C)
        resources.ApplyResources(Me.TabSocket, "TabSocket")
        Me.TabSocket.Name = "TabSocket"
        Me.TabSocket.SelectedIndex = 0
        Me.TabSocket.TabStop = False
        '
        'TabPage01
        '
        Me.TabPage01.BackColor = System.Drawing.Color.Transparent
        Me.TabPage01.Controls.Add(Me.lblMemoComment)
        Me.TabPage01.Controls.Add(Me.cmbPJLink1)
        Me.TabPage01.Controls.Add(Me.txSendPort1)
        Me.TabPage01.Controls.Add(Me.txPort1)
        Me.TabPage01.Controls.Add(Me.Panel1)
        Me.TabPage01.Controls.Add(Me.txPass1)
        Me.TabPage01.Controls.Add(Me.Label17)
        Me.TabPage01.Controls.Add(Me.Label18)
        Me.TabPage01.Controls.Add(Me.Label26)
        Me.TabPage01.Controls.Add(Me.Label25)
        Me.TabPage01.Controls.Add(Me.Label34)
        Me.TabPage01.Controls.Add(Me.Label57)
        Me.TabPage01.Controls.Add(Me.cmbLAN_Func1)
        resources.ApplyResources(Me.TabPage01, "TabPage01")
        Me.TabPage01.Name = "TabPage01"
        Me.TabPage01.UseVisualStyleBackColor = True
        '
        'lblMemoComment
        '
        resources.ApplyResources(Me.lblMemoComment, "lblMemoComment")
        Me.lblMemoComment.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMemoComment.Name = "lblMemoComment"
        '
        'cmbPJLink1
        '
        Me.cmbPJLink1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink1.FormattingEnabled = True
        Me.cmbPJLink1.Items.AddRange(New Object() {resources.GetString("cmbPJLink1.Items"), resources.GetString("cmbPJLink1.Items1")})
        resources.ApplyResources(Me.cmbPJLink1, "cmbPJLink1")
        Me.cmbPJLink1.Name = "cmbPJLink1"
        '
        'txSendPort1
        '
        resources.ApplyResources(Me.txSendPort1, "txSendPort1")
        Me.txSendPort1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort1.Name = "txSendPort1"
        Me.txSendPort1.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort1
        '
        resources.ApplyResources(Me.txPort1, "txPort1")
        Me.txPort1.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort1.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort1.Name = "txPort1"
        Me.txPort1.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label147)
        Me.Panel1.Controls.Add(Me.txSendIp14)
        Me.Panel1.Controls.Add(Me.txSendIp13)
        Me.Panel1.Controls.Add(Me.Label149)
        Me.Panel1.Controls.Add(Me.txSendIp12)
        Me.Panel1.Controls.Add(Me.txSendIp11)
        Me.Panel1.Controls.Add(Me.Label150)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Label147
        '
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.Name = "Label147"
        '
        'txSendIp14
        '
        resources.ApplyResources(Me.txSendIp14, "txSendIp14")
        Me.txSendIp14.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp14.Name = "txSendIp14"
        Me.txSendIp14.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp13
        '
        resources.ApplyResources(Me.txSendIp13, "txSendIp13")
        Me.txSendIp13.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp13.Name = "txSendIp13"
        Me.txSendIp13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label149
        '
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.Name = "Label149"
        '
        'txSendIp12
        '
        resources.ApplyResources(Me.txSendIp12, "txSendIp12")
        Me.txSendIp12.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp12.Name = "txSendIp12"
        Me.txSendIp12.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'txSendIp11
        '
        resources.ApplyResources(Me.txSendIp11, "txSendIp11")
        Me.txSendIp11.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp11.Name = "txSendIp11"
        Me.txSendIp11.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label150
        '
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.Name = "Label150"
        '
        'txPass1
        '
        resources.ApplyResources(Me.txPass1, "txPass1")
        Me.txPass1.Name = "txPass1"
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
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        '
        'cmbLAN_Func1
        '
        Me.cmbLAN_Func1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func1.FormattingEnabled = True
        Me.cmbLAN_Func1.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func1.Items"), resources.GetString("cmbLAN_Func1.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func1, "cmbLAN_Func1")
        Me.cmbLAN_Func1.Name = "cmbLAN_Func1"
        '
        'TabPage02
        '
        Me.TabPage02.BackColor = System.Drawing.Color.Transparent
        Me.TabPage02.Controls.Add(Me.Label21)
        Me.TabPage02.Controls.Add(Me.txSendPort2)
        Me.TabPage02.Controls.Add(Me.txPort2)
        Me.TabPage02.Controls.Add(Me.txPass2)
        Me.TabPage02.Controls.Add(Me.Label23)
        Me.TabPage02.Controls.Add(Me.Label58)
        Me.TabPage02.Controls.Add(Me.cmbPJLink2)
        Me.TabPage02.Controls.Add(Me.Label19)
        Me.TabPage02.Controls.Add(Me.Label15)
        Me.TabPage02.Controls.Add(Me.Label14)
        Me.TabPage02.Controls.Add(Me.Label5)
        Me.TabPage02.Controls.Add(Me.cmbLAN_Func2)
        Me.TabPage02.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.TabPage02, "TabPage02")
        Me.TabPage02.Name = "TabPage02"
        Me.TabPage02.UseVisualStyleBackColor = True
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Name = "Label21"
        '
        'txSendPort2
        '
        resources.ApplyResources(Me.txSendPort2, "txSendPort2")
        Me.txSendPort2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort2.Name = "txSendPort2"
        Me.txSendPort2.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort2
        '
        resources.ApplyResources(Me.txPort2, "txPort2")
        Me.txPort2.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort2.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort2.Name = "txPort2"
        Me.txPort2.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPass2
        '
        resources.ApplyResources(Me.txPass2, "txPass2")
        Me.txPass2.Name = "txPass2"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'cmbPJLink2
        '
        Me.cmbPJLink2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink2.FormattingEnabled = True
        Me.cmbPJLink2.Items.AddRange(New Object() {resources.GetString("cmbPJLink2.Items"), resources.GetString("cmbPJLink2.Items1")})
        resources.ApplyResources(Me.cmbPJLink2, "cmbPJLink2")
        Me.cmbPJLink2.Name = "cmbPJLink2"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'cmbLAN_Func2
        '
        Me.cmbLAN_Func2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func2.FormattingEnabled = True
        Me.cmbLAN_Func2.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func2.Items"), resources.GetString("cmbLAN_Func2.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func2, "cmbLAN_Func2")
        Me.cmbLAN_Func2.Name = "cmbLAN_Func2"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txSendIp21)
        Me.Panel3.Controls.Add(Me.lbldot22)
        Me.Panel3.Controls.Add(Me.txSendIp24)
        Me.Panel3.Controls.Add(Me.txSendIp23)
        Me.Panel3.Controls.Add(Me.lbldot23)
        Me.Panel3.Controls.Add(Me.txSendIp22)
        Me.Panel3.Controls.Add(Me.lbldot21)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'txSendIp21
        '
        resources.ApplyResources(Me.txSendIp21, "txSendIp21")
        Me.txSendIp21.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp21.Name = "txSendIp21"
        Me.txSendIp21.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbldot22
        '
        resources.ApplyResources(Me.lbldot22, "lbldot22")
        Me.lbldot22.Name = "lbldot22"
        '
        'txSendIp24
        '
        resources.ApplyResources(Me.txSendIp24, "txSendIp24")
        Me.txSendIp24.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp24.Name = "txSendIp24"
        Me.txSendIp24.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp23
        '
        resources.ApplyResources(Me.txSendIp23, "txSendIp23")
        Me.txSendIp23.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp23.Name = "txSendIp23"
        Me.txSendIp23.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbldot23
        '
        resources.ApplyResources(Me.lbldot23, "lbldot23")
        Me.lbldot23.Name = "lbldot23"
        '
        'txSendIp22
        '
        resources.ApplyResources(Me.txSendIp22, "txSendIp22")
        Me.txSendIp22.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp22.Name = "txSendIp22"
        Me.txSendIp22.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'lbldot21
        '
        resources.ApplyResources(Me.lbldot21, "lbldot21")
        Me.lbldot21.Name = "lbldot21"
        '
        'TabPage03
        '
        Me.TabPage03.Controls.Add(Me.Label22)
        Me.TabPage03.Controls.Add(Me.txSendPort3)
        Me.TabPage03.Controls.Add(Me.txPort3)
        Me.TabPage03.Controls.Add(Me.txPass3)
        Me.TabPage03.Controls.Add(Me.cmbLAN_Func3)
        Me.TabPage03.Controls.Add(Me.Label52)
        Me.TabPage03.Controls.Add(Me.cmbPJLink3)
        Me.TabPage03.Controls.Add(Me.Label50)
        Me.TabPage03.Controls.Add(Me.Label46)
        Me.TabPage03.Controls.Add(Me.Label45)
        Me.TabPage03.Controls.Add(Me.Label44)
        Me.TabPage03.Controls.Add(Me.Label30)
        Me.TabPage03.Controls.Add(Me.Panel4)
        resources.ApplyResources(Me.TabPage03, "TabPage03")
        Me.TabPage03.Name = "TabPage03"
        Me.TabPage03.UseVisualStyleBackColor = True
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label22.Name = "Label22"
        '
        'txSendPort3
        '
        resources.ApplyResources(Me.txSendPort3, "txSendPort3")
        Me.txSendPort3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort3.Name = "txSendPort3"
        Me.txSendPort3.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort3
        '
        resources.ApplyResources(Me.txPort3, "txPort3")
        Me.txPort3.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort3.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort3.Name = "txPort3"
        Me.txPort3.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPass3
        '
        resources.ApplyResources(Me.txPass3, "txPass3")
        Me.txPass3.Name = "txPass3"
        '
        'cmbLAN_Func3
        '
        Me.cmbLAN_Func3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func3.FormattingEnabled = True
        Me.cmbLAN_Func3.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func3.Items"), resources.GetString("cmbLAN_Func3.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func3, "cmbLAN_Func3")
        Me.cmbLAN_Func3.Name = "cmbLAN_Func3"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'cmbPJLink3
        '
        Me.cmbPJLink3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink3.FormattingEnabled = True
        Me.cmbPJLink3.Items.AddRange(New Object() {resources.GetString("cmbPJLink3.Items"), resources.GetString("cmbPJLink3.Items1")})
        resources.ApplyResources(Me.cmbPJLink3, "cmbPJLink3")
        Me.cmbPJLink3.Name = "cmbPJLink3"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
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
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txSendIp31)
        Me.Panel4.Controls.Add(Me.lbldot32)
        Me.Panel4.Controls.Add(Me.txSendIp34)
        Me.Panel4.Controls.Add(Me.txSendIp33)
        Me.Panel4.Controls.Add(Me.lbldot33)
        Me.Panel4.Controls.Add(Me.txSendIp32)
        Me.Panel4.Controls.Add(Me.lbldot31)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'txSendIp31
        '
        resources.ApplyResources(Me.txSendIp31, "txSendIp31")
        Me.txSendIp31.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp31.Name = "txSendIp31"
        Me.txSendIp31.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbldot32
        '
        resources.ApplyResources(Me.lbldot32, "lbldot32")
        Me.lbldot32.Name = "lbldot32"
        '
        'txSendIp34
        '
        resources.ApplyResources(Me.txSendIp34, "txSendIp34")
        Me.txSendIp34.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp34.Name = "txSendIp34"
        Me.txSendIp34.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp33
        '
        resources.ApplyResources(Me.txSendIp33, "txSendIp33")
        Me.txSendIp33.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp33.Name = "txSendIp33"
        Me.txSendIp33.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbldot33
        '
        resources.ApplyResources(Me.lbldot33, "lbldot33")
        Me.lbldot33.Name = "lbldot33"
        '
        'txSendIp32
        '
        resources.ApplyResources(Me.txSendIp32, "txSendIp32")
        Me.txSendIp32.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp32.Name = "txSendIp32"
        Me.txSendIp32.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'lbldot31
        '
        resources.ApplyResources(Me.lbldot31, "lbldot31")
        Me.lbldot31.Name = "lbldot31"
        '
        'TabPage04
        '
        Me.TabPage04.Controls.Add(Me.Label24)
        Me.TabPage04.Controls.Add(Me.txSendPort4)
        Me.TabPage04.Controls.Add(Me.txPort4)
        Me.TabPage04.Controls.Add(Me.txPass4)
        Me.TabPage04.Controls.Add(Me.cmbLAN_Func4)
        Me.TabPage04.Controls.Add(Me.Label43)
        Me.TabPage04.Controls.Add(Me.cmbPJLink4)
        Me.TabPage04.Controls.Add(Me.Label41)
        Me.TabPage04.Controls.Add(Me.Label37)
        Me.TabPage04.Controls.Add(Me.Label36)
        Me.TabPage04.Controls.Add(Me.Label35)
        Me.TabPage04.Controls.Add(Me.Label31)
        Me.TabPage04.Controls.Add(Me.Panel5)
        resources.ApplyResources(Me.TabPage04, "TabPage04")
        Me.TabPage04.Name = "TabPage04"
        Me.TabPage04.UseVisualStyleBackColor = True
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label24.Name = "Label24"
        '
        'txSendPort4
        '
        resources.ApplyResources(Me.txSendPort4, "txSendPort4")
        Me.txSendPort4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort4.Name = "txSendPort4"
        Me.txSendPort4.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort4
        '
        resources.ApplyResources(Me.txPort4, "txPort4")
        Me.txPort4.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort4.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort4.Name = "txPort4"
        Me.txPort4.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPass4
        '
        resources.ApplyResources(Me.txPass4, "txPass4")
        Me.txPass4.Name = "txPass4"
        '
        'cmbLAN_Func4
        '
        Me.cmbLAN_Func4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func4.FormattingEnabled = True
        Me.cmbLAN_Func4.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func4.Items"), resources.GetString("cmbLAN_Func4.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func4, "cmbLAN_Func4")
        Me.cmbLAN_Func4.Name = "cmbLAN_Func4"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'cmbPJLink4
        '
        Me.cmbPJLink4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink4.FormattingEnabled = True
        Me.cmbPJLink4.Items.AddRange(New Object() {resources.GetString("cmbPJLink4.Items"), resources.GetString("cmbPJLink4.Items1")})
        resources.ApplyResources(Me.cmbPJLink4, "cmbPJLink4")
        Me.cmbPJLink4.Name = "cmbPJLink4"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txSendIp41)
        Me.Panel5.Controls.Add(Me.lbl42)
        Me.Panel5.Controls.Add(Me.txSendIp44)
        Me.Panel5.Controls.Add(Me.txSendIp43)
        Me.Panel5.Controls.Add(Me.lbl43)
        Me.Panel5.Controls.Add(Me.txSendIp42)
        Me.Panel5.Controls.Add(Me.Label41_)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'txSendIp41
        '
        resources.ApplyResources(Me.txSendIp41, "txSendIp41")
        Me.txSendIp41.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp41.Name = "txSendIp41"
        Me.txSendIp41.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbl42
        '
        resources.ApplyResources(Me.lbl42, "lbl42")
        Me.lbl42.Name = "lbl42"
        '
        'txSendIp44
        '
        resources.ApplyResources(Me.txSendIp44, "txSendIp44")
        Me.txSendIp44.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp44.Name = "txSendIp44"
        Me.txSendIp44.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp43
        '
        resources.ApplyResources(Me.txSendIp43, "txSendIp43")
        Me.txSendIp43.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp43.Name = "txSendIp43"
        Me.txSendIp43.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl43
        '
        resources.ApplyResources(Me.lbl43, "lbl43")
        Me.lbl43.Name = "lbl43"
        '
        'txSendIp42
        '
        resources.ApplyResources(Me.txSendIp42, "txSendIp42")
        Me.txSendIp42.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp42.Name = "txSendIp42"
        Me.txSendIp42.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'Label41_
        '
        resources.ApplyResources(Me.Label41_, "Label41_")
        Me.Label41_.Name = "Label41_"
        '
        'TabPage05
        '
        Me.TabPage05.Controls.Add(Me.Label27)
        Me.TabPage05.Controls.Add(Me.txSendPort5)
        Me.TabPage05.Controls.Add(Me.txPort5)
        Me.TabPage05.Controls.Add(Me.cmbLAN_Func5)
        Me.TabPage05.Controls.Add(Me.txPass5)
        Me.TabPage05.Controls.Add(Me.cmbPJLink5)
        Me.TabPage05.Controls.Add(Me.Label16)
        Me.TabPage05.Controls.Add(Me.Label20)
        Me.TabPage05.Controls.Add(Me.Label39)
        Me.TabPage05.Controls.Add(Me.Label48)
        Me.TabPage05.Controls.Add(Me.Label61)
        Me.TabPage05.Controls.Add(Me.Label63)
        Me.TabPage05.Controls.Add(Me.Panel6)
        resources.ApplyResources(Me.TabPage05, "TabPage05")
        Me.TabPage05.Name = "TabPage05"
        Me.TabPage05.UseVisualStyleBackColor = True
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label27.Name = "Label27"
        '
        'txSendPort5
        '
        resources.ApplyResources(Me.txSendPort5, "txSendPort5")
        Me.txSendPort5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort5.Name = "txSendPort5"
        Me.txSendPort5.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort5
        '
        resources.ApplyResources(Me.txPort5, "txPort5")
        Me.txPort5.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort5.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort5.Name = "txPort5"
        Me.txPort5.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'cmbLAN_Func5
        '
        Me.cmbLAN_Func5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func5.FormattingEnabled = True
        Me.cmbLAN_Func5.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func5.Items"), resources.GetString("cmbLAN_Func5.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func5, "cmbLAN_Func5")
        Me.cmbLAN_Func5.Name = "cmbLAN_Func5"
        '
        'txPass5
        '
        resources.ApplyResources(Me.txPass5, "txPass5")
        Me.txPass5.Name = "txPass5"
        '
        'cmbPJLink5
        '
        Me.cmbPJLink5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink5.FormattingEnabled = True
        Me.cmbPJLink5.Items.AddRange(New Object() {resources.GetString("cmbPJLink5.Items"), resources.GetString("cmbPJLink5.Items1")})
        resources.ApplyResources(Me.cmbPJLink5, "cmbPJLink5")
        Me.cmbPJLink5.Name = "cmbPJLink5"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txSendIp51)
        Me.Panel6.Controls.Add(Me.lbl52)
        Me.Panel6.Controls.Add(Me.txSendIp54)
        Me.Panel6.Controls.Add(Me.txSendIp53)
        Me.Panel6.Controls.Add(Me.lbl53)
        Me.Panel6.Controls.Add(Me.txSendIp52)
        Me.Panel6.Controls.Add(Me.lbl51)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'txSendIp51
        '
        resources.ApplyResources(Me.txSendIp51, "txSendIp51")
        Me.txSendIp51.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp51.Name = "txSendIp51"
        Me.txSendIp51.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbl52
        '
        resources.ApplyResources(Me.lbl52, "lbl52")
        Me.lbl52.Name = "lbl52"
        '
        'txSendIp54
        '
        resources.ApplyResources(Me.txSendIp54, "txSendIp54")
        Me.txSendIp54.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp54.Name = "txSendIp54"
        Me.txSendIp54.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp53
        '
        resources.ApplyResources(Me.txSendIp53, "txSendIp53")
        Me.txSendIp53.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp53.Name = "txSendIp53"
        Me.txSendIp53.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl53
        '
        resources.ApplyResources(Me.lbl53, "lbl53")
        Me.lbl53.Name = "lbl53"
        '
        'txSendIp52
        '
        resources.ApplyResources(Me.txSendIp52, "txSendIp52")
        Me.txSendIp52.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp52.Name = "txSendIp52"
        Me.txSendIp52.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'lbl51
        '
        resources.ApplyResources(Me.lbl51, "lbl51")
        Me.lbl51.Name = "lbl51"
        '
        'TabPage06
        '
        Me.TabPage06.Controls.Add(Me.Label28)
        Me.TabPage06.Controls.Add(Me.txSendPort6)
        Me.TabPage06.Controls.Add(Me.txPort6)
        Me.TabPage06.Controls.Add(Me.txPass6)
        Me.TabPage06.Controls.Add(Me.cmbLAN_Func6)
        Me.TabPage06.Controls.Add(Me.Label72)
        Me.TabPage06.Controls.Add(Me.cmbPJLink6)
        Me.TabPage06.Controls.Add(Me.Label70)
        Me.TabPage06.Controls.Add(Me.Label67)
        Me.TabPage06.Controls.Add(Me.Label66)
        Me.TabPage06.Controls.Add(Me.Label65)
        Me.TabPage06.Controls.Add(Me.Label64)
        Me.TabPage06.Controls.Add(Me.Panel7)
        resources.ApplyResources(Me.TabPage06, "TabPage06")
        Me.TabPage06.Name = "TabPage06"
        Me.TabPage06.UseVisualStyleBackColor = True
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label28.Name = "Label28"
        '
        'txSendPort6
        '
        resources.ApplyResources(Me.txSendPort6, "txSendPort6")
        Me.txSendPort6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort6.Name = "txSendPort6"
        Me.txSendPort6.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort6
        '
        resources.ApplyResources(Me.txPort6, "txPort6")
        Me.txPort6.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort6.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort6.Name = "txPort6"
        Me.txPort6.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPass6
        '
        resources.ApplyResources(Me.txPass6, "txPass6")
        Me.txPass6.Name = "txPass6"
        '
        'cmbLAN_Func6
        '
        Me.cmbLAN_Func6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func6.FormattingEnabled = True
        Me.cmbLAN_Func6.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func6.Items"), resources.GetString("cmbLAN_Func6.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func6, "cmbLAN_Func6")
        Me.cmbLAN_Func6.Name = "cmbLAN_Func6"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'cmbPJLink6
        '
        Me.cmbPJLink6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink6.FormattingEnabled = True
        Me.cmbPJLink6.Items.AddRange(New Object() {resources.GetString("cmbPJLink6.Items"), resources.GetString("cmbPJLink6.Items1")})
        resources.ApplyResources(Me.cmbPJLink6, "cmbPJLink6")
        Me.cmbPJLink6.Name = "cmbPJLink6"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Name = "Label70"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Name = "Label67"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.txSendIp61)
        Me.Panel7.Controls.Add(Me.lbl62)
        Me.Panel7.Controls.Add(Me.txSendIp64)
        Me.Panel7.Controls.Add(Me.txSendIp63)
        Me.Panel7.Controls.Add(Me.lbl63)
        Me.Panel7.Controls.Add(Me.txSendIp62)
        Me.Panel7.Controls.Add(Me.lbl61)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'txSendIp61
        '
        resources.ApplyResources(Me.txSendIp61, "txSendIp61")
        Me.txSendIp61.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp61.Name = "txSendIp61"
        Me.txSendIp61.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbl62
        '
        resources.ApplyResources(Me.lbl62, "lbl62")
        Me.lbl62.Name = "lbl62"
        '
        'txSendIp64
        '
        resources.ApplyResources(Me.txSendIp64, "txSendIp64")
        Me.txSendIp64.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp64.Name = "txSendIp64"
        Me.txSendIp64.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp63
        '
        resources.ApplyResources(Me.txSendIp63, "txSendIp63")
        Me.txSendIp63.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp63.Name = "txSendIp63"
        Me.txSendIp63.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl63
        '
        resources.ApplyResources(Me.lbl63, "lbl63")
        Me.lbl63.Name = "lbl63"
        '
        'txSendIp62
        '
        resources.ApplyResources(Me.txSendIp62, "txSendIp62")
        Me.txSendIp62.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp62.Name = "txSendIp62"
        Me.txSendIp62.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'lbl61
        '
        resources.ApplyResources(Me.lbl61, "lbl61")
        Me.lbl61.Name = "lbl61"
        '
        'TabPage07
        '
        Me.TabPage07.Controls.Add(Me.Label29)
        Me.TabPage07.Controls.Add(Me.txSendPort7)
        Me.TabPage07.Controls.Add(Me.txPort7)
        Me.TabPage07.Controls.Add(Me.txPass7)
        Me.TabPage07.Controls.Add(Me.Label79)
        Me.TabPage07.Controls.Add(Me.Label81)
        Me.TabPage07.Controls.Add(Me.cmbPJLink7)
        Me.TabPage07.Controls.Add(Me.Label76)
        Me.TabPage07.Controls.Add(Me.Label75)
        Me.TabPage07.Controls.Add(Me.Label74)
        Me.TabPage07.Controls.Add(Me.Label73)
        Me.TabPage07.Controls.Add(Me.cmbLAN_Func7)
        Me.TabPage07.Controls.Add(Me.Panel8)
        resources.ApplyResources(Me.TabPage07, "TabPage07")
        Me.TabPage07.Name = "TabPage07"
        Me.TabPage07.UseVisualStyleBackColor = True
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label29.Name = "Label29"
        '
        'txSendPort7
        '
        resources.ApplyResources(Me.txSendPort7, "txSendPort7")
        Me.txSendPort7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort7.Name = "txSendPort7"
        Me.txSendPort7.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort7
        '
        resources.ApplyResources(Me.txPort7, "txPort7")
        Me.txPort7.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort7.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort7.Name = "txPort7"
        Me.txPort7.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPass7
        '
        resources.ApplyResources(Me.txPass7, "txPass7")
        Me.txPass7.Name = "txPass7"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Name = "Label79"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Name = "Label81"
        '
        'cmbPJLink7
        '
        Me.cmbPJLink7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink7.FormattingEnabled = True
        Me.cmbPJLink7.Items.AddRange(New Object() {resources.GetString("cmbPJLink7.Items"), resources.GetString("cmbPJLink7.Items1")})
        resources.ApplyResources(Me.cmbPJLink7, "cmbPJLink7")
        Me.cmbPJLink7.Name = "cmbPJLink7"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Name = "Label76"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'cmbLAN_Func7
        '
        Me.cmbLAN_Func7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func7.FormattingEnabled = True
        Me.cmbLAN_Func7.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func7.Items"), resources.GetString("cmbLAN_Func7.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func7, "cmbLAN_Func7")
        Me.cmbLAN_Func7.Name = "cmbLAN_Func7"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.txSendIp71)
        Me.Panel8.Controls.Add(Me.lbl72)
        Me.Panel8.Controls.Add(Me.txSendIp74)
        Me.Panel8.Controls.Add(Me.txSendIp73)
        Me.Panel8.Controls.Add(Me.lbl73)
        Me.Panel8.Controls.Add(Me.txSendIp72)
        Me.Panel8.Controls.Add(Me.lbl71)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'txSendIp71
        '
        resources.ApplyResources(Me.txSendIp71, "txSendIp71")
        Me.txSendIp71.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp71.Name = "txSendIp71"
        Me.txSendIp71.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbl72
        '
        resources.ApplyResources(Me.lbl72, "lbl72")
        Me.lbl72.Name = "lbl72"
        '
        'txSendIp74
        '
        resources.ApplyResources(Me.txSendIp74, "txSendIp74")
        Me.txSendIp74.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp74.Name = "txSendIp74"
        Me.txSendIp74.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp73
        '
        resources.ApplyResources(Me.txSendIp73, "txSendIp73")
        Me.txSendIp73.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp73.Name = "txSendIp73"
        Me.txSendIp73.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl73
        '
        resources.ApplyResources(Me.lbl73, "lbl73")
        Me.lbl73.Name = "lbl73"
        '
        'txSendIp72
        '
        resources.ApplyResources(Me.txSendIp72, "txSendIp72")
        Me.txSendIp72.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp72.Name = "txSendIp72"
        Me.txSendIp72.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'lbl71
        '
        resources.ApplyResources(Me.lbl71, "lbl71")
        Me.lbl71.Name = "lbl71"
        '
        'TabPage08
        '
        Me.TabPage08.Controls.Add(Me.Label38)
        Me.TabPage08.Controls.Add(Me.txSendPort8)
        Me.TabPage08.Controls.Add(Me.txPort8)
        Me.TabPage08.Controls.Add(Me.txPass8)
        Me.TabPage08.Controls.Add(Me.cmbLAN_Func8)
        Me.TabPage08.Controls.Add(Me.Label90)
        Me.TabPage08.Controls.Add(Me.cmbPJLink8)
        Me.TabPage08.Controls.Add(Me.Label88)
        Me.TabPage08.Controls.Add(Me.Label85)
        Me.TabPage08.Controls.Add(Me.Label84)
        Me.TabPage08.Controls.Add(Me.Label83)
        Me.TabPage08.Controls.Add(Me.Label82)
        Me.TabPage08.Controls.Add(Me.Panel9)
        resources.ApplyResources(Me.TabPage08, "TabPage08")
        Me.TabPage08.Name = "TabPage08"
        Me.TabPage08.UseVisualStyleBackColor = True
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label38.Name = "Label38"
        '
        'txSendPort8
        '
        resources.ApplyResources(Me.txSendPort8, "txSendPort8")
        Me.txSendPort8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort8.Name = "txSendPort8"
        Me.txSendPort8.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort8
        '
        resources.ApplyResources(Me.txPort8, "txPort8")
        Me.txPort8.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort8.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort8.Name = "txPort8"
        Me.txPort8.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPass8
        '
        resources.ApplyResources(Me.txPass8, "txPass8")
        Me.txPass8.Name = "txPass8"
        '
        'cmbLAN_Func8
        '
        Me.cmbLAN_Func8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func8.FormattingEnabled = True
        Me.cmbLAN_Func8.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func8.Items"), resources.GetString("cmbLAN_Func8.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func8, "cmbLAN_Func8")
        Me.cmbLAN_Func8.Name = "cmbLAN_Func8"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        '
        'cmbPJLink8
        '
        Me.cmbPJLink8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink8.FormattingEnabled = True
        Me.cmbPJLink8.Items.AddRange(New Object() {resources.GetString("cmbPJLink8.Items"), resources.GetString("cmbPJLink8.Items1")})
        resources.ApplyResources(Me.cmbPJLink8, "cmbPJLink8")
        Me.cmbPJLink8.Name = "cmbPJLink8"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Name = "Label85"
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.Name = "Label84"
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.Name = "Label83"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Name = "Label82"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.txSendIp81)
        Me.Panel9.Controls.Add(Me.lbl82)
        Me.Panel9.Controls.Add(Me.txSendIp84)
        Me.Panel9.Controls.Add(Me.txSendIp83)
        Me.Panel9.Controls.Add(Me.lbl83)
        Me.Panel9.Controls.Add(Me.txSendIp82)
        Me.Panel9.Controls.Add(Me.lbl81)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        '
        'txSendIp81
        '
        resources.ApplyResources(Me.txSendIp81, "txSendIp81")
        Me.txSendIp81.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp81.Name = "txSendIp81"
        Me.txSendIp81.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbl82
        '
        resources.ApplyResources(Me.lbl82, "lbl82")
        Me.lbl82.Name = "lbl82"
        '
        'txSendIp84
        '
        resources.ApplyResources(Me.txSendIp84, "txSendIp84")
        Me.txSendIp84.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp84.Name = "txSendIp84"
        Me.txSendIp84.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp83
        '
        resources.ApplyResources(Me.txSendIp83, "txSendIp83")
        Me.txSendIp83.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp83.Name = "txSendIp83"
        Me.txSendIp83.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl83
        '
        resources.ApplyResources(Me.lbl83, "lbl83")
        Me.lbl83.Name = "lbl83"
        '
        'txSendIp82
        '
        resources.ApplyResources(Me.txSendIp82, "txSendIp82")
        Me.txSendIp82.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp82.Name = "txSendIp82"
        Me.txSendIp82.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'lbl81
        '
        resources.ApplyResources(Me.lbl81, "lbl81")
        Me.lbl81.Name = "lbl81"
        '
        'TabPage09
        '
        Me.TabPage09.BackColor = System.Drawing.Color.Transparent
        Me.TabPage09.Controls.Add(Me.Label40)
        Me.TabPage09.Controls.Add(Me.txSendPort9)
        Me.TabPage09.Controls.Add(Me.txPort9)
        Me.TabPage09.Controls.Add(Me.txPass9)
        Me.TabPage09.Controls.Add(Me.Label109)
        Me.TabPage09.Controls.Add(Me.Label111)
        Me.TabPage09.Controls.Add(Me.cmbPJLink9)
        Me.TabPage09.Controls.Add(Me.Label106)
        Me.TabPage09.Controls.Add(Me.Label105)
        Me.TabPage09.Controls.Add(Me.Label104)
        Me.TabPage09.Controls.Add(Me.Label103)
        Me.TabPage09.Controls.Add(Me.cmbLAN_Func9)
        Me.TabPage09.Controls.Add(Me.Panel10)
        resources.ApplyResources(Me.TabPage09, "TabPage09")
        Me.TabPage09.Name = "TabPage09"
        Me.TabPage09.UseVisualStyleBackColor = True
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label40.Name = "Label40"
        '
        'txSendPort9
        '
        resources.ApplyResources(Me.txSendPort9, "txSendPort9")
        Me.txSendPort9.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort9.Name = "txSendPort9"
        Me.txSendPort9.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort9
        '
        resources.ApplyResources(Me.txPort9, "txPort9")
        Me.txPort9.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort9.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort9.Name = "txPort9"
        Me.txPort9.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPass9
        '
        resources.ApplyResources(Me.txPass9, "txPass9")
        Me.txPass9.Name = "txPass9"
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
        '
        'cmbPJLink9
        '
        Me.cmbPJLink9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink9.FormattingEnabled = True
        Me.cmbPJLink9.Items.AddRange(New Object() {resources.GetString("cmbPJLink9.Items"), resources.GetString("cmbPJLink9.Items1")})
        resources.ApplyResources(Me.cmbPJLink9, "cmbPJLink9")
        Me.cmbPJLink9.Name = "cmbPJLink9"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Name = "Label106"
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.Name = "Label105"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.Name = "Label104"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'cmbLAN_Func9
        '
        Me.cmbLAN_Func9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func9.FormattingEnabled = True
        Me.cmbLAN_Func9.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func9.Items"), resources.GetString("cmbLAN_Func9.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func9, "cmbLAN_Func9")
        Me.cmbLAN_Func9.Name = "cmbLAN_Func9"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.txSendIp91)
        Me.Panel10.Controls.Add(Me.lbl92)
        Me.Panel10.Controls.Add(Me.txSendIp94)
        Me.Panel10.Controls.Add(Me.txSendIp93)
        Me.Panel10.Controls.Add(Me.lbl93)
        Me.Panel10.Controls.Add(Me.txSendIp92)
        Me.Panel10.Controls.Add(Me.lbl91)
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        '
        'txSendIp91
        '
        resources.ApplyResources(Me.txSendIp91, "txSendIp91")
        Me.txSendIp91.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp91.Name = "txSendIp91"
        Me.txSendIp91.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbl92
        '
        resources.ApplyResources(Me.lbl92, "lbl92")
        Me.lbl92.Name = "lbl92"
        '
        'txSendIp94
        '
        resources.ApplyResources(Me.txSendIp94, "txSendIp94")
        Me.txSendIp94.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp94.Name = "txSendIp94"
        Me.txSendIp94.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp93
        '
        resources.ApplyResources(Me.txSendIp93, "txSendIp93")
        Me.txSendIp93.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp93.Name = "txSendIp93"
        Me.txSendIp93.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl93
        '
        resources.ApplyResources(Me.lbl93, "lbl93")
        Me.lbl93.Name = "lbl93"
        '
        'txSendIp92
        '
        resources.ApplyResources(Me.txSendIp92, "txSendIp92")
        Me.txSendIp92.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp92.Name = "txSendIp92"
        Me.txSendIp92.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'lbl91
        '
        resources.ApplyResources(Me.lbl91, "lbl91")
        Me.lbl91.Name = "lbl91"
        '
        'TabPage0A
        '
        Me.TabPage0A.BackColor = System.Drawing.Color.Transparent
        Me.TabPage0A.Controls.Add(Me.Label42)
        Me.TabPage0A.Controls.Add(Me.txSendPort10)
        Me.TabPage0A.Controls.Add(Me.txPort10)
        Me.TabPage0A.Controls.Add(Me.txPass10)
        Me.TabPage0A.Controls.Add(Me.cmbLAN_Func10)
        Me.TabPage0A.Controls.Add(Me.Label120)
        Me.TabPage0A.Controls.Add(Me.cmbPJLink10)
        Me.TabPage0A.Controls.Add(Me.Label118)
        Me.TabPage0A.Controls.Add(Me.Label115)
        Me.TabPage0A.Controls.Add(Me.Label114)
        Me.TabPage0A.Controls.Add(Me.Label113)
        Me.TabPage0A.Controls.Add(Me.Label112)
        Me.TabPage0A.Controls.Add(Me.Panel11)
        resources.ApplyResources(Me.TabPage0A, "TabPage0A")
        Me.TabPage0A.Name = "TabPage0A"
        Me.TabPage0A.UseVisualStyleBackColor = True
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label42.Name = "Label42"
        '
        'txSendPort10
        '
        resources.ApplyResources(Me.txSendPort10, "txSendPort10")
        Me.txSendPort10.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort10.Name = "txSendPort10"
        Me.txSendPort10.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort10
        '
        resources.ApplyResources(Me.txPort10, "txPort10")
        Me.txPort10.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort10.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort10.Name = "txPort10"
        Me.txPort10.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPass10
        '
        resources.ApplyResources(Me.txPass10, "txPass10")
        Me.txPass10.Name = "txPass10"
        '
        'cmbLAN_Func10
        '
        Me.cmbLAN_Func10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func10.FormattingEnabled = True
        Me.cmbLAN_Func10.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func10.Items"), resources.GetString("cmbLAN_Func10.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func10, "cmbLAN_Func10")
        Me.cmbLAN_Func10.Name = "cmbLAN_Func10"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.Name = "Label120"
        '
        'cmbPJLink10
        '
        Me.cmbPJLink10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink10.FormattingEnabled = True
        Me.cmbPJLink10.Items.AddRange(New Object() {resources.GetString("cmbPJLink10.Items"), resources.GetString("cmbPJLink10.Items1")})
        resources.ApplyResources(Me.cmbPJLink10, "cmbPJLink10")
        Me.cmbPJLink10.Name = "cmbPJLink10"
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.Name = "Label118"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Name = "Label115"
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.Name = "Label114"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Name = "Label113"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.Name = "Label112"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.txSendIp101)
        Me.Panel11.Controls.Add(Me.lbl102)
        Me.Panel11.Controls.Add(Me.txSendIp104)
        Me.Panel11.Controls.Add(Me.txSendIp103)
        Me.Panel11.Controls.Add(Me.lbl103)
        Me.Panel11.Controls.Add(Me.txSendIp102)
        Me.Panel11.Controls.Add(Me.lbl101)
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        '
        'txSendIp101
        '
        resources.ApplyResources(Me.txSendIp101, "txSendIp101")
        Me.txSendIp101.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp101.Name = "txSendIp101"
        Me.txSendIp101.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbl102
        '
        resources.ApplyResources(Me.lbl102, "lbl102")
        Me.lbl102.Name = "lbl102"
        '
        'txSendIp104
        '
        resources.ApplyResources(Me.txSendIp104, "txSendIp104")
        Me.txSendIp104.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp104.Name = "txSendIp104"
        Me.txSendIp104.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp103
        '
        resources.ApplyResources(Me.txSendIp103, "txSendIp103")
        Me.txSendIp103.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp103.Name = "txSendIp103"
        Me.txSendIp103.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl103
        '
        resources.ApplyResources(Me.lbl103, "lbl103")
        Me.lbl103.Name = "lbl103"
        '
        'txSendIp102
        '
        resources.ApplyResources(Me.txSendIp102, "txSendIp102")
        Me.txSendIp102.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp102.Name = "txSendIp102"
        Me.txSendIp102.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'lbl101
        '
        resources.ApplyResources(Me.lbl101, "lbl101")
        Me.lbl101.Name = "lbl101"
        '
        'TabPage0B
        '
        Me.TabPage0B.BackColor = System.Drawing.Color.Transparent
        Me.TabPage0B.Controls.Add(Me.Label47)
        Me.TabPage0B.Controls.Add(Me.txSendPort11)
        Me.TabPage0B.Controls.Add(Me.txPort11)
        Me.TabPage0B.Controls.Add(Me.txPass11)
        Me.TabPage0B.Controls.Add(Me.cmbLAN_Func11)
        Me.TabPage0B.Controls.Add(Me.Label129)
        Me.TabPage0B.Controls.Add(Me.cmbPJLink11)
        Me.TabPage0B.Controls.Add(Me.Label127)
        Me.TabPage0B.Controls.Add(Me.Label124)
        Me.TabPage0B.Controls.Add(Me.Label123)
        Me.TabPage0B.Controls.Add(Me.Label122)
        Me.TabPage0B.Controls.Add(Me.Label121)
        Me.TabPage0B.Controls.Add(Me.Panel12)
        resources.ApplyResources(Me.TabPage0B, "TabPage0B")
        Me.TabPage0B.Name = "TabPage0B"
        Me.TabPage0B.UseVisualStyleBackColor = True
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label47.Name = "Label47"
        '
        'txSendPort11
        '
        resources.ApplyResources(Me.txSendPort11, "txSendPort11")
        Me.txSendPort11.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort11.Name = "txSendPort11"
        Me.txSendPort11.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort11
        '
        resources.ApplyResources(Me.txPort11, "txPort11")
        Me.txPort11.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort11.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort11.Name = "txPort11"
        Me.txPort11.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPass11
        '
        resources.ApplyResources(Me.txPass11, "txPass11")
        Me.txPass11.Name = "txPass11"
        '
        'cmbLAN_Func11
        '
        Me.cmbLAN_Func11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func11.FormattingEnabled = True
        Me.cmbLAN_Func11.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func11.Items"), resources.GetString("cmbLAN_Func11.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func11, "cmbLAN_Func11")
        Me.cmbLAN_Func11.Name = "cmbLAN_Func11"
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.Name = "Label129"
        '
        'cmbPJLink11
        '
        Me.cmbPJLink11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink11.FormattingEnabled = True
        Me.cmbPJLink11.Items.AddRange(New Object() {resources.GetString("cmbPJLink11.Items"), resources.GetString("cmbPJLink11.Items1")})
        resources.ApplyResources(Me.cmbPJLink11, "cmbPJLink11")
        Me.cmbPJLink11.Name = "cmbPJLink11"
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.Name = "Label127"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.Name = "Label124"
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.Name = "Label123"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Name = "Label122"
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.Name = "Label121"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txSendIp111)
        Me.Panel12.Controls.Add(Me.lbl112)
        Me.Panel12.Controls.Add(Me.txSendIp114)
        Me.Panel12.Controls.Add(Me.txSendIp113)
        Me.Panel12.Controls.Add(Me.lbl113)
        Me.Panel12.Controls.Add(Me.txSendIp112)
        Me.Panel12.Controls.Add(Me.lbl111)
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        '
        'txSendIp111
        '
        resources.ApplyResources(Me.txSendIp111, "txSendIp111")
        Me.txSendIp111.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp111.Name = "txSendIp111"
        Me.txSendIp111.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbl112
        '
        resources.ApplyResources(Me.lbl112, "lbl112")
        Me.lbl112.Name = "lbl112"
        '
        'txSendIp114
        '
        resources.ApplyResources(Me.txSendIp114, "txSendIp114")
        Me.txSendIp114.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp114.Name = "txSendIp114"
        Me.txSendIp114.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp113
        '
        resources.ApplyResources(Me.txSendIp113, "txSendIp113")
        Me.txSendIp113.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp113.Name = "txSendIp113"
        Me.txSendIp113.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl113
        '
        resources.ApplyResources(Me.lbl113, "lbl113")
        Me.lbl113.Name = "lbl113"
        '
        'txSendIp112
        '
        resources.ApplyResources(Me.txSendIp112, "txSendIp112")
        Me.txSendIp112.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp112.Name = "txSendIp112"
        Me.txSendIp112.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'lbl111
        '
        resources.ApplyResources(Me.lbl111, "lbl111")
        Me.lbl111.Name = "lbl111"
        '
        'TabPage0C
        '
        Me.TabPage0C.BackColor = System.Drawing.Color.Transparent
        Me.TabPage0C.Controls.Add(Me.Label49)
        Me.TabPage0C.Controls.Add(Me.txSendPort12)
        Me.TabPage0C.Controls.Add(Me.txPort12)
        Me.TabPage0C.Controls.Add(Me.txPass12)
        Me.TabPage0C.Controls.Add(Me.cmbLAN_Func12)
        Me.TabPage0C.Controls.Add(Me.Label138)
        Me.TabPage0C.Controls.Add(Me.cmbPJLink12)
        Me.TabPage0C.Controls.Add(Me.Label136)
        Me.TabPage0C.Controls.Add(Me.Label133)
        Me.TabPage0C.Controls.Add(Me.Label132)
        Me.TabPage0C.Controls.Add(Me.Label131)
        Me.TabPage0C.Controls.Add(Me.Label130)
        Me.TabPage0C.Controls.Add(Me.Panel13)
        resources.ApplyResources(Me.TabPage0C, "TabPage0C")
        Me.TabPage0C.Name = "TabPage0C"
        Me.TabPage0C.UseVisualStyleBackColor = True
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label49.Name = "Label49"
        '
        'txSendPort12
        '
        resources.ApplyResources(Me.txSendPort12, "txSendPort12")
        Me.txSendPort12.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txSendPort12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txSendPort12.Name = "txSendPort12"
        Me.txSendPort12.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPort12
        '
        resources.ApplyResources(Me.txPort12, "txPort12")
        Me.txPort12.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPort12.Minimum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.txPort12.Name = "txPort12"
        Me.txPort12.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'txPass12
        '
        resources.ApplyResources(Me.txPass12, "txPass12")
        Me.txPass12.Name = "txPass12"
        '
        'cmbLAN_Func12
        '
        Me.cmbLAN_Func12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLAN_Func12.FormattingEnabled = True
        Me.cmbLAN_Func12.Items.AddRange(New Object() {resources.GetString("cmbLAN_Func12.Items"), resources.GetString("cmbLAN_Func12.Items1")})
        resources.ApplyResources(Me.cmbLAN_Func12, "cmbLAN_Func12")
        Me.cmbLAN_Func12.Name = "cmbLAN_Func12"
        '
        'Label138
        '
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.Name = "Label138"
        '
        'cmbPJLink12
        '
        Me.cmbPJLink12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink12.FormattingEnabled = True
        Me.cmbPJLink12.Items.AddRange(New Object() {resources.GetString("cmbPJLink12.Items"), resources.GetString("cmbPJLink12.Items1")})
        resources.ApplyResources(Me.cmbPJLink12, "cmbPJLink12")
        Me.cmbPJLink12.Name = "cmbPJLink12"
        '
        'Label136
        '
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.Name = "Label136"
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.Name = "Label133"
        '
        'Label132
        '
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.Name = "Label132"
        '
        'Label131
        '
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.Name = "Label131"
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.Name = "Label130"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.txSendIp121)
        Me.Panel13.Controls.Add(Me.lbl122)
        Me.Panel13.Controls.Add(Me.txSendIp124)
        Me.Panel13.Controls.Add(Me.txSendIp123)
        Me.Panel13.Controls.Add(Me.lbl123)
        Me.Panel13.Controls.Add(Me.txSendIp122)
        Me.Panel13.Controls.Add(Me.lbl121)
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        '
        'txSendIp121
        '
        resources.ApplyResources(Me.txSendIp121, "txSendIp121")
        Me.txSendIp121.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp121.Name = "txSendIp121"
        Me.txSendIp121.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'lbl122
        '
        resources.ApplyResources(Me.lbl122, "lbl122")
        Me.lbl122.Name = "lbl122"
        '
        'txSendIp124
        '
        resources.ApplyResources(Me.txSendIp124, "txSendIp124")
        Me.txSendIp124.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp124.Name = "txSendIp124"
        Me.txSendIp124.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSendIp123
        '
        resources.ApplyResources(Me.txSendIp123, "txSendIp123")
        Me.txSendIp123.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp123.Name = "txSendIp123"
        Me.txSendIp123.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl123
        '
        resources.ApplyResources(Me.lbl123, "lbl123")
        Me.lbl123.Name = "lbl123"
        '
        'txSendIp122
        '
        resources.ApplyResources(Me.txSendIp122, "txSendIp122")
        Me.txSendIp122.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSendIp122.Name = "txSendIp122"
        Me.txSendIp122.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'lbl121
        '
        resources.ApplyResources(Me.lbl121, "lbl121")
        Me.lbl121.Name = "lbl121"
        '
        'TabRS
        '
        Me.TabRS.Controls.Add(Me.TabPage1)
        Me.TabRS.Controls.Add(Me.TabPage2)
        Me.TabRS.Controls.Add(Me.TabPage3)
        Me.TabRS.Controls.Add(Me.TabPage4)
        Me.TabRS.Controls.Add(Me.TabPage5)
        Me.TabRS.Controls.Add(Me.TabPage6)
        resources.ApplyResources(Me.TabRS, "TabRS")
        Me.TabRS.Name = "TabRS"
        Me.TabRS.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmbStopBit1)
        Me.TabPage1.Controls.Add(Me.cmbParity1)
        Me.TabPage1.Controls.Add(Me.cmbDataBit1)
        Me.TabPage1.Controls.Add(Me.cmbBps1)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.cmbRS_Func1)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label32)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmbStopBit1
        '
        Me.cmbStopBit1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBit1.FormattingEnabled = True
        Me.cmbStopBit1.Items.AddRange(New Object() {resources.GetString("cmbStopBit1.Items"), resources.GetString("cmbStopBit1.Items1")})
        resources.ApplyResources(Me.cmbStopBit1, "cmbStopBit1")
        Me.cmbStopBit1.Name = "cmbStopBit1"
        '
        'cmbParity1
        '
        Me.cmbParity1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity1.FormattingEnabled = True
        Me.cmbParity1.Items.AddRange(New Object() {resources.GetString("cmbParity1.Items"), resources.GetString("cmbParity1.Items1"), resources.GetString("cmbParity1.Items2")})
        resources.ApplyResources(Me.cmbParity1, "cmbParity1")
        Me.cmbParity1.Name = "cmbParity1"
        '
        'cmbDataBit1
        '
        Me.cmbDataBit1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataBit1.FormattingEnabled = True
        Me.cmbDataBit1.Items.AddRange(New Object() {resources.GetString("cmbDataBit1.Items"), resources.GetString("cmbDataBit1.Items1")})
        resources.ApplyResources(Me.cmbDataBit1, "cmbDataBit1")
        Me.cmbDataBit1.Name = "cmbDataBit1"
        '
        'cmbBps1
        '
        Me.cmbBps1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBps1.FormattingEnabled = True
        Me.cmbBps1.Items.AddRange(New Object() {resources.GetString("cmbBps1.Items"), resources.GetString("cmbBps1.Items1"), resources.GetString("cmbBps1.Items2"), resources.GetString("cmbBps1.Items3")})
        resources.ApplyResources(Me.cmbBps1, "cmbBps1")
        Me.cmbBps1.Name = "cmbBps1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cmbStopBit2)
        Me.TabPage2.Controls.Add(Me.cmbParity2)
        Me.TabPage2.Controls.Add(Me.cmbDataBit2)
        Me.TabPage2.Controls.Add(Me.cmbBps2)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.cmbRS_Func2)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cmbStopBit2
        '
        Me.cmbStopBit2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBit2.FormattingEnabled = True
        Me.cmbStopBit2.Items.AddRange(New Object() {resources.GetString("cmbStopBit2.Items"), resources.GetString("cmbStopBit2.Items1")})
        resources.ApplyResources(Me.cmbStopBit2, "cmbStopBit2")
        Me.cmbStopBit2.Name = "cmbStopBit2"
        '
        'cmbParity2
        '
        Me.cmbParity2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity2.FormattingEnabled = True
        Me.cmbParity2.Items.AddRange(New Object() {resources.GetString("cmbParity2.Items"), resources.GetString("cmbParity2.Items1"), resources.GetString("cmbParity2.Items2")})
        resources.ApplyResources(Me.cmbParity2, "cmbParity2")
        Me.cmbParity2.Name = "cmbParity2"
        '
        'cmbDataBit2
        '
        Me.cmbDataBit2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataBit2.FormattingEnabled = True
        Me.cmbDataBit2.Items.AddRange(New Object() {resources.GetString("cmbDataBit2.Items"), resources.GetString("cmbDataBit2.Items1")})
        resources.ApplyResources(Me.cmbDataBit2, "cmbDataBit2")
        Me.cmbDataBit2.Name = "cmbDataBit2"
        '
        'cmbBps2
        '
        Me.cmbBps2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBps2.FormattingEnabled = True
        Me.cmbBps2.Items.AddRange(New Object() {resources.GetString("cmbBps2.Items"), resources.GetString("cmbBps2.Items1"), resources.GetString("cmbBps2.Items2"), resources.GetString("cmbBps2.Items3")})
        resources.ApplyResources(Me.cmbBps2, "cmbBps2")
        Me.cmbBps2.Name = "cmbBps2"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cmbStopBit1B)
        Me.TabPage3.Controls.Add(Me.cmbParity1B)
        Me.TabPage3.Controls.Add(Me.cmbDataBit1B)
        Me.TabPage3.Controls.Add(Me.cmbBps1B)
        Me.TabPage3.Controls.Add(Me.Label91)
        Me.TabPage3.Controls.Add(Me.cmbRS_Func1B)
        Me.TabPage3.Controls.Add(Me.Label92)
        Me.TabPage3.Controls.Add(Me.Label93)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cmbStopBit1B
        '
        Me.cmbStopBit1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBit1B.FormattingEnabled = True
        Me.cmbStopBit1B.Items.AddRange(New Object() {resources.GetString("cmbStopBit1B.Items"), resources.GetString("cmbStopBit1B.Items1")})
        resources.ApplyResources(Me.cmbStopBit1B, "cmbStopBit1B")
        Me.cmbStopBit1B.Name = "cmbStopBit1B"
        '
        'cmbParity1B
        '
        Me.cmbParity1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity1B.FormattingEnabled = True
        Me.cmbParity1B.Items.AddRange(New Object() {resources.GetString("cmbParity1B.Items"), resources.GetString("cmbParity1B.Items1"), resources.GetString("cmbParity1B.Items2")})
        resources.ApplyResources(Me.cmbParity1B, "cmbParity1B")
        Me.cmbParity1B.Name = "cmbParity1B"
        '
        'cmbDataBit1B
        '
        Me.cmbDataBit1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataBit1B.FormattingEnabled = True
        Me.cmbDataBit1B.Items.AddRange(New Object() {resources.GetString("cmbDataBit1B.Items"), resources.GetString("cmbDataBit1B.Items1")})
        resources.ApplyResources(Me.cmbDataBit1B, "cmbDataBit1B")
        Me.cmbDataBit1B.Name = "cmbDataBit1B"
        '
        'cmbBps1B
        '
        Me.cmbBps1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBps1B.FormattingEnabled = True
        Me.cmbBps1B.Items.AddRange(New Object() {resources.GetString("cmbBps1B.Items"), resources.GetString("cmbBps1B.Items1"), resources.GetString("cmbBps1B.Items2"), resources.GetString("cmbBps1B.Items3")})
        resources.ApplyResources(Me.cmbBps1B, "cmbBps1B")
        Me.cmbBps1B.Name = "cmbBps1B"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label91.Name = "Label91"
        '
        'cmbRS_Func1B
        '
        Me.cmbRS_Func1B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRS_Func1B.FormattingEnabled = True
        Me.cmbRS_Func1B.Items.AddRange(New Object() {resources.GetString("cmbRS_Func1B.Items"), resources.GetString("cmbRS_Func1B.Items1")})
        resources.ApplyResources(Me.cmbRS_Func1B, "cmbRS_Func1B")
        Me.cmbRS_Func1B.Name = "cmbRS_Func1B"
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cmbStopBit2B)
        Me.TabPage4.Controls.Add(Me.cmbParity2B)
        Me.TabPage4.Controls.Add(Me.cmbDataBit2B)
        Me.TabPage4.Controls.Add(Me.cmbBps2B)
        Me.TabPage4.Controls.Add(Me.Label94)
        Me.TabPage4.Controls.Add(Me.cmbRS_Func2B)
        Me.TabPage4.Controls.Add(Me.Label95)
        Me.TabPage4.Controls.Add(Me.Label96)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cmbStopBit2B
        '
        Me.cmbStopBit2B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBit2B.FormattingEnabled = True
        Me.cmbStopBit2B.Items.AddRange(New Object() {resources.GetString("cmbStopBit2B.Items"), resources.GetString("cmbStopBit2B.Items1")})
        resources.ApplyResources(Me.cmbStopBit2B, "cmbStopBit2B")
        Me.cmbStopBit2B.Name = "cmbStopBit2B"
        '
        'cmbParity2B
        '
        Me.cmbParity2B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity2B.FormattingEnabled = True
        Me.cmbParity2B.Items.AddRange(New Object() {resources.GetString("cmbParity2B.Items"), resources.GetString("cmbParity2B.Items1"), resources.GetString("cmbParity2B.Items2")})
        resources.ApplyResources(Me.cmbParity2B, "cmbParity2B")
        Me.cmbParity2B.Name = "cmbParity2B"
        '
        'cmbDataBit2B
        '
        Me.cmbDataBit2B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataBit2B.FormattingEnabled = True
        Me.cmbDataBit2B.Items.AddRange(New Object() {resources.GetString("cmbDataBit2B.Items"), resources.GetString("cmbDataBit2B.Items1")})
        resources.ApplyResources(Me.cmbDataBit2B, "cmbDataBit2B")
        Me.cmbDataBit2B.Name = "cmbDataBit2B"
        '
        'cmbBps2B
        '
        Me.cmbBps2B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBps2B.FormattingEnabled = True
        Me.cmbBps2B.Items.AddRange(New Object() {resources.GetString("cmbBps2B.Items"), resources.GetString("cmbBps2B.Items1"), resources.GetString("cmbBps2B.Items2"), resources.GetString("cmbBps2B.Items3")})
        resources.ApplyResources(Me.cmbBps2B, "cmbBps2B")
        Me.cmbBps2B.Name = "cmbBps2B"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label94.Name = "Label94"
        '
        'cmbRS_Func2B
        '
        Me.cmbRS_Func2B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRS_Func2B.FormattingEnabled = True
        Me.cmbRS_Func2B.Items.AddRange(New Object() {resources.GetString("cmbRS_Func2B.Items"), resources.GetString("cmbRS_Func2B.Items1")})
        resources.ApplyResources(Me.cmbRS_Func2B, "cmbRS_Func2B")
        Me.cmbRS_Func2B.Name = "cmbRS_Func2B"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Name = "Label95"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Name = "Label96"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.cmbStopBit3B)
        Me.TabPage5.Controls.Add(Me.cmbParity3B)
        Me.TabPage5.Controls.Add(Me.cmbDataBit3B)
        Me.TabPage5.Controls.Add(Me.cmbBps3B)
        Me.TabPage5.Controls.Add(Me.Label97)
        Me.TabPage5.Controls.Add(Me.cmbRS_Func3B)
        Me.TabPage5.Controls.Add(Me.Label98)
        Me.TabPage5.Controls.Add(Me.Label99)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'cmbStopBit3B
        '
        Me.cmbStopBit3B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBit3B.FormattingEnabled = True
        Me.cmbStopBit3B.Items.AddRange(New Object() {resources.GetString("cmbStopBit3B.Items"), resources.GetString("cmbStopBit3B.Items1")})
        resources.ApplyResources(Me.cmbStopBit3B, "cmbStopBit3B")
        Me.cmbStopBit3B.Name = "cmbStopBit3B"
        '
        'cmbParity3B
        '
        Me.cmbParity3B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity3B.FormattingEnabled = True
        Me.cmbParity3B.Items.AddRange(New Object() {resources.GetString("cmbParity3B.Items"), resources.GetString("cmbParity3B.Items1"), resources.GetString("cmbParity3B.Items2")})
        resources.ApplyResources(Me.cmbParity3B, "cmbParity3B")
        Me.cmbParity3B.Name = "cmbParity3B"
        '
        'cmbDataBit3B
        '
        Me.cmbDataBit3B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataBit3B.FormattingEnabled = True
        Me.cmbDataBit3B.Items.AddRange(New Object() {resources.GetString("cmbDataBit3B.Items"), resources.GetString("cmbDataBit3B.Items1")})
        resources.ApplyResources(Me.cmbDataBit3B, "cmbDataBit3B")
        Me.cmbDataBit3B.Name = "cmbDataBit3B"
        '
        'cmbBps3B
        '
        Me.cmbBps3B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBps3B.FormattingEnabled = True
        Me.cmbBps3B.Items.AddRange(New Object() {resources.GetString("cmbBps3B.Items"), resources.GetString("cmbBps3B.Items1"), resources.GetString("cmbBps3B.Items2"), resources.GetString("cmbBps3B.Items3")})
        resources.ApplyResources(Me.cmbBps3B, "cmbBps3B")
        Me.cmbBps3B.Name = "cmbBps3B"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label97.Name = "Label97"
        '
        'cmbRS_Func3B
        '
        Me.cmbRS_Func3B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRS_Func3B.FormattingEnabled = True
        Me.cmbRS_Func3B.Items.AddRange(New Object() {resources.GetString("cmbRS_Func3B.Items"), resources.GetString("cmbRS_Func3B.Items1")})
        resources.ApplyResources(Me.cmbRS_Func3B, "cmbRS_Func3B")
        Me.cmbRS_Func3B.Name = "cmbRS_Func3B"
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Name = "Label98"
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Name = "Label99"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.cmbStopBit4B)
        Me.TabPage6.Controls.Add(Me.cmbParity4B)
        Me.TabPage6.Controls.Add(Me.cmbDataBit4B)
        Me.TabPage6.Controls.Add(Me.cmbBps4B)
        Me.TabPage6.Controls.Add(Me.Label100)
        Me.TabPage6.Controls.Add(Me.cmbRS_Func4B)
        Me.TabPage6.Controls.Add(Me.Label101)
        Me.TabPage6.Controls.Add(Me.Label102)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'cmbStopBit4B
        '
        Me.cmbStopBit4B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBit4B.FormattingEnabled = True
        Me.cmbStopBit4B.Items.AddRange(New Object() {resources.GetString("cmbStopBit4B.Items"), resources.GetString("cmbStopBit4B.Items1")})
        resources.ApplyResources(Me.cmbStopBit4B, "cmbStopBit4B")
        Me.cmbStopBit4B.Name = "cmbStopBit4B"
        '
        'cmbParity4B
        '
        Me.cmbParity4B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity4B.FormattingEnabled = True
        Me.cmbParity4B.Items.AddRange(New Object() {resources.GetString("cmbParity4B.Items"), resources.GetString("cmbParity4B.Items1"), resources.GetString("cmbParity4B.Items2")})
        resources.ApplyResources(Me.cmbParity4B, "cmbParity4B")
        Me.cmbParity4B.Name = "cmbParity4B"
        '
        'cmbDataBit4B
        '
        Me.cmbDataBit4B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataBit4B.FormattingEnabled = True
        Me.cmbDataBit4B.Items.AddRange(New Object() {resources.GetString("cmbDataBit4B.Items"), resources.GetString("cmbDataBit4B.Items1")})
        resources.ApplyResources(Me.cmbDataBit4B, "cmbDataBit4B")
        Me.cmbDataBit4B.Name = "cmbDataBit4B"
        '
        'cmbBps4B
        '
        Me.cmbBps4B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBps4B.FormattingEnabled = True
        Me.cmbBps4B.Items.AddRange(New Object() {resources.GetString("cmbBps4B.Items"), resources.GetString("cmbBps4B.Items1"), resources.GetString("cmbBps4B.Items2"), resources.GetString("cmbBps4B.Items3")})
        resources.ApplyResources(Me.cmbBps4B, "cmbBps4B")
        Me.cmbBps4B.Name = "cmbBps4B"
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label100.Name = "Label100"
        '
        'cmbRS_Func4B
        '
        Me.cmbRS_Func4B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRS_Func4B.FormattingEnabled = True
        Me.cmbRS_Func4B.Items.AddRange(New Object() {resources.GetString("cmbRS_Func4B.Items"), resources.GetString("cmbRS_Func4B.Items1")})
        resources.ApplyResources(Me.cmbRS_Func4B, "cmbRS_Func4B")
        Me.cmbRS_Func4B.Name = "cmbRS_Func4B"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'TabNet
        '
        Me.TabNet.Controls.Add(Me.TabNet1)
        Me.TabNet.Controls.Add(Me.TabNet2)
        resources.ApplyResources(Me.TabNet, "TabNet")
        Me.TabNet.Name = "TabNet"
        Me.TabNet.SelectedIndex = 0
        '
        'TabNet1
        '
        Me.TabNet1.Controls.Add(Me.Label1)
        Me.TabNet1.Controls.Add(Me.txGwa14)
        Me.TabNet1.Controls.Add(Me.txGwa13)
        Me.TabNet1.Controls.Add(Me.Label2)
        Me.TabNet1.Controls.Add(Me.txGwa12)
        Me.TabNet1.Controls.Add(Me.txGwa11)
        Me.TabNet1.Controls.Add(Me.Label3)
        Me.TabNet1.Controls.Add(Me.Label9)
        Me.TabNet1.Controls.Add(Me.Label151)
        Me.TabNet1.Controls.Add(Me.txSub14)
        Me.TabNet1.Controls.Add(Me.Label4)
        Me.TabNet1.Controls.Add(Me.txSub13)
        Me.TabNet1.Controls.Add(Me.txIp14)
        Me.TabNet1.Controls.Add(Me.Label10)
        Me.TabNet1.Controls.Add(Me.txSub12)
        Me.TabNet1.Controls.Add(Me.txIp13)
        Me.TabNet1.Controls.Add(Me.txSub11)
        Me.TabNet1.Controls.Add(Me.Label11)
        Me.TabNet1.Controls.Add(Me.Label152)
        Me.TabNet1.Controls.Add(Me.Label12)
        Me.TabNet1.Controls.Add(Me.txIp12)
        Me.TabNet1.Controls.Add(Me.txIp11)
        Me.TabNet1.Controls.Add(Me.Label153)
        Me.TabNet1.Controls.Add(Me.Label13)
        resources.ApplyResources(Me.TabNet1, "TabNet1")
        Me.TabNet1.Name = "TabNet1"
        Me.TabNet1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txGwa14
        '
        resources.ApplyResources(Me.txGwa14, "txGwa14")
        Me.txGwa14.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txGwa14.Name = "txGwa14"
        Me.txGwa14.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txGwa13
        '
        resources.ApplyResources(Me.txGwa13, "txGwa13")
        Me.txGwa13.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txGwa13.Name = "txGwa13"
        Me.txGwa13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txGwa12
        '
        resources.ApplyResources(Me.txGwa12, "txGwa12")
        Me.txGwa12.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txGwa12.Name = "txGwa12"
        Me.txGwa12.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'txGwa11
        '
        resources.ApplyResources(Me.txGwa11, "txGwa11")
        Me.txGwa11.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txGwa11.Name = "txGwa11"
        Me.txGwa11.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label151
        '
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.Name = "Label151"
        '
        'txSub14
        '
        resources.ApplyResources(Me.txSub14, "txSub14")
        Me.txSub14.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSub14.Name = "txSub14"
        Me.txSub14.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txSub13
        '
        resources.ApplyResources(Me.txSub13, "txSub13")
        Me.txSub13.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSub13.Name = "txSub13"
        Me.txSub13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txIp14
        '
        resources.ApplyResources(Me.txIp14, "txIp14")
        Me.txIp14.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp14.Name = "txIp14"
        Me.txIp14.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'txSub12
        '
        resources.ApplyResources(Me.txSub12, "txSub12")
        Me.txSub12.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSub12.Name = "txSub12"
        Me.txSub12.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'txIp13
        '
        resources.ApplyResources(Me.txIp13, "txIp13")
        Me.txIp13.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp13.Name = "txIp13"
        Me.txIp13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txSub11
        '
        resources.ApplyResources(Me.txSub11, "txSub11")
        Me.txSub11.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSub11.Name = "txSub11"
        Me.txSub11.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label152
        '
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.Name = "Label152"
        '
        'txIp12
        '
        resources.ApplyResources(Me.txIp12, "txIp12")
        Me.txIp12.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp12.Name = "txIp12"
        Me.txIp12.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'txIp11
        '
        resources.ApplyResources(Me.txIp11, "txIp11")
        Me.txIp11.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp11.Name = "txIp11"
        Me.txIp11.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label153
        '
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.Name = "Label153"
        '
        'TabNet2
        '
        Me.TabNet2.Controls.Add(Me.Label6)
        Me.TabNet2.Controls.Add(Me.txGwa24)
        Me.TabNet2.Controls.Add(Me.txGwa23)
        Me.TabNet2.Controls.Add(Me.Label7)
        Me.TabNet2.Controls.Add(Me.txGwa22)
        Me.TabNet2.Controls.Add(Me.txGwa21)
        Me.TabNet2.Controls.Add(Me.Label8)
        Me.TabNet2.Controls.Add(Me.Label141)
        Me.TabNet2.Controls.Add(Me.Label142)
        Me.TabNet2.Controls.Add(Me.txSub24)
        Me.TabNet2.Controls.Add(Me.txsub23)
        Me.TabNet2.Controls.Add(Me.txIp24)
        Me.TabNet2.Controls.Add(Me.Label143)
        Me.TabNet2.Controls.Add(Me.txSub22)
        Me.TabNet2.Controls.Add(Me.txIp23)
        Me.TabNet2.Controls.Add(Me.txSub21)
        Me.TabNet2.Controls.Add(Me.Label144)
        Me.TabNet2.Controls.Add(Me.Label145)
        Me.TabNet2.Controls.Add(Me.txIp22)
        Me.TabNet2.Controls.Add(Me.txIp21)
        Me.TabNet2.Controls.Add(Me.Label146)
        Me.TabNet2.Controls.Add(Me.Label139)
        Me.TabNet2.Controls.Add(Me.Label140)
        Me.TabNet2.Controls.Add(Me.Label148)
        resources.ApplyResources(Me.TabNet2, "TabNet2")
        Me.TabNet2.Name = "TabNet2"
        Me.TabNet2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'txGwa24
        '
        resources.ApplyResources(Me.txGwa24, "txGwa24")
        Me.txGwa24.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txGwa24.Name = "txGwa24"
        Me.txGwa24.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txGwa23
        '
        resources.ApplyResources(Me.txGwa23, "txGwa23")
        Me.txGwa23.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txGwa23.Name = "txGwa23"
        Me.txGwa23.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'txGwa22
        '
        resources.ApplyResources(Me.txGwa22, "txGwa22")
        Me.txGwa22.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txGwa22.Name = "txGwa22"
        Me.txGwa22.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'txGwa21
        '
        resources.ApplyResources(Me.txGwa21, "txGwa21")
        Me.txGwa21.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txGwa21.Name = "txGwa21"
        Me.txGwa21.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label141
        '
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.Name = "Label141"
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.Name = "Label142"
        '
        'txSub24
        '
        resources.ApplyResources(Me.txSub24, "txSub24")
        Me.txSub24.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSub24.Name = "txSub24"
        Me.txSub24.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txsub23
        '
        resources.ApplyResources(Me.txsub23, "txsub23")
        Me.txsub23.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txsub23.Name = "txsub23"
        Me.txsub23.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txIp24
        '
        resources.ApplyResources(Me.txIp24, "txIp24")
        Me.txIp24.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp24.Name = "txIp24"
        Me.txIp24.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'Label143
        '
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.Name = "Label143"
        '
        'txSub22
        '
        resources.ApplyResources(Me.txSub22, "txSub22")
        Me.txSub22.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSub22.Name = "txSub22"
        Me.txSub22.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'txIp23
        '
        resources.ApplyResources(Me.txIp23, "txIp23")
        Me.txIp23.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp23.Name = "txIp23"
        Me.txIp23.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txSub21
        '
        resources.ApplyResources(Me.txSub21, "txSub21")
        Me.txSub21.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txSub21.Name = "txSub21"
        Me.txSub21.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label144
        '
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.Name = "Label144"
        '
        'Label145
        '
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.Name = "Label145"
        '
        'txIp22
        '
        resources.ApplyResources(Me.txIp22, "txIp22")
        Me.txIp22.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp22.Name = "txIp22"
        Me.txIp22.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'txIp21
        '
        resources.ApplyResources(Me.txIp21, "txIp21")
        Me.txIp21.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp21.Name = "txIp21"
        Me.txIp21.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label146
        '
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.Name = "Label146"
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.Name = "Label139"
        '
        'Label140
        '
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.Name = "Label140"
        '
        'Label148
        '
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.Name = "Label148"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Name = "btnApply"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.cmbOutBSCIConnect)
        Me.GroupBox1.Controls.Add(Me.lblOutBSCIConnect)
        Me.GroupBox1.Controls.Add(Me.TabRS)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        '
        'cmbOutBSCIConnect
        '
        Me.cmbOutBSCIConnect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutBSCIConnect.FormattingEnabled = True
        resources.ApplyResources(Me.cmbOutBSCIConnect, "cmbOutBSCIConnect")
        Me.cmbOutBSCIConnect.Name = "cmbOutBSCIConnect"
        '
        'lblOutBSCIConnect
        '
        resources.ApplyResources(Me.lblOutBSCIConnect, "lblOutBSCIConnect")
        Me.lblOutBSCIConnect.Name = "lblOutBSCIConnect"
        '
        'frmIP
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabSocket)
        Me.Controls.Add(Me.TabNet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIP"
        Me.ShowInTaskbar = False
        Me.TabSocket.ResumeLayout(False)
        Me.TabPage01.ResumeLayout(False)
        Me.TabPage01.PerformLayout()
        CType(Me.txSendPort1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txSendIp14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage02.ResumeLayout(False)
        Me.TabPage02.PerformLayout()
        CType(Me.txSendPort2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txSendIp21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage03.ResumeLayout(False)
        Me.TabPage03.PerformLayout()
        CType(Me.txSendPort3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.txSendIp31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage04.ResumeLayout(False)
        Me.TabPage04.PerformLayout()
        CType(Me.txSendPort4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txSendIp41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp42, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage05.ResumeLayout(False)
        Me.TabPage05.PerformLayout()
        CType(Me.txSendPort5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.txSendIp51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp52, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage06.ResumeLayout(False)
        Me.TabPage06.PerformLayout()
        CType(Me.txSendPort6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.txSendIp61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp62, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage07.ResumeLayout(False)
        Me.TabPage07.PerformLayout()
        CType(Me.txSendPort7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.txSendIp71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp72, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage08.ResumeLayout(False)
        Me.TabPage08.PerformLayout()
        CType(Me.txSendPort8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.txSendIp81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp82, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage09.ResumeLayout(False)
        Me.TabPage09.PerformLayout()
        CType(Me.txSendPort9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.txSendIp91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp92, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage0A.ResumeLayout(False)
        Me.TabPage0A.PerformLayout()
        CType(Me.txSendPort10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.txSendIp101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp102, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage0B.ResumeLayout(False)
        Me.TabPage0B.PerformLayout()
        CType(Me.txSendPort11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.txSendIp111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp112, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage0C.ResumeLayout(False)
        Me.TabPage0C.PerformLayout()
        CType(Me.txSendPort12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txPort12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.txSendIp121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp124, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp123, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSendIp122, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRS.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabNet.ResumeLayout(False)
        Me.TabNet1.ResumeLayout(False)
        Me.TabNet1.PerformLayout()
        CType(Me.txGwa14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txGwa13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txGwa12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txGwa11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSub14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSub13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSub12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSub11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNet2.ResumeLayout(False)
        Me.TabNet2.PerformLayout()
        CType(Me.txGwa24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txGwa23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txGwa22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txGwa21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSub24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txsub23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSub22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txSub21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
