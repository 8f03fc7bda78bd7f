Namespace TordaFen
Partial Class frmMainPanelEX
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainPanelEX))
        Me.grdChannel = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpAll = New System.Windows.Forms.Panel()
        Me.grpSwitchingMode = New System.Windows.Forms.GroupBox()
        Me.btnAudio = New System.Windows.Forms.Button()
        Me.btnVideo = New System.Windows.Forms.Button()
        Me.btnVA = New System.Windows.Forms.Button()
        Me.lblSwitchingMode = New System.Windows.Forms.Label()
        Me.grpChannel = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblOUT = New System.Windows.Forms.Label()
        Me.lblIN = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnSend1 = New System.Windows.Forms.Button()
        Me.numOUT1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numIN1 = New System.Windows.Forms.NumericUpDown()
        Me.btnCrossPoint = New System.Windows.Forms.Button()
        Me.lblCrossPointEx = New System.Windows.Forms.Label()
        Me.ToolStripM = New System.Windows.Forms.ToolStrip()
        Me.ToolStripTConnect = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripVA = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTVideoOutput = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTVideoInput = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTVideoEdid = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTVideoStatus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTAudioOutput = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTAudioInput = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTCrsSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTCrsEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTAllSettings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTPower = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTCmdEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTCmdRecv = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTCmdLink = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTCmdButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTFunctionAssign = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTFunctionAssignInit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTParallelInput = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTBmpDisp2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTBmpEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTBmpCap = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.設定SToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuConnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuSwitchingMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuVideoOutput = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuVideoInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuVideoEDID = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuVideoStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuAudio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuAudioOutput = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuAudioInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuMemory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuCrs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuCRSSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuCRSEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuAllSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuPower = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuCmd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuCmdEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuCmdRecv2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuCmdLink = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuCmdButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripManuTally2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuFunctionAssign = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuFunctionInitalize = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuParallelSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuBmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuBmpDisp2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuBmpSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuBmpCap = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuIP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuName = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuUserCommon = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuUserInit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプHToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報VToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlAudio = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlAudio4 = New System.Windows.Forms.Panel()
        Me.trkBarOut4 = New System.Windows.Forms.TrackBar()
        Me.btnMute4 = New System.Windows.Forms.Button()
        Me.lblOut4 = New System.Windows.Forms.Label()
        Me.lblNameOut4 = New System.Windows.Forms.Label()
        Me.picMute4 = New System.Windows.Forms.PictureBox()
        Me.pnlAudio3 = New System.Windows.Forms.Panel()
        Me.btnMute3 = New System.Windows.Forms.Button()
        Me.lblOut3 = New System.Windows.Forms.Label()
        Me.lblNameOut3 = New System.Windows.Forms.Label()
        Me.picMute3 = New System.Windows.Forms.PictureBox()
        Me.trkBarOut3 = New System.Windows.Forms.TrackBar()
        Me.pnlAudio2 = New System.Windows.Forms.Panel()
        Me.btnMute2 = New System.Windows.Forms.Button()
        Me.lblOut2 = New System.Windows.Forms.Label()
        Me.picMute2 = New System.Windows.Forms.PictureBox()
        Me.lblNameOut2 = New System.Windows.Forms.Label()
        Me.trkBarOut2 = New System.Windows.Forms.TrackBar()
        Me.PnlAudio1 = New System.Windows.Forms.Panel()
        Me.trkBarOut1 = New System.Windows.Forms.TrackBar()
        Me.picMute1 = New System.Windows.Forms.PictureBox()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.lblNameOut1 = New System.Windows.Forms.Label()
        Me.btnMute1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Tab0 = New System.Windows.Forms.TabPage()
        Me.picCmd9 = New System.Windows.Forms.PictureBox()
        Me.btnCmd9 = New System.Windows.Forms.Button()
        Me.picCmd8 = New System.Windows.Forms.PictureBox()
        Me.btnCmd1 = New System.Windows.Forms.Button()
        Me.picCmd7 = New System.Windows.Forms.PictureBox()
        Me.btnCmd2 = New System.Windows.Forms.Button()
        Me.picCmd6 = New System.Windows.Forms.PictureBox()
        Me.btnCmd3 = New System.Windows.Forms.Button()
        Me.picCmd5 = New System.Windows.Forms.PictureBox()
        Me.btnCmd4 = New System.Windows.Forms.Button()
        Me.picCmd4 = New System.Windows.Forms.PictureBox()
        Me.btnCmd8 = New System.Windows.Forms.Button()
        Me.picCmd3 = New System.Windows.Forms.PictureBox()
        Me.btnCmd6 = New System.Windows.Forms.Button()
        Me.picCmd2 = New System.Windows.Forms.PictureBox()
        Me.btnCmd5 = New System.Windows.Forms.Button()
        Me.picCmd1 = New System.Windows.Forms.PictureBox()
        Me.btnCmd7 = New System.Windows.Forms.Button()
        Me.lblCmd9 = New System.Windows.Forms.Label()
        Me.lblCmd1 = New System.Windows.Forms.Label()
        Me.lblCmd8 = New System.Windows.Forms.Label()
        Me.lblCmd2 = New System.Windows.Forms.Label()
        Me.lblCmd7 = New System.Windows.Forms.Label()
        Me.lblCmd3 = New System.Windows.Forms.Label()
        Me.lblCmd6 = New System.Windows.Forms.Label()
        Me.lblCmd4 = New System.Windows.Forms.Label()
        Me.lblCmd5 = New System.Windows.Forms.Label()
        Me.Tab1 = New System.Windows.Forms.TabPage()
        Me.btnCrs9 = New System.Windows.Forms.Button()
        Me.lblCrs9 = New System.Windows.Forms.Label()
        Me.btnCrs1 = New System.Windows.Forms.Button()
        Me.btnCrs2 = New System.Windows.Forms.Button()
        Me.btnCrs3 = New System.Windows.Forms.Button()
        Me.btnCrs4 = New System.Windows.Forms.Button()
        Me.btnCrs8 = New System.Windows.Forms.Button()
        Me.btnCrs6 = New System.Windows.Forms.Button()
        Me.btnCrs5 = New System.Windows.Forms.Button()
        Me.btnCrs7 = New System.Windows.Forms.Button()
        Me.lblCrs1 = New System.Windows.Forms.Label()
        Me.lblCrs8 = New System.Windows.Forms.Label()
        Me.lblCrs2 = New System.Windows.Forms.Label()
        Me.lblCrs7 = New System.Windows.Forms.Label()
        Me.lblCrs3 = New System.Windows.Forms.Label()
        Me.lblCrs6 = New System.Windows.Forms.Label()
        Me.lblCrs4 = New System.Windows.Forms.Label()
        Me.lblCrs5 = New System.Windows.Forms.Label()
        Me.Tab2 = New System.Windows.Forms.TabPage()
        Me.btnMem1 = New System.Windows.Forms.Button()
        Me.btnMem2 = New System.Windows.Forms.Button()
        Me.btnMem3 = New System.Windows.Forms.Button()
        Me.btnMem4 = New System.Windows.Forms.Button()
        Me.btnMem8 = New System.Windows.Forms.Button()
        Me.btnMem6 = New System.Windows.Forms.Button()
        Me.btnMem5 = New System.Windows.Forms.Button()
        Me.btnMem7 = New System.Windows.Forms.Button()
        Me.lblMem1 = New System.Windows.Forms.Label()
        Me.lblMem8 = New System.Windows.Forms.Label()
        Me.lblMem2 = New System.Windows.Forms.Label()
        Me.lblMem7 = New System.Windows.Forms.Label()
        Me.lblMem3 = New System.Windows.Forms.Label()
        Me.lblMem6 = New System.Windows.Forms.Label()
        Me.lblMem4 = New System.Windows.Forms.Label()
        Me.lblMem5 = New System.Windows.Forms.Label()
        CType(Me.grdChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAll.SuspendLayout()
        Me.grpSwitchingMode.SuspendLayout()
        Me.grpChannel.SuspendLayout()
        CType(Me.numOUT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripM.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.pnlAudio.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAudio4.SuspendLayout()
        CType(Me.trkBarOut4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMute4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAudio3.SuspendLayout()
        CType(Me.picMute3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkBarOut3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAudio2.SuspendLayout()
        CType(Me.picMute2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkBarOut2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlAudio1.SuspendLayout()
        CType(Me.trkBarOut1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMute1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.Tab0.SuspendLayout()
        CType(Me.picCmd9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab1.SuspendLayout()
        Me.Tab2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdChannel
        '
        Me.grdChannel.AllowUserToAddRows = False
        Me.grdChannel.AllowUserToDeleteRows = False
        Me.grdChannel.AllowUserToResizeColumns = False
        Me.grdChannel.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdChannel.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdChannel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdChannel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdChannel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdChannel.DefaultCellStyle = DataGridViewCellStyle3
        Me.grdChannel.Location = New System.Drawing.Point(20, 171)
        Me.grdChannel.MultiSelect = False
        Me.grdChannel.Name = "grdChannel"
        Me.grdChannel.ReadOnly = True
        Me.grdChannel.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdChannel.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdChannel.RowHeadersVisible = False
        Me.grdChannel.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.grdChannel.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grdChannel.RowTemplate.Height = 21
        Me.grdChannel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdChannel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdChannel.Size = New System.Drawing.Size(460, 376)
        Me.grdChannel.TabIndex = 405
        Me.grdChannel.TabStop = False
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.FillWeight = 120.0!
        Me.Column1.HeaderText = "出力"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 76
        '
        'Column2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column2.FillWeight = 120.0!
        Me.Column2.HeaderText = "Video"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 76
        '
        'Column3
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column3.FillWeight = 120.0!
        Me.Column3.HeaderText = "Audio"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 76
        '
        'Column4
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column4.FillWeight = 120.0!
        Me.Column4.HeaderText = "出力"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 76
        '
        'Column5
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column5.FillWeight = 120.0!
        Me.Column5.HeaderText = "Video"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 76
        '
        'Column6
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column6.FillWeight = 120.0!
        Me.Column6.HeaderText = "Audio"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 76
        '
        'Column7
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column7.FillWeight = 120.0!
        Me.Column7.HeaderText = "出力"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 76
        '
        'Column8
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column8.FillWeight = 120.0!
        Me.Column8.HeaderText = "Video"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Width = 76
        '
        'Column9
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column9.FillWeight = 120.0!
        Me.Column9.HeaderText = "Audio"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 76
        '
        'Column10
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column10.FillWeight = 120.0!
        Me.Column10.HeaderText = "出力"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column10.Width = 76
        '
        'Column11
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column11.FillWeight = 120.0!
        Me.Column11.HeaderText = "Video"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column11.Width = 76
        '
        'Column12
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column12.FillWeight = 120.0!
        Me.Column12.HeaderText = "Audio"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column12.Width = 76
        '
        'grpAll
        '
        Me.grpAll.Controls.Add(Me.grpSwitchingMode)
        Me.grpAll.Controls.Add(Me.grpChannel)
        Me.grpAll.Location = New System.Drawing.Point(17, 57)
        Me.grpAll.Name = "grpAll"
        Me.grpAll.Size = New System.Drawing.Size(829, 80)
        Me.grpAll.TabIndex = 402
        '
        'grpSwitchingMode
        '
        Me.grpSwitchingMode.Controls.Add(Me.btnAudio)
        Me.grpSwitchingMode.Controls.Add(Me.btnVideo)
        Me.grpSwitchingMode.Controls.Add(Me.btnVA)
        Me.grpSwitchingMode.Controls.Add(Me.lblSwitchingMode)
        Me.grpSwitchingMode.Location = New System.Drawing.Point(503, 3)
        Me.grpSwitchingMode.Name = "grpSwitchingMode"
        Me.grpSwitchingMode.Size = New System.Drawing.Size(305, 72)
        Me.grpSwitchingMode.TabIndex = 396
        Me.grpSwitchingMode.TabStop = False
        Me.grpSwitchingMode.Text = "スイッチングモード"
        '
        'btnAudio
        '
        Me.btnAudio.BackColor = System.Drawing.SystemColors.Control
        Me.btnAudio.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btnAudio.ForeColor = System.Drawing.Color.Black
        Me.btnAudio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAudio.Location = New System.Drawing.Point(149, 29)
        Me.btnAudio.Name = "btnAudio"
        Me.btnAudio.Size = New System.Drawing.Size(57, 22)
        Me.btnAudio.TabIndex = 7
        Me.btnAudio.Text = "Audio"
        Me.btnAudio.UseVisualStyleBackColor = True
        '
        'btnVideo
        '
        Me.btnVideo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btnVideo.ForeColor = System.Drawing.Color.Black
        Me.btnVideo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnVideo.Location = New System.Drawing.Point(86, 29)
        Me.btnVideo.Name = "btnVideo"
        Me.btnVideo.Size = New System.Drawing.Size(57, 22)
        Me.btnVideo.TabIndex = 6
        Me.btnVideo.Text = "Video"
        Me.btnVideo.UseVisualStyleBackColor = True
        '
        'btnVA
        '
        Me.btnVA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btnVA.ForeColor = System.Drawing.Color.Black
        Me.btnVA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnVA.Location = New System.Drawing.Point(23, 29)
        Me.btnVA.Name = "btnVA"
        Me.btnVA.Size = New System.Drawing.Size(57, 22)
        Me.btnVA.TabIndex = 5
        Me.btnVA.Text = "V&&A"
        Me.btnVA.UseVisualStyleBackColor = True
        '
        'lblSwitchingMode
        '
        Me.lblSwitchingMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblSwitchingMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSwitchingMode.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblSwitchingMode.ForeColor = System.Drawing.Color.Black
        Me.lblSwitchingMode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSwitchingMode.Location = New System.Drawing.Point(222, 29)
        Me.lblSwitchingMode.Name = "lblSwitchingMode"
        Me.lblSwitchingMode.Size = New System.Drawing.Size(57, 22)
        Me.lblSwitchingMode.TabIndex = 136
        Me.lblSwitchingMode.Text = "Video"
        Me.lblSwitchingMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSwitchingMode.UseMnemonic = False
        '
        'grpChannel
        '
        Me.grpChannel.Controls.Add(Me.Label2)
        Me.grpChannel.Controls.Add(Me.lblOUT)
        Me.grpChannel.Controls.Add(Me.lblIN)
        Me.grpChannel.Controls.Add(Me.Label18)
        Me.grpChannel.Controls.Add(Me.Label17)
        Me.grpChannel.Controls.Add(Me.btnSend1)
        Me.grpChannel.Controls.Add(Me.numOUT1)
        Me.grpChannel.Controls.Add(Me.Label1)
        Me.grpChannel.Controls.Add(Me.numIN1)
        Me.grpChannel.Location = New System.Drawing.Point(3, 3)
        Me.grpChannel.Name = "grpChannel"
        Me.grpChannel.Size = New System.Drawing.Size(485, 72)
        Me.grpChannel.TabIndex = 0
        Me.grpChannel.TabStop = False
        Me.grpChannel.Text = "入出力チャンネル"
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(244, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 18)
        Me.Label2.TabIndex = 411
        Me.Label2.Text = "出力"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOUT
        '
        Me.lblOUT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOUT.Location = New System.Drawing.Point(329, 22)
        Me.lblOUT.Name = "lblOUT"
        Me.lblOUT.Size = New System.Drawing.Size(150, 19)
        Me.lblOUT.TabIndex = 0
        Me.lblOUT.Text = "全出力"
        Me.lblOUT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIN
        '
        Me.lblIN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN.Location = New System.Drawing.Point(94, 22)
        Me.lblIN.Name = "lblIN"
        Me.lblIN.Size = New System.Drawing.Size(150, 19)
        Me.lblIN.TabIndex = 1
        Me.lblIN.Text = "オフ"
        Me.lblIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(279, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 18)
        Me.Label18.TabIndex = 410
        Me.Label18.Text = "0:全出力"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(44, 43)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 18)
        Me.Label17.TabIndex = 409
        Me.Label17.Text = "0:オフ"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSend1
        '
        Me.btnSend1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSend1.Location = New System.Drawing.Point(441, 44)
        Me.btnSend1.Name = "btnSend1"
        Me.btnSend1.Size = New System.Drawing.Size(38, 20)
        Me.btnSend1.TabIndex = 3
        Me.btnSend1.Text = "送信"
        Me.btnSend1.UseVisualStyleBackColor = True
        '
        'numOUT1
        '
        Me.numOUT1.Location = New System.Drawing.Point(281, 21)
        Me.numOUT1.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numOUT1.Name = "numOUT1"
        Me.numOUT1.Size = New System.Drawing.Size(45, 19)
        Me.numOUT1.TabIndex = 1
        Me.numOUT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numOUT1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(4, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 18)
        Me.Label1.TabIndex = 392
        Me.Label1.Text = "入力"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numIN1
        '
        Me.numIN1.Location = New System.Drawing.Point(43, 21)
        Me.numIN1.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numIN1.Name = "numIN1"
        Me.numIN1.Size = New System.Drawing.Size(45, 19)
        Me.numIN1.TabIndex = 0
        Me.numIN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numIN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCrossPoint
        '
        Me.btnCrossPoint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCrossPoint.Location = New System.Drawing.Point(873, 79)
        Me.btnCrossPoint.Name = "btnCrossPoint"
        Me.btnCrossPoint.Size = New System.Drawing.Size(80, 43)
        Me.btnCrossPoint.TabIndex = 403
        Me.btnCrossPoint.Text = "クロス" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ポイント" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnCrossPoint.UseVisualStyleBackColor = True
        '
        'lblCrossPointEx
        '
        Me.lblCrossPointEx.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblCrossPointEx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrossPointEx.Location = New System.Drawing.Point(20, 146)
        Me.lblCrossPointEx.Name = "lblCrossPointEx"
        Me.lblCrossPointEx.Size = New System.Drawing.Size(94, 21)
        Me.lblCrossPointEx.TabIndex = 404
        Me.lblCrossPointEx.Text = "入出力設定状態"
        Me.lblCrossPointEx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripM
        '
        Me.ToolStripM.AllowItemReorder = True
        Me.ToolStripM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTConnect, Me.ToolStripVA, Me.ToolStripTVideoOutput, Me.ToolStripTVideoInput, Me.ToolStripTVideoEdid, Me.ToolStripTVideoStatus, Me.ToolStripTAudioOutput, Me.ToolStripTAudioInput, Me.ToolStripTCrsSave, Me.ToolStripTCrsEdit, Me.ToolStripTAllSettings, Me.ToolStripTPower, Me.ToolStripTCmdEdit, Me.ToolStripTCmdRecv, Me.ToolStripTCmdLink, Me.ToolStripTCmdButton, Me.ToolStripTFunctionAssign, Me.ToolStripTFunctionAssignInit, Me.ToolStripTParallelInput, Me.ToolStripTBmpDisp2, Me.ToolStripTBmpEdit, Me.ToolStripTBmpCap})
        Me.ToolStripM.Location = New System.Drawing.Point(0, 26)
        Me.ToolStripM.Name = "ToolStripM"
        Me.ToolStripM.Size = New System.Drawing.Size(970, 25)
        Me.ToolStripM.TabIndex = 498
        Me.ToolStripM.Text = "ツールバー"
        '
        'ToolStripTConnect
        '
        Me.ToolStripTConnect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTConnect.Image = CType(resources.GetObject("ToolStripTConnect.Image"), System.Drawing.Image)
        Me.ToolStripTConnect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTConnect.Name = "ToolStripTConnect"
        Me.ToolStripTConnect.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTConnect.Text = "Test"
        Me.ToolStripTConnect.ToolTipText = "Connections"
        '
        'ToolStripVA
        '
        Me.ToolStripVA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripVA.Image = CType(resources.GetObject("ToolStripVA.Image"), System.Drawing.Image)
        Me.ToolStripVA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripVA.Name = "ToolStripVA"
        Me.ToolStripVA.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripVA.Text = "ToolStripButton2"
        Me.ToolStripVA.ToolTipText = "Switching Mode"
        '
        'ToolStripTVideoOutput
        '
        Me.ToolStripTVideoOutput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTVideoOutput.Image = CType(resources.GetObject("ToolStripTVideoOutput.Image"), System.Drawing.Image)
        Me.ToolStripTVideoOutput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTVideoOutput.Name = "ToolStripTVideoOutput"
        Me.ToolStripTVideoOutput.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTVideoOutput.Text = "ToolStripButton10"
        Me.ToolStripTVideoOutput.ToolTipText = "Video Output"
        '
        'ToolStripTVideoInput
        '
        Me.ToolStripTVideoInput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTVideoInput.Image = CType(resources.GetObject("ToolStripTVideoInput.Image"), System.Drawing.Image)
        Me.ToolStripTVideoInput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTVideoInput.Name = "ToolStripTVideoInput"
        Me.ToolStripTVideoInput.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTVideoInput.Text = "ToolStripButton9"
        Me.ToolStripTVideoInput.ToolTipText = "Video Input"
        '
        'ToolStripTVideoEdid
        '
        Me.ToolStripTVideoEdid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTVideoEdid.Image = CType(resources.GetObject("ToolStripTVideoEdid.Image"), System.Drawing.Image)
        Me.ToolStripTVideoEdid.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTVideoEdid.Name = "ToolStripTVideoEdid"
        Me.ToolStripTVideoEdid.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTVideoEdid.Text = "ToolStripButton1"
        Me.ToolStripTVideoEdid.ToolTipText = "EDID"
        '
        'ToolStripTVideoStatus
        '
        Me.ToolStripTVideoStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTVideoStatus.Image = CType(resources.GetObject("ToolStripTVideoStatus.Image"), System.Drawing.Image)
        Me.ToolStripTVideoStatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTVideoStatus.Name = "ToolStripTVideoStatus"
        Me.ToolStripTVideoStatus.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTVideoStatus.Text = "ToolStripButton21"
        Me.ToolStripTVideoStatus.ToolTipText = "Input/Monitor Status"
        '
        'ToolStripTAudioOutput
        '
        Me.ToolStripTAudioOutput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTAudioOutput.Image = CType(resources.GetObject("ToolStripTAudioOutput.Image"), System.Drawing.Image)
        Me.ToolStripTAudioOutput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTAudioOutput.Name = "ToolStripTAudioOutput"
        Me.ToolStripTAudioOutput.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTAudioOutput.Text = "ToolStripButton13"
        Me.ToolStripTAudioOutput.ToolTipText = "Audio Output"
        '
        'ToolStripTAudioInput
        '
        Me.ToolStripTAudioInput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTAudioInput.Image = CType(resources.GetObject("ToolStripTAudioInput.Image"), System.Drawing.Image)
        Me.ToolStripTAudioInput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTAudioInput.Name = "ToolStripTAudioInput"
        Me.ToolStripTAudioInput.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTAudioInput.Text = "ToolStripButton11"
        Me.ToolStripTAudioInput.ToolTipText = "Audio Input"
        '
        'ToolStripTCrsSave
        '
        Me.ToolStripTCrsSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTCrsSave.Image = CType(resources.GetObject("ToolStripTCrsSave.Image"), System.Drawing.Image)
        Me.ToolStripTCrsSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTCrsSave.Name = "ToolStripTCrsSave"
        Me.ToolStripTCrsSave.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTCrsSave.Text = "ToolStripButton3"
        Me.ToolStripTCrsSave.ToolTipText = "Save Cross Point"
        '
        'ToolStripTCrsEdit
        '
        Me.ToolStripTCrsEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTCrsEdit.Image = CType(resources.GetObject("ToolStripTCrsEdit.Image"), System.Drawing.Image)
        Me.ToolStripTCrsEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTCrsEdit.Name = "ToolStripTCrsEdit"
        Me.ToolStripTCrsEdit.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTCrsEdit.Text = "ToolStripButton5"
        Me.ToolStripTCrsEdit.ToolTipText = "Edit Cross Point"
        '
        'ToolStripTAllSettings
        '
        Me.ToolStripTAllSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTAllSettings.Image = CType(resources.GetObject("ToolStripTAllSettings.Image"), System.Drawing.Image)
        Me.ToolStripTAllSettings.Name = "ToolStripTAllSettings"
        Me.ToolStripTAllSettings.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTAllSettings.ToolTipText = "Save All Settings"
        '
        'ToolStripTPower
        '
        Me.ToolStripTPower.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTPower.Image = CType(resources.GetObject("ToolStripTPower.Image"), System.Drawing.Image)
        Me.ToolStripTPower.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTPower.Name = "ToolStripTPower"
        Me.ToolStripTPower.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTPower.Text = "ToolStripButton16"
        Me.ToolStripTPower.ToolTipText = "Power On Setting"
        '
        'ToolStripTCmdEdit
        '
        Me.ToolStripTCmdEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTCmdEdit.Image = CType(resources.GetObject("ToolStripTCmdEdit.Image"), System.Drawing.Image)
        Me.ToolStripTCmdEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTCmdEdit.Name = "ToolStripTCmdEdit"
        Me.ToolStripTCmdEdit.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTCmdEdit.Text = "ToolStripButton12"
        Me.ToolStripTCmdEdit.ToolTipText = "External Control Command "
        '
        'ToolStripTCmdRecv
        '
        Me.ToolStripTCmdRecv.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTCmdRecv.Image = CType(resources.GetObject("ToolStripTCmdRecv.Image"), System.Drawing.Image)
        Me.ToolStripTCmdRecv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTCmdRecv.Name = "ToolStripTCmdRecv"
        Me.ToolStripTCmdRecv.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTCmdRecv.Text = "ToolStripButton13"
        Me.ToolStripTCmdRecv.ToolTipText = "Reply Command"
        '
        'ToolStripTCmdLink
        '
        Me.ToolStripTCmdLink.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTCmdLink.Image = CType(resources.GetObject("ToolStripTCmdLink.Image"), System.Drawing.Image)
        Me.ToolStripTCmdLink.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTCmdLink.Name = "ToolStripTCmdLink"
        Me.ToolStripTCmdLink.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTCmdLink.Text = "ToolStripButton11"
        Me.ToolStripTCmdLink.ToolTipText = "Command Link"
        '
        'ToolStripTCmdButton
        '
        Me.ToolStripTCmdButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTCmdButton.Image = CType(resources.GetObject("ToolStripTCmdButton.Image"), System.Drawing.Image)
        Me.ToolStripTCmdButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTCmdButton.Name = "ToolStripTCmdButton"
        Me.ToolStripTCmdButton.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTCmdButton.Text = "ToolStripButton6"
        Me.ToolStripTCmdButton.ToolTipText = "Flash Time/Invalid Time/Toggle Startup Status"
        '
        'ToolStripTFunctionAssign
        '
        Me.ToolStripTFunctionAssign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTFunctionAssign.Image = CType(resources.GetObject("ToolStripTFunctionAssign.Image"), System.Drawing.Image)
        Me.ToolStripTFunctionAssign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTFunctionAssign.Name = "ToolStripTFunctionAssign"
        Me.ToolStripTFunctionAssign.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTFunctionAssign.Text = "ToolStripButton2"
        Me.ToolStripTFunctionAssign.ToolTipText = "Parallel/Tally Function Assign"
        '
        'ToolStripTFunctionAssignInit
        '
        Me.ToolStripTFunctionAssignInit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTFunctionAssignInit.Image = CType(resources.GetObject("ToolStripTFunctionAssignInit.Image"), System.Drawing.Image)
        Me.ToolStripTFunctionAssignInit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTFunctionAssignInit.Name = "ToolStripTFunctionAssignInit"
        Me.ToolStripTFunctionAssignInit.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTFunctionAssignInit.Text = "ToolStripButton1"
        Me.ToolStripTFunctionAssignInit.ToolTipText = "Parallel/Tally Function Assign Initialize"
        '
        'ToolStripTParallelInput
        '
        Me.ToolStripTParallelInput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTParallelInput.Image = CType(resources.GetObject("ToolStripTParallelInput.Image"), System.Drawing.Image)
        Me.ToolStripTParallelInput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTParallelInput.Name = "ToolStripTParallelInput"
        Me.ToolStripTParallelInput.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTParallelInput.Text = "ToolStripButton1"
        Me.ToolStripTParallelInput.ToolTipText = "Parallel Settings"
        '
        'ToolStripTBmpDisp2
        '
        Me.ToolStripTBmpDisp2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTBmpDisp2.Image = CType(resources.GetObject("ToolStripTBmpDisp2.Image"), System.Drawing.Image)
        Me.ToolStripTBmpDisp2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTBmpDisp2.Name = "ToolStripTBmpDisp2"
        Me.ToolStripTBmpDisp2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTBmpDisp2.Text = "ToolStripButton2"
        Me.ToolStripTBmpDisp2.ToolTipText = "Bitmap Output"
        '
        'ToolStripTBmpEdit
        '
        Me.ToolStripTBmpEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTBmpEdit.Image = CType(resources.GetObject("ToolStripTBmpEdit.Image"), System.Drawing.Image)
        Me.ToolStripTBmpEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTBmpEdit.Name = "ToolStripTBmpEdit"
        Me.ToolStripTBmpEdit.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTBmpEdit.Text = "ToolStripButton1"
        Me.ToolStripTBmpEdit.ToolTipText = "Bitmap Settings"
        '
        'ToolStripTBmpCap
        '
        Me.ToolStripTBmpCap.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTBmpCap.Image = CType(resources.GetObject("ToolStripTBmpCap.Image"), System.Drawing.Image)
        Me.ToolStripTBmpCap.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTBmpCap.Name = "ToolStripTBmpCap"
        Me.ToolStripTBmpCap.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripTBmpCap.Text = "ToolStripButton1"
        Me.ToolStripTBmpCap.ToolTipText = "Video Capture"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設定SToolStripMenuItem1, Me.ToolStripMenuVideo, Me.ToolStripMenuAudio, Me.ToolStripMenuMemory, Me.ToolStripMenuCmd, Me.ToolStripManuTally2, Me.ToolStripMenuBmp, Me.ToolStripMenuSet, Me.ToolStripMenuData, Me.ToolStripMenuItem45, Me.ヘルプHToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(970, 26)
        Me.MenuStrip1.TabIndex = 497
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '設定SToolStripMenuItem1
        '
        Me.設定SToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuConnect, Me.ToolStripMenuSwitchingMode, Me.ToolStripSeparator1, Me.終了ToolStripMenuItem})
        Me.設定SToolStripMenuItem1.Name = "設定SToolStripMenuItem1"
        Me.設定SToolStripMenuItem1.Size = New System.Drawing.Size(68, 22)
        Me.設定SToolStripMenuItem1.Text = "Settings"
        '
        'ToolStripMenuConnect
        '
        Me.ToolStripMenuConnect.Image = CType(resources.GetObject("ToolStripMenuConnect.Image"), System.Drawing.Image)
        Me.ToolStripMenuConnect.Name = "ToolStripMenuConnect"
        Me.ToolStripMenuConnect.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuConnect.Text = "Connections"
        '
        'ToolStripMenuSwitchingMode
        '
        Me.ToolStripMenuSwitchingMode.Image = CType(resources.GetObject("ToolStripMenuSwitchingMode.Image"), System.Drawing.Image)
        Me.ToolStripMenuSwitchingMode.Name = "ToolStripMenuSwitchingMode"
        Me.ToolStripMenuSwitchingMode.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuSwitchingMode.Text = "Switching Mode"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(164, 6)
        '
        '終了ToolStripMenuItem
        '
        Me.終了ToolStripMenuItem.Image = CType(resources.GetObject("終了ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.終了ToolStripMenuItem.Name = "終了ToolStripMenuItem"
        Me.終了ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.終了ToolStripMenuItem.Text = "Close"
        '
        'ToolStripMenuVideo
        '
        Me.ToolStripMenuVideo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuVideoOutput, Me.ToolStripMenuVideoInput, Me.ToolStripMenuVideoEDID, Me.ToolStripMenuVideoStatus})
        Me.ToolStripMenuVideo.Name = "ToolStripMenuVideo"
        Me.ToolStripMenuVideo.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripMenuVideo.Text = "Video"
        '
        'ToolStripMenuVideoOutput
        '
        Me.ToolStripMenuVideoOutput.Image = CType(resources.GetObject("ToolStripMenuVideoOutput.Image"), System.Drawing.Image)
        Me.ToolStripMenuVideoOutput.Name = "ToolStripMenuVideoOutput"
        Me.ToolStripMenuVideoOutput.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuVideoOutput.Text = "Output"
        '
        'ToolStripMenuVideoInput
        '
        Me.ToolStripMenuVideoInput.Image = CType(resources.GetObject("ToolStripMenuVideoInput.Image"), System.Drawing.Image)
        Me.ToolStripMenuVideoInput.Name = "ToolStripMenuVideoInput"
        Me.ToolStripMenuVideoInput.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuVideoInput.Text = "Input"
        '
        'ToolStripMenuVideoEDID
        '
        Me.ToolStripMenuVideoEDID.Image = CType(resources.GetObject("ToolStripMenuVideoEDID.Image"), System.Drawing.Image)
        Me.ToolStripMenuVideoEDID.Name = "ToolStripMenuVideoEDID"
        Me.ToolStripMenuVideoEDID.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuVideoEDID.Text = "EDID"
        '
        'ToolStripMenuVideoStatus
        '
        Me.ToolStripMenuVideoStatus.Image = CType(resources.GetObject("ToolStripMenuVideoStatus.Image"), System.Drawing.Image)
        Me.ToolStripMenuVideoStatus.Name = "ToolStripMenuVideoStatus"
        Me.ToolStripMenuVideoStatus.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuVideoStatus.Text = "Status"
        '
        'ToolStripMenuAudio
        '
        Me.ToolStripMenuAudio.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuAudioOutput, Me.ToolStripMenuAudioInput})
        Me.ToolStripMenuAudio.Name = "ToolStripMenuAudio"
        Me.ToolStripMenuAudio.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripMenuAudio.Text = "Audio"
        '
        'ToolStripMenuAudioOutput
        '
        Me.ToolStripMenuAudioOutput.Image = CType(resources.GetObject("ToolStripMenuAudioOutput.Image"), System.Drawing.Image)
        Me.ToolStripMenuAudioOutput.Name = "ToolStripMenuAudioOutput"
        Me.ToolStripMenuAudioOutput.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuAudioOutput.Text = "Output"
        '
        'ToolStripMenuAudioInput
        '
        Me.ToolStripMenuAudioInput.Image = CType(resources.GetObject("ToolStripMenuAudioInput.Image"), System.Drawing.Image)
        Me.ToolStripMenuAudioInput.Name = "ToolStripMenuAudioInput"
        Me.ToolStripMenuAudioInput.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuAudioInput.Text = "Input"
        '
        'ToolStripMenuMemory
        '
        Me.ToolStripMenuMemory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuCrs, Me.ToolStripMenuAllSettings, Me.ToolStripMenuPower})
        Me.ToolStripMenuMemory.Name = "ToolStripMenuMemory"
        Me.ToolStripMenuMemory.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuMemory.Text = "Preset Memory"
        '
        'ToolStripMenuCrs
        '
        Me.ToolStripMenuCrs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuCRSSave, Me.ToolStripMenuCRSEdit})
        Me.ToolStripMenuCrs.Image = CType(resources.GetObject("ToolStripMenuCrs.Image"), System.Drawing.Image)
        Me.ToolStripMenuCrs.Name = "ToolStripMenuCrs"
        Me.ToolStripMenuCrs.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuCrs.Text = "Cross Point"
        '
        'ToolStripMenuCRSSave
        '
        Me.ToolStripMenuCRSSave.Image = CType(resources.GetObject("ToolStripMenuCRSSave.Image"), System.Drawing.Image)
        Me.ToolStripMenuCRSSave.Name = "ToolStripMenuCRSSave"
        Me.ToolStripMenuCRSSave.Size = New System.Drawing.Size(105, 22)
        Me.ToolStripMenuCRSSave.Text = "Save"
        '
        'ToolStripMenuCRSEdit
        '
        Me.ToolStripMenuCRSEdit.Image = CType(resources.GetObject("ToolStripMenuCRSEdit.Image"), System.Drawing.Image)
        Me.ToolStripMenuCRSEdit.Name = "ToolStripMenuCRSEdit"
        Me.ToolStripMenuCRSEdit.Size = New System.Drawing.Size(105, 22)
        Me.ToolStripMenuCRSEdit.Text = "Edit"
        '
        'ToolStripMenuAllSettings
        '
        Me.ToolStripMenuAllSettings.Image = CType(resources.GetObject("ToolStripMenuAllSettings.Image"), System.Drawing.Image)
        Me.ToolStripMenuAllSettings.Name = "ToolStripMenuAllSettings"
        Me.ToolStripMenuAllSettings.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuAllSettings.Text = "Save All Settings"
        '
        'ToolStripMenuPower
        '
        Me.ToolStripMenuPower.Image = CType(resources.GetObject("ToolStripMenuPower.Image"), System.Drawing.Image)
        Me.ToolStripMenuPower.Name = "ToolStripMenuPower"
        Me.ToolStripMenuPower.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuPower.Text = "Power On Setting"
        '
        'ToolStripMenuCmd
        '
        Me.ToolStripMenuCmd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuCmdEdit, Me.ToolStripMenuCmdRecv2, Me.ToolStripMenuCmdLink, Me.ToolStripMenuCmdButton})
        Me.ToolStripMenuCmd.Name = "ToolStripMenuCmd"
        Me.ToolStripMenuCmd.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripMenuCmd.Text = "Command"
        '
        'ToolStripMenuCmdEdit
        '
        Me.ToolStripMenuCmdEdit.Image = CType(resources.GetObject("ToolStripMenuCmdEdit.Image"), System.Drawing.Image)
        Me.ToolStripMenuCmdEdit.Name = "ToolStripMenuCmdEdit"
        Me.ToolStripMenuCmdEdit.Size = New System.Drawing.Size(353, 22)
        Me.ToolStripMenuCmdEdit.Text = "External Control Command"
        '
        'ToolStripMenuCmdRecv2
        '
        Me.ToolStripMenuCmdRecv2.Image = CType(resources.GetObject("ToolStripMenuCmdRecv2.Image"), System.Drawing.Image)
        Me.ToolStripMenuCmdRecv2.Name = "ToolStripMenuCmdRecv2"
        Me.ToolStripMenuCmdRecv2.Size = New System.Drawing.Size(353, 22)
        Me.ToolStripMenuCmdRecv2.Text = "Reply Command"
        '
        'ToolStripMenuCmdLink
        '
        Me.ToolStripMenuCmdLink.Image = CType(resources.GetObject("ToolStripMenuCmdLink.Image"), System.Drawing.Image)
        Me.ToolStripMenuCmdLink.Name = "ToolStripMenuCmdLink"
        Me.ToolStripMenuCmdLink.Size = New System.Drawing.Size(353, 22)
        Me.ToolStripMenuCmdLink.Text = "Command Link"
        '
        'ToolStripMenuCmdButton
        '
        Me.ToolStripMenuCmdButton.Image = CType(resources.GetObject("ToolStripMenuCmdButton.Image"), System.Drawing.Image)
        Me.ToolStripMenuCmdButton.Name = "ToolStripMenuCmdButton"
        Me.ToolStripMenuCmdButton.Size = New System.Drawing.Size(353, 22)
        Me.ToolStripMenuCmdButton.Text = "Flash Time/Invalid Time/Toggle Startup Status"
        '
        'ToolStripManuTally2
        '
        Me.ToolStripManuTally2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuFunctionAssign, Me.ToolStripMenuFunctionInitalize, Me.ToolStripMenuParallelSettings})
        Me.ToolStripManuTally2.Name = "ToolStripManuTally2"
        Me.ToolStripManuTally2.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripManuTally2.Text = "Parallel/Tally"
        '
        'ToolStripMenuFunctionAssign
        '
        Me.ToolStripMenuFunctionAssign.Image = CType(resources.GetObject("ToolStripMenuFunctionAssign.Image"), System.Drawing.Image)
        Me.ToolStripMenuFunctionAssign.Name = "ToolStripMenuFunctionAssign"
        Me.ToolStripMenuFunctionAssign.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuFunctionAssign.Text = "Function Assign"
        '
        'ToolStripMenuFunctionInitalize
        '
        Me.ToolStripMenuFunctionInitalize.Image = CType(resources.GetObject("ToolStripMenuFunctionInitalize.Image"), System.Drawing.Image)
        Me.ToolStripMenuFunctionInitalize.Name = "ToolStripMenuFunctionInitalize"
        Me.ToolStripMenuFunctionInitalize.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuFunctionInitalize.Text = "Function Assign Initialize"
        '
        'ToolStripMenuParallelSettings
        '
        Me.ToolStripMenuParallelSettings.Image = CType(resources.GetObject("ToolStripMenuParallelSettings.Image"), System.Drawing.Image)
        Me.ToolStripMenuParallelSettings.Name = "ToolStripMenuParallelSettings"
        Me.ToolStripMenuParallelSettings.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuParallelSettings.Text = "Parallel Settings"
        '
        'ToolStripMenuBmp
        '
        Me.ToolStripMenuBmp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuBmpDisp2, Me.ToolStripMenuBmpSet, Me.ToolStripMenuBmpCap})
        Me.ToolStripMenuBmp.Name = "ToolStripMenuBmp"
        Me.ToolStripMenuBmp.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripMenuBmp.Text = "Bitmap"
        '
        'ToolStripMenuBmpDisp2
        '
        Me.ToolStripMenuBmpDisp2.Image = CType(resources.GetObject("ToolStripMenuBmpDisp2.Image"), System.Drawing.Image)
        Me.ToolStripMenuBmpDisp2.Name = "ToolStripMenuBmpDisp2"
        Me.ToolStripMenuBmpDisp2.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuBmpDisp2.Text = "Output"
        '
        'ToolStripMenuBmpSet
        '
        Me.ToolStripMenuBmpSet.Image = CType(resources.GetObject("ToolStripMenuBmpSet.Image"), System.Drawing.Image)
        Me.ToolStripMenuBmpSet.Name = "ToolStripMenuBmpSet"
        Me.ToolStripMenuBmpSet.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuBmpSet.Text = "Settings"
        '
        'ToolStripMenuBmpCap
        '
        Me.ToolStripMenuBmpCap.Image = CType(resources.GetObject("ToolStripMenuBmpCap.Image"), System.Drawing.Image)
        Me.ToolStripMenuBmpCap.Name = "ToolStripMenuBmpCap"
        Me.ToolStripMenuBmpCap.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuBmpCap.Text = "Capture"
        '
        'ToolStripMenuSet
        '
        Me.ToolStripMenuSet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuIP, Me.ToolStripMenuKey})
        Me.ToolStripMenuSet.Name = "ToolStripMenuSet"
        Me.ToolStripMenuSet.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripMenuSet.Text = "Main Unit Settings"
        '
        'ToolStripMenuIP
        '
        Me.ToolStripMenuIP.Image = CType(resources.GetObject("ToolStripMenuIP.Image"), System.Drawing.Image)
        Me.ToolStripMenuIP.Name = "ToolStripMenuIP"
        Me.ToolStripMenuIP.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuIP.Text = "Communication Settings"
        '
        'ToolStripMenuKey
        '
        Me.ToolStripMenuKey.Image = CType(resources.GetObject("ToolStripMenuKey.Image"), System.Drawing.Image)
        Me.ToolStripMenuKey.Name = "ToolStripMenuKey"
        Me.ToolStripMenuKey.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuKey.Text = "Keylock/Buzzer"
        '
        'ToolStripMenuData
        '
        Me.ToolStripMenuData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuBackup, Me.ToolStripMenuRestore})
        Me.ToolStripMenuData.Name = "ToolStripMenuData"
        Me.ToolStripMenuData.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripMenuData.Text = "Main Unit Data"
        '
        'ToolStripMenuBackup
        '
        Me.ToolStripMenuBackup.Image = CType(resources.GetObject("ToolStripMenuBackup.Image"), System.Drawing.Image)
        Me.ToolStripMenuBackup.Name = "ToolStripMenuBackup"
        Me.ToolStripMenuBackup.Size = New System.Drawing.Size(121, 22)
        Me.ToolStripMenuBackup.Text = "Backup"
        '
        'ToolStripMenuRestore
        '
        Me.ToolStripMenuRestore.Image = CType(resources.GetObject("ToolStripMenuRestore.Image"), System.Drawing.Image)
        Me.ToolStripMenuRestore.Name = "ToolStripMenuRestore"
        Me.ToolStripMenuRestore.Size = New System.Drawing.Size(121, 22)
        Me.ToolStripMenuRestore.Text = "Restore"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuName, Me.ToolStripMenuOption, Me.ToolStripMenuUserCommon, Me.ToolStripMenuUserInit, Me.ToolStripSeparator8, Me.ToolStripMenuItem46})
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(50, 22)
        Me.ToolStripMenuItem45.Text = "Tools"
        '
        'ToolStripMenuName
        '
        Me.ToolStripMenuName.Image = CType(resources.GetObject("ToolStripMenuName.Image"), System.Drawing.Image)
        Me.ToolStripMenuName.Name = "ToolStripMenuName"
        Me.ToolStripMenuName.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuName.Text = "Button Settings"
        '
        'ToolStripMenuOption
        '
        Me.ToolStripMenuOption.Image = CType(resources.GetObject("ToolStripMenuOption.Image"), System.Drawing.Image)
        Me.ToolStripMenuOption.Name = "ToolStripMenuOption"
        Me.ToolStripMenuOption.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuOption.Text = "Others"
        '
        'ToolStripMenuUserCommon
        '
        Me.ToolStripMenuUserCommon.Image = CType(resources.GetObject("ToolStripMenuUserCommon.Image"), System.Drawing.Image)
        Me.ToolStripMenuUserCommon.Name = "ToolStripMenuUserCommon"
        Me.ToolStripMenuUserCommon.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuUserCommon.Text = "Share"
        '
        'ToolStripMenuUserInit
        '
        Me.ToolStripMenuUserInit.Image = CType(resources.GetObject("ToolStripMenuUserInit.Image"), System.Drawing.Image)
        Me.ToolStripMenuUserInit.Name = "ToolStripMenuUserInit"
        Me.ToolStripMenuUserInit.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuUserInit.Text = "Initialization"
        Me.ToolStripMenuUserInit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(164, 6)
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Image = CType(resources.GetObject("ToolStripMenuItem46.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem46.Text = "Password"
        '
        'ヘルプHToolStripMenuItem1
        '
        Me.ヘルプHToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョン情報VToolStripMenuItem1})
        Me.ヘルプHToolStripMenuItem1.Name = "ヘルプHToolStripMenuItem1"
        Me.ヘルプHToolStripMenuItem1.Size = New System.Drawing.Size(46, 22)
        Me.ヘルプHToolStripMenuItem1.Text = "Help"
        '
        'バージョン情報VToolStripMenuItem1
        '
        Me.バージョン情報VToolStripMenuItem1.Image = CType(resources.GetObject("バージョン情報VToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.バージョン情報VToolStripMenuItem1.Name = "バージョン情報VToolStripMenuItem1"
        Me.バージョン情報VToolStripMenuItem1.Size = New System.Drawing.Size(110, 22)
        Me.バージョン情報VToolStripMenuItem1.Text = "About"
        '
        'pnlAudio
        '
        Me.pnlAudio.AutoScroll = True
        Me.pnlAudio.Controls.Add(Me.Panel1)
        Me.pnlAudio.Controls.Add(Me.Panel2)
        Me.pnlAudio.Controls.Add(Me.Panel3)
        Me.pnlAudio.Controls.Add(Me.Panel4)
        Me.pnlAudio.Controls.Add(Me.Label3)
        Me.pnlAudio.Controls.Add(Me.pnlAudio4)
        Me.pnlAudio.Controls.Add(Me.pnlAudio3)
        Me.pnlAudio.Controls.Add(Me.pnlAudio2)
        Me.pnlAudio.Controls.Add(Me.PnlAudio1)
        Me.pnlAudio.Location = New System.Drawing.Point(543, 171)
        Me.pnlAudio.Name = "pnlAudio"
        Me.pnlAudio.Size = New System.Drawing.Size(354, 376)
        Me.pnlAudio.TabIndex = 500
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.TrackBar1)
        Me.Panel1.Location = New System.Drawing.Point(6, 376)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(325, 56)
        Me.Panel1.TabIndex = 491
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(259, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(51, 25)
        Me.Button1.TabIndex = 420
        Me.Button1.TabStop = False
        Me.Button1.Text = "MUTE"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(209, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 12)
        Me.Label4.TabIndex = 422
        Me.Label4.Text = "0db"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(5, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 33)
        Me.Label5.TabIndex = 423
        Me.Label5.Text = "Audio 3"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Gray
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(259, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 10)
        Me.PictureBox1.TabIndex = 426
        Me.PictureBox1.TabStop = False
        '
        'TrackBar1
        '
        Me.TrackBar1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TrackBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar1.Location = New System.Drawing.Point(87, 3)
        Me.TrackBar1.Maximum = 70
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(122, 45)
        Me.TrackBar1.TabIndex = 419
        Me.TrackBar1.TabStop = False
        Me.TrackBar1.TickFrequency = 10
        Me.TrackBar1.Value = 60
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.TrackBar2)
        Me.Panel2.Location = New System.Drawing.Point(6, 317)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(325, 56)
        Me.Panel2.TabIndex = 490
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(258, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(51, 25)
        Me.Button2.TabIndex = 414
        Me.Button2.TabStop = False
        Me.Button2.Text = "MUTE"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(209, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 12)
        Me.Label6.TabIndex = 416
        Me.Label6.Text = "0db"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Gray
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(259, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 10)
        Me.PictureBox2.TabIndex = 425
        Me.PictureBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(5, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 33)
        Me.Label7.TabIndex = 417
        Me.Label7.Text = "Audio 2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TrackBar2
        '
        Me.TrackBar2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TrackBar2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar2.Location = New System.Drawing.Point(87, 3)
        Me.TrackBar2.Maximum = 70
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(122, 45)
        Me.TrackBar2.TabIndex = 413
        Me.TrackBar2.TabStop = False
        Me.TrackBar2.TickFrequency = 10
        Me.TrackBar2.Value = 60
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TrackBar3)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Location = New System.Drawing.Point(6, 258)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(325, 56)
        Me.Panel3.TabIndex = 489
        '
        'TrackBar3
        '
        Me.TrackBar3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TrackBar3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar3.Location = New System.Drawing.Point(87, 3)
        Me.TrackBar3.Maximum = 70
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(122, 45)
        Me.TrackBar3.TabIndex = 35
        Me.TrackBar3.TabStop = False
        Me.TrackBar3.TickFrequency = 10
        Me.TrackBar3.Value = 60
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Gray
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox3.Location = New System.Drawing.Point(259, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 10)
        Me.PictureBox3.TabIndex = 149
        Me.PictureBox3.TabStop = False
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(209, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 12)
        Me.Label8.TabIndex = 396
        Me.Label8.Text = "0db"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(5, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 33)
        Me.Label9.TabIndex = 407
        Me.Label9.Text = "Audio 5"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.ForeColor = System.Drawing.Color.Red
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(258, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(51, 25)
        Me.Button3.TabIndex = 36
        Me.Button3.TabStop = False
        Me.Button3.Text = "MUTE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.TrackBar4)
        Me.Panel4.Controls.Add(Me.Button4)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.PictureBox4)
        Me.Panel4.Location = New System.Drawing.Point(6, 435)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(325, 56)
        Me.Panel4.TabIndex = 492
        '
        'TrackBar4
        '
        Me.TrackBar4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TrackBar4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar4.Location = New System.Drawing.Point(87, 3)
        Me.TrackBar4.Maximum = 70
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(122, 45)
        Me.TrackBar4.TabIndex = 419
        Me.TrackBar4.TabStop = False
        Me.TrackBar4.TickFrequency = 10
        Me.TrackBar4.Value = 60
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.ForeColor = System.Drawing.Color.Red
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(259, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(51, 25)
        Me.Button4.TabIndex = 420
        Me.Button4.TabStop = False
        Me.Button4.Text = "MUTE"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(209, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 12)
        Me.Label10.TabIndex = 422
        Me.Label10.Text = "0db"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(5, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 33)
        Me.Label11.TabIndex = 423
        Me.Label11.Text = "Audio 4"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Gray
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox4.Location = New System.Drawing.Point(259, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 10)
        Me.PictureBox4.TabIndex = 426
        Me.PictureBox4.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(12, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 12)
        Me.Label3.TabIndex = 488
        Me.Label3.Text = "Audio Output"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.UseMnemonic = False
        '
        'pnlAudio4
        '
        Me.pnlAudio4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAudio4.Controls.Add(Me.trkBarOut4)
        Me.pnlAudio4.Controls.Add(Me.btnMute4)
        Me.pnlAudio4.Controls.Add(Me.lblOut4)
        Me.pnlAudio4.Controls.Add(Me.lblNameOut4)
        Me.pnlAudio4.Controls.Add(Me.picMute4)
        Me.pnlAudio4.Location = New System.Drawing.Point(6, 198)
        Me.pnlAudio4.Name = "pnlAudio4"
        Me.pnlAudio4.Size = New System.Drawing.Size(325, 56)
        Me.pnlAudio4.TabIndex = 486
        '
        'trkBarOut4
        '
        Me.trkBarOut4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkBarOut4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.trkBarOut4.Location = New System.Drawing.Point(87, 3)
        Me.trkBarOut4.Maximum = 70
        Me.trkBarOut4.Name = "trkBarOut4"
        Me.trkBarOut4.Size = New System.Drawing.Size(122, 45)
        Me.trkBarOut4.TabIndex = 419
        Me.trkBarOut4.TabStop = False
        Me.trkBarOut4.TickFrequency = 10
        Me.trkBarOut4.Value = 60
        '
        'btnMute4
        '
        Me.btnMute4.BackColor = System.Drawing.SystemColors.Control
        Me.btnMute4.ForeColor = System.Drawing.Color.Red
        Me.btnMute4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMute4.Location = New System.Drawing.Point(259, 16)
        Me.btnMute4.Name = "btnMute4"
        Me.btnMute4.Size = New System.Drawing.Size(51, 25)
        Me.btnMute4.TabIndex = 420
        Me.btnMute4.TabStop = False
        Me.btnMute4.Text = "MUTE"
        Me.btnMute4.UseVisualStyleBackColor = False
        '
        'lblOut4
        '
        Me.lblOut4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut4.Location = New System.Drawing.Point(209, 16)
        Me.lblOut4.Name = "lblOut4"
        Me.lblOut4.Size = New System.Drawing.Size(40, 12)
        Me.lblOut4.TabIndex = 422
        Me.lblOut4.Text = "0db"
        Me.lblOut4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNameOut4
        '
        Me.lblNameOut4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblNameOut4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNameOut4.Location = New System.Drawing.Point(5, 5)
        Me.lblNameOut4.Name = "lblNameOut4"
        Me.lblNameOut4.Size = New System.Drawing.Size(82, 33)
        Me.lblNameOut4.TabIndex = 423
        Me.lblNameOut4.Text = "Audio 4"
        Me.lblNameOut4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picMute4
        '
        Me.picMute4.BackColor = System.Drawing.Color.Gray
        Me.picMute4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMute4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picMute4.Location = New System.Drawing.Point(259, 3)
        Me.picMute4.Name = "picMute4"
        Me.picMute4.Size = New System.Drawing.Size(20, 10)
        Me.picMute4.TabIndex = 426
        Me.picMute4.TabStop = False
        '
        'pnlAudio3
        '
        Me.pnlAudio3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAudio3.Controls.Add(Me.btnMute3)
        Me.pnlAudio3.Controls.Add(Me.lblOut3)
        Me.pnlAudio3.Controls.Add(Me.lblNameOut3)
        Me.pnlAudio3.Controls.Add(Me.picMute3)
        Me.pnlAudio3.Controls.Add(Me.trkBarOut3)
        Me.pnlAudio3.Location = New System.Drawing.Point(6, 139)
        Me.pnlAudio3.Name = "pnlAudio3"
        Me.pnlAudio3.Size = New System.Drawing.Size(325, 56)
        Me.pnlAudio3.TabIndex = 485
        '
        'btnMute3
        '
        Me.btnMute3.BackColor = System.Drawing.SystemColors.Control
        Me.btnMute3.ForeColor = System.Drawing.Color.Red
        Me.btnMute3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMute3.Location = New System.Drawing.Point(259, 16)
        Me.btnMute3.Name = "btnMute3"
        Me.btnMute3.Size = New System.Drawing.Size(51, 25)
        Me.btnMute3.TabIndex = 420
        Me.btnMute3.TabStop = False
        Me.btnMute3.Text = "MUTE"
        Me.btnMute3.UseVisualStyleBackColor = False
        '
        'lblOut3
        '
        Me.lblOut3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut3.Location = New System.Drawing.Point(209, 16)
        Me.lblOut3.Name = "lblOut3"
        Me.lblOut3.Size = New System.Drawing.Size(40, 12)
        Me.lblOut3.TabIndex = 422
        Me.lblOut3.Text = "0db"
        Me.lblOut3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNameOut3
        '
        Me.lblNameOut3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblNameOut3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNameOut3.Location = New System.Drawing.Point(5, 5)
        Me.lblNameOut3.Name = "lblNameOut3"
        Me.lblNameOut3.Size = New System.Drawing.Size(82, 33)
        Me.lblNameOut3.TabIndex = 423
        Me.lblNameOut3.Text = "Audio 3"
        Me.lblNameOut3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picMute3
        '
        Me.picMute3.BackColor = System.Drawing.Color.Gray
        Me.picMute3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMute3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picMute3.Location = New System.Drawing.Point(259, 3)
        Me.picMute3.Name = "picMute3"
        Me.picMute3.Size = New System.Drawing.Size(20, 10)
        Me.picMute3.TabIndex = 426
        Me.picMute3.TabStop = False
        '
        'trkBarOut3
        '
        Me.trkBarOut3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkBarOut3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.trkBarOut3.Location = New System.Drawing.Point(87, 3)
        Me.trkBarOut3.Maximum = 70
        Me.trkBarOut3.Name = "trkBarOut3"
        Me.trkBarOut3.Size = New System.Drawing.Size(122, 45)
        Me.trkBarOut3.TabIndex = 419
        Me.trkBarOut3.TabStop = False
        Me.trkBarOut3.TickFrequency = 10
        Me.trkBarOut3.Value = 60
        '
        'pnlAudio2
        '
        Me.pnlAudio2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAudio2.Controls.Add(Me.btnMute2)
        Me.pnlAudio2.Controls.Add(Me.lblOut2)
        Me.pnlAudio2.Controls.Add(Me.picMute2)
        Me.pnlAudio2.Controls.Add(Me.lblNameOut2)
        Me.pnlAudio2.Controls.Add(Me.trkBarOut2)
        Me.pnlAudio2.Location = New System.Drawing.Point(6, 80)
        Me.pnlAudio2.Name = "pnlAudio2"
        Me.pnlAudio2.Size = New System.Drawing.Size(325, 56)
        Me.pnlAudio2.TabIndex = 484
        '
        'btnMute2
        '
        Me.btnMute2.BackColor = System.Drawing.SystemColors.Control
        Me.btnMute2.ForeColor = System.Drawing.Color.Red
        Me.btnMute2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMute2.Location = New System.Drawing.Point(258, 16)
        Me.btnMute2.Name = "btnMute2"
        Me.btnMute2.Size = New System.Drawing.Size(51, 25)
        Me.btnMute2.TabIndex = 414
        Me.btnMute2.TabStop = False
        Me.btnMute2.Text = "MUTE"
        Me.btnMute2.UseVisualStyleBackColor = False
        '
        'lblOut2
        '
        Me.lblOut2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut2.Location = New System.Drawing.Point(209, 16)
        Me.lblOut2.Name = "lblOut2"
        Me.lblOut2.Size = New System.Drawing.Size(40, 12)
        Me.lblOut2.TabIndex = 416
        Me.lblOut2.Text = "0db"
        Me.lblOut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picMute2
        '
        Me.picMute2.BackColor = System.Drawing.Color.Gray
        Me.picMute2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMute2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picMute2.Location = New System.Drawing.Point(259, 3)
        Me.picMute2.Name = "picMute2"
        Me.picMute2.Size = New System.Drawing.Size(20, 10)
        Me.picMute2.TabIndex = 425
        Me.picMute2.TabStop = False
        '
        'lblNameOut2
        '
        Me.lblNameOut2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblNameOut2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNameOut2.Location = New System.Drawing.Point(5, 5)
        Me.lblNameOut2.Name = "lblNameOut2"
        Me.lblNameOut2.Size = New System.Drawing.Size(82, 33)
        Me.lblNameOut2.TabIndex = 417
        Me.lblNameOut2.Text = "Audio 2"
        Me.lblNameOut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'trkBarOut2
        '
        Me.trkBarOut2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkBarOut2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.trkBarOut2.Location = New System.Drawing.Point(87, 3)
        Me.trkBarOut2.Maximum = 70
        Me.trkBarOut2.Name = "trkBarOut2"
        Me.trkBarOut2.Size = New System.Drawing.Size(122, 45)
        Me.trkBarOut2.TabIndex = 413
        Me.trkBarOut2.TabStop = False
        Me.trkBarOut2.TickFrequency = 10
        Me.trkBarOut2.Value = 60
        '
        'PnlAudio1
        '
        Me.PnlAudio1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlAudio1.Controls.Add(Me.trkBarOut1)
        Me.PnlAudio1.Controls.Add(Me.picMute1)
        Me.PnlAudio1.Controls.Add(Me.lblOut1)
        Me.PnlAudio1.Controls.Add(Me.lblNameOut1)
        Me.PnlAudio1.Controls.Add(Me.btnMute1)
        Me.PnlAudio1.Location = New System.Drawing.Point(6, 21)
        Me.PnlAudio1.Name = "PnlAudio1"
        Me.PnlAudio1.Size = New System.Drawing.Size(325, 56)
        Me.PnlAudio1.TabIndex = 483
        '
        'trkBarOut1
        '
        Me.trkBarOut1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkBarOut1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.trkBarOut1.Location = New System.Drawing.Point(87, 3)
        Me.trkBarOut1.Maximum = 70
        Me.trkBarOut1.Name = "trkBarOut1"
        Me.trkBarOut1.Size = New System.Drawing.Size(122, 45)
        Me.trkBarOut1.TabIndex = 35
        Me.trkBarOut1.TabStop = False
        Me.trkBarOut1.TickFrequency = 10
        Me.trkBarOut1.Value = 60
        '
        'picMute1
        '
        Me.picMute1.BackColor = System.Drawing.Color.Gray
        Me.picMute1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMute1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picMute1.Location = New System.Drawing.Point(259, 3)
        Me.picMute1.Name = "picMute1"
        Me.picMute1.Size = New System.Drawing.Size(20, 10)
        Me.picMute1.TabIndex = 149
        Me.picMute1.TabStop = False
        '
        'lblOut1
        '
        Me.lblOut1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut1.Location = New System.Drawing.Point(209, 16)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(40, 12)
        Me.lblOut1.TabIndex = 396
        Me.lblOut1.Text = "0db"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNameOut1
        '
        Me.lblNameOut1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblNameOut1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNameOut1.Location = New System.Drawing.Point(5, 5)
        Me.lblNameOut1.Name = "lblNameOut1"
        Me.lblNameOut1.Size = New System.Drawing.Size(82, 33)
        Me.lblNameOut1.TabIndex = 407
        Me.lblNameOut1.Text = "Audio 1"
        Me.lblNameOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnMute1
        '
        Me.btnMute1.BackColor = System.Drawing.SystemColors.Control
        Me.btnMute1.ForeColor = System.Drawing.Color.Red
        Me.btnMute1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMute1.Location = New System.Drawing.Point(258, 16)
        Me.btnMute1.Name = "btnMute1"
        Me.btnMute1.Size = New System.Drawing.Size(51, 25)
        Me.btnMute1.TabIndex = 36
        Me.btnMute1.TabStop = False
        Me.btnMute1.Text = "MUTE"
        Me.btnMute1.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Tab0)
        Me.TabControl1.Controls.Add(Me.Tab1)
        Me.TabControl1.Controls.Add(Me.Tab2)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TabControl1.Location = New System.Drawing.Point(17, 566)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(880, 115)
        Me.TabControl1.TabIndex = 499
        Me.TabControl1.TabStop = False
        '
        'Tab0
        '
        Me.Tab0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Tab0.Controls.Add(Me.picCmd9)
        Me.Tab0.Controls.Add(Me.btnCmd9)
        Me.Tab0.Controls.Add(Me.picCmd8)
        Me.Tab0.Controls.Add(Me.btnCmd1)
        Me.Tab0.Controls.Add(Me.picCmd7)
        Me.Tab0.Controls.Add(Me.btnCmd2)
        Me.Tab0.Controls.Add(Me.picCmd6)
        Me.Tab0.Controls.Add(Me.btnCmd3)
        Me.Tab0.Controls.Add(Me.picCmd5)
        Me.Tab0.Controls.Add(Me.btnCmd4)
        Me.Tab0.Controls.Add(Me.picCmd4)
        Me.Tab0.Controls.Add(Me.btnCmd8)
        Me.Tab0.Controls.Add(Me.picCmd3)
        Me.Tab0.Controls.Add(Me.btnCmd6)
        Me.Tab0.Controls.Add(Me.picCmd2)
        Me.Tab0.Controls.Add(Me.btnCmd5)
        Me.Tab0.Controls.Add(Me.picCmd1)
        Me.Tab0.Controls.Add(Me.btnCmd7)
        Me.Tab0.Controls.Add(Me.lblCmd9)
        Me.Tab0.Controls.Add(Me.lblCmd1)
        Me.Tab0.Controls.Add(Me.lblCmd8)
        Me.Tab0.Controls.Add(Me.lblCmd2)
        Me.Tab0.Controls.Add(Me.lblCmd7)
        Me.Tab0.Controls.Add(Me.lblCmd3)
        Me.Tab0.Controls.Add(Me.lblCmd6)
        Me.Tab0.Controls.Add(Me.lblCmd4)
        Me.Tab0.Controls.Add(Me.lblCmd5)
        Me.Tab0.Location = New System.Drawing.Point(4, 22)
        Me.Tab0.Name = "Tab0"
        Me.Tab0.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab0.Size = New System.Drawing.Size(872, 89)
        Me.Tab0.TabIndex = 0
        Me.Tab0.Text = "Command"
        '
        'picCmd9
        '
        Me.picCmd9.BackColor = System.Drawing.Color.Gray
        Me.picCmd9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCmd9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCmd9.Location = New System.Drawing.Point(760, 12)
        Me.picCmd9.Name = "picCmd9"
        Me.picCmd9.Size = New System.Drawing.Size(18, 18)
        Me.picCmd9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCmd9.TabIndex = 153
        Me.picCmd9.TabStop = False
        '
        'btnCmd9
        '
        Me.btnCmd9.BackColor = System.Drawing.SystemColors.Control
        Me.btnCmd9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCmd9.Location = New System.Drawing.Point(759, 34)
        Me.btnCmd9.Name = "btnCmd9"
        Me.btnCmd9.Size = New System.Drawing.Size(86, 40)
        Me.btnCmd9.TabIndex = 18
        Me.btnCmd9.TabStop = False
        Me.btnCmd9.UseVisualStyleBackColor = False
        '
        'picCmd8
        '
        Me.picCmd8.BackColor = System.Drawing.Color.Gray
        Me.picCmd8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCmd8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCmd8.Location = New System.Drawing.Point(666, 12)
        Me.picCmd8.Name = "picCmd8"
        Me.picCmd8.Size = New System.Drawing.Size(18, 18)
        Me.picCmd8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCmd8.TabIndex = 152
        Me.picCmd8.TabStop = False
        '
        'btnCmd1
        '
        Me.btnCmd1.BackColor = System.Drawing.SystemColors.Control
        Me.btnCmd1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCmd1.Location = New System.Drawing.Point(7, 32)
        Me.btnCmd1.Name = "btnCmd1"
        Me.btnCmd1.Size = New System.Drawing.Size(86, 40)
        Me.btnCmd1.TabIndex = 10
        Me.btnCmd1.TabStop = False
        Me.btnCmd1.UseVisualStyleBackColor = False
        '
        'picCmd7
        '
        Me.picCmd7.BackColor = System.Drawing.Color.Gray
        Me.picCmd7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCmd7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCmd7.Location = New System.Drawing.Point(572, 12)
        Me.picCmd7.Name = "picCmd7"
        Me.picCmd7.Size = New System.Drawing.Size(18, 18)
        Me.picCmd7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCmd7.TabIndex = 151
        Me.picCmd7.TabStop = False
        '
        'btnCmd2
        '
        Me.btnCmd2.BackColor = System.Drawing.SystemColors.Control
        Me.btnCmd2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCmd2.Location = New System.Drawing.Point(101, 32)
        Me.btnCmd2.Name = "btnCmd2"
        Me.btnCmd2.Size = New System.Drawing.Size(86, 40)
        Me.btnCmd2.TabIndex = 11
        Me.btnCmd2.TabStop = False
        Me.btnCmd2.UseVisualStyleBackColor = False
        '
        'picCmd6
        '
        Me.picCmd6.BackColor = System.Drawing.Color.Gray
        Me.picCmd6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCmd6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCmd6.Location = New System.Drawing.Point(478, 11)
        Me.picCmd6.Name = "picCmd6"
        Me.picCmd6.Size = New System.Drawing.Size(18, 18)
        Me.picCmd6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCmd6.TabIndex = 150
        Me.picCmd6.TabStop = False
        '
        'btnCmd3
        '
        Me.btnCmd3.BackColor = System.Drawing.SystemColors.Control
        Me.btnCmd3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCmd3.Location = New System.Drawing.Point(195, 32)
        Me.btnCmd3.Name = "btnCmd3"
        Me.btnCmd3.Size = New System.Drawing.Size(86, 40)
        Me.btnCmd3.TabIndex = 12
        Me.btnCmd3.TabStop = False
        Me.btnCmd3.UseVisualStyleBackColor = False
        '
        'picCmd5
        '
        Me.picCmd5.BackColor = System.Drawing.Color.Gray
        Me.picCmd5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCmd5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCmd5.Location = New System.Drawing.Point(384, 11)
        Me.picCmd5.Name = "picCmd5"
        Me.picCmd5.Size = New System.Drawing.Size(18, 18)
        Me.picCmd5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCmd5.TabIndex = 149
        Me.picCmd5.TabStop = False
        '
        'btnCmd4
        '
        Me.btnCmd4.BackColor = System.Drawing.SystemColors.Control
        Me.btnCmd4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCmd4.Location = New System.Drawing.Point(289, 33)
        Me.btnCmd4.Name = "btnCmd4"
        Me.btnCmd4.Size = New System.Drawing.Size(86, 40)
        Me.btnCmd4.TabIndex = 13
        Me.btnCmd4.TabStop = False
        Me.btnCmd4.UseVisualStyleBackColor = False
        '
        'picCmd4
        '
        Me.picCmd4.BackColor = System.Drawing.Color.Gray
        Me.picCmd4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCmd4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCmd4.Location = New System.Drawing.Point(290, 11)
        Me.picCmd4.Name = "picCmd4"
        Me.picCmd4.Size = New System.Drawing.Size(18, 18)
        Me.picCmd4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCmd4.TabIndex = 148
        Me.picCmd4.TabStop = False
        '
        'btnCmd8
        '
        Me.btnCmd8.BackColor = System.Drawing.SystemColors.Control
        Me.btnCmd8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCmd8.Location = New System.Drawing.Point(665, 34)
        Me.btnCmd8.Name = "btnCmd8"
        Me.btnCmd8.Size = New System.Drawing.Size(86, 40)
        Me.btnCmd8.TabIndex = 17
        Me.btnCmd8.TabStop = False
        Me.btnCmd8.UseVisualStyleBackColor = False
        '
        'picCmd3
        '
        Me.picCmd3.BackColor = System.Drawing.Color.Gray
        Me.picCmd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCmd3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCmd3.Location = New System.Drawing.Point(196, 10)
        Me.picCmd3.Name = "picCmd3"
        Me.picCmd3.Size = New System.Drawing.Size(18, 18)
        Me.picCmd3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCmd3.TabIndex = 147
        Me.picCmd3.TabStop = False
        '
        'btnCmd6
        '
        Me.btnCmd6.BackColor = System.Drawing.SystemColors.Control
        Me.btnCmd6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCmd6.Location = New System.Drawing.Point(477, 33)
        Me.btnCmd6.Name = "btnCmd6"
        Me.btnCmd6.Size = New System.Drawing.Size(86, 40)
        Me.btnCmd6.TabIndex = 15
        Me.btnCmd6.TabStop = False
        Me.btnCmd6.UseVisualStyleBackColor = False
        '
        'picCmd2
        '
        Me.picCmd2.BackColor = System.Drawing.Color.Gray
        Me.picCmd2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCmd2.Image = CType(resources.GetObject("picCmd2.Image"), System.Drawing.Image)
        Me.picCmd2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCmd2.Location = New System.Drawing.Point(102, 10)
        Me.picCmd2.Name = "picCmd2"
        Me.picCmd2.Size = New System.Drawing.Size(18, 18)
        Me.picCmd2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCmd2.TabIndex = 146
        Me.picCmd2.TabStop = False
        '
        'btnCmd5
        '
        Me.btnCmd5.BackColor = System.Drawing.SystemColors.Control
        Me.btnCmd5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCmd5.Location = New System.Drawing.Point(383, 33)
        Me.btnCmd5.Name = "btnCmd5"
        Me.btnCmd5.Size = New System.Drawing.Size(86, 40)
        Me.btnCmd5.TabIndex = 14
        Me.btnCmd5.TabStop = False
        Me.btnCmd5.UseVisualStyleBackColor = False
        '
        'picCmd1
        '
        Me.picCmd1.BackColor = System.Drawing.Color.Gray
        Me.picCmd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCmd1.Image = CType(resources.GetObject("picCmd1.Image"), System.Drawing.Image)
        Me.picCmd1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCmd1.Location = New System.Drawing.Point(8, 10)
        Me.picCmd1.Name = "picCmd1"
        Me.picCmd1.Size = New System.Drawing.Size(18, 18)
        Me.picCmd1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCmd1.TabIndex = 145
        Me.picCmd1.TabStop = False
        '
        'btnCmd7
        '
        Me.btnCmd7.BackColor = System.Drawing.SystemColors.Control
        Me.btnCmd7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCmd7.Location = New System.Drawing.Point(571, 34)
        Me.btnCmd7.Name = "btnCmd7"
        Me.btnCmd7.Size = New System.Drawing.Size(86, 40)
        Me.btnCmd7.TabIndex = 16
        Me.btnCmd7.TabStop = False
        Me.btnCmd7.UseVisualStyleBackColor = False
        '
        'lblCmd9
        '
        Me.lblCmd9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCmd9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCmd9.Location = New System.Drawing.Point(786, 13)
        Me.lblCmd9.Name = "lblCmd9"
        Me.lblCmd9.Size = New System.Drawing.Size(59, 18)
        Me.lblCmd9.TabIndex = 103
        Me.lblCmd9.Text = "CMD I"
        Me.lblCmd9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCmd9.UseMnemonic = False
        '
        'lblCmd1
        '
        Me.lblCmd1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCmd1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCmd1.Location = New System.Drawing.Point(34, 10)
        Me.lblCmd1.Name = "lblCmd1"
        Me.lblCmd1.Size = New System.Drawing.Size(59, 18)
        Me.lblCmd1.TabIndex = 95
        Me.lblCmd1.Text = "CMD A"
        Me.lblCmd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCmd1.UseMnemonic = False
        '
        'lblCmd8
        '
        Me.lblCmd8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCmd8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCmd8.Location = New System.Drawing.Point(692, 13)
        Me.lblCmd8.Name = "lblCmd8"
        Me.lblCmd8.Size = New System.Drawing.Size(59, 18)
        Me.lblCmd8.TabIndex = 102
        Me.lblCmd8.Text = "CMD H"
        Me.lblCmd8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCmd8.UseMnemonic = False
        '
        'lblCmd2
        '
        Me.lblCmd2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCmd2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCmd2.Location = New System.Drawing.Point(128, 11)
        Me.lblCmd2.Name = "lblCmd2"
        Me.lblCmd2.Size = New System.Drawing.Size(59, 18)
        Me.lblCmd2.TabIndex = 96
        Me.lblCmd2.Text = "CMD B"
        Me.lblCmd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCmd2.UseMnemonic = False
        '
        'lblCmd7
        '
        Me.lblCmd7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCmd7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCmd7.Location = New System.Drawing.Point(600, 11)
        Me.lblCmd7.Name = "lblCmd7"
        Me.lblCmd7.Size = New System.Drawing.Size(59, 18)
        Me.lblCmd7.TabIndex = 101
        Me.lblCmd7.Text = "CMD G"
        Me.lblCmd7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCmd7.UseMnemonic = False
        '
        'lblCmd3
        '
        Me.lblCmd3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCmd3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCmd3.Location = New System.Drawing.Point(222, 11)
        Me.lblCmd3.Name = "lblCmd3"
        Me.lblCmd3.Size = New System.Drawing.Size(59, 18)
        Me.lblCmd3.TabIndex = 97
        Me.lblCmd3.Text = "CMD C"
        Me.lblCmd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCmd3.UseMnemonic = False
        '
        'lblCmd6
        '
        Me.lblCmd6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCmd6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCmd6.Location = New System.Drawing.Point(504, 12)
        Me.lblCmd6.Name = "lblCmd6"
        Me.lblCmd6.Size = New System.Drawing.Size(59, 18)
        Me.lblCmd6.TabIndex = 100
        Me.lblCmd6.Text = "CMD F"
        Me.lblCmd6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCmd6.UseMnemonic = False
        '
        'lblCmd4
        '
        Me.lblCmd4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCmd4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCmd4.Location = New System.Drawing.Point(316, 12)
        Me.lblCmd4.Name = "lblCmd4"
        Me.lblCmd4.Size = New System.Drawing.Size(59, 18)
        Me.lblCmd4.TabIndex = 98
        Me.lblCmd4.Text = "CMD D"
        Me.lblCmd4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCmd4.UseMnemonic = False
        '
        'lblCmd5
        '
        Me.lblCmd5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCmd5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCmd5.Location = New System.Drawing.Point(410, 11)
        Me.lblCmd5.Name = "lblCmd5"
        Me.lblCmd5.Size = New System.Drawing.Size(59, 18)
        Me.lblCmd5.TabIndex = 99
        Me.lblCmd5.Text = "CMD E"
        Me.lblCmd5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCmd5.UseMnemonic = False
        '
        'Tab1
        '
        Me.Tab1.AutoScroll = True
        Me.Tab1.Controls.Add(Me.btnCrs9)
        Me.Tab1.Controls.Add(Me.lblCrs9)
        Me.Tab1.Controls.Add(Me.btnCrs1)
        Me.Tab1.Controls.Add(Me.btnCrs2)
        Me.Tab1.Controls.Add(Me.btnCrs3)
        Me.Tab1.Controls.Add(Me.btnCrs4)
        Me.Tab1.Controls.Add(Me.btnCrs8)
        Me.Tab1.Controls.Add(Me.btnCrs6)
        Me.Tab1.Controls.Add(Me.btnCrs5)
        Me.Tab1.Controls.Add(Me.btnCrs7)
        Me.Tab1.Controls.Add(Me.lblCrs1)
        Me.Tab1.Controls.Add(Me.lblCrs8)
        Me.Tab1.Controls.Add(Me.lblCrs2)
        Me.Tab1.Controls.Add(Me.lblCrs7)
        Me.Tab1.Controls.Add(Me.lblCrs3)
        Me.Tab1.Controls.Add(Me.lblCrs6)
        Me.Tab1.Controls.Add(Me.lblCrs4)
        Me.Tab1.Controls.Add(Me.lblCrs5)
        Me.Tab1.Location = New System.Drawing.Point(4, 22)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Size = New System.Drawing.Size(872, 89)
        Me.Tab1.TabIndex = 9
        Me.Tab1.Text = "Load Cross Point"
        '
        'btnCrs9
        '
        Me.btnCrs9.BackColor = System.Drawing.SystemColors.Control
        Me.btnCrs9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCrs9.Location = New System.Drawing.Point(759, 32)
        Me.btnCrs9.Name = "btnCrs9"
        Me.btnCrs9.Size = New System.Drawing.Size(86, 40)
        Me.btnCrs9.TabIndex = 205
        Me.btnCrs9.TabStop = False
        Me.btnCrs9.UseVisualStyleBackColor = False
        '
        'lblCrs9
        '
        Me.lblCrs9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCrs9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCrs9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCrs9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrs9.Location = New System.Drawing.Point(758, 10)
        Me.lblCrs9.Name = "lblCrs9"
        Me.lblCrs9.Size = New System.Drawing.Size(97, 18)
        Me.lblCrs9.TabIndex = 206
        Me.lblCrs9.Text = "Cross Point 9"
        Me.lblCrs9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCrs9.UseMnemonic = False
        '
        'btnCrs1
        '
        Me.btnCrs1.BackColor = System.Drawing.SystemColors.Control
        Me.btnCrs1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCrs1.Location = New System.Drawing.Point(7, 32)
        Me.btnCrs1.Name = "btnCrs1"
        Me.btnCrs1.Size = New System.Drawing.Size(86, 40)
        Me.btnCrs1.TabIndex = 189
        Me.btnCrs1.TabStop = False
        Me.btnCrs1.UseVisualStyleBackColor = False
        '
        'btnCrs2
        '
        Me.btnCrs2.BackColor = System.Drawing.SystemColors.Control
        Me.btnCrs2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCrs2.Location = New System.Drawing.Point(101, 32)
        Me.btnCrs2.Name = "btnCrs2"
        Me.btnCrs2.Size = New System.Drawing.Size(86, 40)
        Me.btnCrs2.TabIndex = 190
        Me.btnCrs2.TabStop = False
        Me.btnCrs2.UseVisualStyleBackColor = False
        '
        'btnCrs3
        '
        Me.btnCrs3.BackColor = System.Drawing.SystemColors.Control
        Me.btnCrs3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCrs3.Location = New System.Drawing.Point(195, 32)
        Me.btnCrs3.Name = "btnCrs3"
        Me.btnCrs3.Size = New System.Drawing.Size(86, 40)
        Me.btnCrs3.TabIndex = 191
        Me.btnCrs3.TabStop = False
        Me.btnCrs3.UseVisualStyleBackColor = False
        '
        'btnCrs4
        '
        Me.btnCrs4.BackColor = System.Drawing.SystemColors.Control
        Me.btnCrs4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCrs4.Location = New System.Drawing.Point(290, 32)
        Me.btnCrs4.Name = "btnCrs4"
        Me.btnCrs4.Size = New System.Drawing.Size(86, 40)
        Me.btnCrs4.TabIndex = 192
        Me.btnCrs4.TabStop = False
        Me.btnCrs4.UseVisualStyleBackColor = False
        '
        'btnCrs8
        '
        Me.btnCrs8.BackColor = System.Drawing.SystemColors.Control
        Me.btnCrs8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCrs8.Location = New System.Drawing.Point(665, 32)
        Me.btnCrs8.Name = "btnCrs8"
        Me.btnCrs8.Size = New System.Drawing.Size(86, 40)
        Me.btnCrs8.TabIndex = 196
        Me.btnCrs8.TabStop = False
        Me.btnCrs8.UseVisualStyleBackColor = False
        '
        'btnCrs6
        '
        Me.btnCrs6.BackColor = System.Drawing.SystemColors.Control
        Me.btnCrs6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCrs6.Location = New System.Drawing.Point(478, 32)
        Me.btnCrs6.Name = "btnCrs6"
        Me.btnCrs6.Size = New System.Drawing.Size(86, 40)
        Me.btnCrs6.TabIndex = 194
        Me.btnCrs6.TabStop = False
        Me.btnCrs6.UseVisualStyleBackColor = False
        '
        'btnCrs5
        '
        Me.btnCrs5.BackColor = System.Drawing.SystemColors.Control
        Me.btnCrs5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCrs5.Location = New System.Drawing.Point(384, 32)
        Me.btnCrs5.Name = "btnCrs5"
        Me.btnCrs5.Size = New System.Drawing.Size(86, 40)
        Me.btnCrs5.TabIndex = 193
        Me.btnCrs5.TabStop = False
        Me.btnCrs5.UseVisualStyleBackColor = False
        '
        'btnCrs7
        '
        Me.btnCrs7.BackColor = System.Drawing.SystemColors.Control
        Me.btnCrs7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCrs7.Location = New System.Drawing.Point(571, 32)
        Me.btnCrs7.Name = "btnCrs7"
        Me.btnCrs7.Size = New System.Drawing.Size(86, 40)
        Me.btnCrs7.TabIndex = 195
        Me.btnCrs7.TabStop = False
        Me.btnCrs7.UseVisualStyleBackColor = False
        '
        'lblCrs1
        '
        Me.lblCrs1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCrs1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCrs1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCrs1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCrs1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrs1.Location = New System.Drawing.Point(4, 11)
        Me.lblCrs1.Name = "lblCrs1"
        Me.lblCrs1.Size = New System.Drawing.Size(97, 18)
        Me.lblCrs1.TabIndex = 197
        Me.lblCrs1.Text = "Cross Point 1"
        Me.lblCrs1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCrs1.UseMnemonic = False
        '
        'lblCrs8
        '
        Me.lblCrs8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCrs8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCrs8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCrs8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrs8.Location = New System.Drawing.Point(664, 10)
        Me.lblCrs8.Name = "lblCrs8"
        Me.lblCrs8.Size = New System.Drawing.Size(97, 18)
        Me.lblCrs8.TabIndex = 204
        Me.lblCrs8.Text = "Cross Point 8"
        Me.lblCrs8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCrs8.UseMnemonic = False
        '
        'lblCrs2
        '
        Me.lblCrs2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCrs2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCrs2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCrs2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrs2.Location = New System.Drawing.Point(99, 11)
        Me.lblCrs2.Name = "lblCrs2"
        Me.lblCrs2.Size = New System.Drawing.Size(97, 18)
        Me.lblCrs2.TabIndex = 198
        Me.lblCrs2.Text = "Cross Point 2"
        Me.lblCrs2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCrs2.UseMnemonic = False
        '
        'lblCrs7
        '
        Me.lblCrs7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCrs7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCrs7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCrs7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrs7.Location = New System.Drawing.Point(569, 10)
        Me.lblCrs7.Name = "lblCrs7"
        Me.lblCrs7.Size = New System.Drawing.Size(97, 18)
        Me.lblCrs7.TabIndex = 203
        Me.lblCrs7.Text = "Cross Point 7"
        Me.lblCrs7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCrs7.UseMnemonic = False
        '
        'lblCrs3
        '
        Me.lblCrs3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCrs3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCrs3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCrs3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrs3.Location = New System.Drawing.Point(193, 11)
        Me.lblCrs3.Name = "lblCrs3"
        Me.lblCrs3.Size = New System.Drawing.Size(97, 18)
        Me.lblCrs3.TabIndex = 199
        Me.lblCrs3.Text = "Cross Point 3"
        Me.lblCrs3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCrs3.UseMnemonic = False
        '
        'lblCrs6
        '
        Me.lblCrs6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCrs6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCrs6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCrs6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrs6.Location = New System.Drawing.Point(476, 11)
        Me.lblCrs6.Name = "lblCrs6"
        Me.lblCrs6.Size = New System.Drawing.Size(97, 18)
        Me.lblCrs6.TabIndex = 202
        Me.lblCrs6.Text = "Cross Point 6"
        Me.lblCrs6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCrs6.UseMnemonic = False
        '
        'lblCrs4
        '
        Me.lblCrs4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCrs4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCrs4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCrs4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrs4.Location = New System.Drawing.Point(287, 11)
        Me.lblCrs4.Name = "lblCrs4"
        Me.lblCrs4.Size = New System.Drawing.Size(97, 18)
        Me.lblCrs4.TabIndex = 200
        Me.lblCrs4.Text = "Cross Point 4"
        Me.lblCrs4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCrs4.UseMnemonic = False
        '
        'lblCrs5
        '
        Me.lblCrs5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCrs5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCrs5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCrs5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrs5.Location = New System.Drawing.Point(382, 11)
        Me.lblCrs5.Name = "lblCrs5"
        Me.lblCrs5.Size = New System.Drawing.Size(97, 18)
        Me.lblCrs5.TabIndex = 201
        Me.lblCrs5.Text = "Cross Point 5"
        Me.lblCrs5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCrs5.UseMnemonic = False
        '
        'Tab2
        '
        Me.Tab2.Controls.Add(Me.btnMem1)
        Me.Tab2.Controls.Add(Me.btnMem2)
        Me.Tab2.Controls.Add(Me.btnMem3)
        Me.Tab2.Controls.Add(Me.btnMem4)
        Me.Tab2.Controls.Add(Me.btnMem8)
        Me.Tab2.Controls.Add(Me.btnMem6)
        Me.Tab2.Controls.Add(Me.btnMem5)
        Me.Tab2.Controls.Add(Me.btnMem7)
        Me.Tab2.Controls.Add(Me.lblMem1)
        Me.Tab2.Controls.Add(Me.lblMem8)
        Me.Tab2.Controls.Add(Me.lblMem2)
        Me.Tab2.Controls.Add(Me.lblMem7)
        Me.Tab2.Controls.Add(Me.lblMem3)
        Me.Tab2.Controls.Add(Me.lblMem6)
        Me.Tab2.Controls.Add(Me.lblMem4)
        Me.Tab2.Controls.Add(Me.lblMem5)
        Me.Tab2.Location = New System.Drawing.Point(4, 22)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Size = New System.Drawing.Size(872, 89)
        Me.Tab2.TabIndex = 10
        Me.Tab2.Text = "Load All Settings"
        '
        'btnMem1
        '
        Me.btnMem1.BackColor = System.Drawing.SystemColors.Control
        Me.btnMem1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMem1.Location = New System.Drawing.Point(7, 32)
        Me.btnMem1.Name = "btnMem1"
        Me.btnMem1.Size = New System.Drawing.Size(86, 40)
        Me.btnMem1.TabIndex = 189
        Me.btnMem1.TabStop = False
        Me.btnMem1.UseVisualStyleBackColor = False
        '
        'btnMem2
        '
        Me.btnMem2.BackColor = System.Drawing.SystemColors.Control
        Me.btnMem2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMem2.Location = New System.Drawing.Point(101, 32)
        Me.btnMem2.Name = "btnMem2"
        Me.btnMem2.Size = New System.Drawing.Size(86, 40)
        Me.btnMem2.TabIndex = 190
        Me.btnMem2.TabStop = False
        Me.btnMem2.UseVisualStyleBackColor = False
        '
        'btnMem3
        '
        Me.btnMem3.BackColor = System.Drawing.SystemColors.Control
        Me.btnMem3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMem3.Location = New System.Drawing.Point(195, 32)
        Me.btnMem3.Name = "btnMem3"
        Me.btnMem3.Size = New System.Drawing.Size(86, 40)
        Me.btnMem3.TabIndex = 191
        Me.btnMem3.TabStop = False
        Me.btnMem3.UseVisualStyleBackColor = False
        '
        'btnMem4
        '
        Me.btnMem4.BackColor = System.Drawing.SystemColors.Control
        Me.btnMem4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMem4.Location = New System.Drawing.Point(7, 102)
        Me.btnMem4.Name = "btnMem4"
        Me.btnMem4.Size = New System.Drawing.Size(86, 40)
        Me.btnMem4.TabIndex = 192
        Me.btnMem4.TabStop = False
        Me.btnMem4.UseVisualStyleBackColor = False
        '
        'btnMem8
        '
        Me.btnMem8.BackColor = System.Drawing.SystemColors.Control
        Me.btnMem8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMem8.Location = New System.Drawing.Point(101, 170)
        Me.btnMem8.Name = "btnMem8"
        Me.btnMem8.Size = New System.Drawing.Size(86, 40)
        Me.btnMem8.TabIndex = 196
        Me.btnMem8.TabStop = False
        Me.btnMem8.UseVisualStyleBackColor = False
        '
        'btnMem6
        '
        Me.btnMem6.BackColor = System.Drawing.SystemColors.Control
        Me.btnMem6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMem6.Location = New System.Drawing.Point(195, 102)
        Me.btnMem6.Name = "btnMem6"
        Me.btnMem6.Size = New System.Drawing.Size(86, 40)
        Me.btnMem6.TabIndex = 194
        Me.btnMem6.TabStop = False
        Me.btnMem6.UseVisualStyleBackColor = False
        '
        'btnMem5
        '
        Me.btnMem5.BackColor = System.Drawing.SystemColors.Control
        Me.btnMem5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMem5.Location = New System.Drawing.Point(101, 102)
        Me.btnMem5.Name = "btnMem5"
        Me.btnMem5.Size = New System.Drawing.Size(86, 40)
        Me.btnMem5.TabIndex = 193
        Me.btnMem5.TabStop = False
        Me.btnMem5.UseVisualStyleBackColor = False
        '
        'btnMem7
        '
        Me.btnMem7.BackColor = System.Drawing.SystemColors.Control
        Me.btnMem7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMem7.Location = New System.Drawing.Point(7, 170)
        Me.btnMem7.Name = "btnMem7"
        Me.btnMem7.Size = New System.Drawing.Size(86, 40)
        Me.btnMem7.TabIndex = 195
        Me.btnMem7.TabStop = False
        Me.btnMem7.UseVisualStyleBackColor = False
        '
        'lblMem1
        '
        Me.lblMem1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMem1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMem1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMem1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMem1.Location = New System.Drawing.Point(4, 11)
        Me.lblMem1.Name = "lblMem1"
        Me.lblMem1.Size = New System.Drawing.Size(97, 18)
        Me.lblMem1.TabIndex = 197
        Me.lblMem1.Text = "Preset 1"
        Me.lblMem1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMem1.UseMnemonic = False
        '
        'lblMem8
        '
        Me.lblMem8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMem8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMem8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMem8.Location = New System.Drawing.Point(100, 148)
        Me.lblMem8.Name = "lblMem8"
        Me.lblMem8.Size = New System.Drawing.Size(97, 18)
        Me.lblMem8.TabIndex = 204
        Me.lblMem8.Text = "Preset 8"
        Me.lblMem8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMem8.UseMnemonic = False
        '
        'lblMem2
        '
        Me.lblMem2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMem2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMem2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMem2.Location = New System.Drawing.Point(99, 11)
        Me.lblMem2.Name = "lblMem2"
        Me.lblMem2.Size = New System.Drawing.Size(97, 18)
        Me.lblMem2.TabIndex = 198
        Me.lblMem2.Text = "Preset 2"
        Me.lblMem2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMem2.UseMnemonic = False
        '
        'lblMem7
        '
        Me.lblMem7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMem7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMem7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMem7.Location = New System.Drawing.Point(5, 148)
        Me.lblMem7.Name = "lblMem7"
        Me.lblMem7.Size = New System.Drawing.Size(97, 18)
        Me.lblMem7.TabIndex = 203
        Me.lblMem7.Text = "Preset 7"
        Me.lblMem7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMem7.UseMnemonic = False
        '
        'lblMem3
        '
        Me.lblMem3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMem3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMem3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMem3.Location = New System.Drawing.Point(193, 11)
        Me.lblMem3.Name = "lblMem3"
        Me.lblMem3.Size = New System.Drawing.Size(97, 18)
        Me.lblMem3.TabIndex = 199
        Me.lblMem3.Text = "Preset 3"
        Me.lblMem3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMem3.UseMnemonic = False
        '
        'lblMem6
        '
        Me.lblMem6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMem6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMem6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMem6.Location = New System.Drawing.Point(193, 81)
        Me.lblMem6.Name = "lblMem6"
        Me.lblMem6.Size = New System.Drawing.Size(97, 18)
        Me.lblMem6.TabIndex = 202
        Me.lblMem6.Text = "Preset 6"
        Me.lblMem6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMem6.UseMnemonic = False
        '
        'lblMem4
        '
        Me.lblMem4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMem4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMem4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMem4.Location = New System.Drawing.Point(4, 81)
        Me.lblMem4.Name = "lblMem4"
        Me.lblMem4.Size = New System.Drawing.Size(97, 18)
        Me.lblMem4.TabIndex = 200
        Me.lblMem4.Text = "Preset 4"
        Me.lblMem4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMem4.UseMnemonic = False
        '
        'lblMem5
        '
        Me.lblMem5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMem5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMem5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMem5.Location = New System.Drawing.Point(99, 81)
        Me.lblMem5.Name = "lblMem5"
        Me.lblMem5.Size = New System.Drawing.Size(97, 18)
        Me.lblMem5.TabIndex = 201
        Me.lblMem5.Text = "Preset 5"
        Me.lblMem5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMem5.UseMnemonic = False
        '
        'frmMainPanelEX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(970, 693)
        Me.Controls.Add(Me.pnlAudio)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStripM)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.grdChannel)
        Me.Controls.Add(Me.grpAll)
        Me.Controls.Add(Me.btnCrossPoint)
        Me.Controls.Add(Me.lblCrossPointEx)
        Me.Name = "frmMainPanelEX"
        Me.Text = "frmMainPanel"
        CType(Me.grdChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAll.ResumeLayout(False)
        Me.grpSwitchingMode.ResumeLayout(False)
        Me.grpChannel.ResumeLayout(False)
        CType(Me.numOUT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripM.ResumeLayout(False)
        Me.ToolStripM.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pnlAudio.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAudio4.ResumeLayout(False)
        Me.pnlAudio4.PerformLayout()
        CType(Me.trkBarOut4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMute4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAudio3.ResumeLayout(False)
        Me.pnlAudio3.PerformLayout()
        CType(Me.picMute3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkBarOut3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAudio2.ResumeLayout(False)
        Me.pnlAudio2.PerformLayout()
        CType(Me.picMute2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkBarOut2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlAudio1.ResumeLayout(False)
        Me.PnlAudio1.PerformLayout()
        CType(Me.trkBarOut1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMute1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.Tab0.ResumeLayout(False)
        CType(Me.picCmd9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab1.ResumeLayout(False)
        Me.Tab2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
