Option Strict Off
Option Explicit On

Namespace TELVATO
Partial Module Module1

    '----------------------------------------------------------------------------------------------------------
    'データの初期化
    '----------------------------------------------------------------------------------------------------------
    '引き数  引き数1    I/O     説明
    '        なし
    'Return  なし       -       なし
    '機能：  データの初期化
    '備考：
    '----------------------------------------------------------------------------------------------------------
    Public Sub mWorkClearData()
        ' Resets all working data to defaults in one pass: display formats, machine and network
        ' settings, captions, channel state, and the command and reply tables. The command tables
        ' get new objects, while the slave and bitmap tables are cleared in place.
        Dim i As Integer
        ' j is used only as an inner loop counter: first for columns 0 to 8 of the DIP switch
        ' table, then for the input number in the receive-table loop, where j + 1 runs from 1 to
        ' 9.
        Dim j As Integer
        ' ID has three jobs, one after another. It is a pin number from 1 to 50, then the running
        ' index into gPJCmdTBL, then the running index into gPJRecvCmdTBL. Each use sets it again
        ' before starting (0, then 3, then 0), so no leftover value carries from one job to the
        ' next.
        Dim ID As Integer
        ' iSkip is recomputed by the Select Case for every pin and holds only 0 or 1. No value
        ' carries from one pass to the next.
        Dim iSkip As Integer
        ' iPinField is filled once, just before the receive-table loop, with the five input group
        ' names. Its order fixes both the memo text and the group value in dt(7) of every
        ' generated receive entry.
        Dim iPinField() As String

        ' The allocation loops for the command tables all run before any of those tables is filled
        ' inside this block. The fills depend on that order: moving a fill above its allocation
        ' loop could index a slot that is still Nothing and send control straight to the Catch,
        ' leaving every later step undone.
        Try

            ' Display Aspect 2020 2 20-------------------------------------------------------------------------
            stAspect(0).pSet(640, 480)              'VGA @60
            ' pSet is called on elements that already exist rather than on new ones. stAspect must
            ' therefore reach at least index 29 before this routine runs, and if its element type
            ' is a class, every element must already be created.
            stAspect(1).pSet(800, 600)              'SVGA @60
            stAspect(2).pSet(1024, 768)             'XGA @60
            stAspect(3).pSet(1280, 768)             'WXGA @60
            stAspect(4).pSet(1280, 800)             'WXGA @60
            stAspect(5).pSet(1280, 960)             'Quad-VGA @60
            stAspect(6).pSet(1280, 1024)            'SXGA @60
            stAspect(7).pSet(1360, 768)             'WXGA @60
            stAspect(8).pSet(1366, 768)             'WXGA @60
            stAspect(9).pSet(1400, 1050)            'SXGA+ @60
            stAspect(10).pSet(1440, 900)            'WXGA+ @60
            stAspect(11).pSet(1600, 900)            'WXGA++ @60
            stAspect(12).pSet(1600, 1200)           'UXGA @60
            stAspect(13).pSet(1680, 1050)           'WSXGA+ @60
            stAspect(14).pSet(1920, 1080)           'VESAHD @60
            stAspect(15).pSet(1920, 1200)           'WUXGA @60
            ' Within entries 0 to 16, no two share a width and height. For example, 1280 appears
            ' as the width of five entries (768, 800, 960 and 1024 high, plus 720 later), but each
            ' height differs.
            stAspect(16).pSet(2048, 1152)           'QWXGA @60
            ' pSet takes only width and height. Entries that differ only in scan type or rate
            ' therefore hold identical values in stAspect: 17 and 18, 19 and 20, 21 to 23, and 24
            ' to 29, which also equal 14. Only the index and stAspectString tell them apart, so a
            ' lookup by width and height alone cannot.
            stAspect(17).pSet(720, 480)             '480i @59.94
            stAspect(18).pSet(720, 480)             '480p @59.94
            stAspect(19).pSet(720, 576)             '576i @50
            stAspect(20).pSet(720, 576)             '576p @50
            stAspect(21).pSet(1280, 720)            '720p @50
            stAspect(22).pSet(1280, 720)            '720p @59.94
            stAspect(23).pSet(1280, 720)            '720p @60
            stAspect(24).pSet(1920, 1080)           '1080i @50
            stAspect(25).pSet(1920, 1080)           '1080i @59.94
            stAspect(26).pSet(1920, 1080)           '1080i @60
            stAspect(27).pSet(1920, 1080)           '1080p @50
            stAspect(28).pSet(1920, 1080)           '1080p @59.94
            stAspect(29).pSet(1920, 1080)           '1080p @60

            ' stAspectString is parallel to stAspect, and each text repeats the width and height
            ' passed to pSet at the same index. Editing one array without the other makes the list
            ' show a size that is not the one stored.
            stAspectString(0) = "VGA @60 (640x480)"
            ' These are plain assignments, not method calls. Only the array itself has to exist,
            ' and it needs at least 30 slots, 0 to 29, the same count as stAspect.
            stAspectString(1) = "SVGA @60 (800x600)"
            stAspectString(2) = "XGA @60 (1024x768)"             '2022 6 21
            stAspectString(3) = "WXGA @60 (1280x768)"
            stAspectString(4) = "WXGA @60 (1280x800)"
            stAspectString(5) = "Quad-VGA @60 (1280x960)"
            stAspectString(6) = "SXGA @60 (1280x1024)"
            stAspectString(7) = "WXGA @60 (1360x768)"
            stAspectString(8) = "WXGA @60 (1366x768)"
            stAspectString(9) = "SXGA+ @60 (1400x1050)"
            stAspectString(10) = "WXGA+ @60 (1440x900)"
            stAspectString(11) = "WXGA++ @60 (1600x900)"
            stAspectString(12) = "UXGA @60 (1600x1200)"
            stAspectString(13) = "WSXGA+ @60 (1680x1050)"
            stAspectString(14) = "VESAHD @60 (1920x1080)"
            stAspectString(15) = "WUXGA @60 (1920x1200)"
            stAspectString(16) = "QWXGA @60 (2048x1152)"
            stAspectString(17) = "480i @59.94 (720x480)"
            stAspectString(18) = "480p @59.94 (720x480)"
            stAspectString(19) = "576i @50 (720x576)"
            stAspectString(20) = "576p @50 (720x576)"
            stAspectString(21) = "720p @50 (1280x720)"
            stAspectString(22) = "720p @59.94 (1280x720)"
            stAspectString(23) = "720p @60 (1280x720)"
            stAspectString(24) = "1080i @50 (1920x1080)"
            stAspectString(25) = "1080i @59.94 (1920x1080)"
            stAspectString(26) = "1080i @60 (1920x1080)"
            stAspectString(27) = "1080p @50 (1920x1080)"
            stAspectString(28) = "1080p @59.94 (1920x1080)"
            stAspectString(29) = "1080p @60 (1920x1080)"
            ' -------------------------------------------------------------------------
            stReadBuffer = ""

            ' The slave polling time starts at 0 and the slave LAN port at 1. Neither value is
            ' read anywhere in this routine.
            gSlavePorllingTime = 0                  '2022 9 9
            ' gSlaveLanPort is reset to 1, not 0, so after a reset it never holds the zero used by
            ' most of the other counters here.
            gSlaveLanPort = 1                       '2022 9 9

            'MLA/MOPジャンパピン設定
            For i = 0 To 3
                ' Only column 0 of each of the four rows is cleared, and Clear is called on
                ' existing elements. The other columns of gBitmapConfig are left as they are.
                gBitmapConfig(i, 0).Clear()
            Next i

            ' stMachineType gets the fixed value 9 and the option value is zeroed, while name and
            ' version are emptied. Nothing in this routine fills the name or version back in, so
            ' until other code does, only the type number is set.
            stMachineType = 9                       'Model = 5403
            stIXMETOR804FDOpt = 0
            ' Both strings become "" rather than Nothing, so code that reads them after a reset
            ' gets an empty string, not a null reference.
            stMachineName = ""
            stMachineVersion = ""

            ' The output, input, cross-point and preset counts all start at 0. This routine does
            ' not derive them from the machine type chosen just above.
            stOutputMax = 0
            stInputMax = 0
            stCrossPointMax = 0
            stPresetMax = 0

            ' gGIVFlag is cleared here, so it starts False on every call, not only the first one.
            gGIVFlag = False

            '----------------------------------------------------------------
            '2020 3 3
            gReadFlag = False
            ' The error-message counter restarts at 0 on every reset, so any count kept by other
            ' code begins again after each call.
            gErrMsgCounter = 0

            ' gTimeOutFlag is cleared together with gReadFlag just above, so after a reset neither
            ' a read in progress nor a timeout is flagged.
            gTimeOutFlag = False

            ' ID starts at 0 so that the increment at the top of the loop makes the first pin
            ' number 1.
            ID = 0
            ' gPinCount must be zeroed before the loop because it is both the write position into
            ' gPinID and the running count. Without this line, a second call would append after
            ' the 46 pins of the first call and write past index 45.
            gPinCount = 0
            ' ID counts 1 to 50 here and is unrelated to its later use as a table index; it is set
            ' again before each table below. Pins 1, 25, 26 and 50 are skipped and the rest are
            ' stored in order, so gPinID(0) = 2, gPinID(22) = 24, gPinID(23) = 27, and gPinCount
            ' ends at 46. gPinID must hold at least 46 entries.
            For i = 0 To 49
                ' ID is raised before the Select Case, so the pins tested run from 1 to 50, while
                ' i runs from 0 to 49.
                ID = ID + 1
                Select Case ID
                    ' These four numbers are the only pins left out. With i = 0 the pin is 1 and
                    ' is skipped, so the first pin stored is 2. With i = 24 and i = 25 the pins
                    ' are 25 and 26, both skipped, so pin 27 lands right after pin 24.
                    Case 1, 25, 26, 50
                        iSkip = 1
                    Case Else
                        iSkip = 0
                End Select
                ' A kept pin is written to the current gPinCount slot, and only then is the count
                ' raised. gPinCount therefore always equals the number of pins stored so far and
                ' also points at the next free slot.
                If iSkip = 0 Then
                    gPinID(gPinCount) = ID
                    gPinCount = gPinCount + 1
                End If
            Next i

            ' Parallel tally mode, demo mode and the connect flag all start True after a reset,
            ' unlike the read and timeout flags above, which start False.
            stParallelTallyMode = True              'パラレルタリー
            stDemoFlag = True

            ' stConnectFlag starts True even though stClient and stns are set to Nothing further
            ' down.
            stConnectFlag = True

            ' The COM port index goes back to 0.
            stComPort = 0
            ' The password returns to the PASSWARD_DEF constant, not to an empty string, so a
            ' reset never leaves stPassWard blank.
            stPassWard = PASSWARD_DEF


            ' stIP and stGwa share elements 0 to 2, taken from the same constants and 1. Only
            ' element 3 differs, using the _UP constant here and the _DOWN constant for stGwa.
            stIP(0) = NAME_SLAVE6_CH9_DOWN
            ' stIP(1) and stGwa(1) come from the same constant, as do element 0 of each. A change
            ' to either constant therefore moves both arrays together.
            stIP(1) = NAME_SLAVE5_CH6_DOWN
            ' Element 2 is the literal 1 in both arrays, not a named constant like the elements
            ' around it.
            stIP(2) = 1
            stIP(3) = NAME_SLAVE7_CH4_UP           '2022 11 2 81 --> 11 & NAME_UP = 15

            ' Read in order, the four stSub elements give 255.255.255.0. Elements 0 to 2 are 255
            ' and only element 3 is 0, the same element at which stIP and stGwa differ from each
            ' other.
            stSub(0) = 255
            stSub(1) = 255
            stSub(2) = 255
            stSub(3) = 0

            ' stGwa is written separately from stIP, element by element, so the two arrays share
            ' values without sharing storage.
            stGwa(0) = NAME_SLAVE6_CH9_DOWN
            stGwa(1) = NAME_SLAVE5_CH6_DOWN
            stGwa(2) = 1
            stGwa(3) = NAME_SLAVE7_CH4_DOWN

            ' stPort 1100 is also the Port given to entries 2 to 4 of gPortConfigTBL below. The
            ' two are set separately, so changing one number here does not change the other.
            stPort = 1100

            stBaudRate = 12

            For i = 0 To 7
                ' Unlike the command tables further down, these elements are not created here;
                ' Clear is called on what already exists. All eight must therefore be in place
                ' before this routine runs.
                gSlaveTBL(i).Clear()
            Next i

            'DIPスイッチ
            For i = 0 To 3
                For j = 0 To 8
                    ' The whole 4 by 9 DIP switch table is zeroed, rows 0 to 3 and columns 0 to 8.
                    gBitmapInputNo5403(i, j) = 0
                Next j
            Next i

            'チェック
            For i = 0 To 81
                ' All 82 check flags, 0 to 81, start True.
                stCheck(i) = True
            Next i

            'キャプション
            For i = 0 To NAME_MEM8_DOWN
                ' Every caption from 0 to NAME_MEM8_DOWN is blanked first, so only the entries
                ' assigned below start with text; all others stay "".
                stName(i) = ""
            Next i

            ' Index 0 is the only caption taken from a resource with nothing appended. The output
            ' captions below add a number after the resource text.
            stName(0) = My.Resources.STR_MAIN_PANEL
            ' Each label is a resource string with the output number appended, e.g. STR_VIDEO
            ' followed by "1".
            stName(NAME_VIDEO_OUT1_UP) = My.Resources.STR_VIDEO & "1"
            ' The _DOWN captions are already blank from the loop above. These lines set them to ""
            ' again, so each video pair ends with text only in its _UP entry.
            stName(NAME_VIDEO_OUT1_DOWN) = ""                               '2022 6 29
            stName(NAME_VIDEO_OUT2_UP) = My.Resources.STR_VIDEO & "2"
            stName(240) = ""                                                '2022 6 29
            stName(NAME_VIDEO_OUT3_UP) = My.Resources.STR_VIDEO & "3"
            stName(NAME_VIDEO_OUT3_DOWN) = ""                               '2022 6 29
            stName(NAME_VIDEO_OUT4_UP) = My.Resources.STR_VIDEO & "4"
            stName(NAME_VIDEO_OUT4_DOWN) = ""                               '2022 6 29

            ' Audio captions follow the same scheme with STR_AUDIO: the four _UP entries are
            ' numbered 1 to 4 and the _DOWN entries stay blank.
            stName(NAME_AUDIO_OUT1_UP) = My.Resources.STR_AUDIO & "1"
            stName(NAME_AUDIO_OUT1_DOWN) = ""                               '2022 6 29
            stName(NAME_AUDIO_OUT2_UP) = My.Resources.STR_AUDIO & "2"
            stName(NAME_AUDIO_OUT2_DOWN) = ""                               '2022 6 29
            stName(NAME_AUDIO_OUT3_UP) = My.Resources.STR_AUDIO & "3"
            stName(NAME_AUDIO_OUT3_DOWN) = ""                               '2022 6 29
            stName(NAME_AUDIO_OUT4_UP) = My.Resources.STR_AUDIO & "4"
            stName(NAME_AUDIO_OUT4_DOWN) = ""                               '2022 6 29

            'スレーブから読み込み
            stClient = Nothing
            ' Both references are only dropped here. After this line, any code that tests stClient
            ' or stns for Nothing finds no object.
            stns = Nothing

            'メインパネルビデオ  --------------------------------
            'メインパネルオーデオ  --------------------------------
            For i = 0 To 3
                ' -1 is used instead of 0, so a channel, audio selection or mute value of 0 set
                ' later can be told apart from the reset value.
                stVideoCh(i) = -1
                stAudioCh(i) = -1
                ' stMute uses the same -1 reset value as the two channel arrays, over the same
                ' four indices, 0 to 3.
                stMute(i) = -1
            Next i

            ' 15 level entries (0 to 14) and 12 mix flags (0 to 11) are zeroed. These counts
            ' differ from the four channels reset just above.
            For i = 0 To 14
                stAudioLevel(i) = 0
            Next i

            For i = 0 To 11
                ' stAudioMixFlag is zeroed over 12 entries, fewer than the 15 level entries just
                ' above.
                stAudioMixFlag(i) = 0
            Next i

            'スレーブパネル  --------------------------------------------
            stBusy = -1
            ' stBusy, on the line above, resets to -1 like the channel arrays, while
            ' stSwitchingMode starts at 1.
            stSwitchingMode = 1

            'ドライバーコマンド
            For i = 0 To 31
                ' Each slot gets a new object before Initialize and Clear are called on it. The
                ' old object is not reused, so nothing from a previous table carries over into the
                ' slot.
                gCmdTBL(i) = New tagCommand
                ' Initialize is called before Clear here and in each of the other table loops that
                ' call both. A new table added to this routine should keep that order.
                gCmdTBL(i).Initialize()
                ' Clear runs last, so each new entry starts in the state Clear leaves, and the
                ' fills below write over only the fields they name.
                gCmdTBL(i).Clear()
            Next i

            ' gRecvCmdTBL gets the same 32 slots, 0 to 31, as gCmdTBL, so the two tables have
            ' equal length.
            For i = 0 To 31
                gRecvCmdTBL(i) = New tagRecvCommand
                gRecvCmdTBL(i).Initialize()
                gRecvCmdTBL(i).Clear()
            Next i

            ' Only indices 0 to NAME_VIDEO_OUT2_UP are created here, while gCmdTBL and gRecvCmdTBL
            ' get 32 slots each (0 to 31).
            For i = 0 To NAME_VIDEO_OUT2_UP
                ' The bound of the link table comes from a caption constant, NAME_VIDEO_OUT2_UP,
                ' so its size changes whenever that constant changes.
                gCmdLinkTBL(i) = New tagCommandLink
                gCmdLinkTBL(i).Initialize()
                gCmdLinkTBL(i).Clear()
            Next i
            ' The send table below is filled at indices 0 to 62 exactly. Power takes 0 to 2, five
            ' input loops of nine take 3 to 47, and 48 to 62 are written one by one. The bound 62
            ' leaves no spare slot, so adding a send entry means raising it.
            For i = 0 To 62
                ' Each of the 63 slots, 0 to 62, gets a new object. Every one of them is filled in
                ' the send section below.
                gPJCmdTBL(i) = New tagPJCommand
                gPJCmdTBL(i).Initialize()
                gPJCmdTBL(i).Clear()
            Next i

            ' Every receive entry written further down needs its slot created here. Those writes
            ' reach index 85: 0 to 11 are fixed entries, 12 to 56 come from the nested loop, and
            ' 57 to 85 are fixed again. So NAME_SLAVE1_CH1_UP must be at least 85. With a smaller
            ' bound a slot stays Nothing, and the first write to it throws, which the Catch turns
            ' into a console line and an unfinished reset.
            For i = 0 To NAME_SLAVE1_CH1_UP
                gPJRecvCmdTBL(i) = New tagPJRecvCommand
                gPJRecvCmdTBL(i).Initialize()
                ' After Clear, slots past index 85, if any, stay in their cleared state, because
                ' no fill below reaches them.
                gPJRecvCmdTBL(i).Clear()
            Next i

            ' Slots 0 to 20 are created and cleared, but only 2 to 9 get values below. The rest
            ' keep whatever Clear leaves.
            For i = 0 To 20
                ' These slots are created with New on each call, so Port, SendPort and PJLink on
                ' entries 2 to 9 are written onto fresh objects and never onto values left from a
                ' previous call.
                gPortConfigTBL(i) = New tagPortConfig
                gPortConfigTBL(i).Initialize()
                gPortConfigTBL(i).Clear()
            Next i
            'ネットクロスポイント
            For i = 0 To 8
                ' gCrossPoint gets nine new objects, 0 to 8, with no Initialize or Clear call.
                ' This makes it the only table created here that skips both.
                gCrossPoint(i) = New tagCrossPoint
            Next i

            'パッケージタイプ
            gPortConfigTBL(2).PJLink = 0
            ' Port settings come in three groups. Entries 2 to 4 use Port 1100, the same as
            ' stPort; 5 to 7 use 23; 8 and 9 use 80. SendPort is 4352 in all eight, and each entry
            ' ends with PJLink = 1.
            gPortConfigTBL(2).Port = 1100
            gPortConfigTBL(2).PJLink = 1
            gPortConfigTBL(2).SendPort = 4352                '2022 8 12

            ' Entry 3 repeats entry 2 field for field, and entry 4 does the same, so the first
            ' group is three identical settings.
            gPortConfigTBL(3).PJLink = 0
            gPortConfigTBL(3).Port = 1100
            gPortConfigTBL(3).PJLink = 1
            gPortConfigTBL(3).SendPort = 4352               '2022 8 12

            gPortConfigTBL(4).PJLink = 0
            gPortConfigTBL(4).Port = 1100
            gPortConfigTBL(4).PJLink = 1
            gPortConfigTBL(4).SendPort = 4352               '2022 8 12

            gPortConfigTBL(5).PJLink = 0
            ' Entries 5 to 7 differ from 2 to 4 only in Port. The SendPort value is the same.
            gPortConfigTBL(5).Port = 23
            gPortConfigTBL(5).PJLink = 1
            gPortConfigTBL(5).SendPort = 4352

            gPortConfigTBL(6).PJLink = 0
            gPortConfigTBL(6).Port = 23
            gPortConfigTBL(6).PJLink = 1
            gPortConfigTBL(6).SendPort = 4352

            gPortConfigTBL(7).PJLink = 0
            gPortConfigTBL(7).Port = 23
            gPortConfigTBL(7).PJLink = 1
            gPortConfigTBL(7).SendPort = 4352

            gPortConfigTBL(8).PJLink = 1
            ' Entries 8 and 9 differ from the others only in Port. PJLink ends at 1 here just as
            ' in every other entry.
            gPortConfigTBL(8).Port = 80
            gPortConfigTBL(8).PJLink = 1
            gPortConfigTBL(8).SendPort = 4352

            gPortConfigTBL(9).PJLink = 1
            gPortConfigTBL(9).Port = 80
            gPortConfigTBL(9).PJLink = 1
            gPortConfigTBL(9).SendPort = 4352

            gReadFlag = False
            ' gToggle and gToggleStatus are cleared over indices 0 to 8, the same nine indices as
            ' gCrossPoint above.
            For i = 0 To 8
                gToggle(i) = 0
                gToggleStatus(i) = 0
            Next i

            'GLOBAL TCP/UDPパケット

            gPJCmdTBL(0).memo = "POWER OFF"
            ' size always equals the number of dt entries written for the same slot: 9 here, dt(0)
            ' to dt(8), and 10 for entries that also fill dt(9). Changing one without the other
            ' leaves them out of step. memo and ascii hold the same text in every entry.
            gPJCmdTBL(0).size = 9
            gPJCmdTBL(0).ascii = "POWER OFF"
            ' Each dt element holds a byte as a two-character hexadecimal string, not as a number.
            ' In every send entry, dt(6) is "20" and the last element written is "0D".
            gPJCmdTBL(0).dt(0) = "25"
            gPJCmdTBL(0).dt(1) = "31"
            gPJCmdTBL(0).dt(2) = "50"
            gPJCmdTBL(0).dt(3) = "4F"
            gPJCmdTBL(0).dt(4) = "57"
            gPJCmdTBL(0).dt(5) = "52"
            gPJCmdTBL(0).dt(6) = "20"
            gPJCmdTBL(0).dt(7) = "30"
            gPJCmdTBL(0).dt(8) = "0D"

            ' POWER ON repeats POWER OFF except for dt(7). The same holds for POWER STATUS below,
            ' so entries 0, 1 and 2 are told apart by dt(7) alone: "30", "31" and "3F".
            gPJCmdTBL(1).memo = "POWER ON"
            gPJCmdTBL(1).size = 9
            gPJCmdTBL(1).ascii = "POWER ON"
            gPJCmdTBL(1).dt(0) = "25"
            gPJCmdTBL(1).dt(1) = "31"
            gPJCmdTBL(1).dt(2) = "50"
            gPJCmdTBL(1).dt(3) = "4F"
            gPJCmdTBL(1).dt(4) = "57"
            gPJCmdTBL(1).dt(5) = "52"
            gPJCmdTBL(1).dt(6) = "20"
            gPJCmdTBL(1).dt(7) = "31"
            gPJCmdTBL(1).dt(8) = "0D"

            gPJCmdTBL(2).memo = "POWER STATUS"
            ' size stays 9 because, like the other two power commands, this entry stops at dt(8).
            gPJCmdTBL(2).size = 9
            gPJCmdTBL(2).ascii = "POWER STATUS"
            gPJCmdTBL(2).dt(0) = "25"
            gPJCmdTBL(2).dt(1) = "31"
            gPJCmdTBL(2).dt(2) = "50"
            gPJCmdTBL(2).dt(3) = "4F"
            gPJCmdTBL(2).dt(4) = "57"
            gPJCmdTBL(2).dt(5) = "52"
            gPJCmdTBL(2).dt(6) = "20"
            ' "3F" in dt(7), with size 9, appears in every query entry of this table: POWER STATUS
            ' here, INPUT SEL ST at 48, and each entry from MUTE STATUS at 55 to ETC INFO at 62.
            gPJCmdTBL(2).dt(7) = "3F"
            gPJCmdTBL(2).dt(8) = "0D"

            ' ID is not reset between the five loops below, so each loop starts where the previous
            ' one stopped. RGB fills 3 to 11, VIDEO 12 to 20, DIGITAL 21 to 29, STORAGE 30 to 38
            ' and NETWORK 39 to 47, which leaves ID at 48 for the first fixed entry after them.
            ID = 3
            For i = 0 To 8
                ' In VB, + binds tighter than &, so i + 1 is computed first and then appended. i =
                ' 0 gives "INPUT RGB1" and i = 8 gives "INPUT RGB9".
                gPJCmdTBL(ID).memo = "INPUT RGB" & i + 1
                ' size is 10 here because these entries write dt(0) to dt(9), one element more
                ' than the query entries.
                gPJCmdTBL(ID).size = 10
                gPJCmdTBL(ID).ascii = "INPUT RGB" & i + 1
                gPJCmdTBL(ID).dt(0) = "25"
                gPJCmdTBL(ID).dt(1) = "31"
                ' dt(2) to dt(5) are the same in all five input loops and in INPUT SEL ST. They
                ' differ from INPUT LIST ST only at dt(4), where that entry has "53" instead of
                ' "50".
                gPJCmdTBL(ID).dt(2) = "49"
                gPJCmdTBL(ID).dt(3) = "4E"
                gPJCmdTBL(ID).dt(4) = "50"
                gPJCmdTBL(ID).dt(5) = "54"
                gPJCmdTBL(ID).dt(6) = "20"
                ' dt(7) "31" is what sets the RGB group apart. The other four loops change only
                ' this element and the group name in memo and ascii.
                gPJCmdTBL(ID).dt(7) = "31"
                ' The byte before the terminator is built from the loop counter: "3" & (i + 1)
                ' gives "31" for i = 0 up to "39" for i = 8. It stays two hex digits only while i
                ' + 1 is a single digit, so the loop cannot go past 8 without changing this line.
                gPJCmdTBL(ID).dt(8) = "3" & i + 1
                gPJCmdTBL(ID).dt(9) = "0D"
                ' After the ninth pass, ID is 12, the first VIDEO slot.
                ID = ID + 1
            Next i
            ' This loop starts from ID = 12, left by the RGB loop, and leaves ID at 21.
            For i = 0 To 8
                ' This loop assigns ascii before size, the reverse of the RGB loop. The fields do
                ' not depend on each other, so the order makes no difference.
                gPJCmdTBL(ID).memo = "INPUT VIDEO" & i + 1
                gPJCmdTBL(ID).ascii = "INPUT VIDEO" & i + 1
                gPJCmdTBL(ID).size = 10
                gPJCmdTBL(ID).dt(0) = "25"
                gPJCmdTBL(ID).dt(1) = "31"
                gPJCmdTBL(ID).dt(2) = "49"
                gPJCmdTBL(ID).dt(3) = "4E"
                gPJCmdTBL(ID).dt(4) = "50"
                gPJCmdTBL(ID).dt(5) = "54"
                gPJCmdTBL(ID).dt(6) = "20"
                ' "32" marks the VIDEO group. With i = 2 this entry sits at index 14, with memo
                ' "INPUT VIDEO3" and dt(8) "33".
                gPJCmdTBL(ID).dt(7) = "32"
                gPJCmdTBL(ID).dt(8) = "3" & i + 1
                gPJCmdTBL(ID).dt(9) = "0D"
                ID = ID + 1
            Next i
            For i = 0 To 8
                ' DIGITAL runs from index 21 to 29.
                gPJCmdTBL(ID).memo = "INPUT DIGITAL" & i + 1
                gPJCmdTBL(ID).ascii = "INPUT DIGITAL" & i + 1
                gPJCmdTBL(ID).size = 10
                gPJCmdTBL(ID).dt(0) = "25"
                gPJCmdTBL(ID).dt(1) = "31"
                gPJCmdTBL(ID).dt(2) = "49"
                gPJCmdTBL(ID).dt(3) = "4E"
                gPJCmdTBL(ID).dt(4) = "50"
                gPJCmdTBL(ID).dt(5) = "54"
                gPJCmdTBL(ID).dt(6) = "20"
                ' "33" marks the DIGITAL group.
                gPJCmdTBL(ID).dt(7) = "33"
                gPJCmdTBL(ID).dt(8) = "3" & i + 1
                gPJCmdTBL(ID).dt(9) = "0D"
                ID = ID + 1
            Next i

            For i = 0 To 8
                ' STORAGE starts at ID = 30 and ends at 38.
                gPJCmdTBL(ID).memo = "INPUT STORAGE" & i + 1
                gPJCmdTBL(ID).ascii = "INPUT STORAGE" & i + 1
                gPJCmdTBL(ID).size = 10
                gPJCmdTBL(ID).dt(0) = "25"
                gPJCmdTBL(ID).dt(1) = "31"
                gPJCmdTBL(ID).dt(2) = "49"
                gPJCmdTBL(ID).dt(3) = "4E"
                gPJCmdTBL(ID).dt(4) = "50"
                gPJCmdTBL(ID).dt(5) = "54"
                gPJCmdTBL(ID).dt(6) = "20"
                ' "34" marks the STORAGE group.
                gPJCmdTBL(ID).dt(7) = "34"
                gPJCmdTBL(ID).dt(8) = "3" & i + 1
                gPJCmdTBL(ID).dt(9) = "0D"
                ID = ID + 1
            Next i

            For i = 0 To 8
                ' NETWORK is the last group and fills 39 to 47.
                gPJCmdTBL(ID).memo = "INPUT NETWORK" & i + 1
                gPJCmdTBL(ID).ascii = "INPUT NETWORK" & i + 1
                gPJCmdTBL(ID).size = 10
                gPJCmdTBL(ID).dt(0) = "25"
                gPJCmdTBL(ID).dt(1) = "31"
                gPJCmdTBL(ID).dt(2) = "49"
                gPJCmdTBL(ID).dt(3) = "4E"
                gPJCmdTBL(ID).dt(4) = "50"
                gPJCmdTBL(ID).dt(5) = "54"
                gPJCmdTBL(ID).dt(6) = "20"
                ' "35" is the highest group value. The receive loop builds the same five values,
                ' "31" to "35", from the positions of the names in iPinField.
                gPJCmdTBL(ID).dt(7) = "35"
                gPJCmdTBL(ID).dt(8) = "3" & i + 1
                gPJCmdTBL(ID).dt(9) = "0D"
                ' The final pass of this loop leaves ID at 48.
                ID = ID + 1
            Next i


            ' ID is already 48 here from the loops above, so this entry is written without
            ' incrementing first. Every later fixed entry increments ID before it writes.
            gPJCmdTBL(ID).memo = "INPUT SEL ST"
            gPJCmdTBL(ID).ascii = "INPUT SEL ST"
            ' size is 9 because this entry stops at dt(8). It carries no input number, only the
            ' query value in dt(7).
            gPJCmdTBL(ID).size = 9
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "49"
            gPJCmdTBL(ID).dt(3) = "4E"
            gPJCmdTBL(ID).dt(4) = "50"
            gPJCmdTBL(ID).dt(5) = "54"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "3F"
            gPJCmdTBL(ID).dt(8) = "0D"

            ' ID becomes 49. The six mute commands fill 49 to 54 in this order: VIDEO MUTE OFF,
            ' VIDEO MUTE ON, AUDIO MUTE OFF, AUDIO MUTE ON, V+A MUTE OFF, V+A MUTE ON.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "VIDEO MUTE OFF"
            gPJCmdTBL(ID).ascii = "VIDEO MUTE OFF"
            gPJCmdTBL(ID).size = 10
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            ' dt(2) to dt(5) are shared by all six mute commands and by MUTE STATUS at 55.
            gPJCmdTBL(ID).dt(2) = "41"
            gPJCmdTBL(ID).dt(3) = "56"
            gPJCmdTBL(ID).dt(4) = "4D"
            gPJCmdTBL(ID).dt(5) = "54"
            gPJCmdTBL(ID).dt(6) = "20"
            ' In the mute commands, dt(7) follows the target named in memo ("31" video, "32"
            ' audio, "33" both), and dt(8) follows the state ("30" off, "31" on).
            gPJCmdTBL(ID).dt(7) = "31"
            gPJCmdTBL(ID).dt(8) = "30"
            gPJCmdTBL(ID).dt(9) = "0D"

            ' Index 50.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "VIDEO MUTE ON"
            gPJCmdTBL(ID).ascii = "VIDEO MUTE ON"
            gPJCmdTBL(ID).size = 10
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "41"
            gPJCmdTBL(ID).dt(3) = "56"
            gPJCmdTBL(ID).dt(4) = "4D"
            gPJCmdTBL(ID).dt(5) = "54"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "31"
            ' dt(8) "31" here, against "30" at index 49, is the only difference between this entry
            ' and the previous one.
            gPJCmdTBL(ID).dt(8) = "31"
            gPJCmdTBL(ID).dt(9) = "0D"

            ' Index 51, the first audio entry. Only dt(7) changes from the video pair.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "AUDIO MUTE OFF"
            gPJCmdTBL(ID).ascii = "AUDIO MUTE OFF"
            gPJCmdTBL(ID).size = 10
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "41"
            gPJCmdTBL(ID).dt(3) = "56"
            gPJCmdTBL(ID).dt(4) = "4D"
            gPJCmdTBL(ID).dt(5) = "54"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "32"
            gPJCmdTBL(ID).dt(8) = "30"
            gPJCmdTBL(ID).dt(9) = "0D"

            ' Index 52.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "AUDIO MUTE ON"
            gPJCmdTBL(ID).ascii = "AUDIO MUTE ON"
            gPJCmdTBL(ID).size = 10
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "41"
            gPJCmdTBL(ID).dt(3) = "56"
            gPJCmdTBL(ID).dt(4) = "4D"
            gPJCmdTBL(ID).dt(5) = "54"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "32"
            gPJCmdTBL(ID).dt(8) = "31"
            gPJCmdTBL(ID).dt(9) = "0D"

            ' Index 53. "33" in dt(7) covers video and audio together.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "V+A MUTE OFF"
            gPJCmdTBL(ID).ascii = "V+A MUTE OFF"
            gPJCmdTBL(ID).size = 10
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "41"
            gPJCmdTBL(ID).dt(3) = "56"
            gPJCmdTBL(ID).dt(4) = "4D"
            gPJCmdTBL(ID).dt(5) = "54"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "33"
            gPJCmdTBL(ID).dt(8) = "30"
            gPJCmdTBL(ID).dt(9) = "0D"

            ' Index 54, the last of the six mute commands.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "V+A MUTE ON"
            gPJCmdTBL(ID).ascii = "V+A MUTE ON"
            gPJCmdTBL(ID).size = 10
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "41"
            gPJCmdTBL(ID).dt(3) = "56"
            gPJCmdTBL(ID).dt(4) = "4D"
            gPJCmdTBL(ID).dt(5) = "54"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "33"
            gPJCmdTBL(ID).dt(8) = "31"
            gPJCmdTBL(ID).dt(9) = "0D"

            ' Index 55. This entry keeps dt(2) to dt(5) from the mute commands but puts the query
            ' value in dt(7) instead of a target and a state, so its size is 9.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "MUTE STATUS"
            gPJCmdTBL(ID).ascii = "MUTE STATUS"
            gPJCmdTBL(ID).size = 9
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "41"
            gPJCmdTBL(ID).dt(3) = "56"
            gPJCmdTBL(ID).dt(4) = "4D"
            gPJCmdTBL(ID).dt(5) = "54"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "3F"
            gPJCmdTBL(ID).dt(8) = "0D"

            ' Index 56. dt(2) to dt(5) take new values, and the rest of the layout matches the
            ' other queries.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "ERROR STATUS"
            gPJCmdTBL(ID).ascii = "ERROR STATUS"
            gPJCmdTBL(ID).size = 9
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "45"
            gPJCmdTBL(ID).dt(3) = "52"
            gPJCmdTBL(ID).dt(4) = "53"
            gPJCmdTBL(ID).dt(5) = "54"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "3F"
            gPJCmdTBL(ID).dt(8) = "0D"

            ' Index 57.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "LAMP STATUS"
            gPJCmdTBL(ID).ascii = "LAMP STATUS"
            gPJCmdTBL(ID).size = 9
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "4C"
            gPJCmdTBL(ID).dt(3) = "41"
            gPJCmdTBL(ID).dt(4) = "4D"
            gPJCmdTBL(ID).dt(5) = "50"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "3F"
            gPJCmdTBL(ID).dt(8) = "0D"

            ' Index 58.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "INPUT LIST ST"
            gPJCmdTBL(ID).ascii = "INPUT LIST ST"
            gPJCmdTBL(ID).size = 9
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "49"
            gPJCmdTBL(ID).dt(3) = "4E"
            gPJCmdTBL(ID).dt(4) = "53"
            gPJCmdTBL(ID).dt(5) = "54"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "3F"
            gPJCmdTBL(ID).dt(8) = "0D"

            ' Index 59.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "NAME INFO"
            gPJCmdTBL(ID).ascii = "NAME INFO"
            gPJCmdTBL(ID).size = 9
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "4E"
            gPJCmdTBL(ID).dt(3) = "41"
            gPJCmdTBL(ID).dt(4) = "4D"
            gPJCmdTBL(ID).dt(5) = "45"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "3F"
            gPJCmdTBL(ID).dt(8) = "0D"

            ' Index 60. MAKER INFO, MODEL INFO and ETC INFO share dt(2) to dt(4) and differ only
            ' in dt(5): "31", "32" and "4F".
            ID = ID + 1
            gPJCmdTBL(ID).memo = "MAKER INFO"
            gPJCmdTBL(ID).ascii = "MAKER INFO"
            gPJCmdTBL(ID).size = 9
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "49"
            gPJCmdTBL(ID).dt(3) = "4E"
            gPJCmdTBL(ID).dt(4) = "46"
            gPJCmdTBL(ID).dt(5) = "31"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "3F"
            gPJCmdTBL(ID).dt(8) = "0D"

            ' Index 61.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "MODEL INFO"
            gPJCmdTBL(ID).ascii = "MODEL INFO"
            gPJCmdTBL(ID).size = 9
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "49"
            gPJCmdTBL(ID).dt(3) = "4E"
            gPJCmdTBL(ID).dt(4) = "46"
            gPJCmdTBL(ID).dt(5) = "32"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "3F"
            gPJCmdTBL(ID).dt(8) = "0D"

            ' Index 62, the last slot the 0 to 62 allocation loop created. One more entry after
            ' this would need index 63.
            ID = ID + 1
            gPJCmdTBL(ID).memo = "ETC INFO"
            gPJCmdTBL(ID).ascii = "ETC INFO"
            gPJCmdTBL(ID).size = 9
            gPJCmdTBL(ID).dt(0) = "25"
            gPJCmdTBL(ID).dt(1) = "31"
            gPJCmdTBL(ID).dt(2) = "49"
            gPJCmdTBL(ID).dt(3) = "4E"
            gPJCmdTBL(ID).dt(4) = "46"
            gPJCmdTBL(ID).dt(5) = "4F"
            gPJCmdTBL(ID).dt(6) = "20"
            gPJCmdTBL(ID).dt(7) = "3F"
            gPJCmdTBL(ID).dt(8) = "0D"

            ' The receive table starts again at index 0. This first entry is written at 0
            ' directly, and from then on ID is incremented before each write. After each block, ID
            ' is therefore the index of the entry just written.
            ID = 0
            '----------------------------------------------------------------------------------------------------------

            gPJRecvCmdTBL(ID).memo = "POWER ACK"
            gPJRecvCmdTBL(ID).ascii = "POWER ACK"
            ' POWER ACK has size 10. dt(7) and dt(8) take the place of the single query value, and
            ' dt(9) ends the entry.
            gPJRecvCmdTBL(ID).size = 10
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "50"
            gPJRecvCmdTBL(ID).dt(3) = "4F"
            gPJRecvCmdTBL(ID).dt(4) = "57"
            gPJRecvCmdTBL(ID).dt(5) = "52"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            ' Every receive entry has "3D" in dt(6), where every send entry has "20". dt(6) alone
            ' therefore separates a receive pattern from a send pattern.
            gPJRecvCmdTBL(ID).dt(7) = "4F"
            gPJRecvCmdTBL(ID).dt(8) = "4B"
            gPJRecvCmdTBL(ID).dt(9) = "0D"

            ID = ID + 1
            ' Each group of error replies shares everything up to dt(9) and differs only in
            ' dt(10): "32" for PARA ERR, "33" for BUSY ERR, "34" for PJ ERR. The same pattern
            ' repeats for INPUT, MUTE, ERROR, LAMP, INPUT LIST, NAME, MAKER, MODEL and ETC.
            gPJRecvCmdTBL(ID).memo = "POWER PARA ERR"
            gPJRecvCmdTBL(ID).ascii = "POWER PARA ERR"
            ' Error replies have size 12. dt(7) to dt(9) are the same three values in every error
            ' entry, followed by the error kind in dt(10) and "0D" in dt(11).
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "50"
            gPJRecvCmdTBL(ID).dt(3) = "4F"
            gPJRecvCmdTBL(ID).dt(4) = "57"
            gPJRecvCmdTBL(ID).dt(5) = "52"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "32"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 2.
            gPJRecvCmdTBL(ID).memo = "POWER BUSY ERR"
            gPJRecvCmdTBL(ID).ascii = "POWER BUSY ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "50"
            gPJRecvCmdTBL(ID).dt(3) = "4F"
            gPJRecvCmdTBL(ID).dt(4) = "57"
            gPJRecvCmdTBL(ID).dt(5) = "52"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "33"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 3, the last of the four POWER replies that share dt(7) to dt(9) or the ACK
            ' layout.
            gPJRecvCmdTBL(ID).memo = "POWER PJ ERR"
            gPJRecvCmdTBL(ID).ascii = "POWER PJ ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "50"
            gPJRecvCmdTBL(ID).dt(3) = "4F"
            gPJRecvCmdTBL(ID).dt(4) = "57"
            gPJRecvCmdTBL(ID).dt(5) = "52"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "34"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 4. The four power-state replies, 4 to 7, are size 9 and differ only in dt(7):
            ' "30" for STANDBY, "31" for ON, "32" for COOLING and "33" for WARM-UP.
            gPJRecvCmdTBL(ID).memo = "POWER STANDBY"
            gPJRecvCmdTBL(ID).ascii = "POWER STANDBY"
            gPJRecvCmdTBL(ID).size = 9
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "50"
            gPJRecvCmdTBL(ID).dt(3) = "4F"
            gPJRecvCmdTBL(ID).dt(4) = "57"
            gPJRecvCmdTBL(ID).dt(5) = "52"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "30"
            gPJRecvCmdTBL(ID).dt(8) = "0D"

            ID = ID + 1
            ' The memo "POWER ON" also names send entry 1, so a search by memo alone has to know
            ' which of the two tables it is searching.
            gPJRecvCmdTBL(ID).memo = "POWER ON"
            gPJRecvCmdTBL(ID).ascii = "POWER ON"
            gPJRecvCmdTBL(ID).size = 9
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "50"
            gPJRecvCmdTBL(ID).dt(3) = "4F"
            gPJRecvCmdTBL(ID).dt(4) = "57"
            gPJRecvCmdTBL(ID).dt(5) = "52"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "31"
            gPJRecvCmdTBL(ID).dt(8) = "0D"

            ID = ID + 1
            ' Index 6.
            gPJRecvCmdTBL(ID).memo = "POWER COOLING"
            gPJRecvCmdTBL(ID).ascii = "POWER COOLING"
            gPJRecvCmdTBL(ID).size = 9
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "50"
            gPJRecvCmdTBL(ID).dt(3) = "4F"
            gPJRecvCmdTBL(ID).dt(4) = "57"
            gPJRecvCmdTBL(ID).dt(5) = "52"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "32"
            gPJRecvCmdTBL(ID).dt(8) = "0D"

            ID = ID + 1
            ' Index 7, the last power reply. The INPUT replies start at 8.
            gPJRecvCmdTBL(ID).memo = "POWER WARM-UP"
            gPJRecvCmdTBL(ID).ascii = "POWER WARM-UP"
            gPJRecvCmdTBL(ID).size = 9
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "50"
            gPJRecvCmdTBL(ID).dt(3) = "4F"
            gPJRecvCmdTBL(ID).dt(4) = "57"
            gPJRecvCmdTBL(ID).dt(5) = "52"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "33"
            gPJRecvCmdTBL(ID).dt(8) = "0D"

            ID = ID + 1
            ' Index 8. This entry has the same layout as POWER ACK, with dt(2) to dt(5) taken from
            ' the INPUT commands.
            gPJRecvCmdTBL(ID).memo = "INPUT ACK"
            gPJRecvCmdTBL(ID).ascii = "INPUT ACK"
            gPJRecvCmdTBL(ID).size = 10
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "50"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "4F"
            gPJRecvCmdTBL(ID).dt(8) = "4B"
            gPJRecvCmdTBL(ID).dt(9) = "0D"

            ID = ID + 1
            ' Index 9. It is named SEL ERR rather than PARA ERR, but dt(10) is "32", just as in
            ' POWER PARA ERR.
            gPJRecvCmdTBL(ID).memo = "INPUT SEL ERR"
            gPJRecvCmdTBL(ID).ascii = "INPUT SEL ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "50"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "32"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 10.
            gPJRecvCmdTBL(ID).memo = "INPUT BUSY ERR"
            gPJRecvCmdTBL(ID).ascii = "INPUT BUSY ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "50"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "33"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 11, the value ID holds when the nested loop starts.
            gPJRecvCmdTBL(ID).memo = "INPUT PJ ERR"
            gPJRecvCmdTBL(ID).ascii = "INPUT PJ ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "50"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "34"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            '---------------------------------------------------------
            iPinField = New String() {"RGB", "VIDEO", "DIGITAL", "STORAGE", "NETWORK"}
            ' ID is 11 on entry, the index of INPUT PJ ERR, and is incremented before each write,
            ' so this nested loop fills 12 to 56. i picks the field name and dt(7), j picks the
            ' number and dt(8). With i = 1 and j = 2, memo becomes "INPUT VIDEO3", dt(7) "32" and
            ' dt(8) "33".
            For i = 0 To 4
                ' j restarts for each i while ID keeps rising through all 45 passes, so group i
                ' and number j land at index 12 + 9 * i + j. For example, i = 4 and j = 8 give 56.
                ' The send entry with the same memo sits at 3 + 9 * i + j, exactly nine lower.
                For j = 0 To 8
                    ID = ID + 1
                    ' The parentheses around j + 1 give the same text as the send loops'
                    ' unparenthesised i + 1, since + already binds tighter than &.
                    gPJRecvCmdTBL(ID).memo = "INPUT " & iPinField(i) & (j + 1)
                    gPJRecvCmdTBL(ID).ascii = "INPUT " & iPinField(i) & (j + 1)
                    gPJRecvCmdTBL(ID).size = 10
                    gPJRecvCmdTBL(ID).dt(0) = "25"
                    gPJRecvCmdTBL(ID).dt(1) = "31"
                    gPJRecvCmdTBL(ID).dt(2) = "49"
                    gPJRecvCmdTBL(ID).dt(3) = "4E"
                    gPJRecvCmdTBL(ID).dt(4) = "50"
                    gPJRecvCmdTBL(ID).dt(5) = "54"
                    gPJRecvCmdTBL(ID).dt(6) = "3D"
                    ' dt(7) runs "31" to "35" in the same field order as the five send loops
                    ' above, which set "31" for RGB through "35" for NETWORK. Reordering iPinField
                    ' breaks that match. i must stay within the five names and j within 0 to 8 so
                    ' both values remain two characters.
                    gPJRecvCmdTBL(ID).dt(7) = "3" & (i + 1)
                    ' dt(8) equals the send entry's dt(8) for the same input number, so each
                    ' generated reply has the same dt(7) and dt(8) as the send entry with the same
                    ' memo.
                    gPJRecvCmdTBL(ID).dt(8) = "3" & (j + 1)
                    gPJRecvCmdTBL(ID).dt(9) = "0D"
                Next j
            Next i


            '----------------------------------------------------------
            ID = ID + 1
            gPJRecvCmdTBL(ID).memo = "MUTE ACK"
            gPJRecvCmdTBL(ID).ascii = "MUTE ACK"
            gPJRecvCmdTBL(ID).size = 10
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "41"
            gPJRecvCmdTBL(ID).dt(3) = "56"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "4F"
            gPJRecvCmdTBL(ID).dt(8) = "4B"
            gPJRecvCmdTBL(ID).dt(9) = "0D"

            ID = ID + 1
            ' Index 58.
            gPJRecvCmdTBL(ID).memo = "MUTE PARA ERR"
            gPJRecvCmdTBL(ID).ascii = "MUTE PARA ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "41"
            gPJRecvCmdTBL(ID).dt(3) = "56"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "32"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 59.
            gPJRecvCmdTBL(ID).memo = "MUTE BUSY ERR"
            gPJRecvCmdTBL(ID).ascii = "MUTE BUSY ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "41"
            gPJRecvCmdTBL(ID).dt(3) = "56"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "33"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 60, the last MUTE error reply.
            gPJRecvCmdTBL(ID).memo = "MUTE PJ ERR"
            gPJRecvCmdTBL(ID).ascii = "MUTE PJ ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "41"
            gPJRecvCmdTBL(ID).dt(3) = "56"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "34"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 61. The four mute-state replies, 61 to 64, use the dt(7) and dt(8) pairs of
            ' send entries 54, 53, 50 and 52, in that order.
            gPJRecvCmdTBL(ID).memo = "MUTE V+A"
            gPJRecvCmdTBL(ID).ascii = "MUTE V+A"
            gPJRecvCmdTBL(ID).size = 10
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "41"
            gPJRecvCmdTBL(ID).dt(3) = "56"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "33"
            gPJRecvCmdTBL(ID).dt(8) = "31"
            gPJRecvCmdTBL(ID).dt(9) = "0D"

            ID = ID + 1
            ' Index 62. Its dt(7) and dt(8), "33" and "30", match send entry 53, V+A MUTE OFF.
            gPJRecvCmdTBL(ID).memo = "MUTE OFF V+A"
            gPJRecvCmdTBL(ID).ascii = "MUTE OFF V+A"
            gPJRecvCmdTBL(ID).size = 10
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "41"
            gPJRecvCmdTBL(ID).dt(3) = "56"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "33"
            gPJRecvCmdTBL(ID).dt(8) = "30"
            gPJRecvCmdTBL(ID).dt(9) = "0D"

            ID = ID + 1
            ' Index 63.
            gPJRecvCmdTBL(ID).memo = "MUTE VIDEO"
            gPJRecvCmdTBL(ID).ascii = "MUTE VIDEO"
            gPJRecvCmdTBL(ID).size = 10
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "41"
            gPJRecvCmdTBL(ID).dt(3) = "56"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "31"
            gPJRecvCmdTBL(ID).dt(8) = "31"
            gPJRecvCmdTBL(ID).dt(9) = "0D"

            ID = ID + 1
            ' Index 64, the last MUTE entry.
            gPJRecvCmdTBL(ID).memo = "MUTE AUDIO"
            gPJRecvCmdTBL(ID).ascii = "MUTE AUDIO"
            gPJRecvCmdTBL(ID).size = 10
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "41"
            gPJRecvCmdTBL(ID).dt(3) = "56"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "32"
            gPJRecvCmdTBL(ID).dt(8) = "31"
            gPJRecvCmdTBL(ID).dt(9) = "0D"

            ID = ID + 1
            ' Index 65. From here on, each group has three entries, the reply followed by BUSY
            ' ("33") and PJ ("34"), with no PARA entry. The seven groups fill 65 to 85.
            gPJRecvCmdTBL(ID).memo = "ERROR STATUS"
            gPJRecvCmdTBL(ID).ascii = "ERROR STATUS"
            gPJRecvCmdTBL(ID).size = 14
            ' This is the longest receive entry, with size 14, dt(0) to dt(13). Six "00" values
            ' sit between dt(6) and the terminator.
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "45"
            gPJRecvCmdTBL(ID).dt(3) = "52"
            gPJRecvCmdTBL(ID).dt(4) = "53"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            ' These "00" values are fixed here. Nothing in this routine writes other values into
            ' them.
            gPJRecvCmdTBL(ID).dt(7) = "00"
            gPJRecvCmdTBL(ID).dt(8) = "00"
            gPJRecvCmdTBL(ID).dt(9) = "00"
            gPJRecvCmdTBL(ID).dt(10) = "00"
            gPJRecvCmdTBL(ID).dt(11) = "00"
            gPJRecvCmdTBL(ID).dt(12) = "00"
            gPJRecvCmdTBL(ID).dt(13) = "0D"

            ID = ID + 1
            ' Index 66.
            gPJRecvCmdTBL(ID).memo = "ERROR BUSY ERR"
            gPJRecvCmdTBL(ID).ascii = "ERROR BUSY ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "45"
            gPJRecvCmdTBL(ID).dt(3) = "52"
            gPJRecvCmdTBL(ID).dt(4) = "53"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "33"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 67.
            gPJRecvCmdTBL(ID).memo = "ERROR PJ ERR"
            gPJRecvCmdTBL(ID).ascii = "ERROR PJ ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "45"
            gPJRecvCmdTBL(ID).dt(3) = "52"
            gPJRecvCmdTBL(ID).dt(4) = "53"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "34"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 68.
            gPJRecvCmdTBL(ID).memo = "LAMP STATUS"
            gPJRecvCmdTBL(ID).ascii = "LAMP STATUS"
            ' LAMP STATUS has size 11, dt(0) to dt(10), with "00", "20", "00" between the "3D" and
            ' the terminator.
            gPJRecvCmdTBL(ID).size = 11
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "4C"
            gPJRecvCmdTBL(ID).dt(3) = "41"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "50"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "00"
            gPJRecvCmdTBL(ID).dt(8) = "20"
            gPJRecvCmdTBL(ID).dt(9) = "00"
            gPJRecvCmdTBL(ID).dt(10) = "0D"

            ID = ID + 1
            ' Index 69.
            gPJRecvCmdTBL(ID).memo = "LAMP BUSY ERR"
            gPJRecvCmdTBL(ID).ascii = "LAMP BUSY ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "4C"
            gPJRecvCmdTBL(ID).dt(3) = "41"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "50"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "33"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 70.
            gPJRecvCmdTBL(ID).memo = "LAMP PJ ERR"
            gPJRecvCmdTBL(ID).ascii = "LAMP PJ ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "4C"
            gPJRecvCmdTBL(ID).dt(3) = "41"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "50"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "34"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 71.
            gPJRecvCmdTBL(ID).memo = "INPUT LIST ST"
            gPJRecvCmdTBL(ID).ascii = "INPUT LIST ST"
            ' Size 9, with one "00" at dt(7). The NAME, MAKER, MODEL and ETC replies below use the
            ' same layout: size 9 and a single "00".
            gPJRecvCmdTBL(ID).size = 9
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "53"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "00"
            gPJRecvCmdTBL(ID).dt(8) = "0D"

            ID = ID + 1
            ' Index 72. The memo says BSY here and ERR on the next entry, but dt(10) is "33" and
            ' "34", as in every other BUSY and PJ entry.
            gPJRecvCmdTBL(ID).memo = "INPUT LIST BSY"
            gPJRecvCmdTBL(ID).ascii = "INPUT LIST BSY"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "53"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "33"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 73.
            gPJRecvCmdTBL(ID).memo = "INPUT LIST ERR"
            gPJRecvCmdTBL(ID).ascii = "INPUT LIST ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "53"
            gPJRecvCmdTBL(ID).dt(5) = "54"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "34"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 74. dt(2) to dt(5) match the send entry NAME INFO at 59.
            gPJRecvCmdTBL(ID).memo = "NAME INFO"
            gPJRecvCmdTBL(ID).ascii = "NAME INFO"
            gPJRecvCmdTBL(ID).size = 9
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "4E"
            gPJRecvCmdTBL(ID).dt(3) = "41"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "45"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "00"
            gPJRecvCmdTBL(ID).dt(8) = "0D"

            ID = ID + 1
            ' Index 75.
            gPJRecvCmdTBL(ID).memo = "NAME BUSY ERR"
            gPJRecvCmdTBL(ID).ascii = "NAME BUSY ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "4E"
            gPJRecvCmdTBL(ID).dt(3) = "41"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "45"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "33"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 76.
            gPJRecvCmdTBL(ID).memo = "NAME PJ ERR"
            gPJRecvCmdTBL(ID).ascii = "NAME PJ ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "4E"
            gPJRecvCmdTBL(ID).dt(3) = "41"
            gPJRecvCmdTBL(ID).dt(4) = "4D"
            gPJRecvCmdTBL(ID).dt(5) = "45"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "34"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 77. The MAKER, MODEL and ETC replies keep the same dt(5) values as their send
            ' queries: "31", "32" and "4F".
            gPJRecvCmdTBL(ID).memo = "MAKER INFO"
            gPJRecvCmdTBL(ID).ascii = "MAKER INFO"
            gPJRecvCmdTBL(ID).size = 9
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "46"
            gPJRecvCmdTBL(ID).dt(5) = "31"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "00"
            gPJRecvCmdTBL(ID).dt(8) = "0D"

            ID = ID + 1
            ' Index 78.
            gPJRecvCmdTBL(ID).memo = "MAKER BUSY ERR"
            gPJRecvCmdTBL(ID).ascii = "MAKER BUSY ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "46"
            gPJRecvCmdTBL(ID).dt(5) = "31"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "33"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 79.
            gPJRecvCmdTBL(ID).memo = "MAKER PJ ERR"
            gPJRecvCmdTBL(ID).ascii = "MAKER PJ ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "46"
            gPJRecvCmdTBL(ID).dt(5) = "31"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "34"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 80.
            gPJRecvCmdTBL(ID).memo = "MODEL INFO"
            gPJRecvCmdTBL(ID).ascii = "MODEL INFO"
            gPJRecvCmdTBL(ID).size = 9
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "46"
            gPJRecvCmdTBL(ID).dt(5) = "32"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "00"
            gPJRecvCmdTBL(ID).dt(8) = "0D"

            ID = ID + 1
            ' Index 81.
            gPJRecvCmdTBL(ID).memo = "MODEL BUSY ERR"
            gPJRecvCmdTBL(ID).ascii = "MODEL BUSY ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "46"
            gPJRecvCmdTBL(ID).dt(5) = "32"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "33"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 82.
            gPJRecvCmdTBL(ID).memo = "MODEL PJ ERR"
            gPJRecvCmdTBL(ID).ascii = "MODEL PJ ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "46"
            gPJRecvCmdTBL(ID).dt(5) = "32"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "34"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 83.
            gPJRecvCmdTBL(ID).memo = "ETC INFO"
            gPJRecvCmdTBL(ID).ascii = "ETC INFO"
            gPJRecvCmdTBL(ID).size = 9
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "46"
            gPJRecvCmdTBL(ID).dt(5) = "4F"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "00"
            gPJRecvCmdTBL(ID).dt(8) = "0D"

            ID = ID + 1
            ' Index 84.
            gPJRecvCmdTBL(ID).memo = "ETC BUSY ERR"
            gPJRecvCmdTBL(ID).ascii = "ETC BUSY ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "46"
            gPJRecvCmdTBL(ID).dt(5) = "4F"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "33"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ID = ID + 1
            ' Index 85, the last receive write. NAME_SLAVE1_CH1_UP must be at least this value for
            ' the slot to exist.
            gPJRecvCmdTBL(ID).memo = "ETC PJ ERR"
            gPJRecvCmdTBL(ID).ascii = "ETC PJ ERR"
            gPJRecvCmdTBL(ID).size = 12
            gPJRecvCmdTBL(ID).dt(0) = "25"
            gPJRecvCmdTBL(ID).dt(1) = "31"
            gPJRecvCmdTBL(ID).dt(2) = "49"
            gPJRecvCmdTBL(ID).dt(3) = "4E"
            gPJRecvCmdTBL(ID).dt(4) = "46"
            gPJRecvCmdTBL(ID).dt(5) = "4F"
            gPJRecvCmdTBL(ID).dt(6) = "3D"
            gPJRecvCmdTBL(ID).dt(7) = "45"
            gPJRecvCmdTBL(ID).dt(8) = "52"
            gPJRecvCmdTBL(ID).dt(9) = "52"
            gPJRecvCmdTBL(ID).dt(10) = "34"
            gPJRecvCmdTBL(ID).dt(11) = "0D"

            ' Writes one line per receive slot as index plus one, a colon and the memo, e.g.
            ' "1:POWER ACK" for entry 0. It uses the same bound as the allocation loop, so any
            ' slots past 85 are listed with whatever memo Clear left.
            For i = 0 To NAME_SLAVE1_CH1_UP
                ' The printed number is i + 1, so the line for entry 0 reads "1:POWER ACK" and the
                ' line for the last entry written, index 85, reads "86:ETC PJ ERR".
                Console.WriteLine((i + 1) & ":" & gPJRecvCmdTBL(i).memo)
            Next i

        Catch ex As Exception
            ' An exception at any step ends the reset there and the remaining steps do not run.
            ' Apart from this console line the caller is not told, so the working data can be left
            ' partly reset.
            System.Console.WriteLine("mWorkClearData Error = " & ex.Message)
        End Try
    End Sub

End Module
End Namespace
