Namespace TELVATO
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCmdRecv))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label38 = New System.Windows.Forms.Label
        Me.grpData = New System.Windows.Forms.GroupBox
        Me.lblAscii30 = New System.Windows.Forms.TextBox
        Me.lblAscii29 = New System.Windows.Forms.TextBox
        Me.lblAscii28 = New System.Windows.Forms.TextBox
        Me.lblAscii27 = New System.Windows.Forms.TextBox
        Me.lblAscii26 = New System.Windows.Forms.TextBox
        Me.lblAscii25 = New System.Windows.Forms.TextBox
        Me.lblAscii24 = New System.Windows.Forms.TextBox
        Me.lblAscii23 = New System.Windows.Forms.TextBox
        Me.lblAscii22 = New System.Windows.Forms.TextBox
        Me.lblAscii21 = New System.Windows.Forms.TextBox
        Me.lblAscii20 = New System.Windows.Forms.TextBox
        Me.lblAscii19 = New System.Windows.Forms.TextBox
        Me.lblAscii18 = New System.Windows.Forms.TextBox
        Me.lblAscii17 = New System.Windows.Forms.TextBox
        Me.lblAscii16 = New System.Windows.Forms.TextBox
        Me.lblAscii15 = New System.Windows.Forms.TextBox
        Me.lblAscii14 = New System.Windows.Forms.TextBox
        Me.lblAscii13 = New System.Windows.Forms.TextBox
        Me.lblAscii12 = New System.Windows.Forms.TextBox
        Me.lblAscii11 = New System.Windows.Forms.TextBox
        Me.lblAscii10 = New System.Windows.Forms.TextBox
        Me.lblAscii9 = New System.Windows.Forms.TextBox
        Me.lblAscii8 = New System.Windows.Forms.TextBox
        Me.lblAscii7 = New System.Windows.Forms.TextBox
        Me.lblAscii6 = New System.Windows.Forms.TextBox
        Me.lblAscii5 = New System.Windows.Forms.TextBox
        Me.lblAscii4 = New System.Windows.Forms.TextBox
        Me.lblAscii3 = New System.Windows.Forms.TextBox
        Me.lblAscii2 = New System.Windows.Forms.TextBox
        Me.lblAscii1 = New System.Windows.Forms.TextBox
        Me.cmbSize = New System.Windows.Forms.NumericUpDown
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lbl30 = New System.Windows.Forms.Label
        Me.txAscii30 = New System.Windows.Forms.TextBox
        Me.lbl29 = New System.Windows.Forms.Label
        Me.txAscii29 = New System.Windows.Forms.TextBox
        Me.lbl28 = New System.Windows.Forms.Label
        Me.txAscii28 = New System.Windows.Forms.TextBox
        Me.lbl27 = New System.Windows.Forms.Label
        Me.txAscii27 = New System.Windows.Forms.TextBox
        Me.lbl26 = New System.Windows.Forms.Label
        Me.txAscii26 = New System.Windows.Forms.TextBox
        Me.lbl25 = New System.Windows.Forms.Label
        Me.txAscii25 = New System.Windows.Forms.TextBox
        Me.lbl24 = New System.Windows.Forms.Label
        Me.txAscii24 = New System.Windows.Forms.TextBox
        Me.lbl23 = New System.Windows.Forms.Label
        Me.txAscii23 = New System.Windows.Forms.TextBox
        Me.lbl22 = New System.Windows.Forms.Label
        Me.txAscii22 = New System.Windows.Forms.TextBox
        Me.lbl21 = New System.Windows.Forms.Label
        Me.txAscii21 = New System.Windows.Forms.TextBox
        Me.lbl20 = New System.Windows.Forms.Label
        Me.txAscii20 = New System.Windows.Forms.TextBox
        Me.lbl19 = New System.Windows.Forms.Label
        Me.txAscii19 = New System.Windows.Forms.TextBox
        Me.lbl18 = New System.Windows.Forms.Label
        Me.txAscii18 = New System.Windows.Forms.TextBox
        Me.lbl17 = New System.Windows.Forms.Label
        Me.txAscii17 = New System.Windows.Forms.TextBox
        Me.lbl16 = New System.Windows.Forms.Label
        Me.txAscii16 = New System.Windows.Forms.TextBox
        Me.lbl15 = New System.Windows.Forms.Label
        Me.txAscii15 = New System.Windows.Forms.TextBox
        Me.lbl14 = New System.Windows.Forms.Label
        Me.txAscii14 = New System.Windows.Forms.TextBox
        Me.lbl13 = New System.Windows.Forms.Label
        Me.txAscii13 = New System.Windows.Forms.TextBox
        Me.lbl12 = New System.Windows.Forms.Label
        Me.txAscii12 = New System.Windows.Forms.TextBox
        Me.lbl11 = New System.Windows.Forms.Label
        Me.txAscii11 = New System.Windows.Forms.TextBox
        Me.lbl10 = New System.Windows.Forms.Label
        Me.txAscii10 = New System.Windows.Forms.TextBox
        Me.lbl9 = New System.Windows.Forms.Label
        Me.txAscii9 = New System.Windows.Forms.TextBox
        Me.lbl8 = New System.Windows.Forms.Label
        Me.txAscii8 = New System.Windows.Forms.TextBox
        Me.lbl7 = New System.Windows.Forms.Label
        Me.txAscii7 = New System.Windows.Forms.TextBox
        Me.lbl6 = New System.Windows.Forms.Label
        Me.txAscii6 = New System.Windows.Forms.TextBox
        Me.lbl5 = New System.Windows.Forms.Label
        Me.txAscii5 = New System.Windows.Forms.TextBox
        Me.lbl4 = New System.Windows.Forms.Label
        Me.txAscii4 = New System.Windows.Forms.TextBox
        Me.lbl3 = New System.Windows.Forms.Label
        Me.txAscii3 = New System.Windows.Forms.TextBox
        Me.lbl2 = New System.Windows.Forms.Label
        Me.txAscii2 = New System.Windows.Forms.TextBox
        Me.lbl1 = New System.Windows.Forms.Label
        Me.txAscii1 = New System.Windows.Forms.TextBox
        Me.btnClearData = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.txMask30 = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.txMask29 = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.txMask28 = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.txMask27 = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.txMask26 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.txMask25 = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.txMask24 = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.txMask23 = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.txMask22 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.txMask21 = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.txMask20 = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.txMask19 = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.txMask18 = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.txMask17 = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.txMask16 = New System.Windows.Forms.TextBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.txMask15 = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.txMask14 = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.txMask13 = New System.Windows.Forms.TextBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.txMask12 = New System.Windows.Forms.TextBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.txMask11 = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.txMask10 = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.txMask9 = New System.Windows.Forms.TextBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.txMask8 = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.txMask7 = New System.Windows.Forms.TextBox
        Me.Label130 = New System.Windows.Forms.Label
        Me.txMask6 = New System.Windows.Forms.TextBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.txMask5 = New System.Windows.Forms.TextBox
        Me.Label132 = New System.Windows.Forms.Label
        Me.txMask4 = New System.Windows.Forms.TextBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.txMask3 = New System.Windows.Forms.TextBox
        Me.Label134 = New System.Windows.Forms.Label
        Me.txMask2 = New System.Windows.Forms.TextBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.txMask1 = New System.Windows.Forms.TextBox
        Me.btnClearMask = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txMemo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbJudeg = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.grdPJ = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnInsert = New System.Windows.Forms.Button
        Me.pnlPJLink = New System.Windows.Forms.Panel
        Me.cmbPJLink = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.grpMask = New System.Windows.Forms.GroupBox
        Me.lblMask30 = New System.Windows.Forms.TextBox
        Me.lblMask29 = New System.Windows.Forms.TextBox
        Me.lblMask28 = New System.Windows.Forms.TextBox
        Me.lblMask27 = New System.Windows.Forms.TextBox
        Me.lblMask26 = New System.Windows.Forms.TextBox
        Me.lblMask25 = New System.Windows.Forms.TextBox
        Me.lblMask24 = New System.Windows.Forms.TextBox
        Me.lblMask23 = New System.Windows.Forms.TextBox
        Me.lblMask22 = New System.Windows.Forms.TextBox
        Me.lblMask21 = New System.Windows.Forms.TextBox
        Me.lblMask20 = New System.Windows.Forms.TextBox
        Me.lblMask19 = New System.Windows.Forms.TextBox
        Me.lblMask18 = New System.Windows.Forms.TextBox
        Me.lblMask17 = New System.Windows.Forms.TextBox
        Me.lblMask16 = New System.Windows.Forms.TextBox
        Me.lblMask15 = New System.Windows.Forms.TextBox
        Me.lblMask14 = New System.Windows.Forms.TextBox
        Me.lblMask13 = New System.Windows.Forms.TextBox
        Me.lblMask12 = New System.Windows.Forms.TextBox
        Me.lblMask11 = New System.Windows.Forms.TextBox
        Me.lblMask10 = New System.Windows.Forms.TextBox
        Me.lblMask9 = New System.Windows.Forms.TextBox
        Me.lblMask8 = New System.Windows.Forms.TextBox
        Me.lblMask7 = New System.Windows.Forms.TextBox
        Me.lblMask6 = New System.Windows.Forms.TextBox
        Me.lblMask5 = New System.Windows.Forms.TextBox
        Me.lblMask4 = New System.Windows.Forms.TextBox
        Me.lblMask3 = New System.Windows.Forms.TextBox
        Me.lblMask2 = New System.Windows.Forms.TextBox
        Me.lblMask1 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.cmbMask = New System.Windows.Forms.ComboBox
        Me.lblRecvNo = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpKeyboard = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnKey63 = New System.Windows.Forms.Button
        Me.btnKey70 = New System.Windows.Forms.Button
        Me.btnKey76 = New System.Windows.Forms.Button
        Me.btnKey84 = New System.Windows.Forms.Button
        Me.btnKey91 = New System.Windows.Forms.Button
        Me.btnKey64 = New System.Windows.Forms.Button
        Me.btnKey77 = New System.Windows.Forms.Button
        Me.btnKey78 = New System.Windows.Forms.Button
        Me.btnKey85 = New System.Windows.Forms.Button
        Me.btnKey92 = New System.Windows.Forms.Button
        Me.btnKey65 = New System.Windows.Forms.Button
        Me.btnKey72 = New System.Windows.Forms.Button
        Me.btnKey71 = New System.Windows.Forms.Button
        Me.btnKey80 = New System.Windows.Forms.Button
        Me.btnKey79 = New System.Windows.Forms.Button
        Me.btnKey87 = New System.Windows.Forms.Button
        Me.btnKey86 = New System.Windows.Forms.Button
        Me.btnKey94 = New System.Windows.Forms.Button
        Me.btnKey93 = New System.Windows.Forms.Button
        Me.btnKey67 = New System.Windows.Forms.Button
        Me.btnKey66 = New System.Windows.Forms.Button
        Me.btnKey73 = New System.Windows.Forms.Button
        Me.btnKey81 = New System.Windows.Forms.Button
        Me.btnKey88 = New System.Windows.Forms.Button
        Me.btnKey95 = New System.Windows.Forms.Button
        Me.btnKey68 = New System.Windows.Forms.Button
        Me.btnKey74 = New System.Windows.Forms.Button
        Me.btnKey82 = New System.Windows.Forms.Button
        Me.btnKey89 = New System.Windows.Forms.Button
        Me.btnKey96 = New System.Windows.Forms.Button
        Me.btnKey69 = New System.Windows.Forms.Button
        Me.btnKey75 = New System.Windows.Forms.Button
        Me.btnKey83 = New System.Windows.Forms.Button
        Me.btnKey90 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnKey97 = New System.Windows.Forms.Button
        Me.btnKey128 = New System.Windows.Forms.Button
        Me.btnKey98 = New System.Windows.Forms.Button
        Me.btnKey127 = New System.Windows.Forms.Button
        Me.btnKey99 = New System.Windows.Forms.Button
        Me.btnKey126 = New System.Windows.Forms.Button
        Me.btnKey100 = New System.Windows.Forms.Button
        Me.btnKey125 = New System.Windows.Forms.Button
        Me.btnKey101 = New System.Windows.Forms.Button
        Me.btnKey124 = New System.Windows.Forms.Button
        Me.btnKey102 = New System.Windows.Forms.Button
        Me.btnKey123 = New System.Windows.Forms.Button
        Me.btnKey103 = New System.Windows.Forms.Button
        Me.btnKey122 = New System.Windows.Forms.Button
        Me.btnKey104 = New System.Windows.Forms.Button
        Me.btnKey121 = New System.Windows.Forms.Button
        Me.btnKey105 = New System.Windows.Forms.Button
        Me.btnKey120 = New System.Windows.Forms.Button
        Me.btnKey106 = New System.Windows.Forms.Button
        Me.btnKey119 = New System.Windows.Forms.Button
        Me.btnKey107 = New System.Windows.Forms.Button
        Me.btnKey118 = New System.Windows.Forms.Button
        Me.btnKey108 = New System.Windows.Forms.Button
        Me.btnKey117 = New System.Windows.Forms.Button
        Me.btnKey109 = New System.Windows.Forms.Button
        Me.btnKey116 = New System.Windows.Forms.Button
        Me.btnKey110 = New System.Windows.Forms.Button
        Me.btnKey115 = New System.Windows.Forms.Button
        Me.btnKey111 = New System.Windows.Forms.Button
        Me.btnKey114 = New System.Windows.Forms.Button
        Me.btnKey112 = New System.Windows.Forms.Button
        Me.btnKey113 = New System.Windows.Forms.Button
        Me.btnKey62 = New System.Windows.Forms.Button
        Me.btnKey60 = New System.Windows.Forms.Button
        Me.btnKey59 = New System.Windows.Forms.Button
        Me.btnKey58 = New System.Windows.Forms.Button
        Me.btnKey61 = New System.Windows.Forms.Button
        Me.btnKey57 = New System.Windows.Forms.Button
        Me.btnKey56 = New System.Windows.Forms.Button
        Me.btnKey55 = New System.Windows.Forms.Button
        Me.btnKey54 = New System.Windows.Forms.Button
        Me.btnKey53 = New System.Windows.Forms.Button
        Me.btnKey36 = New System.Windows.Forms.Button
        Me.btnKey1 = New System.Windows.Forms.Button
        Me.btnKey23 = New System.Windows.Forms.Button
        Me.btnKey34 = New System.Windows.Forms.Button
        Me.btnKey21 = New System.Windows.Forms.Button
        Me.btnKey12 = New System.Windows.Forms.Button
        Me.btnKey33 = New System.Windows.Forms.Button
        Me.btnKey20 = New System.Windows.Forms.Button
        Me.btnKey6 = New System.Windows.Forms.Button
        Me.btnKey46 = New System.Windows.Forms.Button
        Me.btnKey7 = New System.Windows.Forms.Button
        Me.btnKey9 = New System.Windows.Forms.Button
        Me.btnKey47 = New System.Windows.Forms.Button
        Me.btnKey8 = New System.Windows.Forms.Button
        Me.btnKey25 = New System.Windows.Forms.Button
        Me.btnKey49 = New System.Windows.Forms.Button
        Me.btnKey10 = New System.Windows.Forms.Button
        Me.btnKey26 = New System.Windows.Forms.Button
        Me.btnKey38 = New System.Windows.Forms.Button
        Me.btnKey27 = New System.Windows.Forms.Button
        Me.btnKey19 = New System.Windows.Forms.Button
        Me.btnKey32 = New System.Windows.Forms.Button
        Me.btnKey28 = New System.Windows.Forms.Button
        Me.btnKey18 = New System.Windows.Forms.Button
        Me.btnKey35 = New System.Windows.Forms.Button
        Me.btnKey29 = New System.Windows.Forms.Button
        Me.btnKey17 = New System.Windows.Forms.Button
        Me.btnKey51 = New System.Windows.Forms.Button
        Me.btnKey30 = New System.Windows.Forms.Button
        Me.btnKey16 = New System.Windows.Forms.Button
        Me.btnKey52 = New System.Windows.Forms.Button
        Me.btnKey31 = New System.Windows.Forms.Button
        Me.btnKey15 = New System.Windows.Forms.Button
        Me.btnKey45 = New System.Windows.Forms.Button
        Me.btnKey37 = New System.Windows.Forms.Button
        Me.btnKey2 = New System.Windows.Forms.Button
        Me.btnKey14 = New System.Windows.Forms.Button
        Me.btnKey44 = New System.Windows.Forms.Button
        Me.btnKey50 = New System.Windows.Forms.Button
        Me.btnKey3 = New System.Windows.Forms.Button
        Me.btnKey13 = New System.Windows.Forms.Button
        Me.btnKey43 = New System.Windows.Forms.Button
        Me.btnKey48 = New System.Windows.Forms.Button
        Me.btnKey4 = New System.Windows.Forms.Button
        Me.btnKey22 = New System.Windows.Forms.Button
        Me.btnKey42 = New System.Windows.Forms.Button
        Me.btnKey39 = New System.Windows.Forms.Button
        Me.btnKey5 = New System.Windows.Forms.Button
        Me.btnKey24 = New System.Windows.Forms.Button
        Me.btnKey41 = New System.Windows.Forms.Button
        Me.btnKey40 = New System.Windows.Forms.Button
        Me.btnKey11 = New System.Windows.Forms.Button
        Me.pnlAscii = New System.Windows.Forms.GroupBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.btnAscii128 = New System.Windows.Forms.Button
        Me.btnAscii127 = New System.Windows.Forms.Button
        Me.btnAscii126 = New System.Windows.Forms.Button
        Me.btnAscii125 = New System.Windows.Forms.Button
        Me.btnAscii124 = New System.Windows.Forms.Button
        Me.btnAscii123 = New System.Windows.Forms.Button
        Me.btnAscii122 = New System.Windows.Forms.Button
        Me.btnAscii121 = New System.Windows.Forms.Button
        Me.btnAscii120 = New System.Windows.Forms.Button
        Me.btnAscii119 = New System.Windows.Forms.Button
        Me.btnAscii118 = New System.Windows.Forms.Button
        Me.btnAscii117 = New System.Windows.Forms.Button
        Me.btnAscii116 = New System.Windows.Forms.Button
        Me.btnAscii115 = New System.Windows.Forms.Button
        Me.btnAscii114 = New System.Windows.Forms.Button
        Me.btnAscii113 = New System.Windows.Forms.Button
        Me.btnAscii112 = New System.Windows.Forms.Button
        Me.btnAscii111 = New System.Windows.Forms.Button
        Me.btnAscii110 = New System.Windows.Forms.Button
        Me.btnAscii109 = New System.Windows.Forms.Button
        Me.btnAscii108 = New System.Windows.Forms.Button
        Me.btnAscii107 = New System.Windows.Forms.Button
        Me.btnAscii106 = New System.Windows.Forms.Button
        Me.btnAscii105 = New System.Windows.Forms.Button
        Me.btnAscii104 = New System.Windows.Forms.Button
        Me.btnAscii103 = New System.Windows.Forms.Button
        Me.btnAscii102 = New System.Windows.Forms.Button
        Me.btnAscii101 = New System.Windows.Forms.Button
        Me.btnAscii100 = New System.Windows.Forms.Button
        Me.btnAscii99 = New System.Windows.Forms.Button
        Me.btnAscii98 = New System.Windows.Forms.Button
        Me.btnAscii97 = New System.Windows.Forms.Button
        Me.btnAscii96 = New System.Windows.Forms.Button
        Me.btnAscii95 = New System.Windows.Forms.Button
        Me.btnAscii94 = New System.Windows.Forms.Button
        Me.btnAscii93 = New System.Windows.Forms.Button
        Me.btnAscii92 = New System.Windows.Forms.Button
        Me.btnAscii91 = New System.Windows.Forms.Button
        Me.btnAscii90 = New System.Windows.Forms.Button
        Me.btnAscii89 = New System.Windows.Forms.Button
        Me.btnAscii88 = New System.Windows.Forms.Button
        Me.btnAscii87 = New System.Windows.Forms.Button
        Me.btnAscii86 = New System.Windows.Forms.Button
        Me.btnAscii85 = New System.Windows.Forms.Button
        Me.btnAscii84 = New System.Windows.Forms.Button
        Me.btnAscii83 = New System.Windows.Forms.Button
        Me.btnAscii82 = New System.Windows.Forms.Button
        Me.btnAscii81 = New System.Windows.Forms.Button
        Me.btnAscii80 = New System.Windows.Forms.Button
        Me.btnAscii79 = New System.Windows.Forms.Button
        Me.btnAscii78 = New System.Windows.Forms.Button
        Me.btnAscii77 = New System.Windows.Forms.Button
        Me.btnAscii76 = New System.Windows.Forms.Button
        Me.btnAscii75 = New System.Windows.Forms.Button
        Me.btnAscii74 = New System.Windows.Forms.Button
        Me.btnAscii73 = New System.Windows.Forms.Button
        Me.btnAscii72 = New System.Windows.Forms.Button
        Me.btnAscii71 = New System.Windows.Forms.Button
        Me.btnAscii70 = New System.Windows.Forms.Button
        Me.btnAscii69 = New System.Windows.Forms.Button
        Me.btnAscii68 = New System.Windows.Forms.Button
        Me.btnAscii67 = New System.Windows.Forms.Button
        Me.btnAscii66 = New System.Windows.Forms.Button
        Me.btnAscii65 = New System.Windows.Forms.Button
        Me.btnAscii64 = New System.Windows.Forms.Button
        Me.btnAscii63 = New System.Windows.Forms.Button
        Me.btnAscii62 = New System.Windows.Forms.Button
        Me.btnAscii61 = New System.Windows.Forms.Button
        Me.btnAscii60 = New System.Windows.Forms.Button
        Me.btnAscii59 = New System.Windows.Forms.Button
        Me.btnAscii58 = New System.Windows.Forms.Button
        Me.btnAscii57 = New System.Windows.Forms.Button
        Me.btnAscii56 = New System.Windows.Forms.Button
        Me.btnAscii55 = New System.Windows.Forms.Button
        Me.btnAscii54 = New System.Windows.Forms.Button
        Me.btnAscii53 = New System.Windows.Forms.Button
        Me.btnAscii52 = New System.Windows.Forms.Button
        Me.btnAscii51 = New System.Windows.Forms.Button
        Me.btnAscii50 = New System.Windows.Forms.Button
        Me.btnAscii49 = New System.Windows.Forms.Button
        Me.btnAscii48 = New System.Windows.Forms.Button
        Me.btnAscii47 = New System.Windows.Forms.Button
        Me.btnAscii46 = New System.Windows.Forms.Button
        Me.btnAscii45 = New System.Windows.Forms.Button
        Me.btnAscii44 = New System.Windows.Forms.Button
        Me.btnAscii43 = New System.Windows.Forms.Button
        Me.btnAscii42 = New System.Windows.Forms.Button
        Me.btnAscii41 = New System.Windows.Forms.Button
        Me.btnAscii40 = New System.Windows.Forms.Button
        Me.btnAscii39 = New System.Windows.Forms.Button
        Me.btnAscii38 = New System.Windows.Forms.Button
        Me.btnAscii37 = New System.Windows.Forms.Button
        Me.btnAscii36 = New System.Windows.Forms.Button
        Me.btnAscii35 = New System.Windows.Forms.Button
        Me.btnAscii34 = New System.Windows.Forms.Button
        Me.btnAscii33 = New System.Windows.Forms.Button
        Me.btnAscii32 = New System.Windows.Forms.Button
        Me.btnAscii31 = New System.Windows.Forms.Button
        Me.btnAscii30 = New System.Windows.Forms.Button
        Me.btnAscii29 = New System.Windows.Forms.Button
        Me.btnAscii28 = New System.Windows.Forms.Button
        Me.btnAscii27 = New System.Windows.Forms.Button
        Me.btnAscii26 = New System.Windows.Forms.Button
        Me.btnAscii25 = New System.Windows.Forms.Button
        Me.btnAscii24 = New System.Windows.Forms.Button
        Me.btnAscii23 = New System.Windows.Forms.Button
        Me.btnAscii22 = New System.Windows.Forms.Button
        Me.btnAscii21 = New System.Windows.Forms.Button
        Me.btnAscii20 = New System.Windows.Forms.Button
        Me.btnAscii19 = New System.Windows.Forms.Button
        Me.btnAscii18 = New System.Windows.Forms.Button
        Me.btnAscii17 = New System.Windows.Forms.Button
        Me.btnAscii16 = New System.Windows.Forms.Button
        Me.btnAscii15 = New System.Windows.Forms.Button
        Me.btnAscii14 = New System.Windows.Forms.Button
        Me.btnAscii13 = New System.Windows.Forms.Button
        Me.btnAscii12 = New System.Windows.Forms.Button
        Me.btnAscii11 = New System.Windows.Forms.Button
        Me.btnAscii10 = New System.Windows.Forms.Button
        Me.btnAscii9 = New System.Windows.Forms.Button
        Me.btnAscii8 = New System.Windows.Forms.Button
        Me.btnAscii7 = New System.Windows.Forms.Button
        Me.btnAscii6 = New System.Windows.Forms.Button
        Me.btnAscii5 = New System.Windows.Forms.Button
        Me.btnAscii4 = New System.Windows.Forms.Button
        Me.btnAscii3 = New System.Windows.Forms.Button
        Me.btnAscii2 = New System.Windows.Forms.Button
        Me.btnAscii1 = New System.Windows.Forms.Button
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
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label38.Name = "Label38"
        '
        'grpData
        '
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
        resources.ApplyResources(Me.grpData, "grpData")
        Me.grpData.Name = "grpData"
        Me.grpData.TabStop = False
        '
        'lblAscii30
        '
        resources.ApplyResources(Me.lblAscii30, "lblAscii30")
        Me.lblAscii30.Name = "lblAscii30"
        Me.lblAscii30.Tag = "10"
        '
        'lblAscii29
        '
        resources.ApplyResources(Me.lblAscii29, "lblAscii29")
        Me.lblAscii29.Name = "lblAscii29"
        Me.lblAscii29.Tag = "9"
        '
        'lblAscii28
        '
        resources.ApplyResources(Me.lblAscii28, "lblAscii28")
        Me.lblAscii28.Name = "lblAscii28"
        Me.lblAscii28.Tag = "8"
        '
        'lblAscii27
        '
        resources.ApplyResources(Me.lblAscii27, "lblAscii27")
        Me.lblAscii27.Name = "lblAscii27"
        Me.lblAscii27.Tag = "7"
        '
        'lblAscii26
        '
        resources.ApplyResources(Me.lblAscii26, "lblAscii26")
        Me.lblAscii26.Name = "lblAscii26"
        Me.lblAscii26.Tag = "6"
        '
        'lblAscii25
        '
        resources.ApplyResources(Me.lblAscii25, "lblAscii25")
        Me.lblAscii25.Name = "lblAscii25"
        Me.lblAscii25.Tag = "5"
        '
        'lblAscii24
        '
        resources.ApplyResources(Me.lblAscii24, "lblAscii24")
        Me.lblAscii24.Name = "lblAscii24"
        Me.lblAscii24.Tag = "4"
        '
        'lblAscii23
        '
        resources.ApplyResources(Me.lblAscii23, "lblAscii23")
        Me.lblAscii23.Name = "lblAscii23"
        Me.lblAscii23.Tag = "3"
        '
        'lblAscii22
        '
        resources.ApplyResources(Me.lblAscii22, "lblAscii22")
        Me.lblAscii22.Name = "lblAscii22"
        Me.lblAscii22.Tag = "2"
        '
        'lblAscii21
        '
        resources.ApplyResources(Me.lblAscii21, "lblAscii21")
        Me.lblAscii21.Name = "lblAscii21"
        Me.lblAscii21.Tag = "1"
        '
        'lblAscii20
        '
        resources.ApplyResources(Me.lblAscii20, "lblAscii20")
        Me.lblAscii20.Name = "lblAscii20"
        Me.lblAscii20.Tag = "10"
        '
        'lblAscii19
        '
        resources.ApplyResources(Me.lblAscii19, "lblAscii19")
        Me.lblAscii19.Name = "lblAscii19"
        Me.lblAscii19.Tag = "9"
        '
        'lblAscii18
        '
        resources.ApplyResources(Me.lblAscii18, "lblAscii18")
        Me.lblAscii18.Name = "lblAscii18"
        Me.lblAscii18.Tag = "8"
        '
        'lblAscii17
        '
        resources.ApplyResources(Me.lblAscii17, "lblAscii17")
        Me.lblAscii17.Name = "lblAscii17"
        Me.lblAscii17.Tag = "7"
        '
        'lblAscii16
        '
        resources.ApplyResources(Me.lblAscii16, "lblAscii16")
        Me.lblAscii16.Name = "lblAscii16"
        Me.lblAscii16.Tag = "6"
        '
        'lblAscii15
        '
        resources.ApplyResources(Me.lblAscii15, "lblAscii15")
        Me.lblAscii15.Name = "lblAscii15"
        Me.lblAscii15.Tag = "5"
        '
        'lblAscii14
        '
        resources.ApplyResources(Me.lblAscii14, "lblAscii14")
        Me.lblAscii14.Name = "lblAscii14"
        Me.lblAscii14.Tag = "4"
        '
        'lblAscii13
        '
        resources.ApplyResources(Me.lblAscii13, "lblAscii13")
        Me.lblAscii13.Name = "lblAscii13"
        Me.lblAscii13.Tag = "3"
        '
        'lblAscii12
        '
        resources.ApplyResources(Me.lblAscii12, "lblAscii12")
        Me.lblAscii12.Name = "lblAscii12"
        Me.lblAscii12.Tag = "2"
        '
        'lblAscii11
        '
        resources.ApplyResources(Me.lblAscii11, "lblAscii11")
        Me.lblAscii11.Name = "lblAscii11"
        Me.lblAscii11.Tag = "1"
        '
        'lblAscii10
        '
        resources.ApplyResources(Me.lblAscii10, "lblAscii10")
        Me.lblAscii10.Name = "lblAscii10"
        Me.lblAscii10.Tag = "10"
        '
        'lblAscii9
        '
        resources.ApplyResources(Me.lblAscii9, "lblAscii9")
        Me.lblAscii9.Name = "lblAscii9"
        Me.lblAscii9.Tag = "9"
        '
        'lblAscii8
        '
        resources.ApplyResources(Me.lblAscii8, "lblAscii8")
        Me.lblAscii8.Name = "lblAscii8"
        Me.lblAscii8.Tag = "8"
        '
        'lblAscii7
        '
        resources.ApplyResources(Me.lblAscii7, "lblAscii7")
        Me.lblAscii7.Name = "lblAscii7"
        Me.lblAscii7.Tag = "7"
        '
        'lblAscii6
        '
        resources.ApplyResources(Me.lblAscii6, "lblAscii6")
        Me.lblAscii6.Name = "lblAscii6"
        Me.lblAscii6.Tag = "6"
        '
        'lblAscii5
        '
        resources.ApplyResources(Me.lblAscii5, "lblAscii5")
        Me.lblAscii5.Name = "lblAscii5"
        Me.lblAscii5.Tag = "5"
        '
        'lblAscii4
        '
        resources.ApplyResources(Me.lblAscii4, "lblAscii4")
        Me.lblAscii4.Name = "lblAscii4"
        Me.lblAscii4.Tag = "4"
        '
        'lblAscii3
        '
        resources.ApplyResources(Me.lblAscii3, "lblAscii3")
        Me.lblAscii3.Name = "lblAscii3"
        Me.lblAscii3.Tag = "3"
        '
        'lblAscii2
        '
        resources.ApplyResources(Me.lblAscii2, "lblAscii2")
        Me.lblAscii2.Name = "lblAscii2"
        Me.lblAscii2.Tag = "2"
        '
        'lblAscii1
        '
        resources.ApplyResources(Me.lblAscii1, "lblAscii1")
        Me.lblAscii1.Name = "lblAscii1"
        Me.lblAscii1.Tag = "1"
        '
        'cmbSize
        '
        resources.ApplyResources(Me.cmbSize, "cmbSize")
        Me.cmbSize.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.cmbSize.Name = "cmbSize"
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Name = "Label39"
        '
        'lbl30
        '
        Me.lbl30.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl30, "lbl30")
        Me.lbl30.Name = "lbl30"
        '
        'txAscii30
        '
        resources.ApplyResources(Me.txAscii30, "txAscii30")
        Me.txAscii30.Name = "txAscii30"
        Me.txAscii30.Tag = "30"
        '
        'lbl29
        '
        Me.lbl29.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl29, "lbl29")
        Me.lbl29.Name = "lbl29"
        '
        'txAscii29
        '
        resources.ApplyResources(Me.txAscii29, "txAscii29")
        Me.txAscii29.Name = "txAscii29"
        Me.txAscii29.Tag = "29"
        '
        'lbl28
        '
        Me.lbl28.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl28, "lbl28")
        Me.lbl28.Name = "lbl28"
        '
        'txAscii28
        '
        resources.ApplyResources(Me.txAscii28, "txAscii28")
        Me.txAscii28.Name = "txAscii28"
        Me.txAscii28.Tag = "28"
        '
        'lbl27
        '
        Me.lbl27.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl27, "lbl27")
        Me.lbl27.Name = "lbl27"
        '
        'txAscii27
        '
        resources.ApplyResources(Me.txAscii27, "txAscii27")
        Me.txAscii27.Name = "txAscii27"
        Me.txAscii27.Tag = "27"
        '
        'lbl26
        '
        Me.lbl26.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl26, "lbl26")
        Me.lbl26.Name = "lbl26"
        '
        'txAscii26
        '
        resources.ApplyResources(Me.txAscii26, "txAscii26")
        Me.txAscii26.Name = "txAscii26"
        Me.txAscii26.Tag = "26"
        '
        'lbl25
        '
        Me.lbl25.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl25, "lbl25")
        Me.lbl25.Name = "lbl25"
        '
        'txAscii25
        '
        resources.ApplyResources(Me.txAscii25, "txAscii25")
        Me.txAscii25.Name = "txAscii25"
        Me.txAscii25.Tag = "25"
        '
        'lbl24
        '
        Me.lbl24.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl24, "lbl24")
        Me.lbl24.Name = "lbl24"
        '
        'txAscii24
        '
        resources.ApplyResources(Me.txAscii24, "txAscii24")
        Me.txAscii24.Name = "txAscii24"
        Me.txAscii24.Tag = "24"
        '
        'lbl23
        '
        Me.lbl23.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl23, "lbl23")
        Me.lbl23.Name = "lbl23"
        '
        'txAscii23
        '
        resources.ApplyResources(Me.txAscii23, "txAscii23")
        Me.txAscii23.Name = "txAscii23"
        Me.txAscii23.Tag = "23"
        '
        'lbl22
        '
        Me.lbl22.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl22, "lbl22")
        Me.lbl22.Name = "lbl22"
        '
        'txAscii22
        '
        resources.ApplyResources(Me.txAscii22, "txAscii22")
        Me.txAscii22.Name = "txAscii22"
        Me.txAscii22.Tag = "22"
        '
        'lbl21
        '
        Me.lbl21.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl21, "lbl21")
        Me.lbl21.Name = "lbl21"
        '
        'txAscii21
        '
        resources.ApplyResources(Me.txAscii21, "txAscii21")
        Me.txAscii21.Name = "txAscii21"
        Me.txAscii21.Tag = "21"
        '
        'lbl20
        '
        Me.lbl20.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl20, "lbl20")
        Me.lbl20.Name = "lbl20"
        '
        'txAscii20
        '
        resources.ApplyResources(Me.txAscii20, "txAscii20")
        Me.txAscii20.Name = "txAscii20"
        Me.txAscii20.Tag = "20"
        '
        'lbl19
        '
        Me.lbl19.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl19, "lbl19")
        Me.lbl19.Name = "lbl19"
        '
        'txAscii19
        '
        resources.ApplyResources(Me.txAscii19, "txAscii19")
        Me.txAscii19.Name = "txAscii19"
        Me.txAscii19.Tag = "19"
        '
        'lbl18
        '
        Me.lbl18.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl18, "lbl18")
        Me.lbl18.Name = "lbl18"
        '
        'txAscii18
        '
        resources.ApplyResources(Me.txAscii18, "txAscii18")
        Me.txAscii18.Name = "txAscii18"
        Me.txAscii18.Tag = "18"
        '
        'lbl17
        '
        Me.lbl17.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl17, "lbl17")
        Me.lbl17.Name = "lbl17"
        '
        'txAscii17
        '
        resources.ApplyResources(Me.txAscii17, "txAscii17")
        Me.txAscii17.Name = "txAscii17"
        Me.txAscii17.Tag = "17"
        '
        'lbl16
        '
        Me.lbl16.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl16, "lbl16")
        Me.lbl16.Name = "lbl16"
        '
        'txAscii16
        '
        resources.ApplyResources(Me.txAscii16, "txAscii16")
        Me.txAscii16.Name = "txAscii16"
        Me.txAscii16.Tag = "16"
        '
        'lbl15
        '
        Me.lbl15.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl15, "lbl15")
        Me.lbl15.Name = "lbl15"
        '
        'txAscii15
        '
        resources.ApplyResources(Me.txAscii15, "txAscii15")
        Me.txAscii15.Name = "txAscii15"
        Me.txAscii15.Tag = "15"
        '
        'lbl14
        '
        Me.lbl14.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl14, "lbl14")
        Me.lbl14.Name = "lbl14"
        '
        'txAscii14
        '
        resources.ApplyResources(Me.txAscii14, "txAscii14")
        Me.txAscii14.Name = "txAscii14"
        Me.txAscii14.Tag = "14"
        '
        'lbl13
        '
        Me.lbl13.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl13, "lbl13")
        Me.lbl13.Name = "lbl13"
        '
        'txAscii13
        '
        resources.ApplyResources(Me.txAscii13, "txAscii13")
        Me.txAscii13.Name = "txAscii13"
        Me.txAscii13.Tag = "13"
        '
        'lbl12
        '
        Me.lbl12.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl12, "lbl12")
        Me.lbl12.Name = "lbl12"
        '
        'txAscii12
        '
        resources.ApplyResources(Me.txAscii12, "txAscii12")
        Me.txAscii12.Name = "txAscii12"
        Me.txAscii12.Tag = "12"
        '
        'lbl11
        '
        Me.lbl11.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl11, "lbl11")
        Me.lbl11.Name = "lbl11"
        '
        'txAscii11
        '
        resources.ApplyResources(Me.txAscii11, "txAscii11")
        Me.txAscii11.Name = "txAscii11"
        Me.txAscii11.Tag = "11"
        '
        'lbl10
        '
        Me.lbl10.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl10, "lbl10")
        Me.lbl10.Name = "lbl10"
        '
        'txAscii10
        '
        resources.ApplyResources(Me.txAscii10, "txAscii10")
        Me.txAscii10.Name = "txAscii10"
        Me.txAscii10.Tag = "10"
        '
        'lbl9
        '
        Me.lbl9.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl9, "lbl9")
        Me.lbl9.Name = "lbl9"
        '
        'txAscii9
        '
        resources.ApplyResources(Me.txAscii9, "txAscii9")
        Me.txAscii9.Name = "txAscii9"
        Me.txAscii9.Tag = "9"
        '
        'lbl8
        '
        Me.lbl8.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl8, "lbl8")
        Me.lbl8.Name = "lbl8"
        '
        'txAscii8
        '
        resources.ApplyResources(Me.txAscii8, "txAscii8")
        Me.txAscii8.Name = "txAscii8"
        Me.txAscii8.Tag = "8"
        '
        'lbl7
        '
        Me.lbl7.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl7, "lbl7")
        Me.lbl7.Name = "lbl7"
        '
        'txAscii7
        '
        resources.ApplyResources(Me.txAscii7, "txAscii7")
        Me.txAscii7.Name = "txAscii7"
        Me.txAscii7.Tag = "7"
        '
        'lbl6
        '
        Me.lbl6.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl6, "lbl6")
        Me.lbl6.Name = "lbl6"
        '
        'txAscii6
        '
        resources.ApplyResources(Me.txAscii6, "txAscii6")
        Me.txAscii6.Name = "txAscii6"
        Me.txAscii6.Tag = "6"
        '
        'lbl5
        '
        Me.lbl5.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl5, "lbl5")
        Me.lbl5.Name = "lbl5"
        '
        'txAscii5
        '
        resources.ApplyResources(Me.txAscii5, "txAscii5")
        Me.txAscii5.Name = "txAscii5"
        Me.txAscii5.Tag = "5"
        '
        'lbl4
        '
        Me.lbl4.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl4, "lbl4")
        Me.lbl4.Name = "lbl4"
        '
        'txAscii4
        '
        resources.ApplyResources(Me.txAscii4, "txAscii4")
        Me.txAscii4.Name = "txAscii4"
        Me.txAscii4.Tag = "4"
        '
        'lbl3
        '
        Me.lbl3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl3, "lbl3")
        Me.lbl3.Name = "lbl3"
        '
        'txAscii3
        '
        resources.ApplyResources(Me.txAscii3, "txAscii3")
        Me.txAscii3.Name = "txAscii3"
        Me.txAscii3.Tag = "3"
        '
        'lbl2
        '
        Me.lbl2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl2, "lbl2")
        Me.lbl2.Name = "lbl2"
        '
        'txAscii2
        '
        resources.ApplyResources(Me.txAscii2, "txAscii2")
        Me.txAscii2.Name = "txAscii2"
        Me.txAscii2.Tag = "2"
        '
        'lbl1
        '
        Me.lbl1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lbl1, "lbl1")
        Me.lbl1.Name = "lbl1"
        '
        'txAscii1
        '
        resources.ApplyResources(Me.txAscii1, "txAscii1")
        Me.txAscii1.Name = "txAscii1"
        Me.txAscii1.Tag = "1"
        '
        'btnClearData
        '
        resources.ApplyResources(Me.btnClearData, "btnClearData")
        Me.btnClearData.Name = "btnClearData"
        Me.btnClearData.TabStop = False
        Me.btnClearData.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label80
        '
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Name = "Label80"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Name = "Label81"
        '
        'Label82
        '
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Name = "Label82"
        '
        'txMask30
        '
        resources.ApplyResources(Me.txMask30, "txMask30")
        Me.txMask30.Name = "txMask30"
        '
        'Label83
        '
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.Name = "Label83"
        '
        'txMask29
        '
        resources.ApplyResources(Me.txMask29, "txMask29")
        Me.txMask29.Name = "txMask29"
        '
        'Label84
        '
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.Name = "Label84"
        '
        'txMask28
        '
        resources.ApplyResources(Me.txMask28, "txMask28")
        Me.txMask28.Name = "txMask28"
        '
        'Label85
        '
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Name = "Label85"
        '
        'txMask27
        '
        resources.ApplyResources(Me.txMask27, "txMask27")
        Me.txMask27.Name = "txMask27"
        '
        'Label86
        '
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Name = "Label86"
        '
        'txMask26
        '
        resources.ApplyResources(Me.txMask26, "txMask26")
        Me.txMask26.Name = "txMask26"
        '
        'Label87
        '
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Name = "Label87"
        '
        'txMask25
        '
        resources.ApplyResources(Me.txMask25, "txMask25")
        Me.txMask25.Name = "txMask25"
        '
        'Label88
        '
        Me.Label88.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        '
        'txMask24
        '
        resources.ApplyResources(Me.txMask24, "txMask24")
        Me.txMask24.Name = "txMask24"
        '
        'Label89
        '
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Name = "Label89"
        '
        'txMask23
        '
        resources.ApplyResources(Me.txMask23, "txMask23")
        Me.txMask23.Name = "txMask23"
        '
        'Label90
        '
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        '
        'txMask22
        '
        resources.ApplyResources(Me.txMask22, "txMask22")
        Me.txMask22.Name = "txMask22"
        '
        'Label91
        '
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Name = "Label91"
        '
        'txMask21
        '
        resources.ApplyResources(Me.txMask21, "txMask21")
        Me.txMask21.Name = "txMask21"
        '
        'Label92
        '
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        '
        'txMask20
        '
        resources.ApplyResources(Me.txMask20, "txMask20")
        Me.txMask20.Name = "txMask20"
        '
        'Label93
        '
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        '
        'txMask19
        '
        resources.ApplyResources(Me.txMask19, "txMask19")
        Me.txMask19.Name = "txMask19"
        '
        'Label94
        '
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.Name = "Label94"
        '
        'txMask18
        '
        resources.ApplyResources(Me.txMask18, "txMask18")
        Me.txMask18.Name = "txMask18"
        '
        'Label95
        '
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Name = "Label95"
        '
        'txMask17
        '
        resources.ApplyResources(Me.txMask17, "txMask17")
        Me.txMask17.Name = "txMask17"
        '
        'Label103
        '
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'txMask16
        '
        resources.ApplyResources(Me.txMask16, "txMask16")
        Me.txMask16.Name = "txMask16"
        '
        'Label104
        '
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.Name = "Label104"
        '
        'txMask15
        '
        resources.ApplyResources(Me.txMask15, "txMask15")
        Me.txMask15.Name = "txMask15"
        '
        'Label121
        '
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.Name = "Label121"
        '
        'txMask14
        '
        resources.ApplyResources(Me.txMask14, "txMask14")
        Me.txMask14.Name = "txMask14"
        '
        'Label123
        '
        Me.Label123.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.Name = "Label123"
        '
        'txMask13
        '
        resources.ApplyResources(Me.txMask13, "txMask13")
        Me.txMask13.Name = "txMask13"
        '
        'Label124
        '
        Me.Label124.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.Name = "Label124"
        '
        'txMask12
        '
        resources.ApplyResources(Me.txMask12, "txMask12")
        Me.txMask12.Name = "txMask12"
        '
        'Label125
        '
        Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.Name = "Label125"
        '
        'txMask11
        '
        resources.ApplyResources(Me.txMask11, "txMask11")
        Me.txMask11.Name = "txMask11"
        '
        'Label126
        '
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.Name = "Label126"
        '
        'txMask10
        '
        resources.ApplyResources(Me.txMask10, "txMask10")
        Me.txMask10.Name = "txMask10"
        '
        'Label127
        '
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.Name = "Label127"
        '
        'txMask9
        '
        resources.ApplyResources(Me.txMask9, "txMask9")
        Me.txMask9.Name = "txMask9"
        '
        'Label128
        '
        Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.Name = "Label128"
        '
        'txMask8
        '
        resources.ApplyResources(Me.txMask8, "txMask8")
        Me.txMask8.Name = "txMask8"
        '
        'Label129
        '
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.Name = "Label129"
        '
        'txMask7
        '
        resources.ApplyResources(Me.txMask7, "txMask7")
        Me.txMask7.Name = "txMask7"
        '
        'Label130
        '
        Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.Name = "Label130"
        '
        'txMask6
        '
        resources.ApplyResources(Me.txMask6, "txMask6")
        Me.txMask6.Name = "txMask6"
        '
        'Label131
        '
        Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.Name = "Label131"
        '
        'txMask5
        '
        resources.ApplyResources(Me.txMask5, "txMask5")
        Me.txMask5.Name = "txMask5"
        '
        'Label132
        '
        Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.Name = "Label132"
        '
        'txMask4
        '
        resources.ApplyResources(Me.txMask4, "txMask4")
        Me.txMask4.Name = "txMask4"
        '
        'Label133
        '
        Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.Name = "Label133"
        '
        'txMask3
        '
        resources.ApplyResources(Me.txMask3, "txMask3")
        Me.txMask3.Name = "txMask3"
        '
        'Label134
        '
        Me.Label134.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.Name = "Label134"
        '
        'txMask2
        '
        resources.ApplyResources(Me.txMask2, "txMask2")
        Me.txMask2.Name = "txMask2"
        '
        'Label135
        '
        Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.Name = "Label135"
        '
        'txMask1
        '
        resources.ApplyResources(Me.txMask1, "txMask1")
        Me.txMask1.Name = "txMask1"
        '
        'btnClearMask
        '
        resources.ApplyResources(Me.btnClearMask, "btnClearMask")
        Me.btnClearMask.Name = "btnClearMask"
        Me.btnClearMask.TabStop = False
        Me.btnClearMask.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txMemo
        '
        resources.ApplyResources(Me.txMemo, "txMemo")
        Me.txMemo.Name = "txMemo"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmbJudeg
        '
        Me.cmbJudeg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJudeg.FormattingEnabled = True
        Me.cmbJudeg.Items.AddRange(New Object() {resources.GetString("cmbJudeg.Items"), resources.GetString("cmbJudeg.Items1"), resources.GetString("cmbJudeg.Items2")})
        resources.ApplyResources(Me.cmbJudeg, "cmbJudeg")
        Me.cmbJudeg.Name = "cmbJudeg"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'grdPJ
        '
        Me.grdPJ.AllowUserToAddRows = False
        Me.grdPJ.AllowUserToDeleteRows = False
        Me.grdPJ.AllowUserToResizeColumns = False
        Me.grdPJ.AllowUserToResizeRows = False
        Me.grdPJ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdPJ.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column4})
        resources.ApplyResources(Me.grdPJ, "grdPJ")
        Me.grdPJ.MultiSelect = False
        Me.grdPJ.Name = "grdPJ"
        Me.grdPJ.ReadOnly = True
        Me.grdPJ.RowHeadersVisible = False
        Me.grdPJ.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdPJ.RowTemplate.Height = 21
        Me.grdPJ.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPJ.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        resources.ApplyResources(Me.Column4, "Column4")
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnInsert
        '
        resources.ApplyResources(Me.btnInsert, "btnInsert")
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.TabStop = False
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'pnlPJLink
        '
        Me.pnlPJLink.Controls.Add(Me.cmbPJLink)
        Me.pnlPJLink.Controls.Add(Me.Label46)
        resources.ApplyResources(Me.pnlPJLink, "pnlPJLink")
        Me.pnlPJLink.Name = "pnlPJLink"
        '
        'cmbPJLink
        '
        Me.cmbPJLink.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPJLink.FormattingEnabled = True
        Me.cmbPJLink.Items.AddRange(New Object() {resources.GetString("cmbPJLink.Items"), resources.GetString("cmbPJLink.Items1"), resources.GetString("cmbPJLink.Items2")})
        resources.ApplyResources(Me.cmbPJLink, "cmbPJLink")
        Me.cmbPJLink.Name = "cmbPJLink"
        Me.cmbPJLink.TabStop = False
        '
        'Label46
        '
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'grpMask
        '
        Me.grpMask.Controls.Add(Me.lblMask30)
        Me.grpMask.Controls.Add(Me.lblMask29)
        Me.grpMask.Controls.Add(Me.lblMask28)
        Me.grpMask.Controls.Add(Me.lblMask27)
        Me.grpMask.Controls.Add(Me.lblMask26)
        Me.grpMask.Controls.Add(Me.lblMask25)
        Me.grpMask.Controls.Add(Me.lblMask24)
        Me.grpMask.Controls.Add(Me.lblMask23)
        Me.grpMask.Controls.Add(Me.lblMask22)
        Me.grpMask.Controls.Add(Me.lblMask21)
        Me.grpMask.Controls.Add(Me.lblMask20)
        Me.grpMask.Controls.Add(Me.lblMask19)
        Me.grpMask.Controls.Add(Me.lblMask18)
        Me.grpMask.Controls.Add(Me.lblMask17)
        Me.grpMask.Controls.Add(Me.lblMask16)
        Me.grpMask.Controls.Add(Me.lblMask15)
        Me.grpMask.Controls.Add(Me.lblMask14)
        Me.grpMask.Controls.Add(Me.lblMask13)
        Me.grpMask.Controls.Add(Me.lblMask12)
        Me.grpMask.Controls.Add(Me.lblMask11)
        Me.grpMask.Controls.Add(Me.lblMask10)
        Me.grpMask.Controls.Add(Me.lblMask9)
        Me.grpMask.Controls.Add(Me.lblMask8)
        Me.grpMask.Controls.Add(Me.lblMask7)
        Me.grpMask.Controls.Add(Me.lblMask6)
        Me.grpMask.Controls.Add(Me.lblMask5)
        Me.grpMask.Controls.Add(Me.lblMask4)
        Me.grpMask.Controls.Add(Me.lblMask3)
        Me.grpMask.Controls.Add(Me.lblMask2)
        Me.grpMask.Controls.Add(Me.lblMask1)
        Me.grpMask.Controls.Add(Me.txMask1)
        Me.grpMask.Controls.Add(Me.txMask2)
        Me.grpMask.Controls.Add(Me.txMask3)
        Me.grpMask.Controls.Add(Me.txMask4)
        Me.grpMask.Controls.Add(Me.txMask5)
        Me.grpMask.Controls.Add(Me.txMask6)
        Me.grpMask.Controls.Add(Me.txMask7)
        Me.grpMask.Controls.Add(Me.txMask8)
        Me.grpMask.Controls.Add(Me.txMask9)
        Me.grpMask.Controls.Add(Me.txMask10)
        Me.grpMask.Controls.Add(Me.txMask11)
        Me.grpMask.Controls.Add(Me.txMask12)
        Me.grpMask.Controls.Add(Me.txMask13)
        Me.grpMask.Controls.Add(Me.txMask14)
        Me.grpMask.Controls.Add(Me.txMask15)
        Me.grpMask.Controls.Add(Me.txMask16)
        Me.grpMask.Controls.Add(Me.txMask17)
        Me.grpMask.Controls.Add(Me.txMask18)
        Me.grpMask.Controls.Add(Me.txMask30)
        Me.grpMask.Controls.Add(Me.txMask19)
        Me.grpMask.Controls.Add(Me.txMask29)
        Me.grpMask.Controls.Add(Me.txMask20)
        Me.grpMask.Controls.Add(Me.txMask28)
        Me.grpMask.Controls.Add(Me.txMask21)
        Me.grpMask.Controls.Add(Me.txMask27)
        Me.grpMask.Controls.Add(Me.txMask22)
        Me.grpMask.Controls.Add(Me.txMask26)
        Me.grpMask.Controls.Add(Me.txMask23)
        Me.grpMask.Controls.Add(Me.txMask25)
        Me.grpMask.Controls.Add(Me.txMask24)
        Me.grpMask.Controls.Add(Me.btnClearMask)
        Me.grpMask.Controls.Add(Me.Label135)
        Me.grpMask.Controls.Add(Me.Label134)
        Me.grpMask.Controls.Add(Me.Label133)
        Me.grpMask.Controls.Add(Me.Label132)
        Me.grpMask.Controls.Add(Me.Label131)
        Me.grpMask.Controls.Add(Me.Label130)
        Me.grpMask.Controls.Add(Me.Label129)
        Me.grpMask.Controls.Add(Me.Label128)
        Me.grpMask.Controls.Add(Me.Label127)
        Me.grpMask.Controls.Add(Me.Label126)
        Me.grpMask.Controls.Add(Me.Label125)
        Me.grpMask.Controls.Add(Me.Label124)
        Me.grpMask.Controls.Add(Me.Label123)
        Me.grpMask.Controls.Add(Me.Label121)
        Me.grpMask.Controls.Add(Me.Label104)
        Me.grpMask.Controls.Add(Me.Label103)
        Me.grpMask.Controls.Add(Me.Label80)
        Me.grpMask.Controls.Add(Me.Label95)
        Me.grpMask.Controls.Add(Me.Label81)
        Me.grpMask.Controls.Add(Me.Label82)
        Me.grpMask.Controls.Add(Me.Label94)
        Me.grpMask.Controls.Add(Me.Label83)
        Me.grpMask.Controls.Add(Me.Label93)
        Me.grpMask.Controls.Add(Me.Label84)
        Me.grpMask.Controls.Add(Me.Label92)
        Me.grpMask.Controls.Add(Me.Label85)
        Me.grpMask.Controls.Add(Me.Label91)
        Me.grpMask.Controls.Add(Me.Label86)
        Me.grpMask.Controls.Add(Me.Label90)
        Me.grpMask.Controls.Add(Me.Label87)
        Me.grpMask.Controls.Add(Me.Label89)
        Me.grpMask.Controls.Add(Me.Label88)
        resources.ApplyResources(Me.grpMask, "grpMask")
        Me.grpMask.Name = "grpMask"
        Me.grpMask.TabStop = False
        '
        'lblMask30
        '
        resources.ApplyResources(Me.lblMask30, "lblMask30")
        Me.lblMask30.Name = "lblMask30"
        Me.lblMask30.Tag = "10"
        '
        'lblMask29
        '
        resources.ApplyResources(Me.lblMask29, "lblMask29")
        Me.lblMask29.Name = "lblMask29"
        Me.lblMask29.Tag = "9"
        '
        'lblMask28
        '
        resources.ApplyResources(Me.lblMask28, "lblMask28")
        Me.lblMask28.Name = "lblMask28"
        Me.lblMask28.Tag = "8"
        '
        'lblMask27
        '
        resources.ApplyResources(Me.lblMask27, "lblMask27")
        Me.lblMask27.Name = "lblMask27"
        Me.lblMask27.Tag = "7"
        '
        'lblMask26
        '
        resources.ApplyResources(Me.lblMask26, "lblMask26")
        Me.lblMask26.Name = "lblMask26"
        Me.lblMask26.Tag = "6"
        '
        'lblMask25
        '
        resources.ApplyResources(Me.lblMask25, "lblMask25")
        Me.lblMask25.Name = "lblMask25"
        Me.lblMask25.Tag = "5"
        '
        'lblMask24
        '
        resources.ApplyResources(Me.lblMask24, "lblMask24")
        Me.lblMask24.Name = "lblMask24"
        Me.lblMask24.Tag = "4"
        '
        'lblMask23
        '
        resources.ApplyResources(Me.lblMask23, "lblMask23")
        Me.lblMask23.Name = "lblMask23"
        Me.lblMask23.Tag = "3"
        '
        'lblMask22
        '
        resources.ApplyResources(Me.lblMask22, "lblMask22")
        Me.lblMask22.Name = "lblMask22"
        Me.lblMask22.Tag = "2"
        '
        'lblMask21
        '
        resources.ApplyResources(Me.lblMask21, "lblMask21")
        Me.lblMask21.Name = "lblMask21"
        Me.lblMask21.Tag = "1"
        '
        'lblMask20
        '
        resources.ApplyResources(Me.lblMask20, "lblMask20")
        Me.lblMask20.Name = "lblMask20"
        Me.lblMask20.Tag = "10"
        '
        'lblMask19
        '
        resources.ApplyResources(Me.lblMask19, "lblMask19")
        Me.lblMask19.Name = "lblMask19"
        Me.lblMask19.Tag = "9"
        '
        'lblMask18
        '
        resources.ApplyResources(Me.lblMask18, "lblMask18")
        Me.lblMask18.Name = "lblMask18"
        Me.lblMask18.Tag = "8"
        '
        'lblMask17
        '
        resources.ApplyResources(Me.lblMask17, "lblMask17")
        Me.lblMask17.Name = "lblMask17"
        Me.lblMask17.Tag = "7"
        '
        'lblMask16
        '
        resources.ApplyResources(Me.lblMask16, "lblMask16")
        Me.lblMask16.Name = "lblMask16"
        Me.lblMask16.Tag = "6"
        '
        'lblMask15
        '
        resources.ApplyResources(Me.lblMask15, "lblMask15")
        Me.lblMask15.Name = "lblMask15"
        Me.lblMask15.Tag = "5"
        '
        'lblMask14
        '
        resources.ApplyResources(Me.lblMask14, "lblMask14")
        Me.lblMask14.Name = "lblMask14"
        Me.lblMask14.Tag = "4"
        '
        'lblMask13
        '
        resources.ApplyResources(Me.lblMask13, "lblMask13")
        Me.lblMask13.Name = "lblMask13"
        Me.lblMask13.Tag = "3"
        '
        'lblMask12
        '
        resources.ApplyResources(Me.lblMask12, "lblMask12")
        Me.lblMask12.Name = "lblMask12"
        Me.lblMask12.Tag = "2"
        '
        'lblMask11
        '
        resources.ApplyResources(Me.lblMask11, "lblMask11")
        Me.lblMask11.Name = "lblMask11"
        Me.lblMask11.Tag = "1"
        '
        'lblMask10
        '
        resources.ApplyResources(Me.lblMask10, "lblMask10")
        Me.lblMask10.Name = "lblMask10"
        Me.lblMask10.Tag = "10"
        '
        'lblMask9
        '
        resources.ApplyResources(Me.lblMask9, "lblMask9")
        Me.lblMask9.Name = "lblMask9"
        Me.lblMask9.Tag = "9"
        '
        'lblMask8
        '
        resources.ApplyResources(Me.lblMask8, "lblMask8")
        Me.lblMask8.Name = "lblMask8"
        Me.lblMask8.Tag = "8"
        '
        'lblMask7
        '
        resources.ApplyResources(Me.lblMask7, "lblMask7")
        Me.lblMask7.Name = "lblMask7"
        Me.lblMask7.Tag = "7"
        '
        'lblMask6
        '
        resources.ApplyResources(Me.lblMask6, "lblMask6")
        Me.lblMask6.Name = "lblMask6"
        Me.lblMask6.Tag = "6"
        '
        'lblMask5
        '
        resources.ApplyResources(Me.lblMask5, "lblMask5")
        Me.lblMask5.Name = "lblMask5"
        Me.lblMask5.Tag = "5"
        '
        'lblMask4
        '
        resources.ApplyResources(Me.lblMask4, "lblMask4")
        Me.lblMask4.Name = "lblMask4"
        Me.lblMask4.Tag = "4"
        '
        'lblMask3
        '
        resources.ApplyResources(Me.lblMask3, "lblMask3")
        Me.lblMask3.Name = "lblMask3"
        Me.lblMask3.Tag = "3"
        '
        'lblMask2
        '
        resources.ApplyResources(Me.lblMask2, "lblMask2")
        Me.lblMask2.Name = "lblMask2"
        Me.lblMask2.Tag = "2"
        '
        'lblMask1
        '
        resources.ApplyResources(Me.lblMask1, "lblMask1")
        Me.lblMask1.Name = "lblMask1"
        Me.lblMask1.Tag = "1"
        '
        'Label47
        '
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'cmbMask
        '
        Me.cmbMask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMask.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbMask.FormattingEnabled = True
        Me.cmbMask.Items.AddRange(New Object() {resources.GetString("cmbMask.Items"), resources.GetString("cmbMask.Items1")})
        resources.ApplyResources(Me.cmbMask, "cmbMask")
        Me.cmbMask.Name = "cmbMask"
        Me.cmbMask.TabStop = False
        '
        'lblRecvNo
        '
        resources.ApplyResources(Me.lblRecvNo, "lblRecvNo")
        Me.lblRecvNo.Name = "lblRecvNo"
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Name = "btnApply"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        '
        'grpKeyboard
        '
        Me.grpKeyboard.Controls.Add(Me.TabControl1)
        Me.grpKeyboard.Controls.Add(Me.btnKey62)
        Me.grpKeyboard.Controls.Add(Me.btnKey60)
        Me.grpKeyboard.Controls.Add(Me.btnKey59)
        Me.grpKeyboard.Controls.Add(Me.btnKey58)
        Me.grpKeyboard.Controls.Add(Me.btnKey61)
        Me.grpKeyboard.Controls.Add(Me.btnKey57)
        Me.grpKeyboard.Controls.Add(Me.btnKey56)
        Me.grpKeyboard.Controls.Add(Me.btnKey55)
        Me.grpKeyboard.Controls.Add(Me.btnKey54)
        Me.grpKeyboard.Controls.Add(Me.btnKey53)
        Me.grpKeyboard.Controls.Add(Me.btnKey36)
        Me.grpKeyboard.Controls.Add(Me.btnKey1)
        Me.grpKeyboard.Controls.Add(Me.btnKey23)
        Me.grpKeyboard.Controls.Add(Me.btnKey34)
        Me.grpKeyboard.Controls.Add(Me.btnKey21)
        Me.grpKeyboard.Controls.Add(Me.btnKey12)
        Me.grpKeyboard.Controls.Add(Me.btnKey33)
        Me.grpKeyboard.Controls.Add(Me.btnKey20)
        Me.grpKeyboard.Controls.Add(Me.btnKey6)
        Me.grpKeyboard.Controls.Add(Me.btnKey46)
        Me.grpKeyboard.Controls.Add(Me.btnKey7)
        Me.grpKeyboard.Controls.Add(Me.btnKey9)
        Me.grpKeyboard.Controls.Add(Me.btnKey47)
        Me.grpKeyboard.Controls.Add(Me.btnKey8)
        Me.grpKeyboard.Controls.Add(Me.btnKey25)
        Me.grpKeyboard.Controls.Add(Me.btnKey49)
        Me.grpKeyboard.Controls.Add(Me.btnKey10)
        Me.grpKeyboard.Controls.Add(Me.btnKey26)
        Me.grpKeyboard.Controls.Add(Me.btnKey38)
        Me.grpKeyboard.Controls.Add(Me.btnKey27)
        Me.grpKeyboard.Controls.Add(Me.btnKey19)
        Me.grpKeyboard.Controls.Add(Me.btnKey32)
        Me.grpKeyboard.Controls.Add(Me.btnKey28)
        Me.grpKeyboard.Controls.Add(Me.btnKey18)
        Me.grpKeyboard.Controls.Add(Me.btnKey35)
        Me.grpKeyboard.Controls.Add(Me.btnKey29)
        Me.grpKeyboard.Controls.Add(Me.btnKey17)
        Me.grpKeyboard.Controls.Add(Me.btnKey51)
        Me.grpKeyboard.Controls.Add(Me.btnKey30)
        Me.grpKeyboard.Controls.Add(Me.btnKey16)
        Me.grpKeyboard.Controls.Add(Me.btnKey52)
        Me.grpKeyboard.Controls.Add(Me.btnKey31)
        Me.grpKeyboard.Controls.Add(Me.btnKey15)
        Me.grpKeyboard.Controls.Add(Me.btnKey45)
        Me.grpKeyboard.Controls.Add(Me.btnKey37)
        Me.grpKeyboard.Controls.Add(Me.btnKey2)
        Me.grpKeyboard.Controls.Add(Me.btnKey14)
        Me.grpKeyboard.Controls.Add(Me.btnKey44)
        Me.grpKeyboard.Controls.Add(Me.btnKey50)
        Me.grpKeyboard.Controls.Add(Me.btnKey3)
        Me.grpKeyboard.Controls.Add(Me.btnKey13)
        Me.grpKeyboard.Controls.Add(Me.btnKey43)
        Me.grpKeyboard.Controls.Add(Me.btnKey48)
        Me.grpKeyboard.Controls.Add(Me.btnKey4)
        Me.grpKeyboard.Controls.Add(Me.btnKey22)
        Me.grpKeyboard.Controls.Add(Me.btnKey42)
        Me.grpKeyboard.Controls.Add(Me.btnKey39)
        Me.grpKeyboard.Controls.Add(Me.btnKey5)
        Me.grpKeyboard.Controls.Add(Me.btnKey24)
        Me.grpKeyboard.Controls.Add(Me.btnKey41)
        Me.grpKeyboard.Controls.Add(Me.btnKey40)
        Me.grpKeyboard.Controls.Add(Me.btnKey11)
        resources.ApplyResources(Me.grpKeyboard, "grpKeyboard")
        Me.grpKeyboard.Name = "grpKeyboard"
        Me.grpKeyboard.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnKey63)
        Me.TabPage1.Controls.Add(Me.btnKey70)
        Me.TabPage1.Controls.Add(Me.btnKey76)
        Me.TabPage1.Controls.Add(Me.btnKey84)
        Me.TabPage1.Controls.Add(Me.btnKey91)
        Me.TabPage1.Controls.Add(Me.btnKey64)
        Me.TabPage1.Controls.Add(Me.btnKey77)
        Me.TabPage1.Controls.Add(Me.btnKey78)
        Me.TabPage1.Controls.Add(Me.btnKey85)
        Me.TabPage1.Controls.Add(Me.btnKey92)
        Me.TabPage1.Controls.Add(Me.btnKey65)
        Me.TabPage1.Controls.Add(Me.btnKey72)
        Me.TabPage1.Controls.Add(Me.btnKey71)
        Me.TabPage1.Controls.Add(Me.btnKey80)
        Me.TabPage1.Controls.Add(Me.btnKey79)
        Me.TabPage1.Controls.Add(Me.btnKey87)
        Me.TabPage1.Controls.Add(Me.btnKey86)
        Me.TabPage1.Controls.Add(Me.btnKey94)
        Me.TabPage1.Controls.Add(Me.btnKey93)
        Me.TabPage1.Controls.Add(Me.btnKey67)
        Me.TabPage1.Controls.Add(Me.btnKey66)
        Me.TabPage1.Controls.Add(Me.btnKey73)
        Me.TabPage1.Controls.Add(Me.btnKey81)
        Me.TabPage1.Controls.Add(Me.btnKey88)
        Me.TabPage1.Controls.Add(Me.btnKey95)
        Me.TabPage1.Controls.Add(Me.btnKey68)
        Me.TabPage1.Controls.Add(Me.btnKey74)
        Me.TabPage1.Controls.Add(Me.btnKey82)
        Me.TabPage1.Controls.Add(Me.btnKey89)
        Me.TabPage1.Controls.Add(Me.btnKey96)
        Me.TabPage1.Controls.Add(Me.btnKey69)
        Me.TabPage1.Controls.Add(Me.btnKey75)
        Me.TabPage1.Controls.Add(Me.btnKey83)
        Me.TabPage1.Controls.Add(Me.btnKey90)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnKey63
        '
        resources.ApplyResources(Me.btnKey63, "btnKey63")
        Me.btnKey63.Name = "btnKey63"
        Me.btnKey63.TabStop = False
        Me.btnKey63.Tag = "20"
        Me.btnKey63.UseVisualStyleBackColor = True
        '
        'btnKey70
        '
        resources.ApplyResources(Me.btnKey70, "btnKey70")
        Me.btnKey70.Name = "btnKey70"
        Me.btnKey70.TabStop = False
        Me.btnKey70.Tag = "21"
        Me.btnKey70.UseVisualStyleBackColor = True
        '
        'btnKey76
        '
        resources.ApplyResources(Me.btnKey76, "btnKey76")
        Me.btnKey76.Name = "btnKey76"
        Me.btnKey76.TabStop = False
        Me.btnKey76.Tag = "22"
        Me.btnKey76.UseVisualStyleBackColor = True
        '
        'btnKey84
        '
        resources.ApplyResources(Me.btnKey84, "btnKey84")
        Me.btnKey84.Name = "btnKey84"
        Me.btnKey84.TabStop = False
        Me.btnKey84.Tag = "23"
        Me.btnKey84.UseVisualStyleBackColor = True
        '
        'btnKey91
        '
        resources.ApplyResources(Me.btnKey91, "btnKey91")
        Me.btnKey91.Name = "btnKey91"
        Me.btnKey91.TabStop = False
        Me.btnKey91.Tag = "24"
        Me.btnKey91.UseVisualStyleBackColor = True
        '
        'btnKey64
        '
        resources.ApplyResources(Me.btnKey64, "btnKey64")
        Me.btnKey64.Name = "btnKey64"
        Me.btnKey64.TabStop = False
        Me.btnKey64.Tag = "25"
        Me.btnKey64.UseVisualStyleBackColor = True
        '
        'btnKey77
        '
        resources.ApplyResources(Me.btnKey77, "btnKey77")
        Me.btnKey77.Name = "btnKey77"
        Me.btnKey77.TabStop = False
        Me.btnKey77.Tag = "26"
        Me.btnKey77.UseVisualStyleBackColor = True
        '
        'btnKey78
        '
        resources.ApplyResources(Me.btnKey78, "btnKey78")
        Me.btnKey78.Name = "btnKey78"
        Me.btnKey78.TabStop = False
        Me.btnKey78.Tag = "27"
        Me.btnKey78.UseVisualStyleBackColor = True
        '
        'btnKey85
        '
        resources.ApplyResources(Me.btnKey85, "btnKey85")
        Me.btnKey85.Name = "btnKey85"
        Me.btnKey85.TabStop = False
        Me.btnKey85.Tag = "28"
        Me.btnKey85.UseVisualStyleBackColor = True
        '
        'btnKey92
        '
        resources.ApplyResources(Me.btnKey92, "btnKey92")
        Me.btnKey92.Name = "btnKey92"
        Me.btnKey92.TabStop = False
        Me.btnKey92.Tag = "29"
        Me.btnKey92.UseVisualStyleBackColor = True
        '
        'btnKey65
        '
        resources.ApplyResources(Me.btnKey65, "btnKey65")
        Me.btnKey65.Name = "btnKey65"
        Me.btnKey65.TabStop = False
        Me.btnKey65.Tag = "2A"
        Me.btnKey65.UseVisualStyleBackColor = True
        '
        'btnKey72
        '
        resources.ApplyResources(Me.btnKey72, "btnKey72")
        Me.btnKey72.Name = "btnKey72"
        Me.btnKey72.TabStop = False
        Me.btnKey72.Tag = "3A"
        Me.btnKey72.UseVisualStyleBackColor = True
        '
        'btnKey71
        '
        resources.ApplyResources(Me.btnKey71, "btnKey71")
        Me.btnKey71.Name = "btnKey71"
        Me.btnKey71.TabStop = False
        Me.btnKey71.Tag = "2B"
        Me.btnKey71.UseVisualStyleBackColor = True
        '
        'btnKey80
        '
        resources.ApplyResources(Me.btnKey80, "btnKey80")
        Me.btnKey80.Name = "btnKey80"
        Me.btnKey80.TabStop = False
        Me.btnKey80.Tag = "3B"
        Me.btnKey80.UseVisualStyleBackColor = True
        '
        'btnKey79
        '
        resources.ApplyResources(Me.btnKey79, "btnKey79")
        Me.btnKey79.Name = "btnKey79"
        Me.btnKey79.TabStop = False
        Me.btnKey79.Tag = "2C"
        Me.btnKey79.UseVisualStyleBackColor = True
        '
        'btnKey87
        '
        resources.ApplyResources(Me.btnKey87, "btnKey87")
        Me.btnKey87.Name = "btnKey87"
        Me.btnKey87.TabStop = False
        Me.btnKey87.Tag = "3C"
        Me.btnKey87.UseVisualStyleBackColor = True
        '
        'btnKey86
        '
        resources.ApplyResources(Me.btnKey86, "btnKey86")
        Me.btnKey86.Name = "btnKey86"
        Me.btnKey86.TabStop = False
        Me.btnKey86.Tag = "2D"
        Me.btnKey86.UseVisualStyleBackColor = True
        '
        'btnKey94
        '
        resources.ApplyResources(Me.btnKey94, "btnKey94")
        Me.btnKey94.Name = "btnKey94"
        Me.btnKey94.TabStop = False
        Me.btnKey94.Tag = "3D"
        Me.btnKey94.UseVisualStyleBackColor = True
        '
        'btnKey93
        '
        resources.ApplyResources(Me.btnKey93, "btnKey93")
        Me.btnKey93.Name = "btnKey93"
        Me.btnKey93.TabStop = False
        Me.btnKey93.Tag = "2E"
        Me.btnKey93.UseVisualStyleBackColor = True
        '
        'btnKey67
        '
        resources.ApplyResources(Me.btnKey67, "btnKey67")
        Me.btnKey67.Name = "btnKey67"
        Me.btnKey67.TabStop = False
        Me.btnKey67.Tag = "3E"
        Me.btnKey67.UseVisualStyleBackColor = True
        '
        'btnKey66
        '
        resources.ApplyResources(Me.btnKey66, "btnKey66")
        Me.btnKey66.Name = "btnKey66"
        Me.btnKey66.TabStop = False
        Me.btnKey66.Tag = "2F"
        Me.btnKey66.UseVisualStyleBackColor = True
        '
        'btnKey73
        '
        resources.ApplyResources(Me.btnKey73, "btnKey73")
        Me.btnKey73.Name = "btnKey73"
        Me.btnKey73.TabStop = False
        Me.btnKey73.Tag = "3F"
        Me.btnKey73.UseVisualStyleBackColor = True
        '
        'btnKey81
        '
        resources.ApplyResources(Me.btnKey81, "btnKey81")
        Me.btnKey81.Name = "btnKey81"
        Me.btnKey81.TabStop = False
        Me.btnKey81.Tag = "40"
        Me.btnKey81.UseVisualStyleBackColor = True
        '
        'btnKey88
        '
        resources.ApplyResources(Me.btnKey88, "btnKey88")
        Me.btnKey88.Name = "btnKey88"
        Me.btnKey88.TabStop = False
        Me.btnKey88.Tag = "5B"
        Me.btnKey88.UseVisualStyleBackColor = True
        '
        'btnKey95
        '
        resources.ApplyResources(Me.btnKey95, "btnKey95")
        Me.btnKey95.Name = "btnKey95"
        Me.btnKey95.TabStop = False
        Me.btnKey95.Tag = "5C"
        Me.btnKey95.UseVisualStyleBackColor = True
        '
        'btnKey68
        '
        resources.ApplyResources(Me.btnKey68, "btnKey68")
        Me.btnKey68.Name = "btnKey68"
        Me.btnKey68.TabStop = False
        Me.btnKey68.Tag = "5D"
        Me.btnKey68.UseVisualStyleBackColor = True
        '
        'btnKey74
        '
        resources.ApplyResources(Me.btnKey74, "btnKey74")
        Me.btnKey74.Name = "btnKey74"
        Me.btnKey74.TabStop = False
        Me.btnKey74.Tag = "5E"
        Me.btnKey74.UseVisualStyleBackColor = True
        '
        'btnKey82
        '
        resources.ApplyResources(Me.btnKey82, "btnKey82")
        Me.btnKey82.Name = "btnKey82"
        Me.btnKey82.TabStop = False
        Me.btnKey82.Tag = "5F"
        Me.btnKey82.UseVisualStyleBackColor = True
        '
        'btnKey89
        '
        resources.ApplyResources(Me.btnKey89, "btnKey89")
        Me.btnKey89.Name = "btnKey89"
        Me.btnKey89.TabStop = False
        Me.btnKey89.Tag = "60"
        Me.btnKey89.UseVisualStyleBackColor = True
        '
        'btnKey96
        '
        resources.ApplyResources(Me.btnKey96, "btnKey96")
        Me.btnKey96.Name = "btnKey96"
        Me.btnKey96.TabStop = False
        Me.btnKey96.Tag = "7B"
        Me.btnKey96.UseVisualStyleBackColor = True
        '
        'btnKey69
        '
        resources.ApplyResources(Me.btnKey69, "btnKey69")
        Me.btnKey69.Name = "btnKey69"
        Me.btnKey69.TabStop = False
        Me.btnKey69.Tag = "7C"
        Me.btnKey69.UseVisualStyleBackColor = True
        '
        'btnKey75
        '
        resources.ApplyResources(Me.btnKey75, "btnKey75")
        Me.btnKey75.Name = "btnKey75"
        Me.btnKey75.TabStop = False
        Me.btnKey75.Tag = "7D"
        Me.btnKey75.UseVisualStyleBackColor = True
        '
        'btnKey83
        '
        resources.ApplyResources(Me.btnKey83, "btnKey83")
        Me.btnKey83.Name = "btnKey83"
        Me.btnKey83.TabStop = False
        Me.btnKey83.Tag = "7E"
        Me.btnKey83.UseVisualStyleBackColor = True
        '
        'btnKey90
        '
        resources.ApplyResources(Me.btnKey90, "btnKey90")
        Me.btnKey90.Name = "btnKey90"
        Me.btnKey90.TabStop = False
        Me.btnKey90.Tag = "7F"
        Me.btnKey90.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnKey97)
        Me.TabPage2.Controls.Add(Me.btnKey128)
        Me.TabPage2.Controls.Add(Me.btnKey98)
        Me.TabPage2.Controls.Add(Me.btnKey127)
        Me.TabPage2.Controls.Add(Me.btnKey99)
        Me.TabPage2.Controls.Add(Me.btnKey126)
        Me.TabPage2.Controls.Add(Me.btnKey100)
        Me.TabPage2.Controls.Add(Me.btnKey125)
        Me.TabPage2.Controls.Add(Me.btnKey101)
        Me.TabPage2.Controls.Add(Me.btnKey124)
        Me.TabPage2.Controls.Add(Me.btnKey102)
        Me.TabPage2.Controls.Add(Me.btnKey123)
        Me.TabPage2.Controls.Add(Me.btnKey103)
        Me.TabPage2.Controls.Add(Me.btnKey122)
        Me.TabPage2.Controls.Add(Me.btnKey104)
        Me.TabPage2.Controls.Add(Me.btnKey121)
        Me.TabPage2.Controls.Add(Me.btnKey105)
        Me.TabPage2.Controls.Add(Me.btnKey120)
        Me.TabPage2.Controls.Add(Me.btnKey106)
        Me.TabPage2.Controls.Add(Me.btnKey119)
        Me.TabPage2.Controls.Add(Me.btnKey107)
        Me.TabPage2.Controls.Add(Me.btnKey118)
        Me.TabPage2.Controls.Add(Me.btnKey108)
        Me.TabPage2.Controls.Add(Me.btnKey117)
        Me.TabPage2.Controls.Add(Me.btnKey109)
        Me.TabPage2.Controls.Add(Me.btnKey116)
        Me.TabPage2.Controls.Add(Me.btnKey110)
        Me.TabPage2.Controls.Add(Me.btnKey115)
        Me.TabPage2.Controls.Add(Me.btnKey111)
        Me.TabPage2.Controls.Add(Me.btnKey114)
        Me.TabPage2.Controls.Add(Me.btnKey112)
        Me.TabPage2.Controls.Add(Me.btnKey113)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnKey97
        '
        resources.ApplyResources(Me.btnKey97, "btnKey97")
        Me.btnKey97.Name = "btnKey97"
        Me.btnKey97.TabStop = False
        Me.btnKey97.Tag = "00"
        Me.btnKey97.UseVisualStyleBackColor = True
        '
        'btnKey128
        '
        resources.ApplyResources(Me.btnKey128, "btnKey128")
        Me.btnKey128.Name = "btnKey128"
        Me.btnKey128.TabStop = False
        Me.btnKey128.Tag = "1F"
        Me.btnKey128.UseVisualStyleBackColor = True
        '
        'btnKey98
        '
        resources.ApplyResources(Me.btnKey98, "btnKey98")
        Me.btnKey98.Name = "btnKey98"
        Me.btnKey98.TabStop = False
        Me.btnKey98.Tag = "01"
        Me.btnKey98.UseVisualStyleBackColor = True
        '
        'btnKey127
        '
        resources.ApplyResources(Me.btnKey127, "btnKey127")
        Me.btnKey127.Name = "btnKey127"
        Me.btnKey127.TabStop = False
        Me.btnKey127.Tag = "1E"
        Me.btnKey127.UseVisualStyleBackColor = True
        '
        'btnKey99
        '
        resources.ApplyResources(Me.btnKey99, "btnKey99")
        Me.btnKey99.Name = "btnKey99"
        Me.btnKey99.TabStop = False
        Me.btnKey99.Tag = "02"
        Me.btnKey99.UseVisualStyleBackColor = True
        '
        'btnKey126
        '
        resources.ApplyResources(Me.btnKey126, "btnKey126")
        Me.btnKey126.Name = "btnKey126"
        Me.btnKey126.TabStop = False
        Me.btnKey126.Tag = "1D"
        Me.btnKey126.UseVisualStyleBackColor = True
        '
        'btnKey100
        '
        resources.ApplyResources(Me.btnKey100, "btnKey100")
        Me.btnKey100.Name = "btnKey100"
        Me.btnKey100.TabStop = False
        Me.btnKey100.Tag = "03"
        Me.btnKey100.UseVisualStyleBackColor = True
        '
        'btnKey125
        '
        resources.ApplyResources(Me.btnKey125, "btnKey125")
        Me.btnKey125.Name = "btnKey125"
        Me.btnKey125.TabStop = False
        Me.btnKey125.Tag = "1C"
        Me.btnKey125.UseVisualStyleBackColor = True
        '
        'btnKey101
        '
        resources.ApplyResources(Me.btnKey101, "btnKey101")
        Me.btnKey101.Name = "btnKey101"
        Me.btnKey101.TabStop = False
        Me.btnKey101.Tag = "04"
        Me.btnKey101.UseVisualStyleBackColor = True
        '
        'btnKey124
        '
        resources.ApplyResources(Me.btnKey124, "btnKey124")
        Me.btnKey124.Name = "btnKey124"
        Me.btnKey124.TabStop = False
        Me.btnKey124.Tag = "1B"
        Me.btnKey124.UseVisualStyleBackColor = True
        '
        'btnKey102
        '
        resources.ApplyResources(Me.btnKey102, "btnKey102")
        Me.btnKey102.Name = "btnKey102"
        Me.btnKey102.TabStop = False
        Me.btnKey102.Tag = "05"
        Me.btnKey102.UseVisualStyleBackColor = True
        '
        'btnKey123
        '
        resources.ApplyResources(Me.btnKey123, "btnKey123")
        Me.btnKey123.Name = "btnKey123"
        Me.btnKey123.TabStop = False
        Me.btnKey123.Tag = "1A"
        Me.btnKey123.UseVisualStyleBackColor = True
        '
        'btnKey103
        '
        resources.ApplyResources(Me.btnKey103, "btnKey103")
        Me.btnKey103.Name = "btnKey103"
        Me.btnKey103.TabStop = False
        Me.btnKey103.Tag = "06"
        Me.btnKey103.UseVisualStyleBackColor = True
        '
        'btnKey122
        '
        resources.ApplyResources(Me.btnKey122, "btnKey122")
        Me.btnKey122.Name = "btnKey122"
        Me.btnKey122.TabStop = False
        Me.btnKey122.Tag = "19"
        Me.btnKey122.UseVisualStyleBackColor = True
        '
        'btnKey104
        '
        resources.ApplyResources(Me.btnKey104, "btnKey104")
        Me.btnKey104.Name = "btnKey104"
        Me.btnKey104.TabStop = False
        Me.btnKey104.Tag = "07"
        Me.btnKey104.UseVisualStyleBackColor = True
        '
        'btnKey121
        '
        resources.ApplyResources(Me.btnKey121, "btnKey121")
        Me.btnKey121.Name = "btnKey121"
        Me.btnKey121.TabStop = False
        Me.btnKey121.Tag = "18"
        Me.btnKey121.UseVisualStyleBackColor = True
        '
        'btnKey105
        '
        resources.ApplyResources(Me.btnKey105, "btnKey105")
        Me.btnKey105.Name = "btnKey105"
        Me.btnKey105.TabStop = False
        Me.btnKey105.Tag = "08"
        Me.btnKey105.UseVisualStyleBackColor = True
        '
        'btnKey120
        '
        resources.ApplyResources(Me.btnKey120, "btnKey120")
        Me.btnKey120.Name = "btnKey120"
        Me.btnKey120.TabStop = False
        Me.btnKey120.Tag = "17"
        Me.btnKey120.UseVisualStyleBackColor = True
        '
        'btnKey106
        '
        resources.ApplyResources(Me.btnKey106, "btnKey106")
        Me.btnKey106.Name = "btnKey106"
        Me.btnKey106.TabStop = False
        Me.btnKey106.Tag = "09"
        Me.btnKey106.UseVisualStyleBackColor = True
        '
        'btnKey119
        '
        resources.ApplyResources(Me.btnKey119, "btnKey119")
        Me.btnKey119.Name = "btnKey119"
        Me.btnKey119.TabStop = False
        Me.btnKey119.Tag = "16"
        Me.btnKey119.UseVisualStyleBackColor = True
        '
        'btnKey107
        '
        resources.ApplyResources(Me.btnKey107, "btnKey107")
        Me.btnKey107.Name = "btnKey107"
        Me.btnKey107.TabStop = False
        Me.btnKey107.Tag = "0A"
        Me.btnKey107.UseVisualStyleBackColor = True
        '
        'btnKey118
        '
        resources.ApplyResources(Me.btnKey118, "btnKey118")
        Me.btnKey118.Name = "btnKey118"
        Me.btnKey118.TabStop = False
        Me.btnKey118.Tag = "15"
        Me.btnKey118.UseVisualStyleBackColor = True
        '
        'btnKey108
        '
        resources.ApplyResources(Me.btnKey108, "btnKey108")
        Me.btnKey108.Name = "btnKey108"
        Me.btnKey108.TabStop = False
        Me.btnKey108.Tag = "0B"
        Me.btnKey108.UseVisualStyleBackColor = True
        '
        'btnKey117
        '
        resources.ApplyResources(Me.btnKey117, "btnKey117")
        Me.btnKey117.Name = "btnKey117"
        Me.btnKey117.TabStop = False
        Me.btnKey117.Tag = "14"
        Me.btnKey117.UseVisualStyleBackColor = True
        '
        'btnKey109
        '
        resources.ApplyResources(Me.btnKey109, "btnKey109")
        Me.btnKey109.Name = "btnKey109"
        Me.btnKey109.TabStop = False
        Me.btnKey109.Tag = "0C"
        Me.btnKey109.UseVisualStyleBackColor = True
        '
        'btnKey116
        '
        resources.ApplyResources(Me.btnKey116, "btnKey116")
        Me.btnKey116.Name = "btnKey116"
        Me.btnKey116.TabStop = False
        Me.btnKey116.Tag = "13"
        Me.btnKey116.UseVisualStyleBackColor = True
        '
        'btnKey110
        '
        resources.ApplyResources(Me.btnKey110, "btnKey110")
        Me.btnKey110.Name = "btnKey110"
        Me.btnKey110.TabStop = False
        Me.btnKey110.Tag = "0D"
        Me.btnKey110.UseVisualStyleBackColor = True
        '
        'btnKey115
        '
        resources.ApplyResources(Me.btnKey115, "btnKey115")
        Me.btnKey115.Name = "btnKey115"
        Me.btnKey115.TabStop = False
        Me.btnKey115.Tag = "12"
        Me.btnKey115.UseVisualStyleBackColor = True
        '
        'btnKey111
        '
        resources.ApplyResources(Me.btnKey111, "btnKey111")
        Me.btnKey111.Name = "btnKey111"
        Me.btnKey111.TabStop = False
        Me.btnKey111.Tag = "0E"
        Me.btnKey111.UseVisualStyleBackColor = True
        '
        'btnKey114
        '
        resources.ApplyResources(Me.btnKey114, "btnKey114")
        Me.btnKey114.Name = "btnKey114"
        Me.btnKey114.TabStop = False
        Me.btnKey114.Tag = "11"
        Me.btnKey114.UseVisualStyleBackColor = True
        '
        'btnKey112
        '
        resources.ApplyResources(Me.btnKey112, "btnKey112")
        Me.btnKey112.Name = "btnKey112"
        Me.btnKey112.TabStop = False
        Me.btnKey112.Tag = "0F"
        Me.btnKey112.UseVisualStyleBackColor = True
        '
        'btnKey113
        '
        resources.ApplyResources(Me.btnKey113, "btnKey113")
        Me.btnKey113.Name = "btnKey113"
        Me.btnKey113.TabStop = False
        Me.btnKey113.Tag = "10"
        Me.btnKey113.UseVisualStyleBackColor = True
        '
        'btnKey62
        '
        resources.ApplyResources(Me.btnKey62, "btnKey62")
        Me.btnKey62.Name = "btnKey62"
        Me.btnKey62.TabStop = False
        Me.btnKey62.Tag = "39"
        Me.btnKey62.UseVisualStyleBackColor = True
        '
        'btnKey60
        '
        resources.ApplyResources(Me.btnKey60, "btnKey60")
        Me.btnKey60.Name = "btnKey60"
        Me.btnKey60.TabStop = False
        Me.btnKey60.Tag = "37"
        Me.btnKey60.UseVisualStyleBackColor = True
        '
        'btnKey59
        '
        resources.ApplyResources(Me.btnKey59, "btnKey59")
        Me.btnKey59.Name = "btnKey59"
        Me.btnKey59.TabStop = False
        Me.btnKey59.Tag = "36"
        Me.btnKey59.UseVisualStyleBackColor = True
        '
        'btnKey58
        '
        resources.ApplyResources(Me.btnKey58, "btnKey58")
        Me.btnKey58.Name = "btnKey58"
        Me.btnKey58.TabStop = False
        Me.btnKey58.Tag = "35"
        Me.btnKey58.UseVisualStyleBackColor = True
        '
        'btnKey61
        '
        resources.ApplyResources(Me.btnKey61, "btnKey61")
        Me.btnKey61.Name = "btnKey61"
        Me.btnKey61.TabStop = False
        Me.btnKey61.Tag = "38"
        Me.btnKey61.UseVisualStyleBackColor = True
        '
        'btnKey57
        '
        resources.ApplyResources(Me.btnKey57, "btnKey57")
        Me.btnKey57.Name = "btnKey57"
        Me.btnKey57.TabStop = False
        Me.btnKey57.Tag = "34"
        Me.btnKey57.UseVisualStyleBackColor = True
        '
        'btnKey56
        '
        resources.ApplyResources(Me.btnKey56, "btnKey56")
        Me.btnKey56.Name = "btnKey56"
        Me.btnKey56.TabStop = False
        Me.btnKey56.Tag = "33"
        Me.btnKey56.UseVisualStyleBackColor = True
        '
        'btnKey55
        '
        resources.ApplyResources(Me.btnKey55, "btnKey55")
        Me.btnKey55.Name = "btnKey55"
        Me.btnKey55.TabStop = False
        Me.btnKey55.Tag = "32"
        Me.btnKey55.UseVisualStyleBackColor = True
        '
        'btnKey54
        '
        resources.ApplyResources(Me.btnKey54, "btnKey54")
        Me.btnKey54.Name = "btnKey54"
        Me.btnKey54.TabStop = False
        Me.btnKey54.Tag = "31"
        Me.btnKey54.UseVisualStyleBackColor = True
        '
        'btnKey53
        '
        resources.ApplyResources(Me.btnKey53, "btnKey53")
        Me.btnKey53.Name = "btnKey53"
        Me.btnKey53.TabStop = False
        Me.btnKey53.Tag = "30"
        Me.btnKey53.UseVisualStyleBackColor = True
        '
        'btnKey36
        '
        resources.ApplyResources(Me.btnKey36, "btnKey36")
        Me.btnKey36.Name = "btnKey36"
        Me.btnKey36.TabStop = False
        Me.btnKey36.Tag = "70"
        Me.btnKey36.UseVisualStyleBackColor = True
        '
        'btnKey1
        '
        resources.ApplyResources(Me.btnKey1, "btnKey1")
        Me.btnKey1.Name = "btnKey1"
        Me.btnKey1.TabStop = False
        Me.btnKey1.Tag = "51"
        Me.btnKey1.UseVisualStyleBackColor = True
        '
        'btnKey23
        '
        resources.ApplyResources(Me.btnKey23, "btnKey23")
        Me.btnKey23.Name = "btnKey23"
        Me.btnKey23.TabStop = False
        Me.btnKey23.Tag = "56"
        Me.btnKey23.UseVisualStyleBackColor = True
        '
        'btnKey34
        '
        resources.ApplyResources(Me.btnKey34, "btnKey34")
        Me.btnKey34.Name = "btnKey34"
        Me.btnKey34.TabStop = False
        Me.btnKey34.Tag = "69"
        Me.btnKey34.UseVisualStyleBackColor = True
        '
        'btnKey21
        '
        resources.ApplyResources(Me.btnKey21, "btnKey21")
        Me.btnKey21.Name = "btnKey21"
        Me.btnKey21.TabStop = False
        Me.btnKey21.Tag = "58"
        Me.btnKey21.UseVisualStyleBackColor = True
        '
        'btnKey12
        '
        resources.ApplyResources(Me.btnKey12, "btnKey12")
        Me.btnKey12.Name = "btnKey12"
        Me.btnKey12.TabStop = False
        Me.btnKey12.Tag = "53"
        Me.btnKey12.UseVisualStyleBackColor = True
        '
        'btnKey33
        '
        resources.ApplyResources(Me.btnKey33, "btnKey33")
        Me.btnKey33.Name = "btnKey33"
        Me.btnKey33.TabStop = False
        Me.btnKey33.Tag = "75"
        Me.btnKey33.UseVisualStyleBackColor = True
        '
        'btnKey20
        '
        resources.ApplyResources(Me.btnKey20, "btnKey20")
        Me.btnKey20.Name = "btnKey20"
        Me.btnKey20.TabStop = False
        Me.btnKey20.Tag = "5A"
        Me.btnKey20.UseVisualStyleBackColor = True
        '
        'btnKey6
        '
        resources.ApplyResources(Me.btnKey6, "btnKey6")
        Me.btnKey6.Name = "btnKey6"
        Me.btnKey6.TabStop = False
        Me.btnKey6.Tag = "59"
        Me.btnKey6.UseVisualStyleBackColor = True
        '
        'btnKey46
        '
        resources.ApplyResources(Me.btnKey46, "btnKey46")
        Me.btnKey46.Name = "btnKey46"
        Me.btnKey46.TabStop = False
        Me.btnKey46.Tag = "7A"
        Me.btnKey46.UseVisualStyleBackColor = True
        '
        'btnKey7
        '
        resources.ApplyResources(Me.btnKey7, "btnKey7")
        Me.btnKey7.Name = "btnKey7"
        Me.btnKey7.TabStop = False
        Me.btnKey7.Tag = "55"
        Me.btnKey7.UseVisualStyleBackColor = True
        '
        'btnKey9
        '
        resources.ApplyResources(Me.btnKey9, "btnKey9")
        Me.btnKey9.Name = "btnKey9"
        Me.btnKey9.TabStop = False
        Me.btnKey9.Tag = "4F"
        Me.btnKey9.UseVisualStyleBackColor = True
        '
        'btnKey47
        '
        resources.ApplyResources(Me.btnKey47, "btnKey47")
        Me.btnKey47.Name = "btnKey47"
        Me.btnKey47.TabStop = False
        Me.btnKey47.Tag = "78"
        Me.btnKey47.UseVisualStyleBackColor = True
        '
        'btnKey8
        '
        resources.ApplyResources(Me.btnKey8, "btnKey8")
        Me.btnKey8.Name = "btnKey8"
        Me.btnKey8.TabStop = False
        Me.btnKey8.Tag = "49"
        Me.btnKey8.UseVisualStyleBackColor = True
        '
        'btnKey25
        '
        resources.ApplyResources(Me.btnKey25, "btnKey25")
        Me.btnKey25.Name = "btnKey25"
        Me.btnKey25.TabStop = False
        Me.btnKey25.Tag = "4E"
        Me.btnKey25.UseVisualStyleBackColor = True
        '
        'btnKey49
        '
        resources.ApplyResources(Me.btnKey49, "btnKey49")
        Me.btnKey49.Name = "btnKey49"
        Me.btnKey49.TabStop = False
        Me.btnKey49.Tag = "76"
        Me.btnKey49.UseVisualStyleBackColor = True
        '
        'btnKey10
        '
        resources.ApplyResources(Me.btnKey10, "btnKey10")
        Me.btnKey10.Name = "btnKey10"
        Me.btnKey10.TabStop = False
        Me.btnKey10.Tag = "50"
        Me.btnKey10.UseVisualStyleBackColor = True
        '
        'btnKey26
        '
        resources.ApplyResources(Me.btnKey26, "btnKey26")
        Me.btnKey26.Name = "btnKey26"
        Me.btnKey26.TabStop = False
        Me.btnKey26.Tag = "4D"
        Me.btnKey26.UseVisualStyleBackColor = True
        '
        'btnKey38
        '
        resources.ApplyResources(Me.btnKey38, "btnKey38")
        Me.btnKey38.Name = "btnKey38"
        Me.btnKey38.TabStop = False
        Me.btnKey38.Tag = "73"
        Me.btnKey38.UseVisualStyleBackColor = True
        '
        'btnKey27
        '
        resources.ApplyResources(Me.btnKey27, "btnKey27")
        Me.btnKey27.Name = "btnKey27"
        Me.btnKey27.TabStop = False
        Me.btnKey27.Tag = "71"
        Me.btnKey27.UseVisualStyleBackColor = True
        '
        'btnKey19
        '
        resources.ApplyResources(Me.btnKey19, "btnKey19")
        Me.btnKey19.Name = "btnKey19"
        Me.btnKey19.TabStop = False
        Me.btnKey19.Tag = "4C"
        Me.btnKey19.UseVisualStyleBackColor = True
        '
        'btnKey32
        '
        resources.ApplyResources(Me.btnKey32, "btnKey32")
        Me.btnKey32.Name = "btnKey32"
        Me.btnKey32.TabStop = False
        Me.btnKey32.Tag = "79"
        Me.btnKey32.UseVisualStyleBackColor = True
        '
        'btnKey28
        '
        resources.ApplyResources(Me.btnKey28, "btnKey28")
        Me.btnKey28.Name = "btnKey28"
        Me.btnKey28.TabStop = False
        Me.btnKey28.Tag = "77"
        Me.btnKey28.UseVisualStyleBackColor = True
        '
        'btnKey18
        '
        resources.ApplyResources(Me.btnKey18, "btnKey18")
        Me.btnKey18.Name = "btnKey18"
        Me.btnKey18.TabStop = False
        Me.btnKey18.Tag = "4B"
        Me.btnKey18.UseVisualStyleBackColor = True
        '
        'btnKey35
        '
        resources.ApplyResources(Me.btnKey35, "btnKey35")
        Me.btnKey35.Name = "btnKey35"
        Me.btnKey35.TabStop = False
        Me.btnKey35.Tag = "6F"
        Me.btnKey35.UseVisualStyleBackColor = True
        '
        'btnKey29
        '
        resources.ApplyResources(Me.btnKey29, "btnKey29")
        Me.btnKey29.Name = "btnKey29"
        Me.btnKey29.TabStop = False
        Me.btnKey29.Tag = "65"
        Me.btnKey29.UseVisualStyleBackColor = True
        '
        'btnKey17
        '
        resources.ApplyResources(Me.btnKey17, "btnKey17")
        Me.btnKey17.Name = "btnKey17"
        Me.btnKey17.TabStop = False
        Me.btnKey17.Tag = "4A"
        Me.btnKey17.UseVisualStyleBackColor = True
        '
        'btnKey51
        '
        resources.ApplyResources(Me.btnKey51, "btnKey51")
        Me.btnKey51.Name = "btnKey51"
        Me.btnKey51.TabStop = False
        Me.btnKey51.Tag = "6E"
        Me.btnKey51.UseVisualStyleBackColor = True
        '
        'btnKey30
        '
        resources.ApplyResources(Me.btnKey30, "btnKey30")
        Me.btnKey30.Name = "btnKey30"
        Me.btnKey30.TabStop = False
        Me.btnKey30.Tag = "72"
        Me.btnKey30.UseVisualStyleBackColor = True
        '
        'btnKey16
        '
        resources.ApplyResources(Me.btnKey16, "btnKey16")
        Me.btnKey16.Name = "btnKey16"
        Me.btnKey16.TabStop = False
        Me.btnKey16.Tag = "48"
        Me.btnKey16.UseVisualStyleBackColor = True
        '
        'btnKey52
        '
        resources.ApplyResources(Me.btnKey52, "btnKey52")
        Me.btnKey52.Name = "btnKey52"
        Me.btnKey52.TabStop = False
        Me.btnKey52.Tag = "6D"
        Me.btnKey52.UseVisualStyleBackColor = True
        '
        'btnKey31
        '
        resources.ApplyResources(Me.btnKey31, "btnKey31")
        Me.btnKey31.Name = "btnKey31"
        Me.btnKey31.TabStop = False
        Me.btnKey31.Tag = "74"
        Me.btnKey31.UseVisualStyleBackColor = True
        '
        'btnKey15
        '
        resources.ApplyResources(Me.btnKey15, "btnKey15")
        Me.btnKey15.Name = "btnKey15"
        Me.btnKey15.TabStop = False
        Me.btnKey15.Tag = "47"
        Me.btnKey15.UseVisualStyleBackColor = True
        '
        'btnKey45
        '
        resources.ApplyResources(Me.btnKey45, "btnKey45")
        Me.btnKey45.Name = "btnKey45"
        Me.btnKey45.TabStop = False
        Me.btnKey45.Tag = "6C"
        Me.btnKey45.UseVisualStyleBackColor = True
        '
        'btnKey37
        '
        resources.ApplyResources(Me.btnKey37, "btnKey37")
        Me.btnKey37.Name = "btnKey37"
        Me.btnKey37.TabStop = False
        Me.btnKey37.Tag = "61"
        Me.btnKey37.UseVisualStyleBackColor = True
        '
        'btnKey2
        '
        resources.ApplyResources(Me.btnKey2, "btnKey2")
        Me.btnKey2.Name = "btnKey2"
        Me.btnKey2.TabStop = False
        Me.btnKey2.Tag = "57"
        Me.btnKey2.UseVisualStyleBackColor = True
        '
        'btnKey14
        '
        resources.ApplyResources(Me.btnKey14, "btnKey14")
        Me.btnKey14.Name = "btnKey14"
        Me.btnKey14.TabStop = False
        Me.btnKey14.Tag = "46"
        Me.btnKey14.UseVisualStyleBackColor = True
        '
        'btnKey44
        '
        resources.ApplyResources(Me.btnKey44, "btnKey44")
        Me.btnKey44.Name = "btnKey44"
        Me.btnKey44.TabStop = False
        Me.btnKey44.Tag = "6B"
        Me.btnKey44.UseVisualStyleBackColor = True
        '
        'btnKey50
        '
        resources.ApplyResources(Me.btnKey50, "btnKey50")
        Me.btnKey50.Name = "btnKey50"
        Me.btnKey50.TabStop = False
        Me.btnKey50.Tag = "62"
        Me.btnKey50.UseVisualStyleBackColor = True
        '
        'btnKey3
        '
        resources.ApplyResources(Me.btnKey3, "btnKey3")
        Me.btnKey3.Name = "btnKey3"
        Me.btnKey3.TabStop = False
        Me.btnKey3.Tag = "45"
        Me.btnKey3.UseVisualStyleBackColor = True
        '
        'btnKey13
        '
        resources.ApplyResources(Me.btnKey13, "btnKey13")
        Me.btnKey13.Name = "btnKey13"
        Me.btnKey13.TabStop = False
        Me.btnKey13.Tag = "44"
        Me.btnKey13.UseVisualStyleBackColor = True
        '
        'btnKey43
        '
        resources.ApplyResources(Me.btnKey43, "btnKey43")
        Me.btnKey43.Name = "btnKey43"
        Me.btnKey43.TabStop = False
        Me.btnKey43.Tag = "6A"
        Me.btnKey43.UseVisualStyleBackColor = True
        '
        'btnKey48
        '
        resources.ApplyResources(Me.btnKey48, "btnKey48")
        Me.btnKey48.Name = "btnKey48"
        Me.btnKey48.TabStop = False
        Me.btnKey48.Tag = "63"
        Me.btnKey48.UseVisualStyleBackColor = True
        '
        'btnKey4
        '
        resources.ApplyResources(Me.btnKey4, "btnKey4")
        Me.btnKey4.Name = "btnKey4"
        Me.btnKey4.TabStop = False
        Me.btnKey4.Tag = "52"
        Me.btnKey4.UseVisualStyleBackColor = True
        '
        'btnKey22
        '
        resources.ApplyResources(Me.btnKey22, "btnKey22")
        Me.btnKey22.Name = "btnKey22"
        Me.btnKey22.TabStop = False
        Me.btnKey22.Tag = "43"
        Me.btnKey22.UseVisualStyleBackColor = True
        '
        'btnKey42
        '
        resources.ApplyResources(Me.btnKey42, "btnKey42")
        Me.btnKey42.Name = "btnKey42"
        Me.btnKey42.TabStop = False
        Me.btnKey42.Tag = "68"
        Me.btnKey42.UseVisualStyleBackColor = True
        '
        'btnKey39
        '
        resources.ApplyResources(Me.btnKey39, "btnKey39")
        Me.btnKey39.Name = "btnKey39"
        Me.btnKey39.TabStop = False
        Me.btnKey39.Tag = "64"
        Me.btnKey39.UseVisualStyleBackColor = True
        '
        'btnKey5
        '
        resources.ApplyResources(Me.btnKey5, "btnKey5")
        Me.btnKey5.Name = "btnKey5"
        Me.btnKey5.TabStop = False
        Me.btnKey5.Tag = "54"
        Me.btnKey5.UseVisualStyleBackColor = True
        '
        'btnKey24
        '
        resources.ApplyResources(Me.btnKey24, "btnKey24")
        Me.btnKey24.Name = "btnKey24"
        Me.btnKey24.TabStop = False
        Me.btnKey24.Tag = "42"
        Me.btnKey24.UseVisualStyleBackColor = True
        '
        'btnKey41
        '
        resources.ApplyResources(Me.btnKey41, "btnKey41")
        Me.btnKey41.Name = "btnKey41"
        Me.btnKey41.TabStop = False
        Me.btnKey41.Tag = "67"
        Me.btnKey41.UseVisualStyleBackColor = True
        '
        'btnKey40
        '
        resources.ApplyResources(Me.btnKey40, "btnKey40")
        Me.btnKey40.Name = "btnKey40"
        Me.btnKey40.TabStop = False
        Me.btnKey40.Tag = "66"
        Me.btnKey40.UseVisualStyleBackColor = True
        '
        'btnKey11
        '
        resources.ApplyResources(Me.btnKey11, "btnKey11")
        Me.btnKey11.Name = "btnKey11"
        Me.btnKey11.TabStop = False
        Me.btnKey11.Tag = "41"
        Me.btnKey11.UseVisualStyleBackColor = True
        '
        'pnlAscii
        '
        Me.pnlAscii.Controls.Add(Me.Label122)
        Me.pnlAscii.Controls.Add(Me.Label10)
        Me.pnlAscii.Controls.Add(Me.Label11)
        Me.pnlAscii.Controls.Add(Me.Label12)
        Me.pnlAscii.Controls.Add(Me.Label13)
        Me.pnlAscii.Controls.Add(Me.Label14)
        Me.pnlAscii.Controls.Add(Me.Label15)
        Me.pnlAscii.Controls.Add(Me.Label16)
        Me.pnlAscii.Controls.Add(Me.Label17)
        Me.pnlAscii.Controls.Add(Me.Label18)
        Me.pnlAscii.Controls.Add(Me.Label19)
        Me.pnlAscii.Controls.Add(Me.Label45)
        Me.pnlAscii.Controls.Add(Me.Label96)
        Me.pnlAscii.Controls.Add(Me.Label97)
        Me.pnlAscii.Controls.Add(Me.Label98)
        Me.pnlAscii.Controls.Add(Me.Label99)
        Me.pnlAscii.Controls.Add(Me.Label100)
        Me.pnlAscii.Controls.Add(Me.Label101)
        Me.pnlAscii.Controls.Add(Me.Label102)
        Me.pnlAscii.Controls.Add(Me.Label4)
        Me.pnlAscii.Controls.Add(Me.Label105)
        Me.pnlAscii.Controls.Add(Me.Label106)
        Me.pnlAscii.Controls.Add(Me.Label107)
        Me.pnlAscii.Controls.Add(Me.Label108)
        Me.pnlAscii.Controls.Add(Me.Label109)
        Me.pnlAscii.Controls.Add(Me.Label110)
        Me.pnlAscii.Controls.Add(Me.Label111)
        Me.pnlAscii.Controls.Add(Me.Label113)
        Me.pnlAscii.Controls.Add(Me.Label112)
        Me.pnlAscii.Controls.Add(Me.Label114)
        Me.pnlAscii.Controls.Add(Me.Label115)
        Me.pnlAscii.Controls.Add(Me.Label116)
        Me.pnlAscii.Controls.Add(Me.Label117)
        Me.pnlAscii.Controls.Add(Me.Label118)
        Me.pnlAscii.Controls.Add(Me.Label119)
        Me.pnlAscii.Controls.Add(Me.Label120)
        Me.pnlAscii.Controls.Add(Me.btnAscii128)
        Me.pnlAscii.Controls.Add(Me.btnAscii127)
        Me.pnlAscii.Controls.Add(Me.btnAscii126)
        Me.pnlAscii.Controls.Add(Me.btnAscii125)
        Me.pnlAscii.Controls.Add(Me.btnAscii124)
        Me.pnlAscii.Controls.Add(Me.btnAscii123)
        Me.pnlAscii.Controls.Add(Me.btnAscii122)
        Me.pnlAscii.Controls.Add(Me.btnAscii121)
        Me.pnlAscii.Controls.Add(Me.btnAscii120)
        Me.pnlAscii.Controls.Add(Me.btnAscii119)
        Me.pnlAscii.Controls.Add(Me.btnAscii118)
        Me.pnlAscii.Controls.Add(Me.btnAscii117)
        Me.pnlAscii.Controls.Add(Me.btnAscii116)
        Me.pnlAscii.Controls.Add(Me.btnAscii115)
        Me.pnlAscii.Controls.Add(Me.btnAscii114)
        Me.pnlAscii.Controls.Add(Me.btnAscii113)
        Me.pnlAscii.Controls.Add(Me.btnAscii112)
        Me.pnlAscii.Controls.Add(Me.btnAscii111)
        Me.pnlAscii.Controls.Add(Me.btnAscii110)
        Me.pnlAscii.Controls.Add(Me.btnAscii109)
        Me.pnlAscii.Controls.Add(Me.btnAscii108)
        Me.pnlAscii.Controls.Add(Me.btnAscii107)
        Me.pnlAscii.Controls.Add(Me.btnAscii106)
        Me.pnlAscii.Controls.Add(Me.btnAscii105)
        Me.pnlAscii.Controls.Add(Me.btnAscii104)
        Me.pnlAscii.Controls.Add(Me.btnAscii103)
        Me.pnlAscii.Controls.Add(Me.btnAscii102)
        Me.pnlAscii.Controls.Add(Me.btnAscii101)
        Me.pnlAscii.Controls.Add(Me.btnAscii100)
        Me.pnlAscii.Controls.Add(Me.btnAscii99)
        Me.pnlAscii.Controls.Add(Me.btnAscii98)
        Me.pnlAscii.Controls.Add(Me.btnAscii97)
        Me.pnlAscii.Controls.Add(Me.btnAscii96)
        Me.pnlAscii.Controls.Add(Me.btnAscii95)
        Me.pnlAscii.Controls.Add(Me.btnAscii94)
        Me.pnlAscii.Controls.Add(Me.btnAscii93)
        Me.pnlAscii.Controls.Add(Me.btnAscii92)
        Me.pnlAscii.Controls.Add(Me.btnAscii91)
        Me.pnlAscii.Controls.Add(Me.btnAscii90)
        Me.pnlAscii.Controls.Add(Me.btnAscii89)
        Me.pnlAscii.Controls.Add(Me.btnAscii88)
        Me.pnlAscii.Controls.Add(Me.btnAscii87)
        Me.pnlAscii.Controls.Add(Me.btnAscii86)
        Me.pnlAscii.Controls.Add(Me.btnAscii85)
        Me.pnlAscii.Controls.Add(Me.btnAscii84)
        Me.pnlAscii.Controls.Add(Me.btnAscii83)
        Me.pnlAscii.Controls.Add(Me.btnAscii82)
        Me.pnlAscii.Controls.Add(Me.btnAscii81)
        Me.pnlAscii.Controls.Add(Me.btnAscii80)
        Me.pnlAscii.Controls.Add(Me.btnAscii79)
        Me.pnlAscii.Controls.Add(Me.btnAscii78)
        Me.pnlAscii.Controls.Add(Me.btnAscii77)
        Me.pnlAscii.Controls.Add(Me.btnAscii76)
        Me.pnlAscii.Controls.Add(Me.btnAscii75)
        Me.pnlAscii.Controls.Add(Me.btnAscii74)
        Me.pnlAscii.Controls.Add(Me.btnAscii73)
        Me.pnlAscii.Controls.Add(Me.btnAscii72)
        Me.pnlAscii.Controls.Add(Me.btnAscii71)
        Me.pnlAscii.Controls.Add(Me.btnAscii70)
        Me.pnlAscii.Controls.Add(Me.btnAscii69)
        Me.pnlAscii.Controls.Add(Me.btnAscii68)
        Me.pnlAscii.Controls.Add(Me.btnAscii67)
        Me.pnlAscii.Controls.Add(Me.btnAscii66)
        Me.pnlAscii.Controls.Add(Me.btnAscii65)
        Me.pnlAscii.Controls.Add(Me.btnAscii64)
        Me.pnlAscii.Controls.Add(Me.btnAscii63)
        Me.pnlAscii.Controls.Add(Me.btnAscii62)
        Me.pnlAscii.Controls.Add(Me.btnAscii61)
        Me.pnlAscii.Controls.Add(Me.btnAscii60)
        Me.pnlAscii.Controls.Add(Me.btnAscii59)
        Me.pnlAscii.Controls.Add(Me.btnAscii58)
        Me.pnlAscii.Controls.Add(Me.btnAscii57)
        Me.pnlAscii.Controls.Add(Me.btnAscii56)
        Me.pnlAscii.Controls.Add(Me.btnAscii55)
        Me.pnlAscii.Controls.Add(Me.btnAscii54)
        Me.pnlAscii.Controls.Add(Me.btnAscii53)
        Me.pnlAscii.Controls.Add(Me.btnAscii52)
        Me.pnlAscii.Controls.Add(Me.btnAscii51)
        Me.pnlAscii.Controls.Add(Me.btnAscii50)
        Me.pnlAscii.Controls.Add(Me.btnAscii49)
        Me.pnlAscii.Controls.Add(Me.btnAscii48)
        Me.pnlAscii.Controls.Add(Me.btnAscii47)
        Me.pnlAscii.Controls.Add(Me.btnAscii46)
        Me.pnlAscii.Controls.Add(Me.btnAscii45)
        Me.pnlAscii.Controls.Add(Me.btnAscii44)
        Me.pnlAscii.Controls.Add(Me.btnAscii43)
        Me.pnlAscii.Controls.Add(Me.btnAscii42)
        Me.pnlAscii.Controls.Add(Me.btnAscii41)
        Me.pnlAscii.Controls.Add(Me.btnAscii40)
        Me.pnlAscii.Controls.Add(Me.btnAscii39)
        Me.pnlAscii.Controls.Add(Me.btnAscii38)
        Me.pnlAscii.Controls.Add(Me.btnAscii37)
        Me.pnlAscii.Controls.Add(Me.btnAscii36)
        Me.pnlAscii.Controls.Add(Me.btnAscii35)
        Me.pnlAscii.Controls.Add(Me.btnAscii34)
        Me.pnlAscii.Controls.Add(Me.btnAscii33)
        Me.pnlAscii.Controls.Add(Me.btnAscii32)
        Me.pnlAscii.Controls.Add(Me.btnAscii31)
        Me.pnlAscii.Controls.Add(Me.btnAscii30)
        Me.pnlAscii.Controls.Add(Me.btnAscii29)
        Me.pnlAscii.Controls.Add(Me.btnAscii28)
        Me.pnlAscii.Controls.Add(Me.btnAscii27)
        Me.pnlAscii.Controls.Add(Me.btnAscii26)
        Me.pnlAscii.Controls.Add(Me.btnAscii25)
        Me.pnlAscii.Controls.Add(Me.btnAscii24)
        Me.pnlAscii.Controls.Add(Me.btnAscii23)
        Me.pnlAscii.Controls.Add(Me.btnAscii22)
        Me.pnlAscii.Controls.Add(Me.btnAscii21)
        Me.pnlAscii.Controls.Add(Me.btnAscii20)
        Me.pnlAscii.Controls.Add(Me.btnAscii19)
        Me.pnlAscii.Controls.Add(Me.btnAscii18)
        Me.pnlAscii.Controls.Add(Me.btnAscii17)
        Me.pnlAscii.Controls.Add(Me.btnAscii16)
        Me.pnlAscii.Controls.Add(Me.btnAscii15)
        Me.pnlAscii.Controls.Add(Me.btnAscii14)
        Me.pnlAscii.Controls.Add(Me.btnAscii13)
        Me.pnlAscii.Controls.Add(Me.btnAscii12)
        Me.pnlAscii.Controls.Add(Me.btnAscii11)
        Me.pnlAscii.Controls.Add(Me.btnAscii10)
        Me.pnlAscii.Controls.Add(Me.btnAscii9)
        Me.pnlAscii.Controls.Add(Me.btnAscii8)
        Me.pnlAscii.Controls.Add(Me.btnAscii7)
        Me.pnlAscii.Controls.Add(Me.btnAscii6)
        Me.pnlAscii.Controls.Add(Me.btnAscii5)
        Me.pnlAscii.Controls.Add(Me.btnAscii4)
        Me.pnlAscii.Controls.Add(Me.btnAscii3)
        Me.pnlAscii.Controls.Add(Me.btnAscii2)
        Me.pnlAscii.Controls.Add(Me.btnAscii1)
        resources.ApplyResources(Me.pnlAscii, "pnlAscii")
        Me.pnlAscii.Name = "pnlAscii"
        Me.pnlAscii.TabStop = False
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Name = "Label122"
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
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Name = "Label96"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Name = "Label97"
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
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.Name = "Label100"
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
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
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
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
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
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.Name = "Label114"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Name = "Label115"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.Name = "Label116"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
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
        'btnAscii128
        '
        resources.ApplyResources(Me.btnAscii128, "btnAscii128")
        Me.btnAscii128.Name = "btnAscii128"
        Me.btnAscii128.TabStop = False
        Me.btnAscii128.Tag = "7F"
        Me.btnAscii128.UseVisualStyleBackColor = True
        '
        'btnAscii127
        '
        resources.ApplyResources(Me.btnAscii127, "btnAscii127")
        Me.btnAscii127.Name = "btnAscii127"
        Me.btnAscii127.TabStop = False
        Me.btnAscii127.Tag = "7E"
        Me.btnAscii127.UseVisualStyleBackColor = True
        '
        'btnAscii126
        '
        resources.ApplyResources(Me.btnAscii126, "btnAscii126")
        Me.btnAscii126.Name = "btnAscii126"
        Me.btnAscii126.TabStop = False
        Me.btnAscii126.Tag = "7D"
        Me.btnAscii126.UseVisualStyleBackColor = True
        '
        'btnAscii125
        '
        resources.ApplyResources(Me.btnAscii125, "btnAscii125")
        Me.btnAscii125.Name = "btnAscii125"
        Me.btnAscii125.TabStop = False
        Me.btnAscii125.Tag = "7C"
        Me.btnAscii125.UseVisualStyleBackColor = True
        '
        'btnAscii124
        '
        resources.ApplyResources(Me.btnAscii124, "btnAscii124")
        Me.btnAscii124.Name = "btnAscii124"
        Me.btnAscii124.TabStop = False
        Me.btnAscii124.Tag = "7B"
        Me.btnAscii124.UseVisualStyleBackColor = True
        '
        'btnAscii123
        '
        resources.ApplyResources(Me.btnAscii123, "btnAscii123")
        Me.btnAscii123.Name = "btnAscii123"
        Me.btnAscii123.TabStop = False
        Me.btnAscii123.Tag = "7A"
        Me.btnAscii123.UseVisualStyleBackColor = True
        '
        'btnAscii122
        '
        resources.ApplyResources(Me.btnAscii122, "btnAscii122")
        Me.btnAscii122.Name = "btnAscii122"
        Me.btnAscii122.TabStop = False
        Me.btnAscii122.Tag = "79"
        Me.btnAscii122.UseVisualStyleBackColor = True
        '
        'btnAscii121
        '
        resources.ApplyResources(Me.btnAscii121, "btnAscii121")
        Me.btnAscii121.Name = "btnAscii121"
        Me.btnAscii121.TabStop = False
        Me.btnAscii121.Tag = "78"
        Me.btnAscii121.UseVisualStyleBackColor = True
        '
        'btnAscii120
        '
        resources.ApplyResources(Me.btnAscii120, "btnAscii120")
        Me.btnAscii120.Name = "btnAscii120"
        Me.btnAscii120.TabStop = False
        Me.btnAscii120.Tag = "77"
        Me.btnAscii120.UseVisualStyleBackColor = True
        '
        'btnAscii119
        '
        resources.ApplyResources(Me.btnAscii119, "btnAscii119")
        Me.btnAscii119.Name = "btnAscii119"
        Me.btnAscii119.TabStop = False
        Me.btnAscii119.Tag = "76"
        Me.btnAscii119.UseVisualStyleBackColor = True
        '
        'btnAscii118
        '
        resources.ApplyResources(Me.btnAscii118, "btnAscii118")
        Me.btnAscii118.Name = "btnAscii118"
        Me.btnAscii118.TabStop = False
        Me.btnAscii118.Tag = "75"
        Me.btnAscii118.UseVisualStyleBackColor = True
        '
        'btnAscii117
        '
        resources.ApplyResources(Me.btnAscii117, "btnAscii117")
        Me.btnAscii117.Name = "btnAscii117"
        Me.btnAscii117.TabStop = False
        Me.btnAscii117.Tag = "74"
        Me.btnAscii117.UseVisualStyleBackColor = True
        '
        'btnAscii116
        '
        resources.ApplyResources(Me.btnAscii116, "btnAscii116")
        Me.btnAscii116.Name = "btnAscii116"
        Me.btnAscii116.TabStop = False
        Me.btnAscii116.Tag = "73"
        Me.btnAscii116.UseVisualStyleBackColor = True
        '
        'btnAscii115
        '
        resources.ApplyResources(Me.btnAscii115, "btnAscii115")
        Me.btnAscii115.Name = "btnAscii115"
        Me.btnAscii115.TabStop = False
        Me.btnAscii115.Tag = "72"
        Me.btnAscii115.UseVisualStyleBackColor = True
        '
        'btnAscii114
        '
        resources.ApplyResources(Me.btnAscii114, "btnAscii114")
        Me.btnAscii114.Name = "btnAscii114"
        Me.btnAscii114.TabStop = False
        Me.btnAscii114.Tag = "71"
        Me.btnAscii114.UseVisualStyleBackColor = True
        '
        'btnAscii113
        '
        resources.ApplyResources(Me.btnAscii113, "btnAscii113")
        Me.btnAscii113.Name = "btnAscii113"
        Me.btnAscii113.TabStop = False
        Me.btnAscii113.Tag = "70"
        Me.btnAscii113.UseVisualStyleBackColor = True
        '
        'btnAscii112
        '
        resources.ApplyResources(Me.btnAscii112, "btnAscii112")
        Me.btnAscii112.Name = "btnAscii112"
        Me.btnAscii112.TabStop = False
        Me.btnAscii112.Tag = "6F"
        Me.btnAscii112.UseVisualStyleBackColor = True
        '
        'btnAscii111
        '
        resources.ApplyResources(Me.btnAscii111, "btnAscii111")
        Me.btnAscii111.Name = "btnAscii111"
        Me.btnAscii111.TabStop = False
        Me.btnAscii111.Tag = "6E"
        Me.btnAscii111.UseVisualStyleBackColor = True
        '
        'btnAscii110
        '
        resources.ApplyResources(Me.btnAscii110, "btnAscii110")
        Me.btnAscii110.Name = "btnAscii110"
        Me.btnAscii110.TabStop = False
        Me.btnAscii110.Tag = "6D"
        Me.btnAscii110.UseVisualStyleBackColor = True
        '
        'btnAscii109
        '
        resources.ApplyResources(Me.btnAscii109, "btnAscii109")
        Me.btnAscii109.Name = "btnAscii109"
        Me.btnAscii109.TabStop = False
        Me.btnAscii109.Tag = "6C"
        Me.btnAscii109.UseVisualStyleBackColor = True
        '
        'btnAscii108
        '
        resources.ApplyResources(Me.btnAscii108, "btnAscii108")
        Me.btnAscii108.Name = "btnAscii108"
        Me.btnAscii108.TabStop = False
        Me.btnAscii108.Tag = "6B"
        Me.btnAscii108.UseVisualStyleBackColor = True
        '
        'btnAscii107
        '
        resources.ApplyResources(Me.btnAscii107, "btnAscii107")
        Me.btnAscii107.Name = "btnAscii107"
        Me.btnAscii107.TabStop = False
        Me.btnAscii107.Tag = "6A"
        Me.btnAscii107.UseVisualStyleBackColor = True
        '
        'btnAscii106
        '
        resources.ApplyResources(Me.btnAscii106, "btnAscii106")
        Me.btnAscii106.Name = "btnAscii106"
        Me.btnAscii106.TabStop = False
        Me.btnAscii106.Tag = "69"
        Me.btnAscii106.UseVisualStyleBackColor = True
        '
        'btnAscii105
        '
        resources.ApplyResources(Me.btnAscii105, "btnAscii105")
        Me.btnAscii105.Name = "btnAscii105"
        Me.btnAscii105.TabStop = False
        Me.btnAscii105.Tag = "68"
        Me.btnAscii105.UseVisualStyleBackColor = True
        '
        'btnAscii104
        '
        resources.ApplyResources(Me.btnAscii104, "btnAscii104")
        Me.btnAscii104.Name = "btnAscii104"
        Me.btnAscii104.TabStop = False
        Me.btnAscii104.Tag = "67"
        Me.btnAscii104.UseVisualStyleBackColor = True
        '
        'btnAscii103
        '
        resources.ApplyResources(Me.btnAscii103, "btnAscii103")
        Me.btnAscii103.Name = "btnAscii103"
        Me.btnAscii103.TabStop = False
        Me.btnAscii103.Tag = "66"
        Me.btnAscii103.UseVisualStyleBackColor = True
        '
        'btnAscii102
        '
        resources.ApplyResources(Me.btnAscii102, "btnAscii102")
        Me.btnAscii102.Name = "btnAscii102"
        Me.btnAscii102.TabStop = False
        Me.btnAscii102.Tag = "65"
        Me.btnAscii102.UseVisualStyleBackColor = True
        '
        'btnAscii101
        '
        resources.ApplyResources(Me.btnAscii101, "btnAscii101")
        Me.btnAscii101.Name = "btnAscii101"
        Me.btnAscii101.TabStop = False
        Me.btnAscii101.Tag = "64"
        Me.btnAscii101.UseVisualStyleBackColor = True
        '
        'btnAscii100
        '
        resources.ApplyResources(Me.btnAscii100, "btnAscii100")
        Me.btnAscii100.Name = "btnAscii100"
        Me.btnAscii100.TabStop = False
        Me.btnAscii100.Tag = "63"
        Me.btnAscii100.UseVisualStyleBackColor = True
        '
        'btnAscii99
        '
        resources.ApplyResources(Me.btnAscii99, "btnAscii99")
        Me.btnAscii99.Name = "btnAscii99"
        Me.btnAscii99.TabStop = False
        Me.btnAscii99.Tag = "62"
        Me.btnAscii99.UseVisualStyleBackColor = True
        '
        'btnAscii98
        '
        resources.ApplyResources(Me.btnAscii98, "btnAscii98")
        Me.btnAscii98.Name = "btnAscii98"
        Me.btnAscii98.TabStop = False
        Me.btnAscii98.Tag = "61"
        Me.btnAscii98.UseVisualStyleBackColor = True
        '
        'btnAscii97
        '
        resources.ApplyResources(Me.btnAscii97, "btnAscii97")
        Me.btnAscii97.Name = "btnAscii97"
        Me.btnAscii97.TabStop = False
        Me.btnAscii97.Tag = "60"
        Me.btnAscii97.UseVisualStyleBackColor = True
        '
        'btnAscii96
        '
        resources.ApplyResources(Me.btnAscii96, "btnAscii96")
        Me.btnAscii96.Name = "btnAscii96"
        Me.btnAscii96.TabStop = False
        Me.btnAscii96.Tag = "5F"
        Me.btnAscii96.UseVisualStyleBackColor = True
        '
        'btnAscii95
        '
        resources.ApplyResources(Me.btnAscii95, "btnAscii95")
        Me.btnAscii95.Name = "btnAscii95"
        Me.btnAscii95.TabStop = False
        Me.btnAscii95.Tag = "5E"
        Me.btnAscii95.UseVisualStyleBackColor = True
        '
        'btnAscii94
        '
        resources.ApplyResources(Me.btnAscii94, "btnAscii94")
        Me.btnAscii94.Name = "btnAscii94"
        Me.btnAscii94.TabStop = False
        Me.btnAscii94.Tag = "5D"
        Me.btnAscii94.UseVisualStyleBackColor = True
        '
        'btnAscii93
        '
        resources.ApplyResources(Me.btnAscii93, "btnAscii93")
        Me.btnAscii93.Name = "btnAscii93"
        Me.btnAscii93.TabStop = False
        Me.btnAscii93.Tag = "5C"
        Me.btnAscii93.UseVisualStyleBackColor = True
        '
        'btnAscii92
        '
        resources.ApplyResources(Me.btnAscii92, "btnAscii92")
        Me.btnAscii92.Name = "btnAscii92"
        Me.btnAscii92.TabStop = False
        Me.btnAscii92.Tag = "5B"
        Me.btnAscii92.UseVisualStyleBackColor = True
        '
        'btnAscii91
        '
        resources.ApplyResources(Me.btnAscii91, "btnAscii91")
        Me.btnAscii91.Name = "btnAscii91"
        Me.btnAscii91.TabStop = False
        Me.btnAscii91.Tag = "5A"
        Me.btnAscii91.UseVisualStyleBackColor = True
        '
        'btnAscii90
        '
        resources.ApplyResources(Me.btnAscii90, "btnAscii90")
        Me.btnAscii90.Name = "btnAscii90"
        Me.btnAscii90.TabStop = False
        Me.btnAscii90.Tag = "59"
        Me.btnAscii90.UseVisualStyleBackColor = True
        '
        'btnAscii89
        '
        resources.ApplyResources(Me.btnAscii89, "btnAscii89")
        Me.btnAscii89.Name = "btnAscii89"
        Me.btnAscii89.TabStop = False
        Me.btnAscii89.Tag = "58"
        Me.btnAscii89.UseVisualStyleBackColor = True
        '
        'btnAscii88
        '
        resources.ApplyResources(Me.btnAscii88, "btnAscii88")
        Me.btnAscii88.Name = "btnAscii88"
        Me.btnAscii88.TabStop = False
        Me.btnAscii88.Tag = "57"
        Me.btnAscii88.UseVisualStyleBackColor = True
        '
        'btnAscii87
        '
        resources.ApplyResources(Me.btnAscii87, "btnAscii87")
        Me.btnAscii87.Name = "btnAscii87"
        Me.btnAscii87.TabStop = False
        Me.btnAscii87.Tag = "56"
        Me.btnAscii87.UseVisualStyleBackColor = True
        '
        'btnAscii86
        '
        resources.ApplyResources(Me.btnAscii86, "btnAscii86")
        Me.btnAscii86.Name = "btnAscii86"
        Me.btnAscii86.TabStop = False
        Me.btnAscii86.Tag = "55"
        Me.btnAscii86.UseVisualStyleBackColor = True
        '
        'btnAscii85
        '
        resources.ApplyResources(Me.btnAscii85, "btnAscii85")
        Me.btnAscii85.Name = "btnAscii85"
        Me.btnAscii85.TabStop = False
        Me.btnAscii85.Tag = "54"
        Me.btnAscii85.UseVisualStyleBackColor = True
        '
        'btnAscii84
        '
        resources.ApplyResources(Me.btnAscii84, "btnAscii84")
        Me.btnAscii84.Name = "btnAscii84"
        Me.btnAscii84.TabStop = False
        Me.btnAscii84.Tag = "53"
        Me.btnAscii84.UseVisualStyleBackColor = True
        '
        'btnAscii83
        '
        resources.ApplyResources(Me.btnAscii83, "btnAscii83")
        Me.btnAscii83.Name = "btnAscii83"
        Me.btnAscii83.TabStop = False
        Me.btnAscii83.Tag = "52"
        Me.btnAscii83.UseVisualStyleBackColor = True
        '
        'btnAscii82
        '
        resources.ApplyResources(Me.btnAscii82, "btnAscii82")
        Me.btnAscii82.Name = "btnAscii82"
        Me.btnAscii82.TabStop = False
        Me.btnAscii82.Tag = "51"
        Me.btnAscii82.UseVisualStyleBackColor = True
        '
        'btnAscii81
        '
        resources.ApplyResources(Me.btnAscii81, "btnAscii81")
        Me.btnAscii81.Name = "btnAscii81"
        Me.btnAscii81.TabStop = False
        Me.btnAscii81.Tag = "50"
        Me.btnAscii81.UseVisualStyleBackColor = True
        '
        'btnAscii80
        '
        resources.ApplyResources(Me.btnAscii80, "btnAscii80")
        Me.btnAscii80.Name = "btnAscii80"
        Me.btnAscii80.TabStop = False
        Me.btnAscii80.Tag = "4F"
        Me.btnAscii80.UseVisualStyleBackColor = True
        '
        'btnAscii79
        '
        resources.ApplyResources(Me.btnAscii79, "btnAscii79")
        Me.btnAscii79.Name = "btnAscii79"
        Me.btnAscii79.TabStop = False
        Me.btnAscii79.Tag = "4E"
        Me.btnAscii79.UseVisualStyleBackColor = True
        '
        'btnAscii78
        '
        resources.ApplyResources(Me.btnAscii78, "btnAscii78")
        Me.btnAscii78.Name = "btnAscii78"
        Me.btnAscii78.TabStop = False
        Me.btnAscii78.Tag = "4D"
        Me.btnAscii78.UseVisualStyleBackColor = True
        '
        'btnAscii77
        '
        resources.ApplyResources(Me.btnAscii77, "btnAscii77")
        Me.btnAscii77.Name = "btnAscii77"
        Me.btnAscii77.TabStop = False
        Me.btnAscii77.Tag = "4C"
        Me.btnAscii77.UseVisualStyleBackColor = True
        '
        'btnAscii76
        '
        resources.ApplyResources(Me.btnAscii76, "btnAscii76")
        Me.btnAscii76.Name = "btnAscii76"
        Me.btnAscii76.TabStop = False
        Me.btnAscii76.Tag = "4B"
        Me.btnAscii76.UseVisualStyleBackColor = True
        '
        'btnAscii75
        '
        resources.ApplyResources(Me.btnAscii75, "btnAscii75")
        Me.btnAscii75.Name = "btnAscii75"
        Me.btnAscii75.TabStop = False
        Me.btnAscii75.Tag = "4A"
        Me.btnAscii75.UseVisualStyleBackColor = True
        '
        'btnAscii74
        '
        resources.ApplyResources(Me.btnAscii74, "btnAscii74")
        Me.btnAscii74.Name = "btnAscii74"
        Me.btnAscii74.TabStop = False
        Me.btnAscii74.Tag = "49"
        Me.btnAscii74.UseVisualStyleBackColor = True
        '
        'btnAscii73
        '
        resources.ApplyResources(Me.btnAscii73, "btnAscii73")
        Me.btnAscii73.Name = "btnAscii73"
        Me.btnAscii73.TabStop = False
        Me.btnAscii73.Tag = "48"
        Me.btnAscii73.UseVisualStyleBackColor = True
        '
        'btnAscii72
        '
        resources.ApplyResources(Me.btnAscii72, "btnAscii72")
        Me.btnAscii72.Name = "btnAscii72"
        Me.btnAscii72.TabStop = False
        Me.btnAscii72.Tag = "47"
        Me.btnAscii72.UseVisualStyleBackColor = True
        '
        'btnAscii71
        '
        resources.ApplyResources(Me.btnAscii71, "btnAscii71")
        Me.btnAscii71.Name = "btnAscii71"
        Me.btnAscii71.TabStop = False
        Me.btnAscii71.Tag = "46"
        Me.btnAscii71.UseVisualStyleBackColor = True
        '
        'btnAscii70
        '
        resources.ApplyResources(Me.btnAscii70, "btnAscii70")
        Me.btnAscii70.Name = "btnAscii70"
        Me.btnAscii70.TabStop = False
        Me.btnAscii70.Tag = "45"
        Me.btnAscii70.UseVisualStyleBackColor = True
        '
        'btnAscii69
        '
        resources.ApplyResources(Me.btnAscii69, "btnAscii69")
        Me.btnAscii69.Name = "btnAscii69"
        Me.btnAscii69.TabStop = False
        Me.btnAscii69.Tag = "44"
        Me.btnAscii69.UseVisualStyleBackColor = True
        '
        'btnAscii68
        '
        resources.ApplyResources(Me.btnAscii68, "btnAscii68")
        Me.btnAscii68.Name = "btnAscii68"
        Me.btnAscii68.TabStop = False
        Me.btnAscii68.Tag = "43"
        Me.btnAscii68.UseVisualStyleBackColor = True
        '
        'btnAscii67
        '
        resources.ApplyResources(Me.btnAscii67, "btnAscii67")
        Me.btnAscii67.Name = "btnAscii67"
        Me.btnAscii67.TabStop = False
        Me.btnAscii67.Tag = "42"
        Me.btnAscii67.UseVisualStyleBackColor = True
        '
        'btnAscii66
        '
        resources.ApplyResources(Me.btnAscii66, "btnAscii66")
        Me.btnAscii66.Name = "btnAscii66"
        Me.btnAscii66.TabStop = False
        Me.btnAscii66.Tag = "41"
        Me.btnAscii66.UseVisualStyleBackColor = True
        '
        'btnAscii65
        '
        resources.ApplyResources(Me.btnAscii65, "btnAscii65")
        Me.btnAscii65.Name = "btnAscii65"
        Me.btnAscii65.TabStop = False
        Me.btnAscii65.Tag = "40"
        Me.btnAscii65.UseVisualStyleBackColor = True
        '
        'btnAscii64
        '
        resources.ApplyResources(Me.btnAscii64, "btnAscii64")
        Me.btnAscii64.Name = "btnAscii64"
        Me.btnAscii64.TabStop = False
        Me.btnAscii64.Tag = "3F"
        Me.btnAscii64.UseVisualStyleBackColor = True
        '
        'btnAscii63
        '
        resources.ApplyResources(Me.btnAscii63, "btnAscii63")
        Me.btnAscii63.Name = "btnAscii63"
        Me.btnAscii63.TabStop = False
        Me.btnAscii63.Tag = "3E"
        Me.btnAscii63.UseVisualStyleBackColor = True
        '
        'btnAscii62
        '
        resources.ApplyResources(Me.btnAscii62, "btnAscii62")
        Me.btnAscii62.Name = "btnAscii62"
        Me.btnAscii62.TabStop = False
        Me.btnAscii62.Tag = "3D"
        Me.btnAscii62.UseVisualStyleBackColor = True
        '
        'btnAscii61
        '
        resources.ApplyResources(Me.btnAscii61, "btnAscii61")
        Me.btnAscii61.Name = "btnAscii61"
        Me.btnAscii61.TabStop = False
        Me.btnAscii61.Tag = "3C"
        Me.btnAscii61.UseVisualStyleBackColor = True
        '
        'btnAscii60
        '
        resources.ApplyResources(Me.btnAscii60, "btnAscii60")
        Me.btnAscii60.Name = "btnAscii60"
        Me.btnAscii60.TabStop = False
        Me.btnAscii60.Tag = "3B"
        Me.btnAscii60.UseVisualStyleBackColor = True
        '
        'btnAscii59
        '
        resources.ApplyResources(Me.btnAscii59, "btnAscii59")
        Me.btnAscii59.Name = "btnAscii59"
        Me.btnAscii59.TabStop = False
        Me.btnAscii59.Tag = "3A"
        Me.btnAscii59.UseVisualStyleBackColor = True
        '
        'btnAscii58
        '
        resources.ApplyResources(Me.btnAscii58, "btnAscii58")
        Me.btnAscii58.Name = "btnAscii58"
        Me.btnAscii58.TabStop = False
        Me.btnAscii58.Tag = "39"
        Me.btnAscii58.UseVisualStyleBackColor = True
        '
        'btnAscii57
        '
        resources.ApplyResources(Me.btnAscii57, "btnAscii57")
        Me.btnAscii57.Name = "btnAscii57"
        Me.btnAscii57.TabStop = False
        Me.btnAscii57.Tag = "38"
        Me.btnAscii57.UseVisualStyleBackColor = True
        '
        'btnAscii56
        '
        resources.ApplyResources(Me.btnAscii56, "btnAscii56")
        Me.btnAscii56.Name = "btnAscii56"
        Me.btnAscii56.TabStop = False
        Me.btnAscii56.Tag = "37"
        Me.btnAscii56.UseVisualStyleBackColor = True
        '
        'btnAscii55
        '
        resources.ApplyResources(Me.btnAscii55, "btnAscii55")
        Me.btnAscii55.Name = "btnAscii55"
        Me.btnAscii55.TabStop = False
        Me.btnAscii55.Tag = "36"
        Me.btnAscii55.UseVisualStyleBackColor = True
        '
        'btnAscii54
        '
        resources.ApplyResources(Me.btnAscii54, "btnAscii54")
        Me.btnAscii54.Name = "btnAscii54"
        Me.btnAscii54.TabStop = False
        Me.btnAscii54.Tag = "35"
        Me.btnAscii54.UseVisualStyleBackColor = True
        '
        'btnAscii53
        '
        resources.ApplyResources(Me.btnAscii53, "btnAscii53")
        Me.btnAscii53.Name = "btnAscii53"
        Me.btnAscii53.TabStop = False
        Me.btnAscii53.Tag = "34"
        Me.btnAscii53.UseVisualStyleBackColor = True
        '
        'btnAscii52
        '
        resources.ApplyResources(Me.btnAscii52, "btnAscii52")
        Me.btnAscii52.Name = "btnAscii52"
        Me.btnAscii52.TabStop = False
        Me.btnAscii52.Tag = "33"
        Me.btnAscii52.UseVisualStyleBackColor = True
        '
        'btnAscii51
        '
        resources.ApplyResources(Me.btnAscii51, "btnAscii51")
        Me.btnAscii51.Name = "btnAscii51"
        Me.btnAscii51.TabStop = False
        Me.btnAscii51.Tag = "32"
        Me.btnAscii51.UseVisualStyleBackColor = True
        '
        'btnAscii50
        '
        resources.ApplyResources(Me.btnAscii50, "btnAscii50")
        Me.btnAscii50.Name = "btnAscii50"
        Me.btnAscii50.TabStop = False
        Me.btnAscii50.Tag = "31"
        Me.btnAscii50.UseVisualStyleBackColor = True
        '
        'btnAscii49
        '
        resources.ApplyResources(Me.btnAscii49, "btnAscii49")
        Me.btnAscii49.Name = "btnAscii49"
        Me.btnAscii49.TabStop = False
        Me.btnAscii49.Tag = "30"
        Me.btnAscii49.UseVisualStyleBackColor = True
        '
        'btnAscii48
        '
        resources.ApplyResources(Me.btnAscii48, "btnAscii48")
        Me.btnAscii48.Name = "btnAscii48"
        Me.btnAscii48.TabStop = False
        Me.btnAscii48.Tag = "2F"
        Me.btnAscii48.UseVisualStyleBackColor = True
        '
        'btnAscii47
        '
        resources.ApplyResources(Me.btnAscii47, "btnAscii47")
        Me.btnAscii47.Name = "btnAscii47"
        Me.btnAscii47.TabStop = False
        Me.btnAscii47.Tag = "2E"
        Me.btnAscii47.UseVisualStyleBackColor = True
        '
        'btnAscii46
        '
        resources.ApplyResources(Me.btnAscii46, "btnAscii46")
        Me.btnAscii46.Name = "btnAscii46"
        Me.btnAscii46.TabStop = False
        Me.btnAscii46.Tag = "2D"
        Me.btnAscii46.UseVisualStyleBackColor = True
        '
        'btnAscii45
        '
        resources.ApplyResources(Me.btnAscii45, "btnAscii45")
        Me.btnAscii45.Name = "btnAscii45"
        Me.btnAscii45.TabStop = False
        Me.btnAscii45.Tag = "2C"
        Me.btnAscii45.UseVisualStyleBackColor = True
        '
        'btnAscii44
        '
        resources.ApplyResources(Me.btnAscii44, "btnAscii44")
        Me.btnAscii44.Name = "btnAscii44"
        Me.btnAscii44.TabStop = False
        Me.btnAscii44.Tag = "2B"
        Me.btnAscii44.UseVisualStyleBackColor = True
        '
        'btnAscii43
        '
        resources.ApplyResources(Me.btnAscii43, "btnAscii43")
        Me.btnAscii43.Name = "btnAscii43"
        Me.btnAscii43.TabStop = False
        Me.btnAscii43.Tag = "2A"
        Me.btnAscii43.UseVisualStyleBackColor = True
        '
        'btnAscii42
        '
        resources.ApplyResources(Me.btnAscii42, "btnAscii42")
        Me.btnAscii42.Name = "btnAscii42"
        Me.btnAscii42.TabStop = False
        Me.btnAscii42.Tag = "29"
        Me.btnAscii42.UseVisualStyleBackColor = True
        '
        'btnAscii41
        '
        resources.ApplyResources(Me.btnAscii41, "btnAscii41")
        Me.btnAscii41.Name = "btnAscii41"
        Me.btnAscii41.TabStop = False
        Me.btnAscii41.Tag = "28"
        Me.btnAscii41.UseVisualStyleBackColor = True
        '
        'btnAscii40
        '
        resources.ApplyResources(Me.btnAscii40, "btnAscii40")
        Me.btnAscii40.Name = "btnAscii40"
        Me.btnAscii40.TabStop = False
        Me.btnAscii40.Tag = "27"
        Me.btnAscii40.UseVisualStyleBackColor = True
        '
        'btnAscii39
        '
        resources.ApplyResources(Me.btnAscii39, "btnAscii39")
        Me.btnAscii39.Name = "btnAscii39"
        Me.btnAscii39.TabStop = False
        Me.btnAscii39.Tag = "26"
        Me.btnAscii39.UseVisualStyleBackColor = True
        '
        'btnAscii38
        '
        resources.ApplyResources(Me.btnAscii38, "btnAscii38")
        Me.btnAscii38.Name = "btnAscii38"
        Me.btnAscii38.TabStop = False
        Me.btnAscii38.Tag = "25"
        Me.btnAscii38.UseVisualStyleBackColor = True
        '
        'btnAscii37
        '
        resources.ApplyResources(Me.btnAscii37, "btnAscii37")
        Me.btnAscii37.Name = "btnAscii37"
        Me.btnAscii37.TabStop = False
        Me.btnAscii37.Tag = "24"
        Me.btnAscii37.UseVisualStyleBackColor = True
        '
        'btnAscii36
        '
        resources.ApplyResources(Me.btnAscii36, "btnAscii36")
        Me.btnAscii36.Name = "btnAscii36"
        Me.btnAscii36.TabStop = False
        Me.btnAscii36.Tag = "23"
        Me.btnAscii36.UseVisualStyleBackColor = True
        '
        'btnAscii35
        '
        resources.ApplyResources(Me.btnAscii35, "btnAscii35")
        Me.btnAscii35.Name = "btnAscii35"
        Me.btnAscii35.TabStop = False
        Me.btnAscii35.Tag = "22"
        Me.btnAscii35.UseVisualStyleBackColor = True
        '
        'btnAscii34
        '
        resources.ApplyResources(Me.btnAscii34, "btnAscii34")
        Me.btnAscii34.Name = "btnAscii34"
        Me.btnAscii34.TabStop = False
        Me.btnAscii34.Tag = "21"
        Me.btnAscii34.UseVisualStyleBackColor = True
        '
        'btnAscii33
        '
        resources.ApplyResources(Me.btnAscii33, "btnAscii33")
        Me.btnAscii33.Name = "btnAscii33"
        Me.btnAscii33.TabStop = False
        Me.btnAscii33.Tag = "20"
        Me.btnAscii33.UseVisualStyleBackColor = True
        '
        'btnAscii32
        '
        resources.ApplyResources(Me.btnAscii32, "btnAscii32")
        Me.btnAscii32.Name = "btnAscii32"
        Me.btnAscii32.TabStop = False
        Me.btnAscii32.Tag = "1F"
        Me.btnAscii32.UseVisualStyleBackColor = True
        '
        'btnAscii31
        '
        resources.ApplyResources(Me.btnAscii31, "btnAscii31")
        Me.btnAscii31.Name = "btnAscii31"
        Me.btnAscii31.TabStop = False
        Me.btnAscii31.Tag = "1E"
        Me.btnAscii31.UseVisualStyleBackColor = True
        '
        'btnAscii30
        '
        resources.ApplyResources(Me.btnAscii30, "btnAscii30")
        Me.btnAscii30.Name = "btnAscii30"
        Me.btnAscii30.TabStop = False
        Me.btnAscii30.Tag = "1D"
        Me.btnAscii30.UseVisualStyleBackColor = True
        '
        'btnAscii29
        '
        resources.ApplyResources(Me.btnAscii29, "btnAscii29")
        Me.btnAscii29.Name = "btnAscii29"
        Me.btnAscii29.TabStop = False
        Me.btnAscii29.Tag = "1C"
        Me.btnAscii29.UseVisualStyleBackColor = True
        '
        'btnAscii28
        '
        resources.ApplyResources(Me.btnAscii28, "btnAscii28")
        Me.btnAscii28.Name = "btnAscii28"
        Me.btnAscii28.TabStop = False
        Me.btnAscii28.Tag = "1B"
        Me.btnAscii28.UseVisualStyleBackColor = True
        '
        'btnAscii27
        '
        resources.ApplyResources(Me.btnAscii27, "btnAscii27")
        Me.btnAscii27.Name = "btnAscii27"
        Me.btnAscii27.TabStop = False
        Me.btnAscii27.Tag = "1A"
        Me.btnAscii27.UseVisualStyleBackColor = True
        '
        'btnAscii26
        '
        resources.ApplyResources(Me.btnAscii26, "btnAscii26")
        Me.btnAscii26.Name = "btnAscii26"
        Me.btnAscii26.TabStop = False
        Me.btnAscii26.Tag = "19"
        Me.btnAscii26.UseVisualStyleBackColor = True
        '
        'btnAscii25
        '
        resources.ApplyResources(Me.btnAscii25, "btnAscii25")
        Me.btnAscii25.Name = "btnAscii25"
        Me.btnAscii25.TabStop = False
        Me.btnAscii25.Tag = "18"
        Me.btnAscii25.UseVisualStyleBackColor = True
        '
        'btnAscii24
        '
        resources.ApplyResources(Me.btnAscii24, "btnAscii24")
        Me.btnAscii24.Name = "btnAscii24"
        Me.btnAscii24.TabStop = False
        Me.btnAscii24.Tag = "17"
        Me.btnAscii24.UseVisualStyleBackColor = True
        '
        'btnAscii23
        '
        resources.ApplyResources(Me.btnAscii23, "btnAscii23")
        Me.btnAscii23.Name = "btnAscii23"
        Me.btnAscii23.TabStop = False
        Me.btnAscii23.Tag = "16"
        Me.btnAscii23.UseVisualStyleBackColor = True
        '
        'btnAscii22
        '
        resources.ApplyResources(Me.btnAscii22, "btnAscii22")
        Me.btnAscii22.Name = "btnAscii22"
        Me.btnAscii22.TabStop = False
        Me.btnAscii22.Tag = "15"
        Me.btnAscii22.UseVisualStyleBackColor = True
        '
        'btnAscii21
        '
        resources.ApplyResources(Me.btnAscii21, "btnAscii21")
        Me.btnAscii21.Name = "btnAscii21"
        Me.btnAscii21.TabStop = False
        Me.btnAscii21.Tag = "14"
        Me.btnAscii21.UseVisualStyleBackColor = True
        '
        'btnAscii20
        '
        resources.ApplyResources(Me.btnAscii20, "btnAscii20")
        Me.btnAscii20.Name = "btnAscii20"
        Me.btnAscii20.TabStop = False
        Me.btnAscii20.Tag = "13"
        Me.btnAscii20.UseVisualStyleBackColor = True
        '
        'btnAscii19
        '
        resources.ApplyResources(Me.btnAscii19, "btnAscii19")
        Me.btnAscii19.Name = "btnAscii19"
        Me.btnAscii19.TabStop = False
        Me.btnAscii19.Tag = "12"
        Me.btnAscii19.UseVisualStyleBackColor = True
        '
        'btnAscii18
        '
        resources.ApplyResources(Me.btnAscii18, "btnAscii18")
        Me.btnAscii18.Name = "btnAscii18"
        Me.btnAscii18.TabStop = False
        Me.btnAscii18.Tag = "11"
        Me.btnAscii18.UseVisualStyleBackColor = True
        '
        'btnAscii17
        '
        resources.ApplyResources(Me.btnAscii17, "btnAscii17")
        Me.btnAscii17.Name = "btnAscii17"
        Me.btnAscii17.TabStop = False
        Me.btnAscii17.Tag = "10"
        Me.btnAscii17.UseVisualStyleBackColor = True
        '
        'btnAscii16
        '
        resources.ApplyResources(Me.btnAscii16, "btnAscii16")
        Me.btnAscii16.Name = "btnAscii16"
        Me.btnAscii16.TabStop = False
        Me.btnAscii16.Tag = "0F"
        Me.btnAscii16.UseVisualStyleBackColor = True
        '
        'btnAscii15
        '
        resources.ApplyResources(Me.btnAscii15, "btnAscii15")
        Me.btnAscii15.Name = "btnAscii15"
        Me.btnAscii15.TabStop = False
        Me.btnAscii15.Tag = "0E"
        Me.btnAscii15.UseVisualStyleBackColor = True
        '
        'btnAscii14
        '
        resources.ApplyResources(Me.btnAscii14, "btnAscii14")
        Me.btnAscii14.Name = "btnAscii14"
        Me.btnAscii14.TabStop = False
        Me.btnAscii14.Tag = "0D"
        Me.btnAscii14.UseVisualStyleBackColor = True
        '
        'btnAscii13
        '
        resources.ApplyResources(Me.btnAscii13, "btnAscii13")
        Me.btnAscii13.Name = "btnAscii13"
        Me.btnAscii13.TabStop = False
        Me.btnAscii13.Tag = "0C"
        Me.btnAscii13.UseVisualStyleBackColor = True
        '
        'btnAscii12
        '
        resources.ApplyResources(Me.btnAscii12, "btnAscii12")
        Me.btnAscii12.Name = "btnAscii12"
        Me.btnAscii12.TabStop = False
        Me.btnAscii12.Tag = "0B"
        Me.btnAscii12.UseVisualStyleBackColor = True
        '
        'btnAscii11
        '
        resources.ApplyResources(Me.btnAscii11, "btnAscii11")
        Me.btnAscii11.Name = "btnAscii11"
        Me.btnAscii11.TabStop = False
        Me.btnAscii11.Tag = "0A"
        Me.btnAscii11.UseVisualStyleBackColor = True
        '
        'btnAscii10
        '
        resources.ApplyResources(Me.btnAscii10, "btnAscii10")
        Me.btnAscii10.Name = "btnAscii10"
        Me.btnAscii10.TabStop = False
        Me.btnAscii10.Tag = "09"
        Me.btnAscii10.UseVisualStyleBackColor = True
        '
        'btnAscii9
        '
        resources.ApplyResources(Me.btnAscii9, "btnAscii9")
        Me.btnAscii9.Name = "btnAscii9"
        Me.btnAscii9.TabStop = False
        Me.btnAscii9.Tag = "08"
        Me.btnAscii9.UseVisualStyleBackColor = True
        '
        'btnAscii8
        '
        resources.ApplyResources(Me.btnAscii8, "btnAscii8")
        Me.btnAscii8.Name = "btnAscii8"
        Me.btnAscii8.TabStop = False
        Me.btnAscii8.Tag = "07"
        Me.btnAscii8.UseVisualStyleBackColor = True
        '
        'btnAscii7
        '
        resources.ApplyResources(Me.btnAscii7, "btnAscii7")
        Me.btnAscii7.Name = "btnAscii7"
        Me.btnAscii7.TabStop = False
        Me.btnAscii7.Tag = "06"
        Me.btnAscii7.UseVisualStyleBackColor = True
        '
        'btnAscii6
        '
        resources.ApplyResources(Me.btnAscii6, "btnAscii6")
        Me.btnAscii6.Name = "btnAscii6"
        Me.btnAscii6.TabStop = False
        Me.btnAscii6.Tag = "05"
        Me.btnAscii6.UseVisualStyleBackColor = True
        '
        'btnAscii5
        '
        resources.ApplyResources(Me.btnAscii5, "btnAscii5")
        Me.btnAscii5.Name = "btnAscii5"
        Me.btnAscii5.TabStop = False
        Me.btnAscii5.Tag = "04"
        Me.btnAscii5.UseVisualStyleBackColor = True
        '
        'btnAscii4
        '
        resources.ApplyResources(Me.btnAscii4, "btnAscii4")
        Me.btnAscii4.Name = "btnAscii4"
        Me.btnAscii4.TabStop = False
        Me.btnAscii4.Tag = "03"
        Me.btnAscii4.UseVisualStyleBackColor = True
        '
        'btnAscii3
        '
        resources.ApplyResources(Me.btnAscii3, "btnAscii3")
        Me.btnAscii3.Name = "btnAscii3"
        Me.btnAscii3.TabStop = False
        Me.btnAscii3.Tag = "02"
        Me.btnAscii3.UseVisualStyleBackColor = True
        '
        'btnAscii2
        '
        resources.ApplyResources(Me.btnAscii2, "btnAscii2")
        Me.btnAscii2.Name = "btnAscii2"
        Me.btnAscii2.TabStop = False
        Me.btnAscii2.Tag = "01"
        Me.btnAscii2.UseVisualStyleBackColor = True
        '
        'btnAscii1
        '
        resources.ApplyResources(Me.btnAscii1, "btnAscii1")
        Me.btnAscii1.Name = "btnAscii1"
        Me.btnAscii1.TabStop = False
        Me.btnAscii1.Tag = "00"
        Me.btnAscii1.UseVisualStyleBackColor = True
        '
        'frmCmdRecv
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdPJ)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.lblRecvNo)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.cmbMask)
        Me.Controls.Add(Me.grpMask)
        Me.Controls.Add(Me.pnlPJLink)
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.cmbJudeg)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.grpData)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txMemo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grpKeyboard)
        Me.Controls.Add(Me.pnlAscii)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCmdRecv"
        Me.ShowInTaskbar = False
        Me.grpData.ResumeLayout(False)
        Me.grpData.PerformLayout()
        CType(Me.cmbSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPJ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPJLink.ResumeLayout(False)
        Me.grpMask.ResumeLayout(False)
        Me.grpMask.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.grpKeyboard.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlAscii.ResumeLayout(False)
        Me.pnlAscii.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
