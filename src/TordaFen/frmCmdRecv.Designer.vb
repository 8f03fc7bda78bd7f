Namespace TordaFen
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCmdRecv))
        Me.Label38 = New System.Windows.Forms.Label()
        Me.grpData = New System.Windows.Forms.GroupBox()
        Me.lblAscii30 = New System.Windows.Forms.TextBox()
        Me.lblAscii29 = New System.Windows.Forms.TextBox()
        Me.lblAscii28 = New System.Windows.Forms.TextBox()
        Me.lblAscii27 = New System.Windows.Forms.TextBox()
        Me.lblAscii26 = New System.Windows.Forms.TextBox()
        Me.lblAscii25 = New System.Windows.Forms.TextBox()
        Me.lblAscii24 = New System.Windows.Forms.TextBox()
        Me.lblAscii23 = New System.Windows.Forms.TextBox()
        Me.lblAscii22 = New System.Windows.Forms.TextBox()
        Me.lblAscii21 = New System.Windows.Forms.TextBox()
        Me.lblAscii20 = New System.Windows.Forms.TextBox()
        Me.lblAscii19 = New System.Windows.Forms.TextBox()
        Me.lblAscii18 = New System.Windows.Forms.TextBox()
        Me.lblAscii17 = New System.Windows.Forms.TextBox()
        Me.lblAscii16 = New System.Windows.Forms.TextBox()
        Me.lblAscii15 = New System.Windows.Forms.TextBox()
        Me.lblAscii14 = New System.Windows.Forms.TextBox()
        Me.lblAscii13 = New System.Windows.Forms.TextBox()
        Me.lblAscii12 = New System.Windows.Forms.TextBox()
        Me.lblAscii11 = New System.Windows.Forms.TextBox()
        Me.lblAscii10 = New System.Windows.Forms.TextBox()
        Me.lblAscii9 = New System.Windows.Forms.TextBox()
        Me.lblAscii8 = New System.Windows.Forms.TextBox()
        Me.lblAscii7 = New System.Windows.Forms.TextBox()
        Me.lblAscii6 = New System.Windows.Forms.TextBox()
        Me.lblAscii5 = New System.Windows.Forms.TextBox()
        Me.lblAscii4 = New System.Windows.Forms.TextBox()
        Me.lblAscii3 = New System.Windows.Forms.TextBox()
        Me.lblAscii2 = New System.Windows.Forms.TextBox()
        Me.lblAscii1 = New System.Windows.Forms.TextBox()
        Me.cmbSize = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lbl30 = New System.Windows.Forms.Label()
        Me.txAscii30 = New System.Windows.Forms.TextBox()
        Me.lbl29 = New System.Windows.Forms.Label()
        Me.txAscii29 = New System.Windows.Forms.TextBox()
        Me.lbl28 = New System.Windows.Forms.Label()
        Me.txAscii28 = New System.Windows.Forms.TextBox()
        Me.lbl27 = New System.Windows.Forms.Label()
        Me.txAscii27 = New System.Windows.Forms.TextBox()
        Me.lbl26 = New System.Windows.Forms.Label()
        Me.txAscii26 = New System.Windows.Forms.TextBox()
        Me.lbl25 = New System.Windows.Forms.Label()
        Me.txAscii25 = New System.Windows.Forms.TextBox()
        Me.lbl24 = New System.Windows.Forms.Label()
        Me.txAscii24 = New System.Windows.Forms.TextBox()
        Me.lbl23 = New System.Windows.Forms.Label()
        Me.txAscii23 = New System.Windows.Forms.TextBox()
        Me.lbl22 = New System.Windows.Forms.Label()
        Me.txAscii22 = New System.Windows.Forms.TextBox()
        Me.lbl21 = New System.Windows.Forms.Label()
        Me.txAscii21 = New System.Windows.Forms.TextBox()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.txAscii20 = New System.Windows.Forms.TextBox()
        Me.lbl19 = New System.Windows.Forms.Label()
        Me.txAscii19 = New System.Windows.Forms.TextBox()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.txAscii18 = New System.Windows.Forms.TextBox()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.txAscii17 = New System.Windows.Forms.TextBox()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.txAscii16 = New System.Windows.Forms.TextBox()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.txAscii15 = New System.Windows.Forms.TextBox()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.txAscii14 = New System.Windows.Forms.TextBox()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.txAscii13 = New System.Windows.Forms.TextBox()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.txAscii12 = New System.Windows.Forms.TextBox()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.txAscii11 = New System.Windows.Forms.TextBox()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.txAscii10 = New System.Windows.Forms.TextBox()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.txAscii9 = New System.Windows.Forms.TextBox()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.txAscii8 = New System.Windows.Forms.TextBox()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.txAscii7 = New System.Windows.Forms.TextBox()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.txAscii6 = New System.Windows.Forms.TextBox()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.txAscii5 = New System.Windows.Forms.TextBox()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.txAscii4 = New System.Windows.Forms.TextBox()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.txAscii3 = New System.Windows.Forms.TextBox()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.txAscii2 = New System.Windows.Forms.TextBox()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.txAscii1 = New System.Windows.Forms.TextBox()
        Me.btnClearData = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txMask30 = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txMask29 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txMask28 = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.txMask27 = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.txMask26 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txMask25 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.txMask24 = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.txMask23 = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txMask22 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txMask21 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txMask20 = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txMask19 = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txMask18 = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.txMask17 = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.txMask16 = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.txMask15 = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.txMask14 = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.txMask13 = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.txMask12 = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.txMask11 = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.txMask10 = New System.Windows.Forms.TextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.txMask9 = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.txMask8 = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.txMask7 = New System.Windows.Forms.TextBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.txMask6 = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.txMask5 = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.txMask4 = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.txMask3 = New System.Windows.Forms.TextBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.txMask2 = New System.Windows.Forms.TextBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.txMask1 = New System.Windows.Forms.TextBox()
        Me.btnClearMask = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txMemo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbJudeg = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grdPJ = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.pnlPJLink = New System.Windows.Forms.Panel()
        Me.cmbPJLink = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.grpMask = New System.Windows.Forms.GroupBox()
        Me.lblMask30 = New System.Windows.Forms.TextBox()
        Me.lblMask29 = New System.Windows.Forms.TextBox()
        Me.lblMask28 = New System.Windows.Forms.TextBox()
        Me.lblMask27 = New System.Windows.Forms.TextBox()
        Me.lblMask26 = New System.Windows.Forms.TextBox()
        Me.lblMask25 = New System.Windows.Forms.TextBox()
        Me.lblMask24 = New System.Windows.Forms.TextBox()
        Me.lblMask23 = New System.Windows.Forms.TextBox()
        Me.lblMask22 = New System.Windows.Forms.TextBox()
        Me.lblMask21 = New System.Windows.Forms.TextBox()
        Me.lblMask20 = New System.Windows.Forms.TextBox()
        Me.lblMask19 = New System.Windows.Forms.TextBox()
        Me.lblMask18 = New System.Windows.Forms.TextBox()
        Me.lblMask17 = New System.Windows.Forms.TextBox()
        Me.lblMask16 = New System.Windows.Forms.TextBox()
        Me.lblMask15 = New System.Windows.Forms.TextBox()
        Me.lblMask14 = New System.Windows.Forms.TextBox()
        Me.lblMask13 = New System.Windows.Forms.TextBox()
        Me.lblMask12 = New System.Windows.Forms.TextBox()
        Me.lblMask11 = New System.Windows.Forms.TextBox()
        Me.lblMask10 = New System.Windows.Forms.TextBox()
        Me.lblMask9 = New System.Windows.Forms.TextBox()
        Me.lblMask8 = New System.Windows.Forms.TextBox()
        Me.lblMask7 = New System.Windows.Forms.TextBox()
        Me.lblMask6 = New System.Windows.Forms.TextBox()
        Me.lblMask5 = New System.Windows.Forms.TextBox()
        Me.lblMask4 = New System.Windows.Forms.TextBox()
        Me.lblMask3 = New System.Windows.Forms.TextBox()
        Me.lblMask2 = New System.Windows.Forms.TextBox()
        Me.lblMask1 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cmbMask = New System.Windows.Forms.ComboBox()
        Me.lblRecvNo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grpKeyboard = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblBB1 = New System.Windows.Forms.Label()
        Me.lblBB2 = New System.Windows.Forms.Label()
        Me.btnKey63 = New System.Windows.Forms.Button()
        Me.btnKey70 = New System.Windows.Forms.Button()
        Me.btnKey76 = New System.Windows.Forms.Button()
        Me.btnKey84 = New System.Windows.Forms.Button()
        Me.btnKey91 = New System.Windows.Forms.Button()
        Me.btnKey64 = New System.Windows.Forms.Button()
        Me.btnKey77 = New System.Windows.Forms.Button()
        Me.btnKey78 = New System.Windows.Forms.Button()
        Me.btnKey85 = New System.Windows.Forms.Button()
        Me.btnKey92 = New System.Windows.Forms.Button()
        Me.btnKey65 = New System.Windows.Forms.Button()
        Me.btnKey72 = New System.Windows.Forms.Button()
        Me.btnKey71 = New System.Windows.Forms.Button()
        Me.btnKey80 = New System.Windows.Forms.Button()
        Me.btnKey79 = New System.Windows.Forms.Button()
        Me.btnKey87 = New System.Windows.Forms.Button()
        Me.btnKey86 = New System.Windows.Forms.Button()
        Me.btnKey94 = New System.Windows.Forms.Button()
        Me.btnKey93 = New System.Windows.Forms.Button()
        Me.btnKey67 = New System.Windows.Forms.Button()
        Me.btnKey66 = New System.Windows.Forms.Button()
        Me.btnKey73 = New System.Windows.Forms.Button()
        Me.btnKey81 = New System.Windows.Forms.Button()
        Me.btnKey88 = New System.Windows.Forms.Button()
        Me.btnKey95 = New System.Windows.Forms.Button()
        Me.btnKey68 = New System.Windows.Forms.Button()
        Me.btnKey74 = New System.Windows.Forms.Button()
        Me.btnKey82 = New System.Windows.Forms.Button()
        Me.btnKey89 = New System.Windows.Forms.Button()
        Me.btnKey96 = New System.Windows.Forms.Button()
        Me.btnKey69 = New System.Windows.Forms.Button()
        Me.btnKey75 = New System.Windows.Forms.Button()
        Me.btnKey83 = New System.Windows.Forms.Button()
        Me.btnKey90 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnKey97 = New System.Windows.Forms.Button()
        Me.btnKey128 = New System.Windows.Forms.Button()
        Me.btnKey98 = New System.Windows.Forms.Button()
        Me.btnKey127 = New System.Windows.Forms.Button()
        Me.btnKey99 = New System.Windows.Forms.Button()
        Me.btnKey126 = New System.Windows.Forms.Button()
        Me.btnKey100 = New System.Windows.Forms.Button()
        Me.btnKey125 = New System.Windows.Forms.Button()
        Me.btnKey101 = New System.Windows.Forms.Button()
        Me.btnKey124 = New System.Windows.Forms.Button()
        Me.btnKey102 = New System.Windows.Forms.Button()
        Me.btnKey123 = New System.Windows.Forms.Button()
        Me.btnKey103 = New System.Windows.Forms.Button()
        Me.btnKey122 = New System.Windows.Forms.Button()
        Me.btnKey104 = New System.Windows.Forms.Button()
        Me.btnKey121 = New System.Windows.Forms.Button()
        Me.btnKey105 = New System.Windows.Forms.Button()
        Me.btnKey120 = New System.Windows.Forms.Button()
        Me.btnKey106 = New System.Windows.Forms.Button()
        Me.btnKey119 = New System.Windows.Forms.Button()
        Me.btnKey107 = New System.Windows.Forms.Button()
        Me.btnKey118 = New System.Windows.Forms.Button()
        Me.btnKey108 = New System.Windows.Forms.Button()
        Me.btnKey117 = New System.Windows.Forms.Button()
        Me.btnKey109 = New System.Windows.Forms.Button()
        Me.btnKey116 = New System.Windows.Forms.Button()
        Me.btnKey110 = New System.Windows.Forms.Button()
        Me.btnKey115 = New System.Windows.Forms.Button()
        Me.btnKey111 = New System.Windows.Forms.Button()
        Me.btnKey114 = New System.Windows.Forms.Button()
        Me.btnKey112 = New System.Windows.Forms.Button()
        Me.btnKey113 = New System.Windows.Forms.Button()
        Me.btnKey62 = New System.Windows.Forms.Button()
        Me.btnKey60 = New System.Windows.Forms.Button()
        Me.btnKey59 = New System.Windows.Forms.Button()
        Me.btnKey58 = New System.Windows.Forms.Button()
        Me.btnKey61 = New System.Windows.Forms.Button()
        Me.btnKey57 = New System.Windows.Forms.Button()
        Me.btnKey56 = New System.Windows.Forms.Button()
        Me.btnKey55 = New System.Windows.Forms.Button()
        Me.btnKey54 = New System.Windows.Forms.Button()
        Me.btnKey53 = New System.Windows.Forms.Button()
        Me.btnKey36 = New System.Windows.Forms.Button()
        Me.btnKey1 = New System.Windows.Forms.Button()
        Me.btnKey23 = New System.Windows.Forms.Button()
        Me.btnKey34 = New System.Windows.Forms.Button()
        Me.btnKey21 = New System.Windows.Forms.Button()
        Me.btnKey12 = New System.Windows.Forms.Button()
        Me.btnKey33 = New System.Windows.Forms.Button()
        Me.btnKey20 = New System.Windows.Forms.Button()
        Me.btnKey6 = New System.Windows.Forms.Button()
        Me.btnKey46 = New System.Windows.Forms.Button()
        Me.btnKey7 = New System.Windows.Forms.Button()
        Me.btnKey9 = New System.Windows.Forms.Button()
        Me.btnKey47 = New System.Windows.Forms.Button()
        Me.btnKey8 = New System.Windows.Forms.Button()
        Me.btnKey25 = New System.Windows.Forms.Button()
        Me.btnKey49 = New System.Windows.Forms.Button()
        Me.btnKey10 = New System.Windows.Forms.Button()
        Me.btnKey26 = New System.Windows.Forms.Button()
        Me.btnKey38 = New System.Windows.Forms.Button()
        Me.btnKey27 = New System.Windows.Forms.Button()
        Me.btnKey19 = New System.Windows.Forms.Button()
        Me.btnKey32 = New System.Windows.Forms.Button()
        Me.btnKey28 = New System.Windows.Forms.Button()
        Me.btnKey18 = New System.Windows.Forms.Button()
        Me.btnKey35 = New System.Windows.Forms.Button()
        Me.btnKey29 = New System.Windows.Forms.Button()
        Me.btnKey17 = New System.Windows.Forms.Button()
        Me.btnKey51 = New System.Windows.Forms.Button()
        Me.btnKey30 = New System.Windows.Forms.Button()
        Me.btnKey16 = New System.Windows.Forms.Button()
        Me.btnKey52 = New System.Windows.Forms.Button()
        Me.btnKey31 = New System.Windows.Forms.Button()
        Me.btnKey15 = New System.Windows.Forms.Button()
        Me.btnKey45 = New System.Windows.Forms.Button()
        Me.btnKey37 = New System.Windows.Forms.Button()
        Me.btnKey2 = New System.Windows.Forms.Button()
        Me.btnKey14 = New System.Windows.Forms.Button()
        Me.btnKey44 = New System.Windows.Forms.Button()
        Me.btnKey50 = New System.Windows.Forms.Button()
        Me.btnKey3 = New System.Windows.Forms.Button()
        Me.btnKey13 = New System.Windows.Forms.Button()
        Me.btnKey43 = New System.Windows.Forms.Button()
        Me.btnKey48 = New System.Windows.Forms.Button()
        Me.btnKey4 = New System.Windows.Forms.Button()
        Me.btnKey22 = New System.Windows.Forms.Button()
        Me.btnKey42 = New System.Windows.Forms.Button()
        Me.btnKey39 = New System.Windows.Forms.Button()
        Me.btnKey5 = New System.Windows.Forms.Button()
        Me.btnKey24 = New System.Windows.Forms.Button()
        Me.btnKey41 = New System.Windows.Forms.Button()
        Me.btnKey40 = New System.Windows.Forms.Button()
        Me.btnKey11 = New System.Windows.Forms.Button()
        Me.pnlAscii = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblASCBB1 = New System.Windows.Forms.Label()
        Me.lblASCBB2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.btnAscii128 = New System.Windows.Forms.Button()
        Me.btnAscii127 = New System.Windows.Forms.Button()
        Me.btnAscii126 = New System.Windows.Forms.Button()
        Me.btnAscii125 = New System.Windows.Forms.Button()
        Me.btnAscii124 = New System.Windows.Forms.Button()
        Me.btnAscii123 = New System.Windows.Forms.Button()
        Me.btnAscii122 = New System.Windows.Forms.Button()
        Me.btnAscii121 = New System.Windows.Forms.Button()
        Me.btnAscii120 = New System.Windows.Forms.Button()
        Me.btnAscii119 = New System.Windows.Forms.Button()
        Me.btnAscii118 = New System.Windows.Forms.Button()
        Me.btnAscii117 = New System.Windows.Forms.Button()
        Me.btnAscii116 = New System.Windows.Forms.Button()
        Me.btnAscii115 = New System.Windows.Forms.Button()
        Me.btnAscii114 = New System.Windows.Forms.Button()
        Me.btnAscii113 = New System.Windows.Forms.Button()
        Me.btnAscii112 = New System.Windows.Forms.Button()
        Me.btnAscii111 = New System.Windows.Forms.Button()
        Me.btnAscii110 = New System.Windows.Forms.Button()
        Me.btnAscii109 = New System.Windows.Forms.Button()
        Me.btnAscii108 = New System.Windows.Forms.Button()
        Me.btnAscii107 = New System.Windows.Forms.Button()
        Me.btnAscii106 = New System.Windows.Forms.Button()
        Me.btnAscii105 = New System.Windows.Forms.Button()
        Me.btnAscii104 = New System.Windows.Forms.Button()
        Me.btnAscii103 = New System.Windows.Forms.Button()
        Me.btnAscii102 = New System.Windows.Forms.Button()
        Me.btnAscii101 = New System.Windows.Forms.Button()
        Me.btnAscii100 = New System.Windows.Forms.Button()
        Me.btnAscii99 = New System.Windows.Forms.Button()
        Me.btnAscii98 = New System.Windows.Forms.Button()
        Me.btnAscii97 = New System.Windows.Forms.Button()
        Me.btnAscii96 = New System.Windows.Forms.Button()
        Me.btnAscii95 = New System.Windows.Forms.Button()
        Me.btnAscii94 = New System.Windows.Forms.Button()
        Me.btnAscii93 = New System.Windows.Forms.Button()
        Me.btnAscii92 = New System.Windows.Forms.Button()
        Me.btnAscii91 = New System.Windows.Forms.Button()
        Me.btnAscii90 = New System.Windows.Forms.Button()
        Me.btnAscii89 = New System.Windows.Forms.Button()
        Me.btnAscii88 = New System.Windows.Forms.Button()
        Me.btnAscii87 = New System.Windows.Forms.Button()
        Me.btnAscii86 = New System.Windows.Forms.Button()
        Me.btnAscii85 = New System.Windows.Forms.Button()
        Me.btnAscii84 = New System.Windows.Forms.Button()
        Me.btnAscii83 = New System.Windows.Forms.Button()
        Me.btnAscii82 = New System.Windows.Forms.Button()
        Me.btnAscii81 = New System.Windows.Forms.Button()
        Me.btnAscii80 = New System.Windows.Forms.Button()
        Me.btnAscii79 = New System.Windows.Forms.Button()
        Me.btnAscii78 = New System.Windows.Forms.Button()
        Me.btnAscii77 = New System.Windows.Forms.Button()
        Me.btnAscii76 = New System.Windows.Forms.Button()
        Me.btnAscii75 = New System.Windows.Forms.Button()
        Me.btnAscii74 = New System.Windows.Forms.Button()
        Me.btnAscii73 = New System.Windows.Forms.Button()
        Me.btnAscii72 = New System.Windows.Forms.Button()
        Me.btnAscii71 = New System.Windows.Forms.Button()
        Me.btnAscii70 = New System.Windows.Forms.Button()
        Me.btnAscii69 = New System.Windows.Forms.Button()
        Me.btnAscii68 = New System.Windows.Forms.Button()
        Me.btnAscii67 = New System.Windows.Forms.Button()
        Me.btnAscii66 = New System.Windows.Forms.Button()
        Me.btnAscii65 = New System.Windows.Forms.Button()
        Me.btnAscii64 = New System.Windows.Forms.Button()
        Me.btnAscii63 = New System.Windows.Forms.Button()
        Me.btnAscii62 = New System.Windows.Forms.Button()
        Me.btnAscii61 = New System.Windows.Forms.Button()
        Me.btnAscii60 = New System.Windows.Forms.Button()
        Me.btnAscii59 = New System.Windows.Forms.Button()
        Me.btnAscii58 = New System.Windows.Forms.Button()
        Me.btnAscii57 = New System.Windows.Forms.Button()
        Me.btnAscii56 = New System.Windows.Forms.Button()
        Me.btnAscii55 = New System.Windows.Forms.Button()
        Me.btnAscii54 = New System.Windows.Forms.Button()
        Me.btnAscii53 = New System.Windows.Forms.Button()
        Me.btnAscii52 = New System.Windows.Forms.Button()
        Me.btnAscii51 = New System.Windows.Forms.Button()
        Me.btnAscii50 = New System.Windows.Forms.Button()
        Me.btnAscii49 = New System.Windows.Forms.Button()
        Me.btnAscii48 = New System.Windows.Forms.Button()
        Me.btnAscii47 = New System.Windows.Forms.Button()
        Me.btnAscii46 = New System.Windows.Forms.Button()
        Me.btnAscii45 = New System.Windows.Forms.Button()
        Me.btnAscii44 = New System.Windows.Forms.Button()
        Me.btnAscii43 = New System.Windows.Forms.Button()
        Me.btnAscii42 = New System.Windows.Forms.Button()
        Me.btnAscii41 = New System.Windows.Forms.Button()
        Me.btnAscii40 = New System.Windows.Forms.Button()
        Me.btnAscii39 = New System.Windows.Forms.Button()
        Me.btnAscii38 = New System.Windows.Forms.Button()
        Me.btnAscii37 = New System.Windows.Forms.Button()
        Me.btnAscii36 = New System.Windows.Forms.Button()
        Me.btnAscii35 = New System.Windows.Forms.Button()
        Me.btnAscii34 = New System.Windows.Forms.Button()
        Me.btnAscii33 = New System.Windows.Forms.Button()
        Me.btnAscii32 = New System.Windows.Forms.Button()
        Me.btnAscii31 = New System.Windows.Forms.Button()
        Me.btnAscii30 = New System.Windows.Forms.Button()
        Me.btnAscii29 = New System.Windows.Forms.Button()
        Me.btnAscii28 = New System.Windows.Forms.Button()
        Me.btnAscii27 = New System.Windows.Forms.Button()
        Me.btnAscii26 = New System.Windows.Forms.Button()
        Me.btnAscii25 = New System.Windows.Forms.Button()
        Me.btnAscii24 = New System.Windows.Forms.Button()
        Me.btnAscii23 = New System.Windows.Forms.Button()
        Me.btnAscii22 = New System.Windows.Forms.Button()
        Me.btnAscii21 = New System.Windows.Forms.Button()
        Me.btnAscii20 = New System.Windows.Forms.Button()
        Me.btnAscii19 = New System.Windows.Forms.Button()
        Me.btnAscii18 = New System.Windows.Forms.Button()
        Me.btnAscii17 = New System.Windows.Forms.Button()
        Me.btnAscii16 = New System.Windows.Forms.Button()
        Me.btnAscii15 = New System.Windows.Forms.Button()
        Me.btnAscii14 = New System.Windows.Forms.Button()
        Me.btnAscii13 = New System.Windows.Forms.Button()
        Me.btnAscii12 = New System.Windows.Forms.Button()
        Me.btnAscii11 = New System.Windows.Forms.Button()
        Me.btnAscii10 = New System.Windows.Forms.Button()
        Me.btnAscii9 = New System.Windows.Forms.Button()
        Me.btnAscii8 = New System.Windows.Forms.Button()
        Me.btnAscii7 = New System.Windows.Forms.Button()
        Me.btnAscii6 = New System.Windows.Forms.Button()
        Me.btnAscii5 = New System.Windows.Forms.Button()
        Me.btnAscii4 = New System.Windows.Forms.Button()
        Me.btnAscii3 = New System.Windows.Forms.Button()
        Me.btnAscii2 = New System.Windows.Forms.Button()
        Me.btnAscii1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.grpData.SuspendLayout()
        CType(Me.cmbSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPJ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPJLink.SuspendLayout()
        Me.grpMask.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.grpKeyboard.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlAscii.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label38
        '
        Me.Label38.AccessibleDescription = Nothing
        Me.Label38.AccessibleName = Nothing
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Font = Nothing
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label38.Name = "Label38"
        '
        'grpData
        '
        Me.grpData.AccessibleDescription = Nothing
        Me.grpData.AccessibleName = Nothing
        resources.ApplyResources(Me.grpData, "grpData")
        Me.grpData.BackgroundImage = Nothing
        Me.grpData.Controls.Add(Me.lblAscii30)
        Me.grpData.Controls.Add(Me.lblAscii29)
        Me.grpData.Controls.Add(Me.lblAscii28)
        Me.grpData.Controls.Add(Me.lblAscii27)
        Me.grpData.Controls.Add(Me.lblAscii26)
        Me.grpData.Controls.Add(Me.lblAscii25)
        Me.grpData.Controls.Add(Me.lblAscii24)
        Me.grpData.Controls.Add(Me.lblAscii23)
        Me.grpData.Controls.Add(Me.lblAscii22)
        Me.grpData.Controls.Add(Me.lblAscii21)
        Me.grpData.Controls.Add(Me.lblAscii20)
        Me.grpData.Controls.Add(Me.lblAscii19)
        Me.grpData.Controls.Add(Me.lblAscii18)
        Me.grpData.Controls.Add(Me.lblAscii17)
        Me.grpData.Controls.Add(Me.lblAscii16)
        Me.grpData.Controls.Add(Me.lblAscii15)
        Me.grpData.Controls.Add(Me.lblAscii14)
        Me.grpData.Controls.Add(Me.lblAscii13)
        Me.grpData.Controls.Add(Me.lblAscii12)
        Me.grpData.Controls.Add(Me.lblAscii11)
        Me.grpData.Controls.Add(Me.lblAscii10)
        Me.grpData.Controls.Add(Me.lblAscii9)
        Me.grpData.Controls.Add(Me.lblAscii8)
        Me.grpData.Controls.Add(Me.lblAscii7)
        Me.grpData.Controls.Add(Me.lblAscii6)
        Me.grpData.Controls.Add(Me.lblAscii5)
        Me.grpData.Controls.Add(Me.lblAscii4)
        Me.grpData.Controls.Add(Me.lblAscii3)
        Me.grpData.Controls.Add(Me.lblAscii2)
        Me.grpData.Controls.Add(Me.lblAscii1)
        Me.grpData.Controls.Add(Me.cmbSize)
        Me.grpData.Controls.Add(Me.Label40)
        Me.grpData.Controls.Add(Me.Label39)
        Me.grpData.Controls.Add(Me.lbl30)
        Me.grpData.Controls.Add(Me.txAscii30)
        Me.grpData.Controls.Add(Me.lbl29)
        Me.grpData.Controls.Add(Me.txAscii29)
        Me.grpData.Controls.Add(Me.lbl28)
        Me.grpData.Controls.Add(Me.txAscii28)
        Me.grpData.Controls.Add(Me.lbl27)
        Me.grpData.Controls.Add(Me.txAscii27)
        Me.grpData.Controls.Add(Me.lbl26)
        Me.grpData.Controls.Add(Me.txAscii26)
        Me.grpData.Controls.Add(Me.lbl25)
        Me.grpData.Controls.Add(Me.txAscii25)
        Me.grpData.Controls.Add(Me.lbl24)
        Me.grpData.Controls.Add(Me.txAscii24)
        Me.grpData.Controls.Add(Me.lbl23)
        Me.grpData.Controls.Add(Me.txAscii23)
        Me.grpData.Controls.Add(Me.lbl22)
        Me.grpData.Controls.Add(Me.txAscii22)
        Me.grpData.Controls.Add(Me.lbl21)
        Me.grpData.Controls.Add(Me.txAscii21)
        Me.grpData.Controls.Add(Me.lbl20)
        Me.grpData.Controls.Add(Me.txAscii20)
        Me.grpData.Controls.Add(Me.lbl19)
        Me.grpData.Controls.Add(Me.txAscii19)
        Me.grpData.Controls.Add(Me.lbl18)
        Me.grpData.Controls.Add(Me.txAscii18)
        Me.grpData.Controls.Add(Me.lbl17)
        Me.grpData.Controls.Add(Me.txAscii17)
        Me.grpData.Controls.Add(Me.lbl16)
        Me.grpData.Controls.Add(Me.txAscii16)
        Me.grpData.Controls.Add(Me.lbl15)
        Me.grpData.Controls.Add(Me.txAscii15)
        Me.grpData.Controls.Add(Me.lbl14)
        Me.grpData.Controls.Add(Me.txAscii14)
        Me.grpData.Controls.Add(Me.lbl13)
        Me.grpData.Controls.Add(Me.txAscii13)
        Me.grpData.Controls.Add(Me.lbl12)
        Me.grpData.Controls.Add(Me.txAscii12)
        Me.grpData.Controls.Add(Me.lbl11)
        Me.grpData.Controls.Add(Me.txAscii11)
        Me.grpData.Controls.Add(Me.lbl10)
        Me.grpData.Controls.Add(Me.txAscii10)
        Me.grpData.Controls.Add(Me.lbl9)
        Me.grpData.Controls.Add(Me.txAscii9)
        Me.grpData.Controls.Add(Me.lbl8)
        Me.grpData.Controls.Add(Me.txAscii8)
        Me.grpData.Controls.Add(Me.lbl7)
        Me.grpData.Controls.Add(Me.txAscii7)
        Me.grpData.Controls.Add(Me.lbl6)
        Me.grpData.Controls.Add(Me.txAscii6)
        Me.grpData.Controls.Add(Me.lbl5)
        Me.grpData.Controls.Add(Me.txAscii5)
        Me.grpData.Controls.Add(Me.lbl4)
        Me.grpData.Controls.Add(Me.txAscii4)
        Me.grpData.Controls.Add(Me.lbl3)
        Me.grpData.Controls.Add(Me.txAscii3)
        Me.grpData.Controls.Add(Me.lbl2)
        Me.grpData.Controls.Add(Me.txAscii2)
        Me.grpData.Controls.Add(Me.lbl1)
        Me.grpData.Controls.Add(Me.txAscii1)
        Me.grpData.Controls.Add(Me.btnClearData)
        Me.grpData.Controls.Add(Me.Label5)
        Me.grpData.Font = Nothing
        Me.grpData.Name = "grpData"
        Me.grpData.TabStop = False
        '
        'lblAscii30
        '
        Me.lblAscii30.AccessibleDescription = Nothing
        Me.lblAscii30.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii30, "lblAscii30")
        Me.lblAscii30.BackgroundImage = Nothing
        Me.lblAscii30.Name = "lblAscii30"
        Me.lblAscii30.Tag = "10"
        '
        'lblAscii29
        '
        Me.lblAscii29.AccessibleDescription = Nothing
        Me.lblAscii29.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii29, "lblAscii29")
        Me.lblAscii29.BackgroundImage = Nothing
        Me.lblAscii29.Name = "lblAscii29"
        Me.lblAscii29.Tag = "9"
        '
        'lblAscii28
        '
        Me.lblAscii28.AccessibleDescription = Nothing
        Me.lblAscii28.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii28, "lblAscii28")
        Me.lblAscii28.BackgroundImage = Nothing
        Me.lblAscii28.Name = "lblAscii28"
        Me.lblAscii28.Tag = "8"
        '
        'lblAscii27
        '
        Me.lblAscii27.AccessibleDescription = Nothing
        Me.lblAscii27.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii27, "lblAscii27")
        Me.lblAscii27.BackgroundImage = Nothing
        Me.lblAscii27.Name = "lblAscii27"
        Me.lblAscii27.Tag = "7"
        '
        'lblAscii26
        '
        Me.lblAscii26.AccessibleDescription = Nothing
        Me.lblAscii26.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii26, "lblAscii26")
        Me.lblAscii26.BackgroundImage = Nothing
        Me.lblAscii26.Name = "lblAscii26"
        Me.lblAscii26.Tag = "6"
        '
        'lblAscii25
        '
        Me.lblAscii25.AccessibleDescription = Nothing
        Me.lblAscii25.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii25, "lblAscii25")
        Me.lblAscii25.BackgroundImage = Nothing
        Me.lblAscii25.Name = "lblAscii25"
        Me.lblAscii25.Tag = "5"
        '
        'lblAscii24
        '
        Me.lblAscii24.AccessibleDescription = Nothing
        Me.lblAscii24.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii24, "lblAscii24")
        Me.lblAscii24.BackgroundImage = Nothing
        Me.lblAscii24.Name = "lblAscii24"
        Me.lblAscii24.Tag = "4"
        '
        'lblAscii23
        '
        Me.lblAscii23.AccessibleDescription = Nothing
        Me.lblAscii23.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii23, "lblAscii23")
        Me.lblAscii23.BackgroundImage = Nothing
        Me.lblAscii23.Name = "lblAscii23"
        Me.lblAscii23.Tag = "3"
        '
        'lblAscii22
        '
        Me.lblAscii22.AccessibleDescription = Nothing
        Me.lblAscii22.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii22, "lblAscii22")
        Me.lblAscii22.BackgroundImage = Nothing
        Me.lblAscii22.Name = "lblAscii22"
        Me.lblAscii22.Tag = "2"
        '
        'lblAscii21
        '
        Me.lblAscii21.AccessibleDescription = Nothing
        Me.lblAscii21.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii21, "lblAscii21")
        Me.lblAscii21.BackgroundImage = Nothing
        Me.lblAscii21.Name = "lblAscii21"
        Me.lblAscii21.Tag = "1"
        '
        'lblAscii20
        '
        Me.lblAscii20.AccessibleDescription = Nothing
        Me.lblAscii20.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii20, "lblAscii20")
        Me.lblAscii20.BackgroundImage = Nothing
        Me.lblAscii20.Name = "lblAscii20"
        Me.lblAscii20.Tag = "10"
        '
        'lblAscii19
        '
        Me.lblAscii19.AccessibleDescription = Nothing
        Me.lblAscii19.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii19, "lblAscii19")
        Me.lblAscii19.BackgroundImage = Nothing
        Me.lblAscii19.Name = "lblAscii19"
        Me.lblAscii19.Tag = "9"
        '
        'lblAscii18
        '
        Me.lblAscii18.AccessibleDescription = Nothing
        Me.lblAscii18.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii18, "lblAscii18")
        Me.lblAscii18.BackgroundImage = Nothing
        Me.lblAscii18.Name = "lblAscii18"
        Me.lblAscii18.Tag = "8"
        '
        'lblAscii17
        '
        Me.lblAscii17.AccessibleDescription = Nothing
        Me.lblAscii17.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii17, "lblAscii17")
        Me.lblAscii17.BackgroundImage = Nothing
        Me.lblAscii17.Name = "lblAscii17"
        Me.lblAscii17.Tag = "7"
        '
        'lblAscii16
        '
        Me.lblAscii16.AccessibleDescription = Nothing
        Me.lblAscii16.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii16, "lblAscii16")
        Me.lblAscii16.BackgroundImage = Nothing
        Me.lblAscii16.Name = "lblAscii16"
        Me.lblAscii16.Tag = "6"
        '
        'lblAscii15
        '
        Me.lblAscii15.AccessibleDescription = Nothing
        Me.lblAscii15.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii15, "lblAscii15")
        Me.lblAscii15.BackgroundImage = Nothing
        Me.lblAscii15.Name = "lblAscii15"
        Me.lblAscii15.Tag = "5"
        '
        'lblAscii14
        '
        Me.lblAscii14.AccessibleDescription = Nothing
        Me.lblAscii14.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii14, "lblAscii14")
        Me.lblAscii14.BackgroundImage = Nothing
        Me.lblAscii14.Name = "lblAscii14"
        Me.lblAscii14.Tag = "4"
        '
        'lblAscii13
        '
        Me.lblAscii13.AccessibleDescription = Nothing
        Me.lblAscii13.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii13, "lblAscii13")
        Me.lblAscii13.BackgroundImage = Nothing
        Me.lblAscii13.Name = "lblAscii13"
        Me.lblAscii13.Tag = "3"
        '
        'lblAscii12
        '
        Me.lblAscii12.AccessibleDescription = Nothing
        Me.lblAscii12.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii12, "lblAscii12")
        Me.lblAscii12.BackgroundImage = Nothing
        Me.lblAscii12.Name = "lblAscii12"
        Me.lblAscii12.Tag = "2"
        '
        'lblAscii11
        '
        Me.lblAscii11.AccessibleDescription = Nothing
        Me.lblAscii11.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii11, "lblAscii11")
        Me.lblAscii11.BackgroundImage = Nothing
        Me.lblAscii11.Name = "lblAscii11"
        Me.lblAscii11.Tag = "1"
        '
        'lblAscii10
        '
        Me.lblAscii10.AccessibleDescription = Nothing
        Me.lblAscii10.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii10, "lblAscii10")
        Me.lblAscii10.BackgroundImage = Nothing
        Me.lblAscii10.Name = "lblAscii10"
        Me.lblAscii10.Tag = "10"
        '
        'lblAscii9
        '
        Me.lblAscii9.AccessibleDescription = Nothing
        Me.lblAscii9.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii9, "lblAscii9")
        Me.lblAscii9.BackgroundImage = Nothing
        Me.lblAscii9.Name = "lblAscii9"
        Me.lblAscii9.Tag = "9"
        '
        'lblAscii8
        '
        Me.lblAscii8.AccessibleDescription = Nothing
        Me.lblAscii8.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii8, "lblAscii8")
        Me.lblAscii8.BackgroundImage = Nothing
        Me.lblAscii8.Name = "lblAscii8"
        Me.lblAscii8.Tag = "8"
        '
        'lblAscii7
        '
        Me.lblAscii7.AccessibleDescription = Nothing
        Me.lblAscii7.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii7, "lblAscii7")
        Me.lblAscii7.BackgroundImage = Nothing
        Me.lblAscii7.Name = "lblAscii7"
        Me.lblAscii7.Tag = "7"
        '
        'lblAscii6
        '
        Me.lblAscii6.AccessibleDescription = Nothing
        Me.lblAscii6.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii6, "lblAscii6")
        Me.lblAscii6.BackgroundImage = Nothing
        Me.lblAscii6.Name = "lblAscii6"
        Me.lblAscii6.Tag = "6"
        '
        'lblAscii5
        '
        Me.lblAscii5.AccessibleDescription = Nothing
        Me.lblAscii5.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii5, "lblAscii5")
        Me.lblAscii5.BackgroundImage = Nothing
        Me.lblAscii5.Name = "lblAscii5"
        Me.lblAscii5.Tag = "5"
        '
        'lblAscii4
        '
        Me.lblAscii4.AccessibleDescription = Nothing
        Me.lblAscii4.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii4, "lblAscii4")
        Me.lblAscii4.BackgroundImage = Nothing
        Me.lblAscii4.Name = "lblAscii4"
        Me.lblAscii4.Tag = "4"
        '
        'lblAscii3
        '
        Me.lblAscii3.AccessibleDescription = Nothing
        Me.lblAscii3.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii3, "lblAscii3")
        Me.lblAscii3.BackgroundImage = Nothing
        Me.lblAscii3.Name = "lblAscii3"
        Me.lblAscii3.Tag = "3"
        '
        'lblAscii2
        '
        Me.lblAscii2.AccessibleDescription = Nothing
        Me.lblAscii2.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii2, "lblAscii2")
        Me.lblAscii2.BackgroundImage = Nothing
        Me.lblAscii2.Name = "lblAscii2"
        Me.lblAscii2.Tag = "2"
        '
        'lblAscii1
        '
        Me.lblAscii1.AccessibleDescription = Nothing
        Me.lblAscii1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAscii1, "lblAscii1")
        Me.lblAscii1.BackgroundImage = Nothing
        Me.lblAscii1.Name = "lblAscii1"
        Me.lblAscii1.Tag = "1"
        '
        'cmbSize
        '
        Me.cmbSize.AccessibleDescription = Nothing
        Me.cmbSize.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbSize, "cmbSize")
        Me.cmbSize.Font = Nothing
        Me.cmbSize.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.cmbSize.Name = "cmbSize"
        '
        'Label40
        '
        Me.Label40.AccessibleDescription = Nothing
        Me.Label40.AccessibleName = Nothing
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Font = Nothing
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Name = "Label40"
        '
        'Label39
        '
        Me.Label39.AccessibleDescription = Nothing
        Me.Label39.AccessibleName = Nothing
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Name = "Label39"
        '
        'lbl30
        '
        Me.lbl30.AccessibleDescription = Nothing
        Me.lbl30.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl30, "lbl30")
        Me.lbl30.Font = Nothing
        Me.lbl30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl30.Name = "lbl30"
        '
        'txAscii30
        '
        Me.txAscii30.AccessibleDescription = Nothing
        Me.txAscii30.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii30, "txAscii30")
        Me.txAscii30.BackgroundImage = Nothing
        Me.txAscii30.Name = "txAscii30"
        Me.txAscii30.Tag = "30"
        '
        'lbl29
        '
        Me.lbl29.AccessibleDescription = Nothing
        Me.lbl29.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl29, "lbl29")
        Me.lbl29.Font = Nothing
        Me.lbl29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl29.Name = "lbl29"
        '
        'txAscii29
        '
        Me.txAscii29.AccessibleDescription = Nothing
        Me.txAscii29.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii29, "txAscii29")
        Me.txAscii29.BackgroundImage = Nothing
        Me.txAscii29.Name = "txAscii29"
        Me.txAscii29.Tag = "29"
        '
        'lbl28
        '
        Me.lbl28.AccessibleDescription = Nothing
        Me.lbl28.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl28, "lbl28")
        Me.lbl28.Font = Nothing
        Me.lbl28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl28.Name = "lbl28"
        '
        'txAscii28
        '
        Me.txAscii28.AccessibleDescription = Nothing
        Me.txAscii28.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii28, "txAscii28")
        Me.txAscii28.BackgroundImage = Nothing
        Me.txAscii28.Name = "txAscii28"
        Me.txAscii28.Tag = "28"
        '
        'lbl27
        '
        Me.lbl27.AccessibleDescription = Nothing
        Me.lbl27.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl27, "lbl27")
        Me.lbl27.Font = Nothing
        Me.lbl27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl27.Name = "lbl27"
        '
        'txAscii27
        '
        Me.txAscii27.AccessibleDescription = Nothing
        Me.txAscii27.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii27, "txAscii27")
        Me.txAscii27.BackgroundImage = Nothing
        Me.txAscii27.Name = "txAscii27"
        Me.txAscii27.Tag = "27"
        '
        'lbl26
        '
        Me.lbl26.AccessibleDescription = Nothing
        Me.lbl26.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl26, "lbl26")
        Me.lbl26.Font = Nothing
        Me.lbl26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl26.Name = "lbl26"
        '
        'txAscii26
        '
        Me.txAscii26.AccessibleDescription = Nothing
        Me.txAscii26.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii26, "txAscii26")
        Me.txAscii26.BackgroundImage = Nothing
        Me.txAscii26.Name = "txAscii26"
        Me.txAscii26.Tag = "26"
        '
        'lbl25
        '
        Me.lbl25.AccessibleDescription = Nothing
        Me.lbl25.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl25, "lbl25")
        Me.lbl25.Font = Nothing
        Me.lbl25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl25.Name = "lbl25"
        '
        'txAscii25
        '
        Me.txAscii25.AccessibleDescription = Nothing
        Me.txAscii25.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii25, "txAscii25")
        Me.txAscii25.BackgroundImage = Nothing
        Me.txAscii25.Name = "txAscii25"
        Me.txAscii25.Tag = "25"
        '
        'lbl24
        '
        Me.lbl24.AccessibleDescription = Nothing
        Me.lbl24.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl24, "lbl24")
        Me.lbl24.Font = Nothing
        Me.lbl24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl24.Name = "lbl24"
        '
        'txAscii24
        '
        Me.txAscii24.AccessibleDescription = Nothing
        Me.txAscii24.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii24, "txAscii24")
        Me.txAscii24.BackgroundImage = Nothing
        Me.txAscii24.Name = "txAscii24"
        Me.txAscii24.Tag = "24"
        '
        'lbl23
        '
        Me.lbl23.AccessibleDescription = Nothing
        Me.lbl23.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl23, "lbl23")
        Me.lbl23.Font = Nothing
        Me.lbl23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl23.Name = "lbl23"
        '
        'txAscii23
        '
        Me.txAscii23.AccessibleDescription = Nothing
        Me.txAscii23.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii23, "txAscii23")
        Me.txAscii23.BackgroundImage = Nothing
        Me.txAscii23.Name = "txAscii23"
        Me.txAscii23.Tag = "23"
        '
        'lbl22
        '
        Me.lbl22.AccessibleDescription = Nothing
        Me.lbl22.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl22, "lbl22")
        Me.lbl22.Font = Nothing
        Me.lbl22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl22.Name = "lbl22"
        '
        'txAscii22
        '
        Me.txAscii22.AccessibleDescription = Nothing
        Me.txAscii22.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii22, "txAscii22")
        Me.txAscii22.BackgroundImage = Nothing
        Me.txAscii22.Name = "txAscii22"
        Me.txAscii22.Tag = "22"
        '
        'lbl21
        '
        Me.lbl21.AccessibleDescription = Nothing
        Me.lbl21.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl21, "lbl21")
        Me.lbl21.Font = Nothing
        Me.lbl21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl21.Name = "lbl21"
        '
        'txAscii21
        '
        Me.txAscii21.AccessibleDescription = Nothing
        Me.txAscii21.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii21, "txAscii21")
        Me.txAscii21.BackgroundImage = Nothing
        Me.txAscii21.Name = "txAscii21"
        Me.txAscii21.Tag = "21"
        '
        'lbl20
        '
        Me.lbl20.AccessibleDescription = Nothing
        Me.lbl20.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl20, "lbl20")
        Me.lbl20.Font = Nothing
        Me.lbl20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl20.Name = "lbl20"
        '
        'txAscii20
        '
        Me.txAscii20.AccessibleDescription = Nothing
        Me.txAscii20.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii20, "txAscii20")
        Me.txAscii20.BackgroundImage = Nothing
        Me.txAscii20.Name = "txAscii20"
        Me.txAscii20.Tag = "20"
        '
        'lbl19
        '
        Me.lbl19.AccessibleDescription = Nothing
        Me.lbl19.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl19, "lbl19")
        Me.lbl19.Font = Nothing
        Me.lbl19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl19.Name = "lbl19"
        '
        'txAscii19
        '
        Me.txAscii19.AccessibleDescription = Nothing
        Me.txAscii19.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii19, "txAscii19")
        Me.txAscii19.BackgroundImage = Nothing
        Me.txAscii19.Name = "txAscii19"
        Me.txAscii19.Tag = "19"
        '
        'lbl18
        '
        Me.lbl18.AccessibleDescription = Nothing
        Me.lbl18.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl18, "lbl18")
        Me.lbl18.Font = Nothing
        Me.lbl18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl18.Name = "lbl18"
        '
        'txAscii18
        '
        Me.txAscii18.AccessibleDescription = Nothing
        Me.txAscii18.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii18, "txAscii18")
        Me.txAscii18.BackgroundImage = Nothing
        Me.txAscii18.Name = "txAscii18"
        Me.txAscii18.Tag = "18"
        '
        'lbl17
        '
        Me.lbl17.AccessibleDescription = Nothing
        Me.lbl17.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl17, "lbl17")
        Me.lbl17.Font = Nothing
        Me.lbl17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl17.Name = "lbl17"
        '
        'txAscii17
        '
        Me.txAscii17.AccessibleDescription = Nothing
        Me.txAscii17.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii17, "txAscii17")
        Me.txAscii17.BackgroundImage = Nothing
        Me.txAscii17.Name = "txAscii17"
        Me.txAscii17.Tag = "17"
        '
        'lbl16
        '
        Me.lbl16.AccessibleDescription = Nothing
        Me.lbl16.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl16, "lbl16")
        Me.lbl16.Font = Nothing
        Me.lbl16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl16.Name = "lbl16"
        '
        'txAscii16
        '
        Me.txAscii16.AccessibleDescription = Nothing
        Me.txAscii16.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii16, "txAscii16")
        Me.txAscii16.BackgroundImage = Nothing
        Me.txAscii16.Name = "txAscii16"
        Me.txAscii16.Tag = "16"
        '
        'lbl15
        '
        Me.lbl15.AccessibleDescription = Nothing
        Me.lbl15.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl15, "lbl15")
        Me.lbl15.Font = Nothing
        Me.lbl15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl15.Name = "lbl15"
        '
        'txAscii15
        '
        Me.txAscii15.AccessibleDescription = Nothing
        Me.txAscii15.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii15, "txAscii15")
        Me.txAscii15.BackgroundImage = Nothing
        Me.txAscii15.Name = "txAscii15"
        Me.txAscii15.Tag = "15"
        '
        'lbl14
        '
        Me.lbl14.AccessibleDescription = Nothing
        Me.lbl14.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl14, "lbl14")
        Me.lbl14.Font = Nothing
        Me.lbl14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl14.Name = "lbl14"
        '
        'txAscii14
        '
        Me.txAscii14.AccessibleDescription = Nothing
        Me.txAscii14.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii14, "txAscii14")
        Me.txAscii14.BackgroundImage = Nothing
        Me.txAscii14.Name = "txAscii14"
        Me.txAscii14.Tag = "14"
        '
        'lbl13
        '
        Me.lbl13.AccessibleDescription = Nothing
        Me.lbl13.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl13, "lbl13")
        Me.lbl13.Font = Nothing
        Me.lbl13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl13.Name = "lbl13"
        '
        'txAscii13
        '
        Me.txAscii13.AccessibleDescription = Nothing
        Me.txAscii13.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii13, "txAscii13")
        Me.txAscii13.BackgroundImage = Nothing
        Me.txAscii13.Name = "txAscii13"
        Me.txAscii13.Tag = "13"
        '
        'lbl12
        '
        Me.lbl12.AccessibleDescription = Nothing
        Me.lbl12.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl12, "lbl12")
        Me.lbl12.Font = Nothing
        Me.lbl12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl12.Name = "lbl12"
        '
        'txAscii12
        '
        Me.txAscii12.AccessibleDescription = Nothing
        Me.txAscii12.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii12, "txAscii12")
        Me.txAscii12.BackgroundImage = Nothing
        Me.txAscii12.Name = "txAscii12"
        Me.txAscii12.Tag = "12"
        '
        'lbl11
        '
        Me.lbl11.AccessibleDescription = Nothing
        Me.lbl11.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl11, "lbl11")
        Me.lbl11.Font = Nothing
        Me.lbl11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl11.Name = "lbl11"
        '
        'txAscii11
        '
        Me.txAscii11.AccessibleDescription = Nothing
        Me.txAscii11.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii11, "txAscii11")
        Me.txAscii11.BackgroundImage = Nothing
        Me.txAscii11.Name = "txAscii11"
        Me.txAscii11.Tag = "11"
        '
        'lbl10
        '
        Me.lbl10.AccessibleDescription = Nothing
        Me.lbl10.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl10, "lbl10")
        Me.lbl10.Font = Nothing
        Me.lbl10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl10.Name = "lbl10"
        '
        'txAscii10
        '
        Me.txAscii10.AccessibleDescription = Nothing
        Me.txAscii10.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii10, "txAscii10")
        Me.txAscii10.BackgroundImage = Nothing
        Me.txAscii10.Name = "txAscii10"
        Me.txAscii10.Tag = "10"
        '
        'lbl9
        '
        Me.lbl9.AccessibleDescription = Nothing
        Me.lbl9.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl9, "lbl9")
        Me.lbl9.Font = Nothing
        Me.lbl9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl9.Name = "lbl9"
        '
        'txAscii9
        '
        Me.txAscii9.AccessibleDescription = Nothing
        Me.txAscii9.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii9, "txAscii9")
        Me.txAscii9.BackgroundImage = Nothing
        Me.txAscii9.Name = "txAscii9"
        Me.txAscii9.Tag = "9"
        '
        'lbl8
        '
        Me.lbl8.AccessibleDescription = Nothing
        Me.lbl8.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl8, "lbl8")
        Me.lbl8.Font = Nothing
        Me.lbl8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl8.Name = "lbl8"
        '
        'txAscii8
        '
        Me.txAscii8.AccessibleDescription = Nothing
        Me.txAscii8.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii8, "txAscii8")
        Me.txAscii8.BackgroundImage = Nothing
        Me.txAscii8.Name = "txAscii8"
        Me.txAscii8.Tag = "8"
        '
        'lbl7
        '
        Me.lbl7.AccessibleDescription = Nothing
        Me.lbl7.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl7, "lbl7")
        Me.lbl7.Font = Nothing
        Me.lbl7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl7.Name = "lbl7"
        '
        'txAscii7
        '
        Me.txAscii7.AccessibleDescription = Nothing
        Me.txAscii7.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii7, "txAscii7")
        Me.txAscii7.BackgroundImage = Nothing
        Me.txAscii7.Name = "txAscii7"
        Me.txAscii7.Tag = "7"
        '
        'lbl6
        '
        Me.lbl6.AccessibleDescription = Nothing
        Me.lbl6.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl6, "lbl6")
        Me.lbl6.Font = Nothing
        Me.lbl6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl6.Name = "lbl6"
        '
        'txAscii6
        '
        Me.txAscii6.AccessibleDescription = Nothing
        Me.txAscii6.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii6, "txAscii6")
        Me.txAscii6.BackgroundImage = Nothing
        Me.txAscii6.Name = "txAscii6"
        Me.txAscii6.Tag = "6"
        '
        'lbl5
        '
        Me.lbl5.AccessibleDescription = Nothing
        Me.lbl5.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl5, "lbl5")
        Me.lbl5.Font = Nothing
        Me.lbl5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl5.Name = "lbl5"
        '
        'txAscii5
        '
        Me.txAscii5.AccessibleDescription = Nothing
        Me.txAscii5.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii5, "txAscii5")
        Me.txAscii5.BackgroundImage = Nothing
        Me.txAscii5.Name = "txAscii5"
        Me.txAscii5.Tag = "5"
        '
        'lbl4
        '
        Me.lbl4.AccessibleDescription = Nothing
        Me.lbl4.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl4, "lbl4")
        Me.lbl4.Font = Nothing
        Me.lbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl4.Name = "lbl4"
        '
        'txAscii4
        '
        Me.txAscii4.AccessibleDescription = Nothing
        Me.txAscii4.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii4, "txAscii4")
        Me.txAscii4.BackgroundImage = Nothing
        Me.txAscii4.Name = "txAscii4"
        Me.txAscii4.Tag = "4"
        '
        'lbl3
        '
        Me.lbl3.AccessibleDescription = Nothing
        Me.lbl3.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl3, "lbl3")
        Me.lbl3.Font = Nothing
        Me.lbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl3.Name = "lbl3"
        '
        'txAscii3
        '
        Me.txAscii3.AccessibleDescription = Nothing
        Me.txAscii3.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii3, "txAscii3")
        Me.txAscii3.BackgroundImage = Nothing
        Me.txAscii3.Name = "txAscii3"
        Me.txAscii3.Tag = "3"
        '
        'lbl2
        '
        Me.lbl2.AccessibleDescription = Nothing
        Me.lbl2.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl2, "lbl2")
        Me.lbl2.Font = Nothing
        Me.lbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2.Name = "lbl2"
        '
        'txAscii2
        '
        Me.txAscii2.AccessibleDescription = Nothing
        Me.txAscii2.AccessibleName = Nothing
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
    End Sub
End Class
End Namespace
