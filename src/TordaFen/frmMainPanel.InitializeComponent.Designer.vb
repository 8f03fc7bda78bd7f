Namespace TordaFen
Partial Class frmMainPanel

    ' Creates the main window's controls. Event hooks come from the Handles clauses, and the
    ' texts that depend on the model and on the user's names are set by LoadName/DisplayMe.
    ' Layout: output rows (pnlOut1BG..4 in pnlCrossPoint) on the left, display power (pnlDisplay)
    ' and audio level (pnlAudio) beside them row by row, and the tabs (in pnlBG) underneath;
    ' LoadName moves pnlBG up under the last visible row.
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        SuspendLayout()

        ' Menu bar (texts and order as in frmMainPanel2/frmMainPanelEX)
        設定SToolStripMenuItem1 = Ti(Of ToolStripMenuItem)("設定SToolStripMenuItem1", "Settings")
        ToolStripMenuConnect = Ti(Of ToolStripMenuItem)("ToolStripMenuConnect", "Connections")
        ToolStripMenuSwitchingMode = Ti(Of ToolStripMenuItem)("ToolStripMenuSwitchingMode", "Switching Mode")
        ToolStripSeparator1 = Ti(Of ToolStripSeparator)("ToolStripSeparator1")
        終了ToolStripMenuItem = Ti(Of ToolStripMenuItem)("終了ToolStripMenuItem", "Close")
        設定SToolStripMenuItem1.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuConnect, ToolStripMenuSwitchingMode, ToolStripSeparator1, 終了ToolStripMenuItem})
        ToolStripMenuVideo = Ti(Of ToolStripMenuItem)("ToolStripMenuVideo", "Video")
        ToolStripMenuVideoOutput = Ti(Of ToolStripMenuItem)("ToolStripMenuVideoOutput", "Output")
        ToolStripMenuVideoInput = Ti(Of ToolStripMenuItem)("ToolStripMenuVideoInput", "Input")
        ToolStripMenuVideoEDID = Ti(Of ToolStripMenuItem)("ToolStripMenuVideoEDID", "EDID")
        ToolStripMenuVideoStatus = Ti(Of ToolStripMenuItem)("ToolStripMenuVideoStatus", "Status")
        映像機能ToolStripMenuItem = Ti(Of ToolStripMenuItem)("映像機能ToolStripMenuItem", "Video Function")
        ToolStripMenuVideo.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuVideoOutput, ToolStripMenuVideoInput, ToolStripMenuVideoEDID, ToolStripMenuVideoStatus, 映像機能ToolStripMenuItem})
        ToolStripMenuAudio = Ti(Of ToolStripMenuItem)("ToolStripMenuAudio", "Audio")
        ToolStripMenuAudioOutput = Ti(Of ToolStripMenuItem)("ToolStripMenuAudioOutput", "Output")
        ToolStripMenuAudioInput = Ti(Of ToolStripMenuItem)("ToolStripMenuAudioInput", "Input")
        ToolStripMenuAudio.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuAudioOutput, ToolStripMenuAudioInput})
        ToolStripMenuMemory = Ti(Of ToolStripMenuItem)("ToolStripMenuMemory", "Preset Memory")
        ToolStripMenuCrs = Ti(Of ToolStripMenuItem)("ToolStripMenuCrs", "Cross Point")
        ToolStripMenuAllSettings = Ti(Of ToolStripMenuItem)("ToolStripMenuAllSettings", "Save All Settings")
        ToolStripMenuPower = Ti(Of ToolStripMenuItem)("ToolStripMenuPower", "Startup")
        ToolStripMenuMemory.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuCrs, ToolStripMenuAllSettings, ToolStripMenuPower})
        ToolStripMenuCmd = Ti(Of ToolStripMenuItem)("ToolStripMenuCmd", "Preset Command")
        ToolStripMenuCmdEdit = Ti(Of ToolStripMenuItem)("ToolStripMenuCmdEdit", "Edit")
        ToolStripMenuCmdRecv2 = Ti(Of ToolStripMenuItem)("ToolStripMenuCmdRecv2", "Reply Command")
        ToolStripMenuCmdLink = Ti(Of ToolStripMenuItem)("ToolStripMenuCmdLink", "Link")
        ToolStripMenuCmdButton = Ti(Of ToolStripMenuItem)("ToolStripMenuCmdButton", "Flash Time/Invalid Time/Startup")
        FunctionAssignToolStripMenuItem = Ti(Of ToolStripMenuItem)("FunctionAssignToolStripMenuItem", "Function Assign")
        FunctionAssignToolStripMenuItem.Visible = False   ' S-series only: its loader shows it (stCheck(231))
        ToolStripMenuCmd.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuCmdEdit, ToolStripMenuCmdRecv2, ToolStripMenuCmdLink, ToolStripMenuCmdButton, FunctionAssignToolStripMenuItem})
        ToolStripMenuBmp = Ti(Of ToolStripMenuItem)("ToolStripMenuBmp", "Bitmap")
        ToolStripMenuBmpDisp2 = Ti(Of ToolStripMenuItem)("ToolStripMenuBmpDisp2", "Output")
        ToolStripMenuBmpSet = Ti(Of ToolStripMenuItem)("ToolStripMenuBmpSet", "Settings")
        ToolStripMenuBmpCap = Ti(Of ToolStripMenuItem)("ToolStripMenuBmpCap", "Capture")
        ToolStripMenuOverlayBitmap = Ti(Of ToolStripMenuItem)("ToolStripMenuOverlayBitmap", "Overlay Bitmap")
        ToolStripMenuOverlayBitmap.Visible = False   ' S-series only: its loader shows it (stCheck(230))
        ToolStripMenuBmp.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuBmpDisp2, ToolStripMenuBmpSet, ToolStripMenuBmpCap, ToolStripMenuOverlayBitmap})
        ToolStripManuTally2 = Ti(Of ToolStripMenuItem)("ToolStripManuTally2", "Parallel/Tally")
        ToolStripMenuFunctionAssign = Ti(Of ToolStripMenuItem)("ToolStripMenuFunctionAssign", "Function Assign")
        ToolStripMenuFunctionInitalize = Ti(Of ToolStripMenuItem)("ToolStripMenuFunctionInitalize", "Initialize")
        ToolStripMenuParallelSettings = Ti(Of ToolStripMenuItem)("ToolStripMenuParallelSettings", "Parallel Settings")
        ToolStripManuTally2.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuFunctionAssign, ToolStripMenuFunctionInitalize, ToolStripMenuParallelSettings})
        ToolStripMenuSet = Ti(Of ToolStripMenuItem)("ToolStripMenuSet", "Main Unit Settings")
        ToolStripMenuIP = Ti(Of ToolStripMenuItem)("ToolStripMenuIP", "Communication Settings")
        ToolStripMenuKey = Ti(Of ToolStripMenuItem)("ToolStripMenuKey", "Keylock/Buzzer")
        ToolStripMenuSet.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuIP, ToolStripMenuKey})
        ToolStripMenuData = Ti(Of ToolStripMenuItem)("ToolStripMenuData", "Main Unit Data")
        ToolStripMenuBackup = Ti(Of ToolStripMenuItem)("ToolStripMenuBackup", "Backup")
        ToolStripMenuRestore = Ti(Of ToolStripMenuItem)("ToolStripMenuRestore", "Restore")
        ToolStripMenuData.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuBackup, ToolStripMenuRestore})
        ToolStripMenuItem45 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem45", "Tools")
        ToolStripMenuName = Ti(Of ToolStripMenuItem)("ToolStripMenuName", "Button Settings")
        ToolStripMenuOption = Ti(Of ToolStripMenuItem)("ToolStripMenuOption", "Others")
        ToolStripMenuUserCommon = Ti(Of ToolStripMenuItem)("ToolStripMenuUserCommon", "Share")
        ToolStripMenuUserInit = Ti(Of ToolStripMenuItem)("ToolStripMenuUserInit", "Initialization")
        ToolStripSeparator8 = Ti(Of ToolStripSeparator)("ToolStripSeparator8")
        ToolStripMenuItem46 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem46", "Password")
        ToolStripMenuItem45.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuName, ToolStripMenuOption, ToolStripMenuUserCommon, ToolStripMenuUserInit, ToolStripSeparator8, ToolStripMenuItem46})
        ヘルプHToolStripMenuItem1 = Ti(Of ToolStripMenuItem)("ヘルプHToolStripMenuItem1", "Help")
        バージョン情報VToolStripMenuItem1 = Ti(Of ToolStripMenuItem)("バージョン情報VToolStripMenuItem1", "About")
        ヘルプHToolStripMenuItem1.DropDownItems.AddRange(New ToolStripItem() {バージョン情報VToolStripMenuItem1})
        ToolStripMenuCRSSave = Ti(Of ToolStripMenuItem)("ToolStripMenuCRSSave", "Save")
        ToolStripMenuCRSEdit = Ti(Of ToolStripMenuItem)("ToolStripMenuCRSEdit", "Edit")
        ToolStripMenuCrs.DropDownItems.AddRange(New ToolStripItem() {ToolStripMenuCRSSave, ToolStripMenuCRSEdit})
        MenuStrip1 = New MenuStrip() With {.Name = "MenuStrip1"}
        MenuStrip1.Items.AddRange(New ToolStripItem() {設定SToolStripMenuItem1, ToolStripMenuVideo, ToolStripMenuAudio, ToolStripMenuMemory, ToolStripMenuCmd, ToolStripMenuBmp, ToolStripManuTally2, ToolStripMenuSet, ToolStripMenuData, ToolStripMenuItem45, ヘルプHToolStripMenuItem1})
        ' Declared but used by no code: created, not shown
        名称設定NToolStripMenuItem1 = Ti(Of ToolStripMenuItem)("名称設定NToolStripMenuItem1")
        基本設定CToolStripMenuItem = Ti(Of ToolStripMenuItem)("基本設定CToolStripMenuItem")
        終了XToolStripMenuItem = Ti(Of ToolStripMenuItem)("終了XToolStripMenuItem")
        データ読込ToolStripMenuItem = Ti(Of ToolStripMenuItem)("データ読込ToolStripMenuItem")
        データ書込ToolStripMenuItem = Ti(Of ToolStripMenuItem)("データ書込ToolStripMenuItem")
        バージョン情報VToolStripMenuItem = Ti(Of ToolStripMenuItem)("バージョン情報VToolStripMenuItem")
        ToolStripMenuItem1 = Ti(Of ToolStripSeparator)("ToolStripMenuItem1")

        ' Tool bar (order and texts as the tool tips of frmMainPanelEX; no images, so the text shows)
        ToolStripTConnect = Ti(Of ToolStripButton)("ToolStripTConnect", "Connections")
        ToolStripVA = Ti(Of ToolStripButton)("ToolStripVA", "Switching Mode")
        ToolStripTVideoOutput = Ti(Of ToolStripButton)("ToolStripTVideoOutput", "Video Output")
        ToolStripTVideoInput = Ti(Of ToolStripButton)("ToolStripTVideoInput", "Video Input")
        ToolStripTVideoEdid = Ti(Of ToolStripButton)("ToolStripTVideoEdid", "EDID")
        ToolStripTVideoStatus = Ti(Of ToolStripButton)("ToolStripTVideoStatus", "Input/Monitor Status")
        ToolStripTVideoFunction = Ti(Of ToolStripButton)("ToolStripTVideoFunction", "Video Function")
        ToolStripTAudioOutput = Ti(Of ToolStripButton)("ToolStripTAudioOutput", "Audio Output")
        ToolStripTAudioInput = Ti(Of ToolStripButton)("ToolStripTAudioInput", "Audio Input")
        ToolStripTCrsSave = Ti(Of ToolStripButton)("ToolStripTCrsSave", "Save Cross Point")
        ToolStripTCrsEdit = Ti(Of ToolStripButton)("ToolStripTCrsEdit", "Edit Cross Point")
        ToolStripTAllSettings = Ti(Of ToolStripButton)("ToolStripTAllSettings", "Save All Settings")
        ToolStripTPower = Ti(Of ToolStripButton)("ToolStripTPower", "Power On Setting")
        ToolStripTCmdEdit = Ti(Of ToolStripButton)("ToolStripTCmdEdit", "External Control Command")
        ToolStripTCmdRecv = Ti(Of ToolStripButton)("ToolStripTCmdRecv", "Reply Command")
        ToolStripTCmdLink = Ti(Of ToolStripButton)("ToolStripTCmdLink", "Command Link")
        ToolStripTCmdButton = Ti(Of ToolStripButton)("ToolStripTCmdButton", "Flash Time/Invalid Time/Toggle Startup Status")
        ToolStripTFunctionAssignCommand = Ti(Of ToolStripButton)("ToolStripTFunctionAssignCommand", "Function Assign")
        ToolStripTFunctionAssignCommand.Visible = False
        ToolStripTFunctionAssign = Ti(Of ToolStripButton)("ToolStripTFunctionAssign", "Parallel/Tally Function Assign")
        ToolStripTFunctionAssignInit = Ti(Of ToolStripButton)("ToolStripTFunctionAssignInit", "Parallel/Tally Function Assign Initialize")
        ToolStripTParallelInput = Ti(Of ToolStripButton)("ToolStripTParallelInput", "Parallel Settings")
        ToolStripTBmpDisp2 = Ti(Of ToolStripButton)("ToolStripTBmpDisp2", "Bitmap Output")
        ToolStripTBmpEdit = Ti(Of ToolStripButton)("ToolStripTBmpEdit", "Bitmap Settings")
        ToolStripTBmpCap = Ti(Of ToolStripButton)("ToolStripTBmpCap", "Video Capture")
        ToolStripTOverlayBitmap = Ti(Of ToolStripButton)("ToolStripTOverlayBitmap", "Overlay Bitmap")
        ToolStripTOverlayBitmap.Visible = False
        ToolStripM = New ToolStrip() With {.Name = "ToolStripM", .LayoutStyle = ToolStripLayoutStyle.Flow}
        ToolStripM.Items.AddRange(New ToolStripItem() {ToolStripTConnect, ToolStripVA, ToolStripTVideoOutput, ToolStripTVideoInput, ToolStripTVideoEdid, ToolStripTVideoStatus, ToolStripTVideoFunction, ToolStripTAudioOutput, ToolStripTAudioInput, ToolStripTCrsSave, ToolStripTCrsEdit, ToolStripTAllSettings, ToolStripTPower, ToolStripTCmdEdit, ToolStripTCmdRecv, ToolStripTCmdLink, ToolStripTCmdButton, ToolStripTFunctionAssignCommand, ToolStripTFunctionAssign, ToolStripTFunctionAssignInit, ToolStripTParallelInput, ToolStripTBmpDisp2, ToolStripTBmpEdit, ToolStripTBmpCap, ToolStripTOverlayBitmap})
        ToolStripStatusLabel1 = Ti(Of ToolStripStatusLabel)("ToolStripStatusLabel1")
        StatusStrip1 = New StatusStrip() With {.Name = "StatusStrip1"}
        StatusStrip1.Items.Add(ToolStripStatusLabel1)

        ' Cross point: one row per output, one column per input (1-9) and OFF
        pnlCrossPoint = Ct(Of Panel)("pnlCrossPoint", Nothing, 6, 56, 766, 336)
        lblCrossPoint = Ct(Of Label)("lblCrossPoint", pnlCrossPoint, 4, 6, 110, 18, "Cross Point")
        pnlSwitchingMode = Ct(Of Panel)("pnlSwitchingMode", pnlCrossPoint, 120, 2, 250, 28)
        lblSwitchingMode = Ct(Of Label)("lblSwitchingMode", pnlSwitchingMode, 0, 6, 110, 18, "Switching Mode")
        btnSwitchingMode = Ct(Of Button)("btnSwitchingMode", pnlSwitchingMode, 112, 0, 130, 26)
        picDefV = Ct(Of PictureBox)("picDefV", pnlCrossPoint, 380, 10, 20, 10)
        picDefV.BackColor = Color.LimeGreen
        lblVideo = Ct(Of Label)("lblVideo", pnlCrossPoint, 402, 6, 50, 18, "Video")
        picDefA = Ct(Of PictureBox)("picDefA", pnlCrossPoint, 456, 10, 20, 10)
        picDefA.BackColor = Color.OrangeRed
        lblAudio = Ct(Of Label)("lblAudio", pnlCrossPoint, 478, 6, 50, 18, "Audio")
        btnOutputChannelSwitching = Ct(Of Button)("btnOutputChannelSwitching", pnlCrossPoint, 640, 2, 120, 26)
        lblOut1Name = Ct(Of Label)("lblOut1Name", pnlCrossPoint, 4, 32, 88, 72, "OUT1")
        lblOut1Name.TextAlign = ContentAlignment.MiddleLeft
        pnlOut1BG = Ct(Of Panel)("pnlOut1BG", pnlCrossPoint, 96, 32, 666, 72)
        InputColumn(pnlOut1BG, 1, 1, lblCH1Out1, picVCh11Out1, btnOut1Ch1, picACh11Out1)
        InputColumn(pnlOut1BG, 1, 2, lblCH2Out1, picVCh12Out1, btnOut1Ch2, picACh12Out1)
        InputColumn(pnlOut1BG, 1, 3, lblCH3Out1, picVCh13Out1, btnOut1Ch3, picACh13Out1)
        InputColumn(pnlOut1BG, 1, 4, lblCH4Out1, picVCh14Out1, btnOut1Ch4, picACh14Out1)
        InputColumn(pnlOut1BG, 1, 5, lblCH5Out1, picVCh15Out1, btnOut1Ch5, picACh15Out1)
        InputColumn(pnlOut1BG, 1, 6, lblCH6Out1, picVCh16Out1, btnOut1Ch6, picACh16Out1)
        InputColumn(pnlOut1BG, 1, 7, lblCH7Out1, picVCh17Out1, btnOut1Ch7, picACh17Out1)
        InputColumn(pnlOut1BG, 1, 8, lblCH8Out1, picVCh18Out1, btnOut1Ch8, picACh18Out1)
        InputColumn(pnlOut1BG, 1, 9, lblCH9Out1, picVCh19Out1, btnOut1Ch9, picACh19Out1)
        InputColumn(pnlOut1BG, 1, 0, lblCHOffOut1, picVChOFFOut1, btnOut1OFF, picAChOFFOut1)
        lblOut2Name = Ct(Of Label)("lblOut2Name", pnlCrossPoint, 4, 108, 88, 72, "OUT2")
        lblOut2Name.TextAlign = ContentAlignment.MiddleLeft
        pnlOut2BG = Ct(Of Panel)("pnlOut2BG", pnlCrossPoint, 96, 108, 666, 72)
        InputColumn(pnlOut2BG, 2, 1, lblCH1Out2, picVCh11Out2, btnOut2Ch1, picACh11Out2)
        InputColumn(pnlOut2BG, 2, 2, lblCH2Out2, picVCh12Out2, btnOut2Ch2, picACh12Out2)
        InputColumn(pnlOut2BG, 2, 3, lblCH3Out2, picVCh13Out2, btnOut2Ch3, picACh13Out2)
        InputColumn(pnlOut2BG, 2, 4, lblCH4Out2, picVCh14Out2, btnOut2Ch4, picACh14Out2)
        InputColumn(pnlOut2BG, 2, 5, lblCH5Out2, picVCh15Out2, btnOut2Ch5, picACh15Out2)
        InputColumn(pnlOut2BG, 2, 6, lblCH6Out2, picVCh16Out2, btnOut2Ch6, picACh16Out2)
        InputColumn(pnlOut2BG, 2, 7, lblCH7Out2, picVCh17Out2, btnOut2Ch7, picACh17Out2)
        InputColumn(pnlOut2BG, 2, 8, lblCH8Out2, picVCh18Out2, btnOut2Ch8, picACh18Out2)
        InputColumn(pnlOut2BG, 2, 9, lblCH9Out2, picVCh19Out2, btnOut2Ch9, picACh19Out2)
        InputColumn(pnlOut2BG, 2, 0, lblCHOffOut2, picVChOFFOut2, btnOut2OFF, picAChOFFOut2)
        lblOut3Name = Ct(Of Label)("lblOut3Name", pnlCrossPoint, 4, 184, 88, 72, "OUT3")
        lblOut3Name.TextAlign = ContentAlignment.MiddleLeft
        pnlOut3BG = Ct(Of Panel)("pnlOut3BG", pnlCrossPoint, 96, 184, 666, 72)
        InputColumn(pnlOut3BG, 3, 1, lblCH1Out3, picVCh11Out3, btnOut3Ch1, picACh11Out3)
        InputColumn(pnlOut3BG, 3, 2, lblCH2Out3, picVCh12Out3, btnOut3Ch2, picACh12Out3)
        InputColumn(pnlOut3BG, 3, 3, lblCH3Out3, picVCh13Out3, btnOut3Ch3, picACh13Out3)
        InputColumn(pnlOut3BG, 3, 4, lblCH4Out3, picVCh14Out3, btnOut3Ch4, picACh14Out3)
        InputColumn(pnlOut3BG, 3, 5, lblCH5Out3, picVCh15Out3, btnOut3Ch5, picACh15Out3)
        InputColumn(pnlOut3BG, 3, 6, lblCH6Out3, picVCh16Out3, btnOut3Ch6, picACh16Out3)
        InputColumn(pnlOut3BG, 3, 7, lblCH7Out3, picVCh17Out3, btnOut3Ch7, picACh17Out3)
        InputColumn(pnlOut3BG, 3, 8, lblCH8Out3, picVCh18Out3, btnOut3Ch8, picACh18Out3)
        InputColumn(pnlOut3BG, 3, 9, lblCH9Out3, picVCh19Out3, btnOut3Ch9, picACh19Out3)
        InputColumn(pnlOut3BG, 3, 0, lblCHOffOut3, picVChOFFOut3, btnOut3OFF, picAChOFFOut3)
        lblOut4Name = Ct(Of Label)("lblOut4Name", pnlCrossPoint, 4, 260, 88, 72, "OUT4")
        lblOut4Name.TextAlign = ContentAlignment.MiddleLeft
        pnlOut4BG = Ct(Of Panel)("pnlOut4BG", pnlCrossPoint, 96, 260, 666, 72)
        InputColumn(pnlOut4BG, 4, 1, lblCH1Out4, picVCh11Out4, btnOut4Ch1, picACh11Out4)
        InputColumn(pnlOut4BG, 4, 2, lblCH2Out4, picVCh12Out4, btnOut4Ch2, picACh12Out4)
        InputColumn(pnlOut4BG, 4, 3, lblCH3Out4, picVCh13Out4, btnOut4Ch3, picACh13Out4)
        InputColumn(pnlOut4BG, 4, 4, lblCH4Out4, picVCh14Out4, btnOut4Ch4, picACh14Out4)
        InputColumn(pnlOut4BG, 4, 5, lblCH5Out4, picVCh15Out4, btnOut4Ch5, picACh15Out4)
        InputColumn(pnlOut4BG, 4, 6, lblCH6Out4, picVCh16Out4, btnOut4Ch6, picACh16Out4)
        InputColumn(pnlOut4BG, 4, 7, lblCH7Out4, picVCh17Out4, btnOut4Ch7, picACh17Out4)
        InputColumn(pnlOut4BG, 4, 8, lblCH8Out4, picVCh18Out4, btnOut4Ch8, picACh18Out4)
        InputColumn(pnlOut4BG, 4, 9, lblCH9Out4, picVCh19Out4, btnOut4Ch9, picACh19Out4)
        InputColumn(pnlOut4BG, 4, 0, lblCHOffOut4, picVChOFFOut4, btnOut4OFF, picAChOFFOut4)

        ' Display power, beside the output rows
        pnlDisplay = Ct(Of Panel)("pnlDisplay", Nothing, 778, 56, 130, 336)
        lblDisplay = Ct(Of Label)("lblDisplay", pnlDisplay, 2, 6, 60, 18, "Display")
        btnDisplayPowerSwitching = Ct(Of Button)("btnDisplayPowerSwitching", pnlDisplay, 64, 2, 64, 26, My.Resources.STR_OUT & " 1 - 4")
        pnlDisplay1 = Ct(Of Panel)("pnlDisplay1", pnlDisplay, 0, 32, 128, 72)
        pnlDisplay1.BorderStyle = BorderStyle.FixedSingle
        lblDisplay1 = Ct(Of Label)("lblDisplay1", pnlDisplay1, 28, 4, 96, 28)
        picDisplay1 = Ct(Of PictureBox)("picDisplay1", pnlDisplay1, 4, 12, 20, 10)
        picDisplay1.BackColor = Color.Gray
        btnDisplay1ON = Ct(Of Button)("btnDisplay1ON", pnlDisplay1, 2, 36, 60, 30, "ON")
        btnDisplay1OFF = Ct(Of Button)("btnDisplay1OFF", pnlDisplay1, 64, 36, 60, 30, "OFF")
        pnlDisplay2 = Ct(Of Panel)("pnlDisplay2", pnlDisplay, 0, 108, 128, 72)
        pnlDisplay2.BorderStyle = BorderStyle.FixedSingle
        lblDisplay2 = Ct(Of Label)("lblDisplay2", pnlDisplay2, 28, 4, 96, 28)
        picDisplay2 = Ct(Of PictureBox)("picDisplay2", pnlDisplay2, 4, 12, 20, 10)
        picDisplay2.BackColor = Color.Gray
        btnDisplay2ON = Ct(Of Button)("btnDisplay2ON", pnlDisplay2, 2, 36, 60, 30, "ON")
        btnDisplay2OFF = Ct(Of Button)("btnDisplay2OFF", pnlDisplay2, 64, 36, 60, 30, "OFF")
        pnlDisplay3 = Ct(Of Panel)("pnlDisplay3", pnlDisplay, 0, 184, 128, 72)
        pnlDisplay3.BorderStyle = BorderStyle.FixedSingle
        lblDisplay3 = Ct(Of Label)("lblDisplay3", pnlDisplay3, 28, 4, 96, 28)
        picDisplay3 = Ct(Of PictureBox)("picDisplay3", pnlDisplay3, 4, 12, 20, 10)
        picDisplay3.BackColor = Color.Gray
        btnDisplay3ON = Ct(Of Button)("btnDisplay3ON", pnlDisplay3, 2, 36, 60, 30, "ON")
        btnDisplay3OFF = Ct(Of Button)("btnDisplay3OFF", pnlDisplay3, 64, 36, 60, 30, "OFF")
        pnlDisplay4 = Ct(Of Panel)("pnlDisplay4", pnlDisplay, 0, 260, 128, 72)
        pnlDisplay4.BorderStyle = BorderStyle.FixedSingle
        lblDisplay4 = Ct(Of Label)("lblDisplay4", pnlDisplay4, 28, 4, 96, 28)
        picDisplay4 = Ct(Of PictureBox)("picDisplay4", pnlDisplay4, 4, 12, 20, 10)
        picDisplay4.BackColor = Color.Gray
        btnDisplay4ON = Ct(Of Button)("btnDisplay4ON", pnlDisplay4, 2, 36, 60, 30, "ON")
        btnDisplay4OFF = Ct(Of Button)("btnDisplay4OFF", pnlDisplay4, 64, 36, 60, 30, "OFF")

        ' Audio level and mute, beside the output rows (bar 0..70 = -60..+10 dB, as frmMainPanelEX)
        pnlAudio = Ct(Of Panel)("pnlAudio", Nothing, 914, 56, 330, 336)
        ' Only as tall as its visible rows, so it covers pnlBG only where model 26 shows more audio
        ' rows than output rows
        pnlAudio.AutoSize = True
        pnlAudio.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Label2 = Ct(Of Label)("Label2", pnlAudio, 2, 6, 120, 18, "Audio")
        btnAudioOutputSwitching = Ct(Of Button)("btnAudioOutputSwitching", pnlAudio, 200, 2, 120, 26, My.Resources.STR_OUT & " 1 - 4")
        PnlAudio1 = Ct(Of Panel)("PnlAudio1", pnlAudio, 0, 32, 325, 72)
        PnlAudio1.BorderStyle = BorderStyle.FixedSingle
        lblNameOut1 = Ct(Of Label)("lblNameOut1", PnlAudio1, 5, 12, 82, 33, "Audio 1")
        lblNameOut1.TextAlign = ContentAlignment.MiddleRight
        trkBarOut1 = Ct(Of TrackBar)("trkBarOut1", PnlAudio1, 87, 12, 122, 45)
        trkBarOut1.Maximum = 70
        trkBarOut1.TickFrequency = 10
        trkBarOut1.Value = 60
        lblOut1 = Ct(Of Label)("lblOut1", PnlAudio1, 209, 28, 46, 14, "0dB")
        lblOut1.TextAlign = ContentAlignment.MiddleRight
        picMute1 = Ct(Of PictureBox)("picMute1", PnlAudio1, 259, 14, 20, 10)
        picMute1.BackColor = Color.Gray
        btnMute1 = Ct(Of Button)("btnMute1", PnlAudio1, 258, 28, 51, 25, "MUTE")
        btnMute1.ForeColor = Color.Red
        pnlAudio2 = Ct(Of Panel)("pnlAudio2", pnlAudio, 0, 108, 325, 72)
        pnlAudio2.BorderStyle = BorderStyle.FixedSingle
        lblNameOut2 = Ct(Of Label)("lblNameOut2", pnlAudio2, 5, 12, 82, 33, "Audio 2")
        lblNameOut2.TextAlign = ContentAlignment.MiddleRight
        trkBarOut2 = Ct(Of TrackBar)("trkBarOut2", pnlAudio2, 87, 12, 122, 45)
        trkBarOut2.Maximum = 70
        trkBarOut2.TickFrequency = 10
        trkBarOut2.Value = 60
        lblOut2 = Ct(Of Label)("lblOut2", pnlAudio2, 209, 28, 46, 14, "0dB")
        lblOut2.TextAlign = ContentAlignment.MiddleRight
        picMute2 = Ct(Of PictureBox)("picMute2", pnlAudio2, 259, 14, 20, 10)
        picMute2.BackColor = Color.Gray
        btnMute2 = Ct(Of Button)("btnMute2", pnlAudio2, 258, 28, 51, 25, "MUTE")
        btnMute2.ForeColor = Color.Red
        pnlAudio3 = Ct(Of Panel)("pnlAudio3", pnlAudio, 0, 184, 325, 72)
        pnlAudio3.BorderStyle = BorderStyle.FixedSingle
        lblNameOut3 = Ct(Of Label)("lblNameOut3", pnlAudio3, 5, 12, 82, 33, "Audio 3")
        lblNameOut3.TextAlign = ContentAlignment.MiddleRight
        trkBarOut3 = Ct(Of TrackBar)("trkBarOut3", pnlAudio3, 87, 12, 122, 45)
        trkBarOut3.Maximum = 70
        trkBarOut3.TickFrequency = 10
        trkBarOut3.Value = 60
        lblOut3 = Ct(Of Label)("lblOut3", pnlAudio3, 209, 28, 46, 14, "0dB")
        lblOut3.TextAlign = ContentAlignment.MiddleRight
        picMute3 = Ct(Of PictureBox)("picMute3", pnlAudio3, 259, 14, 20, 10)
        picMute3.BackColor = Color.Gray
        btnMute3 = Ct(Of Button)("btnMute3", pnlAudio3, 258, 28, 51, 25, "MUTE")
        btnMute3.ForeColor = Color.Red
        pnlAudio4 = Ct(Of Panel)("pnlAudio4", pnlAudio, 0, 260, 325, 72)
        pnlAudio4.BorderStyle = BorderStyle.FixedSingle
        lblNameOut4 = Ct(Of Label)("lblNameOut4", pnlAudio4, 5, 12, 82, 33, "Audio 4")
        lblNameOut4.TextAlign = ContentAlignment.MiddleRight
        trkBarOut4 = Ct(Of TrackBar)("trkBarOut4", pnlAudio4, 87, 12, 122, 45)
        trkBarOut4.Maximum = 70
        trkBarOut4.TickFrequency = 10
        trkBarOut4.Value = 60
        lblOut4 = Ct(Of Label)("lblOut4", pnlAudio4, 209, 28, 46, 14, "0dB")
        lblOut4.TextAlign = ContentAlignment.MiddleRight
        picMute4 = Ct(Of PictureBox)("picMute4", pnlAudio4, 259, 14, 20, 10)
        picMute4.BackColor = Color.Gray
        btnMute4 = Ct(Of Button)("btnMute4", pnlAudio4, 258, 28, 51, 25, "MUTE")
        btnMute4.ForeColor = Color.Red

        ' Tabs under the rows: pages by index 0 command, 1 cross point, 2 preset memory (TabPageManager)
        pnlBG = Ct(Of Panel)("pnlBG", Nothing, 6, 398, 1238, 120)
        TabControl1 = Ct(Of TabControl)("TabControl1", pnlBG, 0, 0, 1160, 115)
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
        Tab0 = Ct(Of TabPage)("Tab0", TabControl1, 4, 22, 1152, 89, "Command")
        Tab1 = Ct(Of TabPage)("Tab1", TabControl1, 4, 22, 1152, 89, "Load Cross Point")
        Tab2 = Ct(Of TabPage)("Tab2", TabControl1, 4, 22, 1152, 89, "Load All Settings")
        picCmd1 = Ct(Of PictureBox)("picCmd1", Tab0, 8, 10, 18, 18)
        picCmd1.BackColor = Color.Gray
        picCmd1.SizeMode = PictureBoxSizeMode.StretchImage
        lblCmd1 = Ct(Of Label)("lblCmd1", Tab0, 34, 10, 59, 18, "CMD A")
        btnCmd1 = Ct(Of Button)("btnCmd1", Tab0, 7, 32, 86, 40)
        picCmd2 = Ct(Of PictureBox)("picCmd2", Tab0, 102, 10, 18, 18)
        picCmd2.BackColor = Color.Gray
        picCmd2.SizeMode = PictureBoxSizeMode.StretchImage
        lblCmd2 = Ct(Of Label)("lblCmd2", Tab0, 128, 10, 59, 18, "CMD B")
        btnCmd2 = Ct(Of Button)("btnCmd2", Tab0, 101, 32, 86, 40)
        picCmd3 = Ct(Of PictureBox)("picCmd3", Tab0, 196, 10, 18, 18)
        picCmd3.BackColor = Color.Gray
        picCmd3.SizeMode = PictureBoxSizeMode.StretchImage
        lblCmd3 = Ct(Of Label)("lblCmd3", Tab0, 222, 10, 59, 18, "CMD C")
        btnCmd3 = Ct(Of Button)("btnCmd3", Tab0, 195, 32, 86, 40)
        picCmd4 = Ct(Of PictureBox)("picCmd4", Tab0, 290, 10, 18, 18)
        picCmd4.BackColor = Color.Gray
        picCmd4.SizeMode = PictureBoxSizeMode.StretchImage
        lblCmd4 = Ct(Of Label)("lblCmd4", Tab0, 316, 10, 59, 18, "CMD D")
        btnCmd4 = Ct(Of Button)("btnCmd4", Tab0, 289, 32, 86, 40)
        picCmd5 = Ct(Of PictureBox)("picCmd5", Tab0, 384, 10, 18, 18)
        picCmd5.BackColor = Color.Gray
        picCmd5.SizeMode = PictureBoxSizeMode.StretchImage
        lblCmd5 = Ct(Of Label)("lblCmd5", Tab0, 410, 10, 59, 18, "CMD E")
        btnCmd5 = Ct(Of Button)("btnCmd5", Tab0, 383, 32, 86, 40)
        picCmd6 = Ct(Of PictureBox)("picCmd6", Tab0, 478, 10, 18, 18)
        picCmd6.BackColor = Color.Gray
        picCmd6.SizeMode = PictureBoxSizeMode.StretchImage
        lblCmd6 = Ct(Of Label)("lblCmd6", Tab0, 504, 10, 59, 18, "CMD F")
        btnCmd6 = Ct(Of Button)("btnCmd6", Tab0, 477, 32, 86, 40)
        picCmd7 = Ct(Of PictureBox)("picCmd7", Tab0, 572, 10, 18, 18)
        picCmd7.BackColor = Color.Gray
        picCmd7.SizeMode = PictureBoxSizeMode.StretchImage
        lblCmd7 = Ct(Of Label)("lblCmd7", Tab0, 598, 10, 59, 18, "CMD G")
        btnCmd7 = Ct(Of Button)("btnCmd7", Tab0, 571, 32, 86, 40)
        picCmd8 = Ct(Of PictureBox)("picCmd8", Tab0, 666, 10, 18, 18)
        picCmd8.BackColor = Color.Gray
        picCmd8.SizeMode = PictureBoxSizeMode.StretchImage
        lblCmd8 = Ct(Of Label)("lblCmd8", Tab0, 692, 10, 59, 18, "CMD H")
        btnCmd8 = Ct(Of Button)("btnCmd8", Tab0, 665, 32, 86, 40)
        picCmd9 = Ct(Of PictureBox)("picCmd9", Tab0, 760, 10, 18, 18)
        picCmd9.BackColor = Color.Gray
        picCmd9.SizeMode = PictureBoxSizeMode.StretchImage
        lblCmd9 = Ct(Of Label)("lblCmd9", Tab0, 786, 10, 59, 18, "CMD I")
        btnCmd9 = Ct(Of Button)("btnCmd9", Tab0, 759, 32, 86, 40)
        ' Command toggle status images: picCmd1 = off, picCmd2 = on (frmMainPanel_Load keeps them)
        picCmd1.Image = Swatch(Color.Gray)
        picCmd2.Image = Swatch(Color.LimeGreen)
        picCmd3.Image = picCmd1.Image
        lblCrs1 = Ct(Of Label)("lblCrs1", Tab1, 4, 11, 90, 18, "Cross Point 1")
        lblCrs1.TextAlign = ContentAlignment.MiddleCenter
        btnCrs1 = Ct(Of Button)("btnCrs1", Tab1, 7, 32, 86, 40)
        lblCrs2 = Ct(Of Label)("lblCrs2", Tab1, 98, 11, 90, 18, "Cross Point 2")
        lblCrs2.TextAlign = ContentAlignment.MiddleCenter
        btnCrs2 = Ct(Of Button)("btnCrs2", Tab1, 101, 32, 86, 40)
        lblCrs3 = Ct(Of Label)("lblCrs3", Tab1, 192, 11, 90, 18, "Cross Point 3")
        lblCrs3.TextAlign = ContentAlignment.MiddleCenter
        btnCrs3 = Ct(Of Button)("btnCrs3", Tab1, 195, 32, 86, 40)
        lblCrs4 = Ct(Of Label)("lblCrs4", Tab1, 286, 11, 90, 18, "Cross Point 4")
        lblCrs4.TextAlign = ContentAlignment.MiddleCenter
        btnCrs4 = Ct(Of Button)("btnCrs4", Tab1, 289, 32, 86, 40)
        lblCrs5 = Ct(Of Label)("lblCrs5", Tab1, 380, 11, 90, 18, "Cross Point 5")
        lblCrs5.TextAlign = ContentAlignment.MiddleCenter
        btnCrs5 = Ct(Of Button)("btnCrs5", Tab1, 383, 32, 86, 40)
        lblCrs6 = Ct(Of Label)("lblCrs6", Tab1, 474, 11, 90, 18, "Cross Point 6")
        lblCrs6.TextAlign = ContentAlignment.MiddleCenter
        btnCrs6 = Ct(Of Button)("btnCrs6", Tab1, 477, 32, 86, 40)
        lblCrs7 = Ct(Of Label)("lblCrs7", Tab1, 568, 11, 90, 18, "Cross Point 7")
        lblCrs7.TextAlign = ContentAlignment.MiddleCenter
        btnCrs7 = Ct(Of Button)("btnCrs7", Tab1, 571, 32, 86, 40)
        lblCrs8 = Ct(Of Label)("lblCrs8", Tab1, 662, 11, 90, 18, "Cross Point 8")
        lblCrs8.TextAlign = ContentAlignment.MiddleCenter
        btnCrs8 = Ct(Of Button)("btnCrs8", Tab1, 665, 32, 86, 40)
        lblCrs9 = Ct(Of Label)("lblCrs9", Tab1, 756, 11, 90, 18, "Cross Point 9")
        lblCrs9.TextAlign = ContentAlignment.MiddleCenter
        btnCrs9 = Ct(Of Button)("btnCrs9", Tab1, 759, 32, 86, 40)
        lblMem1 = Ct(Of Label)("lblMem1", Tab2, 4, 11, 90, 18, "Preset 1")
        lblMem1.TextAlign = ContentAlignment.MiddleCenter
        btnMem1 = Ct(Of Button)("btnMem1", Tab2, 7, 32, 86, 40)
        lblMem2 = Ct(Of Label)("lblMem2", Tab2, 98, 11, 90, 18, "Preset 2")
        lblMem2.TextAlign = ContentAlignment.MiddleCenter
        btnMem2 = Ct(Of Button)("btnMem2", Tab2, 101, 32, 86, 40)
        lblMem3 = Ct(Of Label)("lblMem3", Tab2, 192, 11, 90, 18, "Preset 3")
        lblMem3.TextAlign = ContentAlignment.MiddleCenter
        btnMem3 = Ct(Of Button)("btnMem3", Tab2, 195, 32, 86, 40)
        lblMem4 = Ct(Of Label)("lblMem4", Tab2, 286, 11, 90, 18, "Preset 4")
        lblMem4.TextAlign = ContentAlignment.MiddleCenter
        btnMem4 = Ct(Of Button)("btnMem4", Tab2, 289, 32, 86, 40)
        lblMem5 = Ct(Of Label)("lblMem5", Tab2, 380, 11, 90, 18, "Preset 5")
        lblMem5.TextAlign = ContentAlignment.MiddleCenter
        btnMem5 = Ct(Of Button)("btnMem5", Tab2, 383, 32, 86, 40)
        lblMem6 = Ct(Of Label)("lblMem6", Tab2, 474, 11, 90, 18, "Preset 6")
        lblMem6.TextAlign = ContentAlignment.MiddleCenter
        btnMem6 = Ct(Of Button)("btnMem6", Tab2, 477, 32, 86, 40)
        lblMem7 = Ct(Of Label)("lblMem7", Tab2, 568, 11, 90, 18, "Preset 7")
        lblMem7.TextAlign = ContentAlignment.MiddleCenter
        btnMem7 = Ct(Of Button)("btnMem7", Tab2, 571, 32, 86, 40)
        lblMem8 = Ct(Of Label)("lblMem8", Tab2, 662, 11, 90, 18, "Preset 8")
        lblMem8.TextAlign = ContentAlignment.MiddleCenter
        btnMem8 = Ct(Of Button)("btnMem8", Tab2, 665, 32, 86, 40)
        lblMem9 = Ct(Of Label)("lblMem9", Tab2, 756, 11, 90, 18, "Preset 9")
        lblMem9.TextAlign = ContentAlignment.MiddleCenter
        btnMem9 = Ct(Of Button)("btnMem9", Tab2, 759, 32, 86, 40)
        lblMem10 = Ct(Of Label)("lblMem10", Tab2, 850, 11, 90, 18, "Preset 10")
        lblMem10.TextAlign = ContentAlignment.MiddleCenter
        btnMem10 = Ct(Of Button)("btnMem10", Tab2, 853, 32, 86, 40)
        lblMem11 = Ct(Of Label)("lblMem11", Tab2, 944, 11, 90, 18, "Preset 11")
        lblMem11.TextAlign = ContentAlignment.MiddleCenter
        btnMem11 = Ct(Of Button)("btnMem11", Tab2, 947, 32, 86, 40)
        lblMem12 = Ct(Of Label)("lblMem12", Tab2, 1038, 11, 90, 18, "Preset 12")
        lblMem12.TextAlign = ContentAlignment.MiddleCenter
        btnMem12 = Ct(Of Button)("btnMem12", Tab2, 1041, 32, 86, 40)

        ' Rename menus: inputs (all rows), OFF, cross points, commands, video/audio outputs, presets
        名前を付けるToolStripMenuItem = Ti(Of ToolStripMenuItem)("名前を付けるToolStripMenuItem", "Set Name")
        CMCH1 = Cm("CMCH1", 名前を付けるToolStripMenuItem, btnOut1Ch1, btnOut2Ch1, btnOut3Ch1, btnOut4Ch1)
        ToolStripMenuItem2 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem2", "Set Name")
        CMCH2 = Cm("CMCH2", ToolStripMenuItem2, btnOut1Ch2, btnOut2Ch2, btnOut3Ch2, btnOut4Ch2)
        ToolStripMenuItem3 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem3", "Set Name")
        CMCH3 = Cm("CMCH3", ToolStripMenuItem3, btnOut1Ch3, btnOut2Ch3, btnOut3Ch3, btnOut4Ch3)
        ToolStripMenuItem4 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem4", "Set Name")
        CMCH4 = Cm("CMCH4", ToolStripMenuItem4, btnOut1Ch4, btnOut2Ch4, btnOut3Ch4, btnOut4Ch4)
        ToolStripMenuItem5 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem5", "Set Name")
        CMCH5 = Cm("CMCH5", ToolStripMenuItem5, btnOut1Ch5, btnOut2Ch5, btnOut3Ch5, btnOut4Ch5)
        ToolStripMenuItem6 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem6", "Set Name")
        CMCH6 = Cm("CMCH6", ToolStripMenuItem6, btnOut1Ch6, btnOut2Ch6, btnOut3Ch6, btnOut4Ch6)
        ToolStripMenuItem7 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem7", "Set Name")
        CMCH7 = Cm("CMCH7", ToolStripMenuItem7, btnOut1Ch7, btnOut2Ch7, btnOut3Ch7, btnOut4Ch7)
        ToolStripMenuItem8 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem8", "Set Name")
        CMCH8 = Cm("CMCH8", ToolStripMenuItem8, btnOut1Ch8, btnOut2Ch8, btnOut3Ch8, btnOut4Ch8)
        ToolStripMenuItem32 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem32", "Set Name")
        CMCH9 = Cm("CMCH9", ToolStripMenuItem32, btnOut1Ch9, btnOut2Ch9, btnOut3Ch9, btnOut4Ch9)
        ToolStripMenuItem9 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem9", "Set Name")
        CMCH0 = Cm("CMCH0", ToolStripMenuItem9, btnOut1OFF, btnOut2OFF, btnOut3OFF, btnOut4OFF)
        ToolStripMenuItem10 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem10", "Set Name")
        CMCRS1 = Cm("CMCRS1", ToolStripMenuItem10, btnCrs1)
        ToolStripMenuItem11 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem11", "Set Name")
        CMCRS2 = Cm("CMCRS2", ToolStripMenuItem11, btnCrs2)
        ToolStripMenuItem12 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem12", "Set Name")
        CMCRS3 = Cm("CMCRS3", ToolStripMenuItem12, btnCrs3)
        ToolStripMenuItem13 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem13", "Set Name")
        CMCRS4 = Cm("CMCRS4", ToolStripMenuItem13, btnCrs4)
        ToolStripMenuItem14 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem14", "Set Name")
        CMCRS5 = Cm("CMCRS5", ToolStripMenuItem14, btnCrs5)
        ToolStripMenuItem15 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem15", "Set Name")
        CMCRS6 = Cm("CMCRS6", ToolStripMenuItem15, btnCrs6)
        ToolStripMenuItem16 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem16", "Set Name")
        CMCRS7 = Cm("CMCRS7", ToolStripMenuItem16, btnCrs7)
        ToolStripMenuItem17 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem17", "Set Name")
        CMCRS8 = Cm("CMCRS8", ToolStripMenuItem17, btnCrs8)
        ToolStripMenuItem30 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem30", "Set Name")
        CMCRS9 = Cm("CMCRS9", ToolStripMenuItem30, btnCrs9)
        ToolStripMenuItem18 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem18", "Set Name")
        CMCMD1 = Cm("CMCMD1", ToolStripMenuItem18, btnCmd1)
        ToolStripMenuItem19 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem19", "Set Name")
        CMCMD2 = Cm("CMCMD2", ToolStripMenuItem19, btnCmd2)
        ToolStripMenuItem20 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem20", "Set Name")
        CMCMD3 = Cm("CMCMD3", ToolStripMenuItem20, btnCmd3)
        ToolStripMenuItem21 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem21", "Set Name")
        CMCMD4 = Cm("CMCMD4", ToolStripMenuItem21, btnCmd4)
        ToolStripMenuItem22 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem22", "Set Name")
        CMCMD5 = Cm("CMCMD5", ToolStripMenuItem22, btnCmd5)
        ToolStripMenuItem23 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem23", "Set Name")
        CMCMD6 = Cm("CMCMD6", ToolStripMenuItem23, btnCmd6)
        ToolStripMenuItem24 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem24", "Set Name")
        CMCMD7 = Cm("CMCMD7", ToolStripMenuItem24, btnCmd7)
        ToolStripMenuItem25 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem25", "Set Name")
        CMCMD8 = Cm("CMCMD8", ToolStripMenuItem25, btnCmd8)
        ToolStripMenuItem26 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem26", "Set Name")
        CMCMD9 = Cm("CMCMD9", ToolStripMenuItem26, btnCmd9)
        ToolStripMenuItem27 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem27", "Set Name")
        CMOUT1 = Cm("CMOUT1", ToolStripMenuItem27, lblOut1Name)
        ToolStripMenuItem28 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem28", "Set Name")
        CMOUT2 = Cm("CMOUT2", ToolStripMenuItem28, lblOut2Name)
        ToolStripMenuItem29 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem29", "Set Name")
        CMOUT3 = Cm("CMOUT3", ToolStripMenuItem29, lblOut3Name)
        ToolStripMenuItem31 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem31", "Set Name")
        CMOUT4 = Cm("CMOUT4", ToolStripMenuItem31, lblOut4Name)
        ToolStripMenuItem37 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem37", "Set Name")
        CMAudio1 = Cm("CMAudio1", ToolStripMenuItem37, lblNameOut1)
        ToolStripMenuItem38 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem38", "Set Name")
        CMAudio2 = Cm("CMAudio2", ToolStripMenuItem38, lblNameOut2)
        ToolStripMenuItem39 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem39", "Set Name")
        CMAudio3 = Cm("CMAudio3", ToolStripMenuItem39, lblNameOut3)
        ToolStripMenuItem40 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem40", "Set Name")
        CMAudio4 = Cm("CMAudio4", ToolStripMenuItem40, lblNameOut4)
        ToolStripMenuItem34 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem34", "Set Name")
        CMMEM1 = Cm("CMMEM1", ToolStripMenuItem34, btnMem1)
        ToolStripMenuItem41 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem41", "Set Name")
        CMMEM2 = Cm("CMMEM2", ToolStripMenuItem41, btnMem2)
        ToolStripMenuItem44 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem44", "Set Name")
        CMMEM3 = Cm("CMMEM3", ToolStripMenuItem44, btnMem3)
        ToolStripMenuItem42 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem42", "Set Name")
        CMMEM4 = Cm("CMMEM4", ToolStripMenuItem42, btnMem4)
        ToolStripMenuItem35 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem35", "Set Name")
        CMMEM5 = Cm("CMMEM5", ToolStripMenuItem35, btnMem5)
        ToolStripMenuItem33 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem33", "Set Name")
        CMMEM6 = Cm("CMMEM6", ToolStripMenuItem33, btnMem6)
        ToolStripMenuItem36 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem36", "Set Name")
        CMMEM7 = Cm("CMMEM7", ToolStripMenuItem36, btnMem7)
        ToolStripMenuItem43 = Ti(Of ToolStripMenuItem)("ToolStripMenuItem43", "Set Name")
        CMMEM8 = Cm("CMMEM8", ToolStripMenuItem43, btnMem8)

        Timer1 = New Timer(components) With {.Interval = 1000}   ' device poll
        tmExec = New Timer(components) With {.Interval = 3000}   ' no @EXC reply in time
        tmMsg = New Timer(components)                             ' interval set per message
        SerialPort1 = New System.IO.Ports.SerialPort(components)   ' port and format set by mRSOpen/mSetBaudRate

        Name = "frmMainPanel"
        Text = My.Resources.STR_MAIN_PANEL
        ClientSize = New Size(1250, 546)
        KeyPreview = True
        MainMenuStrip = MenuStrip1
        ' pnlAudio above pnlBG, and pnlBG above pnlDisplay when LoadName moves it up;
        ' MenuStrip1 last so that it docks above ToolStripM
        Controls.AddRange(New Control() {pnlAudio, pnlBG, pnlCrossPoint, pnlDisplay, StatusStrip1, ToolStripM, MenuStrip1})
        ResumeLayout(False)
        PerformLayout()
        ' The tool bar wraps its text buttons onto more lines; the panels start under it
        Dim shift As Integer = ToolStripM.Bottom + 6 - pnlCrossPoint.Top
        For Each panel As Control In New Control() {pnlCrossPoint, pnlDisplay, pnlAudio, pnlBG}
            panel.Top += shift
        Next
        ClientSize = New Size(ClientSize.Width, ClientSize.Height + shift)
    End Sub

    Private Function Ct(Of T As {Control, New})(name As String, parent As Control, x As Integer, y As Integer, width As Integer, height As Integer, Optional text As String = Nothing) As T
        Dim c As New T
        c.Name = name
        c.SetBounds(x, y, width, height)
        If text IsNot Nothing Then c.Text = text
        If parent IsNot Nothing Then parent.Controls.Add(c)
        Return c
    End Function

    ' Column n (1-9, 0 = OFF) of output row o: input label, video mark, button, audio mark.
    Private Sub InputColumn(row As Panel, o As Integer, n As Integer, ByRef label As Label, ByRef video As PictureBox, ByRef button As Button, ByRef audio As PictureBox)
        Dim x As Integer = 2 + If(n = 0, 9, n - 1) * 66
        Dim ch As String = If(n = 0, "OFF", "1" & n)
        label = Ct(Of Label)(If(n = 0, "lblCHOff", "lblCH" & n) & "Out" & o, row, x, 2, 62, 14, If(n = 0, "OFF", "IN" & n))
        label.TextAlign = ContentAlignment.MiddleCenter
        video = Ct(Of PictureBox)("picVCh" & ch & "Out" & o, row, x, 17, 62, 5)
        video.BackColor = Color.Gray
        button = Ct(Of Button)("btnOut" & o & If(n = 0, "OFF", "Ch" & n), row, x, 23, 62, 40)
        audio = Ct(Of PictureBox)("picACh" & ch & "Out" & o, row, x, 64, 62, 5)
        audio.BackColor = Color.Gray
    End Sub

    Private Shared Function Ti(Of T As {ToolStripItem, New})(name As String, Optional text As String = Nothing) As T
        Dim item As New T
        item.Name = name
        If text IsNot Nothing Then item.Text = text
        Return item
    End Function

    Private Function Cm(name As String, item As ToolStripItem, ParamArray owners() As Control) As ContextMenuStrip
        Dim menu As New ContextMenuStrip(components)
        menu.Name = name
        menu.Items.Add(item)
        For Each owner As Control In owners
            owner.ContextMenuStrip = menu
        Next
        Return menu
    End Function

    Private Shared Function Swatch(color As Color) As Bitmap
        Dim bmp As New Bitmap(18, 18)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(color)
        End Using
        Return bmp
    End Function

End Class
End Namespace
