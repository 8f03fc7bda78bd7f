Namespace TordaFen
Partial Class frmMainPanel2
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainPanel2))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.設定SToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuConnect = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.ToolStripMenuBmp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuBmpDisp2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuBmpSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuBmpCap = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripManuTally2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuFunctionAssign = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuFunctionInitalize = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuParallelSettings = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.PnlInput = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblAudio = New System.Windows.Forms.Label()
        Me.optAudio = New System.Windows.Forms.RadioButton()
        Me.lblVideo = New System.Windows.Forms.Label()
        Me.optVideo = New System.Windows.Forms.RadioButton()
        Me.optVA = New System.Windows.Forms.RadioButton()
        Me.lblVA = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnWin4In5 = New System.Windows.Forms.Button()
        Me.btnWin4In2 = New System.Windows.Forms.Button()
        Me.btnWin4In3 = New System.Windows.Forms.Button()
        Me.btnWin4In4 = New System.Windows.Forms.Button()
        Me.btnWin4In6 = New System.Windows.Forms.Button()
        Me.btnWin4In7 = New System.Windows.Forms.Button()
        Me.btnWin4In8 = New System.Windows.Forms.Button()
        Me.btnWin4In0 = New System.Windows.Forms.Button()
        Me.btnWin4In1 = New System.Windows.Forms.Button()
        Me.btnWin3In5 = New System.Windows.Forms.Button()
        Me.btnWin3In2 = New System.Windows.Forms.Button()
        Me.btnWin3In3 = New System.Windows.Forms.Button()
        Me.btnWin3In4 = New System.Windows.Forms.Button()
        Me.btnWin3In6 = New System.Windows.Forms.Button()
        Me.btnWin3In7 = New System.Windows.Forms.Button()
        Me.btnWin3In8 = New System.Windows.Forms.Button()
        Me.btnWin3In0 = New System.Windows.Forms.Button()
        Me.btnWin3In1 = New System.Windows.Forms.Button()
        Me.btnWin2In5 = New System.Windows.Forms.Button()
        Me.btnWin2In2 = New System.Windows.Forms.Button()
        Me.btnWin2In3 = New System.Windows.Forms.Button()
        Me.btnWin2In4 = New System.Windows.Forms.Button()
        Me.btnWin2In6 = New System.Windows.Forms.Button()
        Me.btnWin2In7 = New System.Windows.Forms.Button()
        Me.btnWin2In8 = New System.Windows.Forms.Button()
        Me.btnWin2In0 = New System.Windows.Forms.Button()
        Me.btnWin2In1 = New System.Windows.Forms.Button()
        Me.btnWin1In5 = New System.Windows.Forms.Button()
        Me.lblIN0 = New System.Windows.Forms.Label()
        Me.btnWin1In2 = New System.Windows.Forms.Button()
        Me.btnWin1In3 = New System.Windows.Forms.Button()
        Me.btnWin1In4 = New System.Windows.Forms.Button()
        Me.btnWin1In6 = New System.Windows.Forms.Button()
        Me.btnWin1In7 = New System.Windows.Forms.Button()
        Me.btnWin1In8 = New System.Windows.Forms.Button()
        Me.btnWin1In0 = New System.Windows.Forms.Button()
        Me.btnWin1In1 = New System.Windows.Forms.Button()
        Me.lblIN8 = New System.Windows.Forms.Label()
        Me.lblIN7 = New System.Windows.Forms.Label()
        Me.lblIN6 = New System.Windows.Forms.Label()
        Me.lblIN5 = New System.Windows.Forms.Label()
        Me.lblIN4 = New System.Windows.Forms.Label()
        Me.lblIN3 = New System.Windows.Forms.Label()
        Me.lblIN2 = New System.Windows.Forms.Label()
        Me.lblIN1 = New System.Windows.Forms.Label()
        Me.lblChannel = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblIN1Line = New System.Windows.Forms.Label()
        Me.lblIN2Line = New System.Windows.Forms.Label()
        Me.lblIN3Line = New System.Windows.Forms.Label()
        Me.lblIN4Line = New System.Windows.Forms.Label()
        Me.lblIN5Line = New System.Windows.Forms.Label()
        Me.lblIN6Line = New System.Windows.Forms.Label()
        Me.lblIN7Line = New System.Windows.Forms.Label()
        Me.lblIN8Line = New System.Windows.Forms.Label()
        Me.lblIN0Line = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ToolStripTConnect = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTVideoOutput = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTVideoInput = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTVideoEdid = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTVideoStatus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTAudioInput = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1.SuspendLayout()
        Me.PnlInput.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 586)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(995, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設定SToolStripMenuItem1, Me.ToolStripMenuVideo, Me.ToolStripMenuAudio, Me.ToolStripMenuMemory, Me.ToolStripMenuCmd, Me.ToolStripMenuBmp, Me.ToolStripManuTally2, Me.ToolStripMenuSet, Me.ToolStripMenuData, Me.ToolStripMenuItem45, Me.ヘルプHToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(995, 26)
        Me.MenuStrip1.TabIndex = 497
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '設定SToolStripMenuItem1
        '
        Me.設定SToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuConnect, Me.ToolStripSeparator1, Me.終了ToolStripMenuItem})
        Me.設定SToolStripMenuItem1.Name = "設定SToolStripMenuItem1"
        Me.設定SToolStripMenuItem1.Size = New System.Drawing.Size(68, 22)
        Me.設定SToolStripMenuItem1.Text = "Settings"
        '
        'ToolStripMenuConnect
        '
        Me.ToolStripMenuConnect.Name = "ToolStripMenuConnect"
        Me.ToolStripMenuConnect.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuConnect.Text = "Connections"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(143, 6)
        '
        '終了ToolStripMenuItem
        '
        Me.終了ToolStripMenuItem.Name = "終了ToolStripMenuItem"
        Me.終了ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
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
        Me.ToolStripMenuVideoOutput.Name = "ToolStripMenuVideoOutput"
        Me.ToolStripMenuVideoOutput.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuVideoOutput.Text = "Output"
        '
        'ToolStripMenuVideoInput
        '
        Me.ToolStripMenuVideoInput.Name = "ToolStripMenuVideoInput"
        Me.ToolStripMenuVideoInput.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuVideoInput.Text = "Input"
        '
        'ToolStripMenuVideoEDID
        '
        Me.ToolStripMenuVideoEDID.Name = "ToolStripMenuVideoEDID"
        Me.ToolStripMenuVideoEDID.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuVideoEDID.Text = "EDID"
        '
        'ToolStripMenuVideoStatus
        '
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
        Me.ToolStripMenuAudioOutput.Name = "ToolStripMenuAudioOutput"
        Me.ToolStripMenuAudioOutput.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuAudioOutput.Text = "Output"
        '
        'ToolStripMenuAudioInput
        '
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
        Me.ToolStripMenuCrs.Name = "ToolStripMenuCrs"
        Me.ToolStripMenuCrs.Size = New System.Drawing.Size(175, 22)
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
        Me.ToolStripMenuAllSettings.Name = "ToolStripMenuAllSettings"
        Me.ToolStripMenuAllSettings.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuAllSettings.Text = "Save All Settings"
        '
        'ToolStripMenuPower
        '
        Me.ToolStripMenuPower.Name = "ToolStripMenuPower"
        Me.ToolStripMenuPower.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuPower.Text = "Startup"
        '
        'ToolStripMenuCmd
        '
        Me.ToolStripMenuCmd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuCmdEdit, Me.ToolStripMenuCmdRecv2, Me.ToolStripMenuCmdLink, Me.ToolStripMenuCmdButton})
        Me.ToolStripMenuCmd.Name = "ToolStripMenuCmd"
        Me.ToolStripMenuCmd.Size = New System.Drawing.Size(121, 22)
        Me.ToolStripMenuCmd.Text = "Preset Command"
        '
        'ToolStripMenuCmdEdit
        '
        Me.ToolStripMenuCmdEdit.Name = "ToolStripMenuCmdEdit"
        Me.ToolStripMenuCmdEdit.Size = New System.Drawing.Size(269, 22)
        Me.ToolStripMenuCmdEdit.Text = "Edit"
        '
        'ToolStripMenuCmdRecv2
        '
        Me.ToolStripMenuCmdRecv2.Name = "ToolStripMenuCmdRecv2"
        Me.ToolStripMenuCmdRecv2.Size = New System.Drawing.Size(269, 22)
        Me.ToolStripMenuCmdRecv2.Text = "Reply Command"
        '
        'ToolStripMenuCmdLink
        '
        Me.ToolStripMenuCmdLink.Name = "ToolStripMenuCmdLink"
        Me.ToolStripMenuCmdLink.Size = New System.Drawing.Size(269, 22)
        Me.ToolStripMenuCmdLink.Text = "Link"
        '
        'ToolStripMenuCmdButton
        '
        Me.ToolStripMenuCmdButton.Name = "ToolStripMenuCmdButton"
        Me.ToolStripMenuCmdButton.Size = New System.Drawing.Size(269, 22)
        Me.ToolStripMenuCmdButton.Text = "Flash Time/Invalid Time/Startup"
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
        Me.ToolStripMenuBmpDisp2.Name = "ToolStripMenuBmpDisp2"
        Me.ToolStripMenuBmpDisp2.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuBmpDisp2.Text = "Output"
        '
        'ToolStripMenuBmpSet
        '
        Me.ToolStripMenuBmpSet.Name = "ToolStripMenuBmpSet"
        Me.ToolStripMenuBmpSet.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuBmpSet.Text = "Settings"
        '
        'ToolStripMenuBmpCap
        '
        Me.ToolStripMenuBmpCap.Name = "ToolStripMenuBmpCap"
        Me.ToolStripMenuBmpCap.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuBmpCap.Text = "Capture"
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
        Me.ToolStripMenuFunctionAssign.Name = "ToolStripMenuFunctionAssign"
        Me.ToolStripMenuFunctionAssign.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuFunctionAssign.Text = "Function Assign"
        '
        'ToolStripMenuFunctionInitalize
        '
        Me.ToolStripMenuFunctionInitalize.Name = "ToolStripMenuFunctionInitalize"
        Me.ToolStripMenuFunctionInitalize.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuFunctionInitalize.Text = "Initialize"
        '
        'ToolStripMenuParallelSettings
        '
        Me.ToolStripMenuParallelSettings.Name = "ToolStripMenuParallelSettings"
        Me.ToolStripMenuParallelSettings.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuParallelSettings.Text = "Parallel Settings"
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
        Me.ToolStripMenuIP.Name = "ToolStripMenuIP"
        Me.ToolStripMenuIP.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuIP.Text = "Communication Settings"
        '
        'ToolStripMenuKey
        '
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
        Me.ToolStripMenuBackup.Name = "ToolStripMenuBackup"
        Me.ToolStripMenuBackup.Size = New System.Drawing.Size(121, 22)
        Me.ToolStripMenuBackup.Text = "Backup"
        '
        'ToolStripMenuRestore
        '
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
        Me.ToolStripMenuName.Name = "ToolStripMenuName"
        Me.ToolStripMenuName.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuName.Text = "Button Settings"
        '
        'ToolStripMenuOption
        '
        Me.ToolStripMenuOption.Name = "ToolStripMenuOption"
        Me.ToolStripMenuOption.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuOption.Text = "Others"
        '
        'ToolStripMenuUserCommon
        '
        Me.ToolStripMenuUserCommon.Name = "ToolStripMenuUserCommon"
        Me.ToolStripMenuUserCommon.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuUserCommon.Text = "Share"
        '
        'ToolStripMenuUserInit
        '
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
        Me.バージョン情報VToolStripMenuItem1.Name = "バージョン情報VToolStripMenuItem1"
        Me.バージョン情報VToolStripMenuItem1.Size = New System.Drawing.Size(110, 22)
        Me.バージョン情報VToolStripMenuItem1.Text = "About"
        '
        'PnlInput
        '
        Me.PnlInput.BackColor = System.Drawing.Color.White
        Me.PnlInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlInput.Controls.Add(Me.Panel7)
        Me.PnlInput.Controls.Add(Me.Panel5)
        Me.PnlInput.Controls.Add(Me.Panel4)
        Me.PnlInput.Controls.Add(Me.Panel6)
        Me.PnlInput.Controls.Add(Me.Button1)
        Me.PnlInput.Controls.Add(Me.Button2)
        Me.PnlInput.Controls.Add(Me.Button3)
        Me.PnlInput.Controls.Add(Me.Button4)
        Me.PnlInput.Controls.Add(Me.Label9)
        Me.PnlInput.Controls.Add(Me.Label12)
        Me.PnlInput.Controls.Add(Me.Label7)
        Me.PnlInput.Controls.Add(Me.Label4)
        Me.PnlInput.Controls.Add(Me.GroupBox1)
        Me.PnlInput.Controls.Add(Me.Label11)
        Me.PnlInput.Controls.Add(Me.btnWin4In5)
        Me.PnlInput.Controls.Add(Me.btnWin4In2)
        Me.PnlInput.Controls.Add(Me.btnWin4In3)
        Me.PnlInput.Controls.Add(Me.btnWin4In4)
        Me.PnlInput.Controls.Add(Me.btnWin4In6)
        Me.PnlInput.Controls.Add(Me.btnWin4In7)
        Me.PnlInput.Controls.Add(Me.btnWin4In8)
        Me.PnlInput.Controls.Add(Me.btnWin4In0)
        Me.PnlInput.Controls.Add(Me.btnWin4In1)
        Me.PnlInput.Controls.Add(Me.btnWin3In5)
        Me.PnlInput.Controls.Add(Me.btnWin3In2)
        Me.PnlInput.Controls.Add(Me.btnWin3In3)
        Me.PnlInput.Controls.Add(Me.btnWin3In4)
        Me.PnlInput.Controls.Add(Me.btnWin3In6)
        Me.PnlInput.Controls.Add(Me.btnWin3In7)
        Me.PnlInput.Controls.Add(Me.btnWin3In8)
        Me.PnlInput.Controls.Add(Me.btnWin3In0)
        Me.PnlInput.Controls.Add(Me.btnWin3In1)
        Me.PnlInput.Controls.Add(Me.btnWin2In5)
        Me.PnlInput.Controls.Add(Me.btnWin2In2)
        Me.PnlInput.Controls.Add(Me.btnWin2In3)
        Me.PnlInput.Controls.Add(Me.btnWin2In4)
        Me.PnlInput.Controls.Add(Me.btnWin2In6)
        Me.PnlInput.Controls.Add(Me.btnWin2In7)
        Me.PnlInput.Controls.Add(Me.btnWin2In8)
        Me.PnlInput.Controls.Add(Me.btnWin2In0)
        Me.PnlInput.Controls.Add(Me.btnWin2In1)
        Me.PnlInput.Controls.Add(Me.btnWin1In5)
        Me.PnlInput.Controls.Add(Me.lblIN0)
        Me.PnlInput.Controls.Add(Me.btnWin1In2)
        Me.PnlInput.Controls.Add(Me.btnWin1In3)
        Me.PnlInput.Controls.Add(Me.btnWin1In4)
        Me.PnlInput.Controls.Add(Me.btnWin1In6)
        Me.PnlInput.Controls.Add(Me.btnWin1In7)
        Me.PnlInput.Controls.Add(Me.btnWin1In8)
        Me.PnlInput.Controls.Add(Me.btnWin1In0)
        Me.PnlInput.Controls.Add(Me.btnWin1In1)
        Me.PnlInput.Controls.Add(Me.lblIN8)
        Me.PnlInput.Controls.Add(Me.lblIN7)
        Me.PnlInput.Controls.Add(Me.lblIN6)
        Me.PnlInput.Controls.Add(Me.lblIN5)
        Me.PnlInput.Controls.Add(Me.lblIN4)
        Me.PnlInput.Controls.Add(Me.lblIN3)
        Me.PnlInput.Controls.Add(Me.lblIN2)
        Me.PnlInput.Controls.Add(Me.lblIN1)
        Me.PnlInput.Controls.Add(Me.lblChannel)
        Me.PnlInput.Controls.Add(Me.Label15)
        Me.PnlInput.Controls.Add(Me.Label16)
        Me.PnlInput.Controls.Add(Me.Label17)
        Me.PnlInput.Controls.Add(Me.Label18)
        Me.PnlInput.Controls.Add(Me.lblIN1Line)
        Me.PnlInput.Controls.Add(Me.lblIN2Line)
        Me.PnlInput.Controls.Add(Me.lblIN3Line)
        Me.PnlInput.Controls.Add(Me.lblIN4Line)
        Me.PnlInput.Controls.Add(Me.lblIN5Line)
        Me.PnlInput.Controls.Add(Me.lblIN6Line)
        Me.PnlInput.Controls.Add(Me.lblIN7Line)
        Me.PnlInput.Controls.Add(Me.lblIN8Line)
        Me.PnlInput.Controls.Add(Me.lblIN0Line)
        Me.PnlInput.Controls.Add(Me.Label2)
        Me.PnlInput.Controls.Add(Me.Label5)
        Me.PnlInput.Location = New System.Drawing.Point(12, 148)
        Me.PnlInput.Name = "PnlInput"
        Me.PnlInput.Size = New System.Drawing.Size(975, 430)
        Me.PnlInput.TabIndex = 500
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.PictureBox4)
        Me.Panel7.Controls.Add(Me.Label23)
        Me.Panel7.Location = New System.Drawing.Point(814, 343)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(69, 75)
        Me.Panel7.TabIndex = 646
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(13, 24)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(43, 41)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 648
        Me.PictureBox4.TabStop = False
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label23.Location = New System.Drawing.Point(16, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 20)
        Me.Label23.TabIndex = 638
        Me.Label23.Text = "DP4"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.PictureBox3)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Location = New System.Drawing.Point(814, 263)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(69, 75)
        Me.Panel5.TabIndex = 646
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(13, 27)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(43, 41)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 648
        Me.PictureBox3.TabStop = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Location = New System.Drawing.Point(16, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 20)
        Me.Label21.TabIndex = 638
        Me.Label21.Text = "DP3"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.PictureBox2)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Location = New System.Drawing.Point(814, 183)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(69, 75)
        Me.Panel4.TabIndex = 646
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(11, 27)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(43, 41)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 648
        Me.PictureBox2.TabStop = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label20.Location = New System.Drawing.Point(16, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 20)
        Me.Label20.TabIndex = 638
        Me.Label20.Text = "DP2"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.PictureBox1)
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Location = New System.Drawing.Point(814, 103)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(69, 75)
        Me.Panel6.TabIndex = 645
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(13, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(43, 41)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 647
        Me.PictureBox1.TabStop = False
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label22.Location = New System.Drawing.Point(16, 9)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 20)
        Me.Label22.TabIndex = 638
        Me.Label22.Text = "DP1"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(746, 374)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 635
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(746, 297)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 634
        Me.Button2.TabStop = False
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(746, 220)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 633
        Me.Button3.TabStop = False
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(746, 143)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 632
        Me.Button4.TabStop = False
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(898, 371)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 38)
        Me.Label9.TabIndex = 630
        Me.Label9.Text = "OUT4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(896, 294)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 38)
        Me.Label12.TabIndex = 628
        Me.Label12.Text = "OUT3"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(898, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 38)
        Me.Label7.TabIndex = 626
        Me.Label7.Text = "OUT2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(898, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 38)
        Me.Label4.TabIndex = 623
        Me.Label4.Text = "OUT1"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lblAudio)
        Me.GroupBox1.Controls.Add(Me.optAudio)
        Me.GroupBox1.Controls.Add(Me.lblVideo)
        Me.GroupBox1.Controls.Add(Me.optVideo)
        Me.GroupBox1.Controls.Add(Me.optVA)
        Me.GroupBox1.Controls.Add(Me.lblVA)
        Me.GroupBox1.Location = New System.Drawing.Point(670, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(289, 50)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        '
        'lblAudio
        '
        Me.lblAudio.AutoSize = True
        Me.lblAudio.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAudio.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAudio.Location = New System.Drawing.Point(226, 20)
        Me.lblAudio.Name = "lblAudio"
        Me.lblAudio.Size = New System.Drawing.Size(49, 20)
        Me.lblAudio.TabIndex = 499
        Me.lblAudio.Text = "Audio"
        '
        'optAudio
        '
        Me.optAudio.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAudio.BackColor = System.Drawing.Color.OrangeRed
        Me.optAudio.Location = New System.Drawing.Point(196, 16)
        Me.optAudio.Name = "optAudio"
        Me.optAudio.Size = New System.Drawing.Size(24, 24)
        Me.optAudio.TabIndex = 25
        Me.optAudio.Text = "　"
        Me.optAudio.UseVisualStyleBackColor = False
        '
        'lblVideo
        '
        Me.lblVideo.AutoSize = True
        Me.lblVideo.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVideo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblVideo.Location = New System.Drawing.Point(137, 20)
        Me.lblVideo.Name = "lblVideo"
        Me.lblVideo.Size = New System.Drawing.Size(47, 20)
        Me.lblVideo.TabIndex = 498
        Me.lblVideo.Text = "Video"
        '
        'optVideo
        '
        Me.optVideo.Appearance = System.Windows.Forms.Appearance.Button
        Me.optVideo.BackColor = System.Drawing.Color.LimeGreen
        Me.optVideo.Location = New System.Drawing.Point(107, 16)
        Me.optVideo.Name = "optVideo"
        Me.optVideo.Size = New System.Drawing.Size(24, 24)
        Me.optVideo.TabIndex = 24
        Me.optVideo.Text = "　"
        Me.optVideo.UseVisualStyleBackColor = False
        '
        'optVA
        '
        Me.optVA.Appearance = System.Windows.Forms.Appearance.Button
        Me.optVA.BackColor = System.Drawing.Color.DarkOrange
        Me.optVA.Location = New System.Drawing.Point(17, 16)
        Me.optVA.Name = "optVA"
        Me.optVA.Size = New System.Drawing.Size(24, 24)
        Me.optVA.TabIndex = 23
        Me.optVA.UseVisualStyleBackColor = False
        '
        'lblVA
        '
        Me.lblVA.AutoSize = True
        Me.lblVA.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVA.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblVA.Location = New System.Drawing.Point(47, 20)
        Me.lblVA.Name = "lblVA"
        Me.lblVA.Size = New System.Drawing.Size(40, 20)
        Me.lblVA.TabIndex = 497
        Me.lblVA.Text = "V&&A"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Location = New System.Drawing.Point(545, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(119, 20)
        Me.Label11.TabIndex = 591
        Me.Label11.Text = "Switching Mode"
        '
        'btnWin4In5
        '
        Me.btnWin4In5.Location = New System.Drawing.Point(351, 374)
        Me.btnWin4In5.Name = "btnWin4In5"
        Me.btnWin4In5.Size = New System.Drawing.Size(32, 32)
        Me.btnWin4In5.TabIndex = 45
        Me.btnWin4In5.TabStop = False
        Me.btnWin4In5.UseVisualStyleBackColor = True
        '
        'btnWin4In2
        '
        Me.btnWin4In2.Location = New System.Drawing.Point(114, 374)
        Me.btnWin4In2.Name = "btnWin4In2"
        Me.btnWin4In2.Size = New System.Drawing.Size(32, 32)
        Me.btnWin4In2.TabIndex = 33
        Me.btnWin4In2.TabStop = False
        Me.btnWin4In2.UseVisualStyleBackColor = True
        '
        'btnWin4In3
        '
        Me.btnWin4In3.Location = New System.Drawing.Point(193, 374)
        Me.btnWin4In3.Name = "btnWin4In3"
        Me.btnWin4In3.Size = New System.Drawing.Size(32, 32)
        Me.btnWin4In3.TabIndex = 37
        Me.btnWin4In3.TabStop = False
        Me.btnWin4In3.UseVisualStyleBackColor = True
        '
        'btnWin4In4
        '
        Me.btnWin4In4.BackColor = System.Drawing.Color.DarkOrange
        Me.btnWin4In4.Location = New System.Drawing.Point(272, 374)
        Me.btnWin4In4.Name = "btnWin4In4"
        Me.btnWin4In4.Size = New System.Drawing.Size(32, 32)
        Me.btnWin4In4.TabIndex = 41
        Me.btnWin4In4.TabStop = False
        Me.btnWin4In4.UseVisualStyleBackColor = False
        '
        'btnWin4In6
        '
        Me.btnWin4In6.Location = New System.Drawing.Point(428, 376)
        Me.btnWin4In6.Name = "btnWin4In6"
        Me.btnWin4In6.Size = New System.Drawing.Size(32, 32)
        Me.btnWin4In6.TabIndex = 49
        Me.btnWin4In6.TabStop = False
        Me.btnWin4In6.UseVisualStyleBackColor = True
        '
        'btnWin4In7
        '
        Me.btnWin4In7.Location = New System.Drawing.Point(509, 376)
        Me.btnWin4In7.Name = "btnWin4In7"
        Me.btnWin4In7.Size = New System.Drawing.Size(32, 32)
        Me.btnWin4In7.TabIndex = 53
        Me.btnWin4In7.TabStop = False
        Me.btnWin4In7.UseVisualStyleBackColor = True
        '
        'btnWin4In8
        '
        Me.btnWin4In8.Location = New System.Drawing.Point(588, 374)
        Me.btnWin4In8.Name = "btnWin4In8"
        Me.btnWin4In8.Size = New System.Drawing.Size(32, 32)
        Me.btnWin4In8.TabIndex = 57
        Me.btnWin4In8.TabStop = False
        Me.btnWin4In8.UseVisualStyleBackColor = True
        '
        'btnWin4In0
        '
        Me.btnWin4In0.Location = New System.Drawing.Point(667, 374)
        Me.btnWin4In0.Name = "btnWin4In0"
        Me.btnWin4In0.Size = New System.Drawing.Size(32, 32)
        Me.btnWin4In0.TabIndex = 61
        Me.btnWin4In0.TabStop = False
        Me.btnWin4In0.UseVisualStyleBackColor = True
        '
        'btnWin4In1
        '
        Me.btnWin4In1.Location = New System.Drawing.Point(32, 374)
        Me.btnWin4In1.Name = "btnWin4In1"
        Me.btnWin4In1.Size = New System.Drawing.Size(32, 32)
        Me.btnWin4In1.TabIndex = 29
        Me.btnWin4In1.TabStop = False
        Me.btnWin4In1.UseVisualStyleBackColor = True
        '
        'btnWin3In5
        '
        Me.btnWin3In5.Location = New System.Drawing.Point(351, 297)
        Me.btnWin3In5.Name = "btnWin3In5"
        Me.btnWin3In5.Size = New System.Drawing.Size(32, 32)
        Me.btnWin3In5.TabIndex = 44
        Me.btnWin3In5.TabStop = False
        Me.btnWin3In5.UseVisualStyleBackColor = True
        '
        'btnWin3In2
        '
        Me.btnWin3In2.Location = New System.Drawing.Point(114, 297)
        Me.btnWin3In2.Name = "btnWin3In2"
        Me.btnWin3In2.Size = New System.Drawing.Size(32, 32)
        Me.btnWin3In2.TabIndex = 32
        Me.btnWin3In2.TabStop = False
        Me.btnWin3In2.UseVisualStyleBackColor = True
        '
        'btnWin3In3
        '
        Me.btnWin3In3.BackColor = System.Drawing.Color.OrangeRed
        Me.btnWin3In3.Location = New System.Drawing.Point(193, 297)
        Me.btnWin3In3.Name = "btnWin3In3"
        Me.btnWin3In3.Size = New System.Drawing.Size(32, 32)
        Me.btnWin3In3.TabIndex = 36
        Me.btnWin3In3.TabStop = False
        Me.btnWin3In3.UseVisualStyleBackColor = False
        '
        'btnWin3In4
        '
        Me.btnWin3In4.Location = New System.Drawing.Point(272, 297)
        Me.btnWin3In4.Name = "btnWin3In4"
        Me.btnWin3In4.Size = New System.Drawing.Size(32, 32)
        Me.btnWin3In4.TabIndex = 40
        Me.btnWin3In4.TabStop = False
        Me.btnWin3In4.UseVisualStyleBackColor = True
        '
        'btnWin3In6
        '
        Me.btnWin3In6.BackColor = System.Drawing.Color.LimeGreen
        Me.btnWin3In6.Location = New System.Drawing.Point(428, 297)
        Me.btnWin3In6.Name = "btnWin3In6"
        Me.btnWin3In6.Size = New System.Drawing.Size(32, 32)
        Me.btnWin3In6.TabIndex = 48
        Me.btnWin3In6.TabStop = False
        Me.btnWin3In6.UseVisualStyleBackColor = False
        '
        'btnWin3In7
        '
        Me.btnWin3In7.Location = New System.Drawing.Point(509, 297)
        Me.btnWin3In7.Name = "btnWin3In7"
        Me.btnWin3In7.Size = New System.Drawing.Size(32, 32)
        Me.btnWin3In7.TabIndex = 52
        Me.btnWin3In7.TabStop = False
        Me.btnWin3In7.UseVisualStyleBackColor = True
        '
        'btnWin3In8
        '
        Me.btnWin3In8.Location = New System.Drawing.Point(588, 297)
        Me.btnWin3In8.Name = "btnWin3In8"
        Me.btnWin3In8.Size = New System.Drawing.Size(32, 32)
        Me.btnWin3In8.TabIndex = 56
        Me.btnWin3In8.TabStop = False
        Me.btnWin3In8.UseVisualStyleBackColor = True
        '
        'btnWin3In0
        '
        Me.btnWin3In0.Location = New System.Drawing.Point(667, 297)
        Me.btnWin3In0.Name = "btnWin3In0"
        Me.btnWin3In0.Size = New System.Drawing.Size(32, 32)
        Me.btnWin3In0.TabIndex = 60
        Me.btnWin3In0.TabStop = False
        Me.btnWin3In0.UseVisualStyleBackColor = True
        '
        'btnWin3In1
        '
        Me.btnWin3In1.Location = New System.Drawing.Point(32, 297)
        Me.btnWin3In1.Name = "btnWin3In1"
        Me.btnWin3In1.Size = New System.Drawing.Size(32, 32)
        Me.btnWin3In1.TabIndex = 28
        Me.btnWin3In1.TabStop = False
        Me.btnWin3In1.UseVisualStyleBackColor = True
        '
        'btnWin2In5
        '
        Me.btnWin2In5.BackColor = System.Drawing.Color.OrangeRed
        Me.btnWin2In5.Location = New System.Drawing.Point(351, 220)
        Me.btnWin2In5.Name = "btnWin2In5"
        Me.btnWin2In5.Size = New System.Drawing.Size(32, 32)
        Me.btnWin2In5.TabIndex = 43
        Me.btnWin2In5.TabStop = False
        Me.btnWin2In5.UseVisualStyleBackColor = False
        '
        'btnWin2In2
        '
        Me.btnWin2In2.BackColor = System.Drawing.Color.LimeGreen
        Me.btnWin2In2.Location = New System.Drawing.Point(114, 216)
        Me.btnWin2In2.Name = "btnWin2In2"
        Me.btnWin2In2.Size = New System.Drawing.Size(32, 32)
        Me.btnWin2In2.TabIndex = 31
        Me.btnWin2In2.TabStop = False
        Me.btnWin2In2.UseVisualStyleBackColor = False
        '
        'btnWin2In3
        '
        Me.btnWin2In3.Location = New System.Drawing.Point(193, 220)
        Me.btnWin2In3.Name = "btnWin2In3"
        Me.btnWin2In3.Size = New System.Drawing.Size(32, 32)
        Me.btnWin2In3.TabIndex = 35
        Me.btnWin2In3.TabStop = False
        Me.btnWin2In3.UseVisualStyleBackColor = True
        '
        'btnWin2In4
        '
        Me.btnWin2In4.Location = New System.Drawing.Point(272, 220)
        Me.btnWin2In4.Name = "btnWin2In4"
        Me.btnWin2In4.Size = New System.Drawing.Size(32, 32)
        Me.btnWin2In4.TabIndex = 39
        Me.btnWin2In4.TabStop = False
        Me.btnWin2In4.UseVisualStyleBackColor = True
        '
        'btnWin2In6
        '
        Me.btnWin2In6.Location = New System.Drawing.Point(428, 220)
        Me.btnWin2In6.Name = "btnWin2In6"
        Me.btnWin2In6.Size = New System.Drawing.Size(32, 32)
        Me.btnWin2In6.TabIndex = 47
        Me.btnWin2In6.TabStop = False
        Me.btnWin2In6.UseVisualStyleBackColor = True
        '
        'btnWin2In7
        '
        Me.btnWin2In7.Location = New System.Drawing.Point(509, 220)
        Me.btnWin2In7.Name = "btnWin2In7"
        Me.btnWin2In7.Size = New System.Drawing.Size(32, 32)
        Me.btnWin2In7.TabIndex = 51
        Me.btnWin2In7.TabStop = False
        Me.btnWin2In7.UseVisualStyleBackColor = True
        '
        'btnWin2In8
        '
        Me.btnWin2In8.Location = New System.Drawing.Point(588, 220)
        Me.btnWin2In8.Name = "btnWin2In8"
        Me.btnWin2In8.Size = New System.Drawing.Size(32, 32)
        Me.btnWin2In8.TabIndex = 55
        Me.btnWin2In8.TabStop = False
        Me.btnWin2In8.UseVisualStyleBackColor = True
        '
        'btnWin2In0
        '
        Me.btnWin2In0.Location = New System.Drawing.Point(667, 220)
        Me.btnWin2In0.Name = "btnWin2In0"
        Me.btnWin2In0.Size = New System.Drawing.Size(32, 32)
        Me.btnWin2In0.TabIndex = 59
        Me.btnWin2In0.TabStop = False
        Me.btnWin2In0.UseVisualStyleBackColor = True
        '
        'btnWin2In1
        '
        Me.btnWin2In1.Location = New System.Drawing.Point(32, 220)
        Me.btnWin2In1.Name = "btnWin2In1"
        Me.btnWin2In1.Size = New System.Drawing.Size(32, 32)
        Me.btnWin2In1.TabIndex = 27
        Me.btnWin2In1.TabStop = False
        Me.btnWin2In1.UseVisualStyleBackColor = True
        '
        'btnWin1In5
        '
        Me.btnWin1In5.Location = New System.Drawing.Point(351, 143)
        Me.btnWin1In5.Name = "btnWin1In5"
        Me.btnWin1In5.Size = New System.Drawing.Size(32, 32)
        Me.btnWin1In5.TabIndex = 42
        Me.btnWin1In5.TabStop = False
        Me.btnWin1In5.UseVisualStyleBackColor = True
        '
        'lblIN0
        '
        Me.lblIN0.BackColor = System.Drawing.Color.Transparent
        Me.lblIN0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIN0.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIN0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblIN0.Location = New System.Drawing.Point(649, 79)
        Me.lblIN0.Name = "lblIN0"
        Me.lblIN0.Size = New System.Drawing.Size(64, 32)
        Me.lblIN0.TabIndex = 561
        Me.lblIN0.Text = "IN9"
        Me.lblIN0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnWin1In2
        '
        Me.btnWin1In2.Location = New System.Drawing.Point(114, 143)
        Me.btnWin1In2.Name = "btnWin1In2"
        Me.btnWin1In2.Size = New System.Drawing.Size(32, 32)
        Me.btnWin1In2.TabIndex = 30
        Me.btnWin1In2.TabStop = False
        Me.btnWin1In2.UseVisualStyleBackColor = True
        '
        'btnWin1In3
        '
        Me.btnWin1In3.Location = New System.Drawing.Point(193, 143)
        Me.btnWin1In3.Name = "btnWin1In3"
        Me.btnWin1In3.Size = New System.Drawing.Size(32, 32)
        Me.btnWin1In3.TabIndex = 34
        Me.btnWin1In3.TabStop = False
        Me.btnWin1In3.UseVisualStyleBackColor = True
        '
        'btnWin1In4
        '
        Me.btnWin1In4.Location = New System.Drawing.Point(272, 143)
        Me.btnWin1In4.Name = "btnWin1In4"
        Me.btnWin1In4.Size = New System.Drawing.Size(32, 32)
        Me.btnWin1In4.TabIndex = 38
        Me.btnWin1In4.TabStop = False
        Me.btnWin1In4.UseVisualStyleBackColor = True
        '
        'btnWin1In6
        '
        Me.btnWin1In6.Location = New System.Drawing.Point(428, 143)
        Me.btnWin1In6.Name = "btnWin1In6"
        Me.btnWin1In6.Size = New System.Drawing.Size(32, 32)
        Me.btnWin1In6.TabIndex = 46
        Me.btnWin1In6.TabStop = False
        Me.btnWin1In6.UseVisualStyleBackColor = True
        '
        'btnWin1In7
        '
        Me.btnWin1In7.Location = New System.Drawing.Point(509, 143)
        Me.btnWin1In7.Name = "btnWin1In7"
        Me.btnWin1In7.Size = New System.Drawing.Size(32, 32)
        Me.btnWin1In7.TabIndex = 50
        Me.btnWin1In7.TabStop = False
        Me.btnWin1In7.UseVisualStyleBackColor = True
        '
        'btnWin1In8
        '
        Me.btnWin1In8.Location = New System.Drawing.Point(588, 143)
        Me.btnWin1In8.Name = "btnWin1In8"
        Me.btnWin1In8.Size = New System.Drawing.Size(32, 32)
        Me.btnWin1In8.TabIndex = 54
        Me.btnWin1In8.TabStop = False
        Me.btnWin1In8.UseVisualStyleBackColor = True
        '
        'btnWin1In0
        '
        Me.btnWin1In0.Location = New System.Drawing.Point(667, 143)
        Me.btnWin1In0.Name = "btnWin1In0"
        Me.btnWin1In0.Size = New System.Drawing.Size(32, 32)
        Me.btnWin1In0.TabIndex = 58
        Me.btnWin1In0.TabStop = False
        Me.btnWin1In0.UseVisualStyleBackColor = True
        '
        'btnWin1In1
        '
        Me.btnWin1In1.BackColor = System.Drawing.Color.DarkOrange
        Me.btnWin1In1.Location = New System.Drawing.Point(32, 143)
        Me.btnWin1In1.Name = "btnWin1In1"
        Me.btnWin1In1.Size = New System.Drawing.Size(32, 32)
        Me.btnWin1In1.TabIndex = 26
        Me.btnWin1In1.TabStop = False
        Me.btnWin1In1.UseVisualStyleBackColor = False
        '
        'lblIN8
        '
        Me.lblIN8.BackColor = System.Drawing.Color.Transparent
        Me.lblIN8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIN8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIN8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblIN8.Location = New System.Drawing.Point(570, 79)
        Me.lblIN8.Name = "lblIN8"
        Me.lblIN8.Size = New System.Drawing.Size(64, 32)
        Me.lblIN8.TabIndex = 552
        Me.lblIN8.Text = "IN8"
        Me.lblIN8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN7
        '
        Me.lblIN7.BackColor = System.Drawing.Color.Transparent
        Me.lblIN7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIN7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIN7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblIN7.Location = New System.Drawing.Point(491, 79)
        Me.lblIN7.Name = "lblIN7"
        Me.lblIN7.Size = New System.Drawing.Size(64, 32)
        Me.lblIN7.TabIndex = 551
        Me.lblIN7.Text = "IN7"
        Me.lblIN7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN6
        '
        Me.lblIN6.BackColor = System.Drawing.Color.Transparent
        Me.lblIN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIN6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIN6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblIN6.Location = New System.Drawing.Point(412, 79)
        Me.lblIN6.Name = "lblIN6"
        Me.lblIN6.Size = New System.Drawing.Size(64, 32)
        Me.lblIN6.TabIndex = 550
        Me.lblIN6.Text = "IN6"
        Me.lblIN6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN5
        '
        Me.lblIN5.BackColor = System.Drawing.Color.Transparent
        Me.lblIN5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIN5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIN5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblIN5.Location = New System.Drawing.Point(333, 79)
        Me.lblIN5.Name = "lblIN5"
        Me.lblIN5.Size = New System.Drawing.Size(64, 32)
        Me.lblIN5.TabIndex = 549
        Me.lblIN5.Text = "IN5"
        Me.lblIN5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN4
        '
        Me.lblIN4.BackColor = System.Drawing.Color.Transparent
        Me.lblIN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIN4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIN4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblIN4.Location = New System.Drawing.Point(254, 79)
        Me.lblIN4.Name = "lblIN4"
        Me.lblIN4.Size = New System.Drawing.Size(64, 32)
        Me.lblIN4.TabIndex = 548
        Me.lblIN4.Text = "IN4"
        Me.lblIN4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN3
        '
        Me.lblIN3.BackColor = System.Drawing.Color.Transparent
        Me.lblIN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIN3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIN3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblIN3.Location = New System.Drawing.Point(175, 79)
        Me.lblIN3.Name = "lblIN3"
        Me.lblIN3.Size = New System.Drawing.Size(64, 32)
        Me.lblIN3.TabIndex = 547
        Me.lblIN3.Text = "IN3"
        Me.lblIN3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN2
        '
        Me.lblIN2.BackColor = System.Drawing.Color.Transparent
        Me.lblIN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIN2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIN2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblIN2.Location = New System.Drawing.Point(96, 79)
        Me.lblIN2.Name = "lblIN2"
        Me.lblIN2.Size = New System.Drawing.Size(64, 32)
        Me.lblIN2.TabIndex = 546
        Me.lblIN2.Text = "IN2"
        Me.lblIN2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN1
        '
        Me.lblIN1.BackColor = System.Drawing.Color.Transparent
        Me.lblIN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIN1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIN1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblIN1.Location = New System.Drawing.Point(17, 79)
        Me.lblIN1.Name = "lblIN1"
        Me.lblIN1.Size = New System.Drawing.Size(64, 32)
        Me.lblIN1.TabIndex = 545
        Me.lblIN1.Text = "IN1"
        Me.lblIN1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChannel
        '
        Me.lblChannel.AutoSize = True
        Me.lblChannel.BackColor = System.Drawing.Color.Transparent
        Me.lblChannel.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChannel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblChannel.Location = New System.Drawing.Point(13, 32)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(86, 20)
        Me.lblChannel.TabIndex = 543
        Me.lblChannel.Text = "Cross Point"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Location = New System.Drawing.Point(48, 157)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(880, 6)
        Me.Label15.TabIndex = 596
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Location = New System.Drawing.Point(48, 234)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(880, 6)
        Me.Label16.TabIndex = 597
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label17.Location = New System.Drawing.Point(48, 311)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(880, 6)
        Me.Label17.TabIndex = 598
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label18.Location = New System.Drawing.Point(48, 388)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(880, 6)
        Me.Label18.TabIndex = 599
        '
        'lblIN1Line
        '
        Me.lblIN1Line.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN1Line.Location = New System.Drawing.Point(45, 105)
        Me.lblIN1Line.Name = "lblIN1Line"
        Me.lblIN1Line.Size = New System.Drawing.Size(6, 281)
        Me.lblIN1Line.TabIndex = 600
        '
        'lblIN2Line
        '
        Me.lblIN2Line.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN2Line.Location = New System.Drawing.Point(124, 103)
        Me.lblIN2Line.Name = "lblIN2Line"
        Me.lblIN2Line.Size = New System.Drawing.Size(6, 283)
        Me.lblIN2Line.TabIndex = 601
        '
        'lblIN3Line
        '
        Me.lblIN3Line.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN3Line.Location = New System.Drawing.Point(203, 105)
        Me.lblIN3Line.Name = "lblIN3Line"
        Me.lblIN3Line.Size = New System.Drawing.Size(6, 281)
        Me.lblIN3Line.TabIndex = 602
        '
        'lblIN4Line
        '
        Me.lblIN4Line.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN4Line.Location = New System.Drawing.Point(282, 104)
        Me.lblIN4Line.Name = "lblIN4Line"
        Me.lblIN4Line.Size = New System.Drawing.Size(6, 282)
        Me.lblIN4Line.TabIndex = 603
        '
        'lblIN5Line
        '
        Me.lblIN5Line.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN5Line.Location = New System.Drawing.Point(361, 105)
        Me.lblIN5Line.Name = "lblIN5Line"
        Me.lblIN5Line.Size = New System.Drawing.Size(6, 280)
        Me.lblIN5Line.TabIndex = 604
        '
        'lblIN6Line
        '
        Me.lblIN6Line.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN6Line.Location = New System.Drawing.Point(440, 105)
        Me.lblIN6Line.Name = "lblIN6Line"
        Me.lblIN6Line.Size = New System.Drawing.Size(6, 280)
        Me.lblIN6Line.TabIndex = 605
        '
        'lblIN7Line
        '
        Me.lblIN7Line.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN7Line.Location = New System.Drawing.Point(519, 105)
        Me.lblIN7Line.Name = "lblIN7Line"
        Me.lblIN7Line.Size = New System.Drawing.Size(6, 281)
        Me.lblIN7Line.TabIndex = 606
        '
        'lblIN8Line
        '
        Me.lblIN8Line.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN8Line.Location = New System.Drawing.Point(598, 105)
        Me.lblIN8Line.Name = "lblIN8Line"
        Me.lblIN8Line.Size = New System.Drawing.Size(6, 281)
        Me.lblIN8Line.TabIndex = 607
        '
        'lblIN0Line
        '
        Me.lblIN0Line.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN0Line.Location = New System.Drawing.Point(677, 105)
        Me.lblIN0Line.Name = "lblIN0Line"
        Me.lblIN0Line.Size = New System.Drawing.Size(6, 281)
        Me.lblIN0Line.TabIndex = 608
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(728, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 32)
        Me.Label2.TabIndex = 621
        Me.Label2.Text = "OFF"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(756, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(6, 282)
        Me.Label5.TabIndex = 625
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button5.Location = New System.Drawing.Point(17, 26)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 30)
        Me.Button5.TabIndex = 27
        Me.Button5.TabStop = False
        Me.Button5.Text = "A"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(13, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(149, 20)
        Me.Label13.TabIndex = 544
        Me.Label13.Text = "Command Execution"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.LimeGreen
        Me.Button6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button6.Location = New System.Drawing.Point(48, 26)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 30)
        Me.Button6.TabIndex = 545
        Me.Button6.TabStop = False
        Me.Button6.Text = "B"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button7.Location = New System.Drawing.Point(79, 26)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 30)
        Me.Button7.TabIndex = 546
        Me.Button7.TabStop = False
        Me.Button7.Text = "C"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button8.Location = New System.Drawing.Point(110, 26)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(30, 30)
        Me.Button8.TabIndex = 547
        Me.Button8.TabStop = False
        Me.Button8.Text = "D"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button9.Location = New System.Drawing.Point(141, 26)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(30, 30)
        Me.Button9.TabIndex = 548
        Me.Button9.TabStop = False
        Me.Button9.Text = "E"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button10.Location = New System.Drawing.Point(172, 26)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(30, 30)
        Me.Button10.TabIndex = 549
        Me.Button10.TabStop = False
        Me.Button10.Text = "F"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.SystemColors.Control
        Me.Button14.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button14.Location = New System.Drawing.Point(265, 26)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(30, 30)
        Me.Button14.TabIndex = 552
        Me.Button14.TabStop = False
        Me.Button14.Text = "I"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.SystemColors.Control
        Me.Button15.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button15.Location = New System.Drawing.Point(234, 26)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(30, 30)
        Me.Button15.TabIndex = 551
        Me.Button15.TabStop = False
        Me.Button15.Text = "H"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.SystemColors.Control
        Me.Button16.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button16.Location = New System.Drawing.Point(203, 26)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(30, 30)
        Me.Button16.TabIndex = 550
        Me.Button16.TabStop = False
        Me.Button16.Text = "G"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button11.Location = New System.Drawing.Point(284, 26)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(30, 30)
        Me.Button11.TabIndex = 552
        Me.Button11.TabStop = False
        Me.Button11.Text = "9"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button12.Location = New System.Drawing.Point(250, 26)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(30, 30)
        Me.Button12.TabIndex = 551
        Me.Button12.TabStop = False
        Me.Button12.Text = "8"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button13.Location = New System.Drawing.Point(216, 26)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(30, 30)
        Me.Button13.TabIndex = 550
        Me.Button13.TabStop = False
        Me.Button13.Text = "7"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.SystemColors.Control
        Me.Button17.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button17.Location = New System.Drawing.Point(182, 26)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(30, 30)
        Me.Button17.TabIndex = 549
        Me.Button17.TabStop = False
        Me.Button17.Text = "6"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Gold
        Me.Button18.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button18.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button18.Location = New System.Drawing.Point(148, 26)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(30, 30)
        Me.Button18.TabIndex = 548
        Me.Button18.TabStop = False
        Me.Button18.Text = "5"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.SystemColors.Control
        Me.Button19.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button19.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button19.Location = New System.Drawing.Point(114, 26)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(30, 30)
        Me.Button19.TabIndex = 547
        Me.Button19.TabStop = False
        Me.Button19.Text = "4"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.SystemColors.Control
        Me.Button20.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button20.Location = New System.Drawing.Point(80, 26)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(30, 30)
        Me.Button20.TabIndex = 546
        Me.Button20.TabStop = False
        Me.Button20.Text = "3"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.SystemColors.Control
        Me.Button21.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button21.Location = New System.Drawing.Point(46, 26)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(30, 30)
        Me.Button21.TabIndex = 545
        Me.Button21.TabStop = False
        Me.Button21.Text = "2"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(13, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(123, 20)
        Me.Label14.TabIndex = 544
        Me.Label14.Text = "Load Cross Point"
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.SystemColors.Control
        Me.Button22.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button22.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button22.Location = New System.Drawing.Point(12, 26)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(30, 30)
        Me.Button22.TabIndex = 27
        Me.Button22.TabStop = False
        Me.Button22.Text = "1"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.SystemColors.Control
        Me.Button24.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button24.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button24.Location = New System.Drawing.Point(246, 26)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(30, 30)
        Me.Button24.TabIndex = 551
        Me.Button24.TabStop = False
        Me.Button24.Text = "8"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.SystemColors.Control
        Me.Button25.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button25.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button25.Location = New System.Drawing.Point(212, 26)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(30, 30)
        Me.Button25.TabIndex = 550
        Me.Button25.TabStop = False
        Me.Button25.Text = "7"
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.SystemColors.Control
        Me.Button26.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button26.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button26.Location = New System.Drawing.Point(178, 26)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(30, 30)
        Me.Button26.TabIndex = 549
        Me.Button26.TabStop = False
        Me.Button26.Text = "6"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.SystemColors.Control
        Me.Button27.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button27.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button27.Location = New System.Drawing.Point(144, 26)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(30, 30)
        Me.Button27.TabIndex = 548
        Me.Button27.TabStop = False
        Me.Button27.Text = "5"
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.SystemColors.Control
        Me.Button28.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button28.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button28.Location = New System.Drawing.Point(110, 26)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(30, 30)
        Me.Button28.TabIndex = 547
        Me.Button28.TabStop = False
        Me.Button28.Text = "4"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.SystemColors.Control
        Me.Button29.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button29.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button29.Location = New System.Drawing.Point(76, 26)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(30, 30)
        Me.Button29.TabIndex = 546
        Me.Button29.TabStop = False
        Me.Button29.Text = "3"
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.Gold
        Me.Button30.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button30.Location = New System.Drawing.Point(42, 26)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(30, 30)
        Me.Button30.TabIndex = 545
        Me.Button30.TabStop = False
        Me.Button30.Text = "2"
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(4, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(126, 20)
        Me.Label19.TabIndex = 544
        Me.Label19.Text = "Load All Settings"
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.SystemColors.Control
        Me.Button31.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button31.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button31.Location = New System.Drawing.Point(8, 26)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(30, 30)
        Me.Button31.TabIndex = 27
        Me.Button31.TabStop = False
        Me.Button31.Text = "1"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Button14)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Button15)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button16)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Button10)
        Me.Panel1.Location = New System.Drawing.Point(12, 70)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(319, 72)
        Me.Panel1.TabIndex = 555
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label3.Location = New System.Drawing.Point(273, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 20)
        Me.Label3.TabIndex = 554
        Me.Label3.Text = "B"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label1.Location = New System.Drawing.Point(211, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 20)
        Me.Label1.TabIndex = 553
        Me.Label1.Text = "Plane A"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Button11)
        Me.Panel2.Controls.Add(Me.Button22)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Button12)
        Me.Panel2.Controls.Add(Me.Button21)
        Me.Panel2.Controls.Add(Me.Button20)
        Me.Panel2.Controls.Add(Me.Button13)
        Me.Panel2.Controls.Add(Me.Button19)
        Me.Panel2.Controls.Add(Me.Button18)
        Me.Panel2.Controls.Add(Me.Button17)
        Me.Panel2.Location = New System.Drawing.Point(346, 70)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(331, 72)
        Me.Panel2.TabIndex = 556
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Button24)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Button31)
        Me.Panel3.Controls.Add(Me.Button25)
        Me.Panel3.Controls.Add(Me.Button30)
        Me.Panel3.Controls.Add(Me.Button29)
        Me.Panel3.Controls.Add(Me.Button26)
        Me.Panel3.Controls.Add(Me.Button28)
        Me.Panel3.Controls.Add(Me.Button27)
        Me.Panel3.Location = New System.Drawing.Point(683, 70)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(304, 72)
        Me.Panel3.TabIndex = 557
        '
        'ToolStripTConnect
        '
        Me.ToolStripTConnect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTConnect.Image = CType(resources.GetObject("ToolStripTConnect.Image"), System.Drawing.Image)
        Me.ToolStripTConnect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTConnect.Name = "ToolStripTConnect"
        Me.ToolStripTConnect.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripTConnect.Text = "Test"
        Me.ToolStripTConnect.ToolTipText = "接続設定"
        '
        'ToolStripTVideoOutput
        '
        Me.ToolStripTVideoOutput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTVideoOutput.Image = CType(resources.GetObject("ToolStripTVideoOutput.Image"), System.Drawing.Image)
        Me.ToolStripTVideoOutput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTVideoOutput.Name = "ToolStripTVideoOutput"
        Me.ToolStripTVideoOutput.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripTVideoOutput.Text = "ToolStripButton10"
        Me.ToolStripTVideoOutput.ToolTipText = "映像出力"
        '
        'ToolStripTVideoInput
        '
        Me.ToolStripTVideoInput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTVideoInput.Image = CType(resources.GetObject("ToolStripTVideoInput.Image"), System.Drawing.Image)
        Me.ToolStripTVideoInput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTVideoInput.Name = "ToolStripTVideoInput"
        Me.ToolStripTVideoInput.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripTVideoInput.Text = "ToolStripButton9"
        Me.ToolStripTVideoInput.ToolTipText = "映像入力"
        '
        'ToolStripTVideoEdid
        '
        Me.ToolStripTVideoEdid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTVideoEdid.Image = CType(resources.GetObject("ToolStripTVideoEdid.Image"), System.Drawing.Image)
        Me.ToolStripTVideoEdid.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTVideoEdid.Name = "ToolStripTVideoEdid"
        Me.ToolStripTVideoEdid.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripTVideoEdid.Text = "ToolStripButton1"
        Me.ToolStripTVideoEdid.ToolTipText = "EDID"
        '
        'ToolStripTVideoStatus
        '
        Me.ToolStripTVideoStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTVideoStatus.Image = CType(resources.GetObject("ToolStripTVideoStatus.Image"), System.Drawing.Image)
        Me.ToolStripTVideoStatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTVideoStatus.Name = "ToolStripTVideoStatus"
        Me.ToolStripTVideoStatus.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripTVideoStatus.Text = "ToolStripButton21"
        Me.ToolStripTVideoStatus.ToolTipText = "ステータス表示"
        '
        'ToolStripTAudioInput
        '
        Me.ToolStripTAudioInput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTAudioInput.Image = CType(resources.GetObject("ToolStripTAudioInput.Image"), System.Drawing.Image)
        Me.ToolStripTAudioInput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTAudioInput.Name = "ToolStripTAudioInput"
        Me.ToolStripTAudioInput.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripTAudioInput.Text = "ToolStripButton11"
        Me.ToolStripTAudioInput.ToolTipText = "音声入力"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowItemReorder = True
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTConnect, Me.ToolStripTVideoOutput, Me.ToolStripTVideoInput, Me.ToolStripTVideoEdid, Me.ToolStripTVideoStatus, Me.ToolStripButton1, Me.ToolStripTAudioInput, Me.ToolStripButton10, Me.ToolStripButton11, Me.ToolStripButton5, Me.ToolStripButton12, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton6, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton7})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(995, 39)
        Me.ToolStrip1.TabIndex = 501
        Me.ToolStrip1.Text = "ツールバー"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "ToolStripButton11"
        Me.ToolStripButton1.ToolTipText = "音声入力"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton10.Text = "ToolStripButton10"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton11.Text = "ToolStripButton11"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton12.Text = "ToolStripButton12"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton8.Text = "ToolStripButton8"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton7.Text = "ToolStripButton7"
        '
        'frmMainPanel2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 608)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PnlInput)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainPanel2"
        Me.Text = "frmMainPanel2"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PnlInput.ResumeLayout(False)
        Me.PnlInput.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
