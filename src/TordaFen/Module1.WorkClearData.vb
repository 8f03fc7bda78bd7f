' Resets the shared state held in Module1's fields to fixed defaults and rebuilds the lookup
' tables that the rest of the program reads: display modes, port settings, pin numbers and device
' command frames. It all happens in one Sub, mWorkClearData, which runs top to bottom in a set
' order. First plain arrays, counters and flags are zeroed. Next, table entries are created with
' New and then given Initialize and Clear. Only after that are the send table gPJCmdTBL and reply
' table gPJRecvCmdTBL filled through running cursors m and n, followed by gMakerTBL and gMKCmdTBL,
' whose rows refer back to makers through MakerNo. Any exception stops the sequence where it
' happened and is only written to the console.
Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Module Module1
    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is on module-level fields. Almost
    ''' every field is assigned outright rather than adjusted from its earlier value; the exceptions
    ''' are objects that only have Clear called on them. So the outcome of the plain assignments
    ''' does not depend on what the fields held before the call.
    ''' </summary>
    Public Sub mWorkClearData()
        ' One Try covers the whole body. A failure partway, such as an index beyond an array's
        ' declared bound, leaves the earlier fields already reset and every later table as it was.
        ' The Catch at the end does not rethrow, so a caller cannot tell that the reset stopped
        ' early.
        Try

            'NEW 20140612
            Dim i As Integer
            ' i and j are reused as counters by many loops below. Near the end i is set back to 0
            ' and becomes the write position for gMakerTBL, so it carries no loop meaning there.
            Dim j As Integer

            'MULTIVIEW SOURCE SELECT TIMER CLEAR
            For i = 0 To 31
                ' Indexes 0 to 31 are written, 32 entries, the same row count used by the priority
                ' and GSS grids that follow. If any of these arrays were declared smaller, the
                ' first out-of-range write would throw and the Catch would skip everything after
                ' it.
                gAutoSwitchingTime(i) = 0
            Next i

            'MULTIVIEW SOURCE PRIORITY CLEAR
            For i = 0 To 31
                For j = 0 To 31
                    ' Row i, column j over a 32 by 32 grid, 1024 cells in all, so every priority
                    ' cell reads 0 after the reset.
                    gAutoSwitchingPriority(i, j) = 0
                Next j
            Next i

            'MULTIVIEW GSS DATA
            For i = 0 To 31
                For j = 0 To 15
                    ' The GSS grid is 32 rows by 16 columns, 512 cells. Each cell becomes empty
                    ' text rather than Nothing, so string calls on a cell after the reset see a
                    ' zero-length value instead of a null reference.
                    gGSS(i, j) = ""
                Next j
            Next i
            '////////////////
            stAspect(0).pSet(640, 480)
            ' Slot k of stAspect and slot k of stAspectString describe the same mode, so the two
            ' lists must stay in step: inserting, removing or reordering one entry means shifting
            ' the other the same way. Slots 0 to 16 each receive a different width and height
            ' pair.
            stAspect(1).pSet(800, 600)
            stAspect(2).pSet(1024, 768)
            stAspect(3).pSet(1280, 768)
            stAspect(4).pSet(1280, 800)
            stAspect(5).pSet(1280, 960)
            stAspect(6).pSet(1280, 1024)
            stAspect(7).pSet(1360, 768)
            stAspect(8).pSet(1366, 768)
            stAspect(9).pSet(1400, 1050)
            stAspect(10).pSet(1440, 900)
            stAspect(11).pSet(1600, 900)
            stAspect(12).pSet(1600, 1200)
            stAspect(13).pSet(1680, 1050)
            stAspect(14).pSet(1920, 1080)
            stAspect(15).pSet(1920, 1200)
            stAspect(16).pSet(2048, 1152)

            ' Slots 17 to 29 reuse pixel pairs. 17 and 18 both get 720x480, 19 and 20 get 720x576,
            ' 21 to 23 get 1280x720, and 24 to 29 get 1920x1080, the same pair as slot 14. A
            ' lookup from width and height back to a slot therefore has several answers; only the
            ' slot index, through stAspectString, tells these modes apart.
            stAspect(17).pSet(720, 480)
            stAspect(18).pSet(720, 480)
            stAspect(19).pSet(720, 576)
            stAspect(20).pSet(720, 576)
            stAspect(21).pSet(1280, 720)
            stAspect(22).pSet(1280, 720)
            stAspect(23).pSet(1280, 720)
            stAspect(24).pSet(1920, 1080)
            stAspect(25).pSet(1920, 1080)
            stAspect(26).pSet(1920, 1080)
            stAspect(27).pSet(1920, 1080)
            stAspect(28).pSet(1920, 1080)
            stAspect(29).pSet(1920, 1080)
            '////////////////
            stAspectString(0) = "VGA @60 (640x480)"
            ' The text at each index repeats, in parentheses, the pixel pair given to stAspect at
            ' that index. For example, index 9 pairs pSet(1400, 1050) with text ending in
            ' (1400x1050). An edit to one list that is not copied to the other makes the label
            ' disagree with the stored size.
            stAspectString(1) = "SVGA @60 (800x600)"
            stAspectString(2) = "XGA @60 (1024x768)"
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

            ' Indexes 17 to 29 differ from each other only in the part before the parentheses. For
            ' example, 24, 25 and 26 all read 1920x1080 but carry @50, @59.94 and @60, and 27 to
            ' 29 repeat those rates with a p instead of an i.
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
            '////////////////
            stReadBuffer = ""
            ' The receive text is emptied, the polling time starts at 0 and gSlaveLanPort starts
            ' at 1. The LAN port is the one value in this group that does not begin empty or zero.
            gSlavePorllingTime = 0
            gSlaveLanPort = 1
            '////////////////
            For i = 0 To 31
                ' Only column 0 of gBitmapConfig is cleared, for each of the 32 rows; any other
                ' columns the array has keep their contents through this reset.
                gBitmapConfig(i, 0).Clear()
            Next i
            For i = 0 To 31
                ' Clear is called on the existing gAudioInput entries without creating new ones,
                ' unlike the command tables further down, which get fresh instances.
                gAudioInput(i).Clear()
            Next i
            '////////////////
            stMachineType = TELVATO
            ' Machine identity goes back to TELVATO with an empty name and version, and the
            ' output, input, cross point and preset maximums all read 0 until other code stores
            ' device values.
            stIXMETOR804FDOpt = 0
            stMachineName = ""
            stMachineVersion = ""
            stOutputMax = 0
            stInputMax = 0
            stCrossPointMax = 0
            stPresetMax = 0
            '////////////////
            gGIVFlag = False
            ' gGIVFlag, gReadFlag and gTimeOutFlag start False, and gErrMsgCounter counts up from
            ' 0 again.
            gReadFlag = False
            gErrMsgCounter = 0
            gTimeOutFlag = False
            '
            Dim aCnt As Integer

            '////////////////
            gPinCount = 0
            ' aCnt is a local Integer with no initializer, so it starts at 0. The increment gives
            ' it the values 1 to 50 across the 50 passes of the loop; four of those values are
            ' dropped, leaving 46 pin numbers.
            For i = 0 To 49
                aCnt = aCnt + 1
                ' The values 1, 25, 26 and 50 are left out. Traced: aCnt 2 goes to gPinID(0) and
                ' aCnt 24 to gPinID(22). Then 25 and 26 are skipped, so 27 lands in gPinID(23),
                ' and 49 ends in gPinID(45).
                If (aCnt <> 1) And (aCnt <> 25) And (aCnt <> 26) And (aCnt <> 50) Then
                    ' gPinCount serves both as the next free slot and, after the loop, as the
                    ' number of slots filled, which ends at 46. gPinID must therefore have room
                    ' for indexes 0 to 45.
                    gPinID(gPinCount) = aCnt
                    gPinCount = gPinCount + 1
                End If
            Next i


            '////////////////
            'Extenal Variable Clear
            '////////////////
            stParallelTallyMode = True
            '
            stDemoFlag = True
            ' The parallel tally, demo and connect flags are all reset to True rather than False,
            ' so code that checks them after a reset finds them set. stComPort goes back to 0.
            stConnectFlag = True
            stComPort = 0
            ' The password is restored from the PASSWARD_DEF constant rather than being emptied.
            stPassWard = PASSWARD_DEF
            '
            stIP(0) = NAME_SLAVE6_CH9_DOWN
            ' stIP and stGwa receive the same values at indexes 0 to 2: NAME_SLAVE6_CH9_DOWN, 168
            ' and 1. They differ only at index 3, where stIP gets NAME_SLAVE7_CH4_UP and stGwa
            ' gets NAME_SLAVE7_CH4_DOWN.
            stIP(1) = 168
            stIP(2) = 1
            stIP(3) = NAME_SLAVE7_CH4_UP
            ' stSub holds NAME_MEM2_UP in its first three slots and 0 in the fourth.
            stSub(0) = NAME_MEM2_UP
            stSub(1) = NAME_MEM2_UP
            stSub(2) = NAME_MEM2_UP
            stSub(3) = 0
            stGwa(0) = NAME_SLAVE6_CH9_DOWN
            stGwa(1) = 168
            stGwa(2) = 1
            stGwa(3) = NAME_SLAVE7_CH4_DOWN
            ' stPort starts at 1100, the same value given below to the Port field of
            ' gPortConfigTBL entries 2 to 4. Changing one of these defaults without the other
            ' leaves them different. stBaudRate is set to 12.
            stPort = 1100
            stBaudRate = 12

            For i = 0 To 7
                ' The eight entries at indexes 0 to 7 of gSlaveTBL are cleared in place rather
                ' than replaced.
                gSlaveTBL(i).Clear()
            Next i

            ' The outer counter is j and the inner one i, so the grid is walked as row j, column
            ' i; all 1024 cells of the 32 by 32 grid become 0.
            For j = 0 To 31
                For i = 0 To 31
                    gBitmapInputNo5403(j, i) = 0
                Next i
            Next j

            For i = 0 To 87
                ' Indexes 0 to 87, 88 entries, are set True. The reset leaves any stCheck slot
                ' above 87 as it was.
                stCheck(i) = True
            Next i

            ' Every name from index 0 up to the NAME_DISPLAY4_DOWN bound is emptied first. The
            ' array must hold at least that bound plus one entries.
            For i = 0 To NAME_DISPLAY4_DOWN
                stName(i) = ""
            Next i
            ' This must follow the emptying loop: placed before it, the loop would overwrite
            ' stName(0) with empty text. After the reset this is the only stName entry that is not
            ' empty.
            stName(0) = My.Resources.STR_MAIN_PANEL

            For i = 0 To 31
                ' num runs from 1 to 32, so the table positions passed to SetNameUp and
                ' SetNameDown are 1-based while i is 0-based.
                Dim num As Integer = i + 1
                ' For i = 0 the upper video name becomes the STR_VIDEO resource text followed by
                ' 1, and the lower name is set to empty text. The audio table is filled with the
                ' same num values and its own resource prefix.
                VideoOutputTable.SetNameUp(My.Resources.STR_VIDEO & num, num)
                VideoOutputTable.SetNameDown("", num)
                AudioOutputTable.SetNameUp(My.Resources.STR_AUDIO & num, num)
                AudioOutputTable.SetNameDown("", num)
            Next i

            ' Both references are set to Nothing, so any code that runs after the reset must
            ' assign new objects to stClient and stns before using their members.
            stClient = Nothing
            stns = Nothing

            For i = 0 To 31
                ' For indexes 0 to 31, stVideoCh, stAudioCh and stMute start at -1 instead of 0.
                ' This is the same starting value stBusy gets below, while stAudioLevel next to
                ' them starts at 0.
                stVideoCh(i) = -1
                stAudioCh(i) = -1
                stMute(i) = -1
            Next i

            For i = 0 To 31
                ' All 32 audio levels are zeroed; only indexes 0 to 31 are touched.
                stAudioLevel(i) = 0
            Next i

            For i = 0 To NAME_SLAVE1_CH6_UP
                ' stAudioMixFlag is cleared up to the NAME_SLAVE1_CH6_UP constant rather than the
                ' 31 used by the loops around it. The array must hold at least that bound plus one
                ' entries, or this loop throws and ends the reset.
                stAudioMixFlag(i) = 0
            Next i

            ' stBusy starts at -1 and stSwitchingMode at SWITCHING_MODE_VA.
            stBusy = -1
            stSwitchingMode = SWITCHING_MODE_VA 'CONNECT MODE

            For i = 0 To 31
                ' Each of the 32 entries gets a new tagCommand, then Initialize, then Clear, in
                ' that order. Every command and port table below follows the same three-step
                ' pattern, so a new table added here should too.
                gCmdTBL(i) = New tagCommand
                gCmdTBL(i).Initialize()
                gCmdTBL(i).Clear()
            Next i

            For i = 0 To 31
                ' gRecvCmdTBL gets 32 fresh tagRecvCommand entries in the same New, Initialize,
                ' Clear order.
                gRecvCmdTBL(i) = New tagRecvCommand
                gRecvCmdTBL(i).Initialize()
                gRecvCmdTBL(i).Clear()
            Next i

            For i = 0 To NAME_VIDEO_OUT2_UP
                ' gCmdLinkTBL is sized by the NAME_VIDEO_OUT2_UP constant rather than a literal,
                ' so its entry count follows that constant.
                gCmdLinkTBL(i) = New tagCommandLink
                gCmdLinkTBL(i).Initialize()
                gCmdLinkTBL(i).Clear()
            Next i

            '//////////////

            For i = 0 To 62
                ' gPJCmdTBL gets 63 entries, indexes 0 to 62, and the send commands written below
                ' fill exactly indexes 0 to 62. Adding a send command means raising this bound,
                ' and the array must be able to hold the new index. These allocation loops must
                ' also stay ahead of the fill code below, since the fill writes into the entries
                ' created here.
                gPJCmdTBL(i) = New tagPJCommand
                gPJCmdTBL(i).Initialize()
                gPJCmdTBL(i).Clear()
            Next i

            For i = 0 To 85
                ' gPJRecvCmdTBL gets 86 entries, indexes 0 to 85. The reply patterns below fill
                ' them exactly: cursor n reaches 85 on the last one.
                gPJRecvCmdTBL(i) = New tagPJRecvCommand
                gPJRecvCmdTBL(i).Initialize()
                gPJRecvCmdTBL(i).Clear()
            Next i

            For i = 0 To 10
                ' gMakerTBL gets 11 entries, indexes 0 to 10, matching the eleven maker rows
                ' written near the end with MakerNo 1 to 11.
                gMakerTBL(i) = New tagMaker
                gMakerTBL(i).Initialize()
                gMakerTBL(i).Clear()
            Next i

            For i = 0 To 69
                ' gMKCmdTBL uses the same tagPJCommand type as gPJCmdTBL and gets 70 entries,
                ' indexes 0 to 69. Unlike the other two command tables, its rows are later placed
                ' at literal indexes rather than through a running cursor.
                gMKCmdTBL(i) = New tagPJCommand
                gMKCmdTBL(i).Initialize()
                gMKCmdTBL(i).Clear()
            Next i

            '//////////////////////////////////////////////
            For i = 0 To 28
                ' gPortConfigTBL gets 29 entries, indexes 0 to 28. Only entries 2 to 9 receive
                ' values below; the rest keep whatever Initialize and Clear leave in them.
                gPortConfigTBL(i) = New tagPortConfig
                gPortConfigTBL(i).Initialize()
                gPortConfigTBL(i).Clear()
            Next

            For i = 0 To 31
                ' gCrossPoint entries are only created with New; they get no Initialize or Clear
                ' calls, unlike the tables above.
                gCrossPoint(i) = New tagCrossPoint
            Next i


            'TCP Port
            gPortConfigTBL(2).PJLink = 0
            ' Once this block has run, entry 2 holds Port 1100, PJLink 1 and SendPort 4352.
            ' Entries 3 and 4 receive the same values, so all three are identical after the reset.
            gPortConfigTBL(2).Port = 1100
            gPortConfigTBL(2).PJLink = 1
            gPortConfigTBL(2).SendPort = 4352

            gPortConfigTBL(3).PJLink = 0
            gPortConfigTBL(3).Port = 1100
            gPortConfigTBL(3).PJLink = 1
            gPortConfigTBL(3).SendPort = 4352

            gPortConfigTBL(4).PJLink = 0
            gPortConfigTBL(4).Port = 1100
            gPortConfigTBL(4).PJLink = 1
            gPortConfigTBL(4).SendPort = 4352

            'RS-232
            gPortConfigTBL(5).PJLink = 0
            ' Entries 5 to 7 end with Port 23, PJLink 1 and SendPort 4352; they differ from
            ' entries 2 to 4 only in Port.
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

            'VISCA HTTP
            gPortConfigTBL(8).PJLink = 1
            ' Entries 8 and 9 end with Port 80, PJLink 1 and SendPort 4352.
            gPortConfigTBL(8).Port = 80
            gPortConfigTBL(8).PJLink = 1
            gPortConfigTBL(8).SendPort = 4352

            gPortConfigTBL(9).PJLink = 1
            gPortConfigTBL(9).Port = 80
            gPortConfigTBL(9).PJLink = 1
            gPortConfigTBL(9).SendPort = 4352

            '////////////////
            Dim l As Integer
            ' l counts within a repeated group, m is the next gPJCmdTBL slot and n the next
            ' gPJRecvCmdTBL slot. Each entry after the first bumps its cursor before writing, so
            ' the first entry of each table lands at index 0 and every later one directly after
            ' the previous one.
            Dim m As Integer
            Dim n As Integer
            '
            l = 0
            m = 0
            '
            gReadFlag = False

            For i = 0 To 10
                ' Indexes 0 to 10 of both gToggle and gToggleStatus are zeroed, 11 entries each.
                gToggle(i) = 0
                gToggleStatus(i) = 0
            Next i

            'POWER OFF
            gPJCmdTBL(m).memo = "POWER OFF"
            ' Send entry m = 0. memo and ascii carry the same label. size counts the dt slots
            ' written for the entry: here dt(0) to dt(8), so size is 9. Every entry in the three
            ' command tables keeps size equal to its highest dt index plus one, and a new entry
            ' should do the same.
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).ascii = "POWER OFF"
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "50"
            gPJCmdTBL(m).dt(3) = "4F"
            gPJCmdTBL(m).dt(4) = "57"
            gPJCmdTBL(m).dt(5) = "52"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "30"
            gPJCmdTBL(m).dt(8) = "0D"
            'POWER ON
            m = m + 1
            ' Entry m = 1 is built from the same nine strings as entry 0 except dt(7), which is
            ' "31" in place of "30". Entry m = 2 below changes the same slot to "3F".
            gPJCmdTBL(m).memo = "POWER ON"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).ascii = "POWER ON"
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "50"
            gPJCmdTBL(m).dt(3) = "4F"
            gPJCmdTBL(m).dt(4) = "57"
            gPJCmdTBL(m).dt(5) = "52"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "31"
            gPJCmdTBL(m).dt(8) = "0D"
            'POWER STATUS
            m = m + 1
            gPJCmdTBL(m).memo = "POWER STATUS"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).ascii = "POWER STATUS"
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "50"
            gPJCmdTBL(m).dt(3) = "4F"
            gPJCmdTBL(m).dt(4) = "57"
            gPJCmdTBL(m).dt(5) = "52"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "3F"
            gPJCmdTBL(m).dt(8) = "0D"

            'INPUT
            'INPUT RGB
            For l = 0 To 8
                ' The RGB group fills m = 3 to 11. l + 1 makes the label 1-based, so l = 0 gives
                ' "INPUT RGB1" and l = 8 gives "INPUT RGB9". All five input groups are ten slots
                ' long.
                m = m + 1
                gPJCmdTBL(m).memo = "INPUT RGB" & (l + 1)
                gPJCmdTBL(m).size = 10
                gPJCmdTBL(m).ascii = "INPUT RGB" & (l + 1)
                gPJCmdTBL(m).dt(0) = "25"
                gPJCmdTBL(m).dt(1) = "31"
                gPJCmdTBL(m).dt(2) = "49"
                gPJCmdTBL(m).dt(3) = "4E"
                gPJCmdTBL(m).dt(4) = "50"
                gPJCmdTBL(m).dt(5) = "54"
                gPJCmdTBL(m).dt(6) = "20"
                gPJCmdTBL(m).dt(7) = "31"
                ' The last digit slot is "3" joined to l + 1, so l = 0 gives "31" and l = 8 gives
                ' "39". l has to stay at 8 or below: l = 9 would produce the three-character "310"
                ' in a slot that otherwise always holds two characters.
                gPJCmdTBL(m).dt(8) = "3" & (l + 1)
                gPJCmdTBL(m).dt(9) = "0D"
            Next l

            'INPUT VIDEO
            For l = 0 To 8
                ' The VIDEO group fills m = 12 to 20 and differs from the RGB group only at dt(7),
                ' "32" instead of "31". Slots dt(0) to dt(6) are shared by all five input groups.
                m = m + 1
                gPJCmdTBL(m).memo = "INPUT VIDEO" & (l + 1)
                gPJCmdTBL(m).ascii = "INPUT VIDEO" & (l + 1)
                gPJCmdTBL(m).size = 10
                gPJCmdTBL(m).dt(0) = "25"
                gPJCmdTBL(m).dt(1) = "31"
                gPJCmdTBL(m).dt(2) = "49"
                gPJCmdTBL(m).dt(3) = "4E"
                gPJCmdTBL(m).dt(4) = "50"
                gPJCmdTBL(m).dt(5) = "54"
                gPJCmdTBL(m).dt(6) = "20"
                gPJCmdTBL(m).dt(7) = "32"
                gPJCmdTBL(m).dt(8) = "3" & (l + 1)
                gPJCmdTBL(m).dt(9) = "0D"
            Next l

            'INPUT DIGITAL
            For l = 0 To 8
                ' The DIGITAL group fills m = 21 to 29, with dt(7) "33".
                m = m + 1
                gPJCmdTBL(m).memo = "INPUT DIGITAL" & (l + 1)
                gPJCmdTBL(m).ascii = "INPUT DIGITAL" & (l + 1)
                gPJCmdTBL(m).size = 10
                gPJCmdTBL(m).dt(0) = "25"
                gPJCmdTBL(m).dt(1) = "31"
                gPJCmdTBL(m).dt(2) = "49"
                gPJCmdTBL(m).dt(3) = "4E"
                gPJCmdTBL(m).dt(4) = "50"
                gPJCmdTBL(m).dt(5) = "54"
                gPJCmdTBL(m).dt(6) = "20"
                gPJCmdTBL(m).dt(7) = "33"
                gPJCmdTBL(m).dt(8) = "3" & (l + 1)
                gPJCmdTBL(m).dt(9) = "0D"
            Next l

            'INPUT STORAGE
            For l = 0 To 8
                ' The STORAGE group fills m = 30 to 38, with dt(7) "34".
                m = m + 1
                gPJCmdTBL(m).memo = "INPUT STORAGE" & (l + 1)
                gPJCmdTBL(m).ascii = "INPUT STORAGE" & (l + 1)
                gPJCmdTBL(m).size = 10
                gPJCmdTBL(m).dt(0) = "25"
                gPJCmdTBL(m).dt(1) = "31"
                gPJCmdTBL(m).dt(2) = "49"
                gPJCmdTBL(m).dt(3) = "4E"
                gPJCmdTBL(m).dt(4) = "50"
                gPJCmdTBL(m).dt(5) = "54"
                gPJCmdTBL(m).dt(6) = "20"
                gPJCmdTBL(m).dt(7) = "34"
                gPJCmdTBL(m).dt(8) = "3" & (l + 1)
                gPJCmdTBL(m).dt(9) = "0D"
            Next l

            'INPUT NETWORK
            For l = 0 To 8
                ' The NETWORK group fills m = 39 to 47, with dt(7) "35". It is the last of the
                ' five groups, so m enters the next block at 47.
                m = m + 1
                gPJCmdTBL(m).memo = "INPUT NETWORK" & (l + 1)
                gPJCmdTBL(m).ascii = "INPUT NETWORK" & (l + 1)
                gPJCmdTBL(m).size = 10
                gPJCmdTBL(m).dt(0) = "25"
                gPJCmdTBL(m).dt(1) = "31"
                gPJCmdTBL(m).dt(2) = "49"
                gPJCmdTBL(m).dt(3) = "4E"
                gPJCmdTBL(m).dt(4) = "50"
                gPJCmdTBL(m).dt(5) = "54"
                gPJCmdTBL(m).dt(6) = "20"
                gPJCmdTBL(m).dt(7) = "35"
                gPJCmdTBL(m).dt(8) = "3" & (l + 1)
                gPJCmdTBL(m).dt(9) = "0D"
            Next l

            'INPUT SEL ST
            m = m + 1
            ' m = 48. This nine-slot entry shares dt(0) to dt(6) with the input groups but puts
            ' "3F" at dt(7), the same final pattern POWER STATUS uses at m = 2.
            gPJCmdTBL(m).memo = "INPUT SEL ST"
            gPJCmdTBL(m).ascii = "INPUT SEL ST"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "49"
            gPJCmdTBL(m).dt(3) = "4E"
            gPJCmdTBL(m).dt(4) = "50"
            gPJCmdTBL(m).dt(5) = "54"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "3F"
            gPJCmdTBL(m).dt(8) = "0D"

            'MUTE
            'VIDEO MUTE
            'OFF
            m = m + 1
            ' m = 49. The six mute entries share dt(0) to dt(6). dt(7) picks the kind of mute
            ' ("31", "32" or "33") and dt(8) picks "30" or "31". Traced: AUDIO MUTE ON at m = 52
            ' carries "32" then "31".
            gPJCmdTBL(m).memo = "VIDEO MUTE OFF"
            gPJCmdTBL(m).ascii = "VIDEO MUTE OFF"
            gPJCmdTBL(m).size = 10
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "41"
            gPJCmdTBL(m).dt(3) = "56"
            gPJCmdTBL(m).dt(4) = "4D"
            gPJCmdTBL(m).dt(5) = "54"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "31"
            gPJCmdTBL(m).dt(8) = "30"
            gPJCmdTBL(m).dt(9) = "0D"
            'ON
            m = m + 1
            gPJCmdTBL(m).memo = "VIDEO MUTE ON"
            gPJCmdTBL(m).ascii = "VIDEO MUTE ON"
            gPJCmdTBL(m).size = 10
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "41"
            gPJCmdTBL(m).dt(3) = "56"
            gPJCmdTBL(m).dt(4) = "4D"
            gPJCmdTBL(m).dt(5) = "54"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "31"
            gPJCmdTBL(m).dt(8) = "31"
            gPJCmdTBL(m).dt(9) = "0D"

            'AUDIO MUTE
            'OFF
            m = m + 1
            ' m = 51, with dt(7) "32" and dt(8) "30".
            gPJCmdTBL(m).memo = "AUDIO MUTE OFF"
            gPJCmdTBL(m).ascii = "AUDIO MUTE OFF"
            gPJCmdTBL(m).size = 10
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "41"
            gPJCmdTBL(m).dt(3) = "56"
            gPJCmdTBL(m).dt(4) = "4D"
            gPJCmdTBL(m).dt(5) = "54"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "32"
            gPJCmdTBL(m).dt(8) = "30"
            gPJCmdTBL(m).dt(9) = "0D"

            'ON
            m = m + 1
            ' m = 52; it differs from m = 51 only at dt(8).
            gPJCmdTBL(m).memo = "AUDIO MUTE ON"
            gPJCmdTBL(m).ascii = "AUDIO MUTE ON"
            gPJCmdTBL(m).size = 10
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "41"
            gPJCmdTBL(m).dt(3) = "56"
            gPJCmdTBL(m).dt(4) = "4D"
            gPJCmdTBL(m).dt(5) = "54"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "32"
            gPJCmdTBL(m).dt(8) = "31"
            gPJCmdTBL(m).dt(9) = "0D"

            'VIDEO & AUDIO MUTE
            'OFF
            m = m + 1
            ' m = 53, with dt(7) "33" and dt(8) "30".
            gPJCmdTBL(m).memo = "V+A MUTE OFF"
            gPJCmdTBL(m).ascii = "V+A MUTE OFF"
            gPJCmdTBL(m).size = 10
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "41"
            gPJCmdTBL(m).dt(3) = "56"
            gPJCmdTBL(m).dt(4) = "4D"
            gPJCmdTBL(m).dt(5) = "54"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "33"
            gPJCmdTBL(m).dt(8) = "30"
            gPJCmdTBL(m).dt(9) = "0D"

            'ON
            m = m + 1
            ' m = 54; it differs from m = 53 only at dt(8).
            gPJCmdTBL(m).memo = "V+A MUTE ON"
            gPJCmdTBL(m).ascii = "V+A MUTE ON"
            gPJCmdTBL(m).size = 10
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "41"
            gPJCmdTBL(m).dt(3) = "56"
            gPJCmdTBL(m).dt(4) = "4D"
            gPJCmdTBL(m).dt(5) = "54"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "33"
            gPJCmdTBL(m).dt(8) = "31"
            gPJCmdTBL(m).dt(9) = "0D"

            'MUTE STATUS
            m = m + 1
            ' m = 55. This status request is one slot shorter than the mute commands above and
            ' uses "3F" at dt(7) in place of a digit pair.
            gPJCmdTBL(m).memo = "MUTE STATUS"
            gPJCmdTBL(m).ascii = "MUTE STATUS"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "41"
            gPJCmdTBL(m).dt(3) = "56"
            gPJCmdTBL(m).dt(4) = "4D"
            gPJCmdTBL(m).dt(5) = "54"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "3F"
            gPJCmdTBL(m).dt(8) = "0D"

            'ERROR STATUS
            m = m + 1
            ' m = 56. It has the nine-slot request shape of m = 55 with different strings in dt(2)
            ' to dt(5).
            gPJCmdTBL(m).memo = "ERROR STATUS"
            gPJCmdTBL(m).ascii = "ERROR STATUS"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "45"
            gPJCmdTBL(m).dt(3) = "52"
            gPJCmdTBL(m).dt(4) = "53"
            gPJCmdTBL(m).dt(5) = "54"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "3F"
            gPJCmdTBL(m).dt(8) = "0D"

            'LAMP STATUS
            m = m + 1
            ' m = 57, the same nine-slot request shape.
            gPJCmdTBL(m).memo = "LAMP STATUS"
            gPJCmdTBL(m).ascii = "LAMP STATUS"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "4C"
            gPJCmdTBL(m).dt(3) = "41"
            gPJCmdTBL(m).dt(4) = "4D"
            gPJCmdTBL(m).dt(5) = "50"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "3F"
            gPJCmdTBL(m).dt(8) = "0D"

            'INPUT LIST ST
            m = m + 1
            ' m = 58. It shares dt(2) and dt(3) with the input commands but has its own strings in
            ' dt(4) and dt(5).
            gPJCmdTBL(m).memo = "INPUT LIST ST"
            gPJCmdTBL(m).ascii = "INPUT LIST ST"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "49"
            gPJCmdTBL(m).dt(3) = "4E"
            gPJCmdTBL(m).dt(4) = "53"
            gPJCmdTBL(m).dt(5) = "54"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "3F"
            gPJCmdTBL(m).dt(8) = "0D"


            'NAME INFORMATION
            m = m + 1
            ' m = 59, another nine-slot request ending in "3F" and one further slot.
            gPJCmdTBL(m).memo = "NAME INFO"
            gPJCmdTBL(m).ascii = "NAME INFO"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "4E"
            gPJCmdTBL(m).dt(3) = "41"
            gPJCmdTBL(m).dt(4) = "4D"
            gPJCmdTBL(m).dt(5) = "45"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "3F"
            gPJCmdTBL(m).dt(8) = "0D"

            'MAKER INFORMATION
            m = m + 1
            ' m = 60. It differs from MODEL INFO at m = 61 only at dt(5), "31" against "32". ETC
            ' INFO at m = 62 puts "4F" in that slot.
            gPJCmdTBL(m).memo = "MAKER INFO"
            gPJCmdTBL(m).ascii = "MAKER INFO"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "49"
            gPJCmdTBL(m).dt(3) = "4E"
            gPJCmdTBL(m).dt(4) = "46"
            gPJCmdTBL(m).dt(5) = "31"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "3F"
            gPJCmdTBL(m).dt(8) = "0D"

            'MODEL INFOMATION
            m = m + 1
            gPJCmdTBL(m).memo = "MODEL INFO"
            gPJCmdTBL(m).ascii = "MODEL INFO"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "49"
            gPJCmdTBL(m).dt(3) = "4E"
            gPJCmdTBL(m).dt(4) = "46"
            gPJCmdTBL(m).dt(5) = "32"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "3F"
            gPJCmdTBL(m).dt(8) = "0D"

            'ETC INFOMATION
            m = m + 1
            ' m = 62 is the last send entry and equals the upper bound of 62 used when gPJCmdTBL
            ' was allocated.
            gPJCmdTBL(m).memo = "ETC INFO"
            gPJCmdTBL(m).ascii = "ETC INFO"
            gPJCmdTBL(m).size = 9
            gPJCmdTBL(m).dt(0) = "25"
            gPJCmdTBL(m).dt(1) = "31"
            gPJCmdTBL(m).dt(2) = "49"
            gPJCmdTBL(m).dt(3) = "4E"
            gPJCmdTBL(m).dt(4) = "46"
            gPJCmdTBL(m).dt(5) = "4F"
            gPJCmdTBL(m).dt(6) = "20"
            gPJCmdTBL(m).dt(7) = "3F"
            gPJCmdTBL(m).dt(8) = "0D"

            '////////////////
            '
            n = 0
            '
            'POWER ACK
            gPJRecvCmdTBL(n).memo = "POWER ACK"
            ' Reply entry n = 0. Reply patterns use the same memo, ascii, size and dt layout as
            ' the send entries. Where the send entries hold "20" at dt(6), the replies hold "3D".
            gPJRecvCmdTBL(n).ascii = "POWER ACK"
            gPJRecvCmdTBL(n).size = 10
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "50"
            gPJRecvCmdTBL(n).dt(3) = "4F"
            gPJRecvCmdTBL(n).dt(4) = "57"
            gPJRecvCmdTBL(n).dt(5) = "52"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "4F"
            gPJRecvCmdTBL(n).dt(8) = "4B"
            gPJRecvCmdTBL(n).dt(9) = "0D"

            'POWER PARAMETER ERROR
            n = n + 1
            ' n = 1 to 3 are twelve slots and differ only at dt(10): "32", "33" and "34". Later
            ' groups reuse "33" for every BUSY reply and "34" for every PJ ERR reply and for INPUT
            ' LIST ERR.
            gPJRecvCmdTBL(n).memo = "POWER PARA ERR"
            gPJRecvCmdTBL(n).ascii = "POWER PARA ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "50"
            gPJRecvCmdTBL(n).dt(3) = "4F"
            gPJRecvCmdTBL(n).dt(4) = "57"
            gPJRecvCmdTBL(n).dt(5) = "52"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "32"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'POWER BUSY ERROR
            n = n + 1
            gPJRecvCmdTBL(n).memo = "POWER BUSY ERR"
            gPJRecvCmdTBL(n).ascii = "POWER BUSY ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "50"
            gPJRecvCmdTBL(n).dt(3) = "4F"
            gPJRecvCmdTBL(n).dt(4) = "57"
            gPJRecvCmdTBL(n).dt(5) = "52"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "33"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'POWER PROJECTOR ERROR
            n = n + 1
            gPJRecvCmdTBL(n).memo = "POWER PJ ERR"
            gPJRecvCmdTBL(n).ascii = "POWER PJ ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "50"
            gPJRecvCmdTBL(n).dt(3) = "4F"
            gPJRecvCmdTBL(n).dt(4) = "57"
            gPJRecvCmdTBL(n).dt(5) = "52"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "34"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'POWER STAND BY
            n = n + 1
            ' n = 4 to 7 are nine-slot replies that share dt(0) to dt(6) with n = 0. They differ
            ' from each other only at dt(7): "30", "31", "32" and "33" for STANDBY, ON, COOLING
            ' and WARM-UP.
            gPJRecvCmdTBL(n).memo = "POWER STANDBY"
            gPJRecvCmdTBL(n).ascii = "POWER STANDBY"
            gPJRecvCmdTBL(n).size = 9
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "50"
            gPJRecvCmdTBL(n).dt(3) = "4F"
            gPJRecvCmdTBL(n).dt(4) = "57"
            gPJRecvCmdTBL(n).dt(5) = "52"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "30"
            gPJRecvCmdTBL(n).dt(8) = "0D"

            'POWER ON
            n = n + 1
            ' n = 5, with dt(7) "31".
            gPJRecvCmdTBL(n).memo = "POWER ON"
            gPJRecvCmdTBL(n).ascii = "POWER ON"
            gPJRecvCmdTBL(n).size = 9
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "50"
            gPJRecvCmdTBL(n).dt(3) = "4F"
            gPJRecvCmdTBL(n).dt(4) = "57"
            gPJRecvCmdTBL(n).dt(5) = "52"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "31"
            gPJRecvCmdTBL(n).dt(8) = "0D"

            'POWER COOLING
            n = n + 1
            ' n = 6, with dt(7) "32".
            gPJRecvCmdTBL(n).memo = "POWER COOLING"
            gPJRecvCmdTBL(n).ascii = "POWER COOLING"
            gPJRecvCmdTBL(n).size = 9
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "50"
            gPJRecvCmdTBL(n).dt(3) = "4F"
            gPJRecvCmdTBL(n).dt(4) = "57"
            gPJRecvCmdTBL(n).dt(5) = "52"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "32"
            gPJRecvCmdTBL(n).dt(8) = "0D"

            'POWER WARM-UP
            n = n + 1
            ' n = 7, with dt(7) "33". It is the last of the power replies, so the input replies
            ' start at n = 8.
            gPJRecvCmdTBL(n).memo = "POWER WARM-UP"
            gPJRecvCmdTBL(n).ascii = "POWER WARM-UP"
            gPJRecvCmdTBL(n).size = 9
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "50"
            gPJRecvCmdTBL(n).dt(3) = "4F"
            gPJRecvCmdTBL(n).dt(4) = "57"
            gPJRecvCmdTBL(n).dt(5) = "52"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "33"
            gPJRecvCmdTBL(n).dt(8) = "0D"

            '----------------------------------------
            'INPUT ACK
            n = n + 1
            ' n = 8. It has the ten-slot shape of n = 0 but the dt(2) to dt(5) strings of the
            ' input send commands.
            gPJRecvCmdTBL(n).memo = "INPUT ACK"
            gPJRecvCmdTBL(n).ascii = "INPUT ACK"
            gPJRecvCmdTBL(n).size = 10
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "50"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "4F"
            gPJRecvCmdTBL(n).dt(8) = "4B"
            gPJRecvCmdTBL(n).dt(9) = "0D"

            'INPUT SELECTION ERROR
            '
            n = n + 1
            ' n = 9. It has the same dt(2) to dt(5) as n = 8, in the twelve-slot error shape, with
            ' dt(10) "32".
            gPJRecvCmdTBL(n).memo = "INPUT SEL ERR"
            gPJRecvCmdTBL(n).ascii = "INPUT SEL ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "50"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "32"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'INPUT BUSY ERROR
            '
            n = n + 1
            ' n = 10, with dt(10) "33".
            gPJRecvCmdTBL(n).memo = "INPUT BUSY ERR"
            gPJRecvCmdTBL(n).ascii = "INPUT BUSY ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "50"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "33"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'INPUT PJ ERROR
            '
            n = n + 1
            ' n = 11, with dt(10) "34". It is the last fixed input reply before the generated
            ' block.
            gPJRecvCmdTBL(n).memo = "INPUT PJ ERR"
            gPJRecvCmdTBL(n).ascii = "INPUT PJ ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "50"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "34"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'INPUT CHANGED
            Dim i1 As Integer
            Dim k As Integer
            ' strInName lists the five group names in the same order as the send groups above.
            ' Outer index i1 therefore lines up with the dt(7) digit those send entries use: i1 =
            ' 0 for "31", up to i1 = 4 for "35".
            Dim strInName(4) As String

            strInName(0) = "RGB"
            strInName(1) = "VIDEO"
            strInName(2) = "DIGITAL"
            strInName(3) = "STORAGE"
            strInName(4) = "NETWORK"
            ' The nested loops add 45 replies, n = 12 to 56, one per group and number, so n = 12 +
            ' 9 × i1 + k. Traced: i1 = 1, k = 2 writes n = 23 with the label "INPUT VIDEO3".
            For i1 = 0 To 4
                For k = 0 To 8
                    n = n + 1
                    gPJRecvCmdTBL(n).memo = "INPUT " & strInName(i1) & (k + 1)
                    gPJRecvCmdTBL(n).ascii = "INPUT " & strInName(i1) & (k + 1)
                    gPJRecvCmdTBL(n).size = 10
                    gPJRecvCmdTBL(n).dt(0) = "25"
                    gPJRecvCmdTBL(n).dt(1) = "31"
                    gPJRecvCmdTBL(n).dt(2) = "49"
                    gPJRecvCmdTBL(n).dt(3) = "4E"
                    gPJRecvCmdTBL(n).dt(4) = "50"
                    gPJRecvCmdTBL(n).dt(5) = "54"
                    gPJRecvCmdTBL(n).dt(6) = "3D"
                    ' dt(7) is "3" joined to i1 + 1, giving "31" to "35", and dt(8) is "3" joined
                    ' to k + 1, giving "31" to "39". For the traced n = 23 these are "32" and
                    ' "33". Both stay two characters only while i1 ≤ 4 and k ≤ 8.
                    gPJRecvCmdTBL(n).dt(7) = "3" & (i1 + 1)
                    gPJRecvCmdTBL(n).dt(8) = "3" & (k + 1)
                    gPJRecvCmdTBL(n).dt(9) = "0D"
                Next k
            Next i1
            '----------------------------------------
            'MUTE ACK
            n = n + 1
            ' n = 57 follows directly after the last generated input reply at n = 56.
            gPJRecvCmdTBL(n).memo = "MUTE ACK"
            gPJRecvCmdTBL(n).ascii = "MUTE ACK"
            gPJRecvCmdTBL(n).size = 10
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "41"
            gPJRecvCmdTBL(n).dt(3) = "56"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "4F"
            gPJRecvCmdTBL(n).dt(8) = "4B"
            gPJRecvCmdTBL(n).dt(9) = "0D"

            'MUTE PARAMATER ERROR
            '
            n = n + 1
            ' n = 58, in the twelve-slot error shape with dt(10) "32".
            gPJRecvCmdTBL(n).memo = "MUTE PARA ERR"
            gPJRecvCmdTBL(n).ascii = "MUTE PARA ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "41"
            gPJRecvCmdTBL(n).dt(3) = "56"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "32"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'MUTE BUSY ERROR
            '
            n = n + 1
            ' n = 59, with dt(10) "33".
            gPJRecvCmdTBL(n).memo = "MUTE BUSY ERR"
            gPJRecvCmdTBL(n).ascii = "MUTE BUSY ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "41"
            gPJRecvCmdTBL(n).dt(3) = "56"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "33"
            gPJRecvCmdTBL(n).dt(11) = "0D"


            'MUTE PJ ERROR
            '
            n = n + 1
            ' n = 60, with dt(10) "34".
            gPJRecvCmdTBL(n).memo = "MUTE PJ ERR"
            gPJRecvCmdTBL(n).ascii = "MUTE PJ ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "41"
            gPJRecvCmdTBL(n).dt(3) = "56"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "34"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'MUTE V+A
            '
            n = n + 1
            ' n = 61 to 64 carry the same dt(7) and dt(8) pairs as send entries. "33" "31" at n =
            ' 61 matches m = 54, and "33" "30" at n = 62 matches m = 53. n = 63 matches m = 50 and
            ' n = 64 matches m = 52.
            gPJRecvCmdTBL(n).memo = "MUTE V+A"
            gPJRecvCmdTBL(n).ascii = "MUTE V+A"
            gPJRecvCmdTBL(n).size = 10
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "41"
            gPJRecvCmdTBL(n).dt(3) = "56"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "33"
            gPJRecvCmdTBL(n).dt(8) = "31"
            gPJRecvCmdTBL(n).dt(9) = "0D"

            'MUTE V+A OFF
            '
            n = n + 1
            ' n = 62; it differs from n = 61 only at dt(8).
            gPJRecvCmdTBL(n).memo = "MUTE OFF V+A"
            gPJRecvCmdTBL(n).ascii = "MUTE OFF V+A"
            gPJRecvCmdTBL(n).size = 10
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "41"
            gPJRecvCmdTBL(n).dt(3) = "56"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "33"
            gPJRecvCmdTBL(n).dt(8) = "30"
            gPJRecvCmdTBL(n).dt(9) = "0D"

            'MUTE V
            '
            n = n + 1
            ' n = 63, with "31" "31" in dt(7) and dt(8).
            gPJRecvCmdTBL(n).memo = "MUTE VIDEO"
            gPJRecvCmdTBL(n).ascii = "MUTE VIDEO"
            gPJRecvCmdTBL(n).size = 10
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "41"
            gPJRecvCmdTBL(n).dt(3) = "56"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "31"
            gPJRecvCmdTBL(n).dt(8) = "31"
            gPJRecvCmdTBL(n).dt(9) = "0D"

            'MUTE A
            '
            n = n + 1
            ' n = 64, with "32" "31" in dt(7) and dt(8).
            gPJRecvCmdTBL(n).memo = "MUTE AUDIO"
            gPJRecvCmdTBL(n).ascii = "MUTE AUDIO"
            gPJRecvCmdTBL(n).size = 10
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "41"
            gPJRecvCmdTBL(n).dt(3) = "56"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "32"
            gPJRecvCmdTBL(n).dt(8) = "31"
            gPJRecvCmdTBL(n).dt(9) = "0D"

            '---------------------------------------
            'ERROR INFO
            'ERROR STATUS
            n = n + 1
            ' n = 65 is fourteen slots. dt(7) to dt(12) are six "00" strings between the "3D" slot
            ' and the final slot, where other replies have fixed digits.
            gPJRecvCmdTBL(n).memo = "ERROR STATUS"
            gPJRecvCmdTBL(n).ascii = "ERROR STATUS"
            gPJRecvCmdTBL(n).size = 14
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "45"
            gPJRecvCmdTBL(n).dt(3) = "52"
            gPJRecvCmdTBL(n).dt(4) = "53"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "00"
            gPJRecvCmdTBL(n).dt(8) = "00"
            gPJRecvCmdTBL(n).dt(9) = "00"
            gPJRecvCmdTBL(n).dt(10) = "00"
            gPJRecvCmdTBL(n).dt(11) = "00"
            gPJRecvCmdTBL(n).dt(12) = "00"
            gPJRecvCmdTBL(n).dt(13) = "0D"

            'ERROR BUSY ERROR
            '
            n = n + 1
            ' n = 66 and 67 share dt(2) to dt(5) with n = 65 and use the twelve-slot error shape
            ' with "33" and "34".
            gPJRecvCmdTBL(n).memo = "ERROR BUSY ERR"
            gPJRecvCmdTBL(n).ascii = "ERROR BUSY ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "45"
            gPJRecvCmdTBL(n).dt(3) = "52"
            gPJRecvCmdTBL(n).dt(4) = "53"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "33"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'ERROR PJ ERROR
            '
            n = n + 1
            ' n = 67 is the last reply in the ERROR group.
            gPJRecvCmdTBL(n).memo = "ERROR PJ ERR"
            gPJRecvCmdTBL(n).ascii = "ERROR PJ ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "45"
            gPJRecvCmdTBL(n).dt(3) = "52"
            gPJRecvCmdTBL(n).dt(4) = "53"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "34"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'LAMP STATUS
            '
            n = n + 1
            ' n = 68 is eleven slots, with "00", "20" and "00" in dt(7) to dt(9).
            gPJRecvCmdTBL(n).memo = "LAMP STATUS"
            gPJRecvCmdTBL(n).ascii = "LAMP STATUS"
            gPJRecvCmdTBL(n).size = 11
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "4C"
            gPJRecvCmdTBL(n).dt(3) = "41"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "50"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "00"
            gPJRecvCmdTBL(n).dt(8) = "20"
            gPJRecvCmdTBL(n).dt(9) = "00"
            gPJRecvCmdTBL(n).dt(10) = "0D"

            'LAMP BUSY ERROR
            '
            n = n + 1
            ' n = 69 and 70 are the twelve-slot errors for the LAMP group, with "33" and "34".
            gPJRecvCmdTBL(n).memo = "LAMP BUSY ERR"
            gPJRecvCmdTBL(n).ascii = "LAMP BUSY ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "4C"
            gPJRecvCmdTBL(n).dt(3) = "41"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "50"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "33"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'LAMP PROJECTOR ERROR
            '
            n = n + 1
            ' n = 70, with dt(10) "34".
            gPJRecvCmdTBL(n).memo = "LAMP PJ ERR"
            gPJRecvCmdTBL(n).ascii = "LAMP PJ ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "4C"
            gPJRecvCmdTBL(n).dt(3) = "41"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "50"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "34"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            '----------------------------------------
            'INPUT LIST ST
            'CONTENTS LIST OF SELECTABLE INPUT TERMINALS
            n = n + 1
            ' n = 71 is nine slots with "00" at dt(7). NAME INFO (n = 74), MAKER INFO (n = 77),
            ' MODEL INFO (n = 80) and ETC INFO (n = 83) below take the same nine-slot shape.
            gPJRecvCmdTBL(n).memo = "INPUT LIST ST"
            gPJRecvCmdTBL(n).ascii = "INPUT LIST ST"
            gPJRecvCmdTBL(n).size = 9
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "53"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "00"
            gPJRecvCmdTBL(n).dt(8) = "0D"

            'INPUT LIST BUSY
            'INPUT ERROR
            'Command is executing
            n = n + 1
            ' n = 72, with dt(10) "33".
            gPJRecvCmdTBL(n).memo = "INPUT LIST BSY"
            gPJRecvCmdTBL(n).ascii = "INPUT LIST BSY"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "53"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "33"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'INPUT LIST ERR
            'Command execution is impossible
            n = n + 1
            ' n = 73, with dt(10) "34".
            gPJRecvCmdTBL(n).memo = "INPUT LIST ERR"
            gPJRecvCmdTBL(n).ascii = "INPUT LIST ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "53"
            gPJRecvCmdTBL(n).dt(5) = "54"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "34"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'NAME INFO
            n = n + 1
            ' n = 74. Its dt(2) to dt(5) match the NAME INFO send entry at m = 59.
            gPJRecvCmdTBL(n).memo = "NAME INFO"
            gPJRecvCmdTBL(n).ascii = "NAME INFO"
            gPJRecvCmdTBL(n).size = 9
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "4E"
            gPJRecvCmdTBL(n).dt(3) = "41"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "45"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "00"
            gPJRecvCmdTBL(n).dt(8) = "0D"

            'NAME BUSY ERROR
            n = n + 1
            ' n = 75, with dt(10) "33".
            gPJRecvCmdTBL(n).memo = "NAME BUSY ERR"
            gPJRecvCmdTBL(n).ascii = "NAME BUSY ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "4E"
            gPJRecvCmdTBL(n).dt(3) = "41"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "45"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "33"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'NAME PJ ERROR
            n = n + 1
            ' n = 76, with dt(10) "34".
            gPJRecvCmdTBL(n).memo = "NAME PJ ERR"
            gPJRecvCmdTBL(n).ascii = "NAME PJ ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "4E"
            gPJRecvCmdTBL(n).dt(3) = "41"
            gPJRecvCmdTBL(n).dt(4) = "4D"
            gPJRecvCmdTBL(n).dt(5) = "45"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "34"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'MAKER INFO
            n = n + 1
            ' n = 77. Its dt(2) to dt(5) match the MAKER INFO send entry at m = 60, including "31"
            ' at dt(5).
            gPJRecvCmdTBL(n).memo = "MAKER INFO"
            gPJRecvCmdTBL(n).ascii = "MAKER INFO"
            gPJRecvCmdTBL(n).size = 9
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "46"
            gPJRecvCmdTBL(n).dt(5) = "31"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "00"
            gPJRecvCmdTBL(n).dt(8) = "0D"

            'MAKER BUSY ERR
            n = n + 1
            ' n = 78, with dt(10) "33".
            gPJRecvCmdTBL(n).memo = "MAKER BUSY ERR"
            gPJRecvCmdTBL(n).ascii = "MAKER BUSY ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "46"
            gPJRecvCmdTBL(n).dt(5) = "31"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "33"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'MAKER PJ ERROR
            n = n + 1
            ' n = 79, with dt(10) "34".
            gPJRecvCmdTBL(n).memo = "MAKER PJ ERR"
            gPJRecvCmdTBL(n).ascii = "MAKER PJ ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "46"
            gPJRecvCmdTBL(n).dt(5) = "31"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "34"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'MODEL INFO
            n = n + 1
            ' n = 80. It differs from n = 77 only at dt(5), "32" against "31", as the matching
            ' send entries do.
            gPJRecvCmdTBL(n).memo = "MODEL INFO"
            gPJRecvCmdTBL(n).ascii = "MODEL INFO"
            gPJRecvCmdTBL(n).size = 9
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "46"
            gPJRecvCmdTBL(n).dt(5) = "32"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "00"
            gPJRecvCmdTBL(n).dt(8) = "0D"

            'MODEL BUSY ERR
            n = n + 1
            ' n = 81, with dt(10) "33".
            gPJRecvCmdTBL(n).memo = "MODEL BUSY ERR"
            gPJRecvCmdTBL(n).ascii = "MODEL BUSY ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "46"
            gPJRecvCmdTBL(n).dt(5) = "32"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "33"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'MODEL PJ ERROR
            n = n + 1
            ' n = 82, with dt(10) "34".
            gPJRecvCmdTBL(n).memo = "MODEL PJ ERR"
            gPJRecvCmdTBL(n).ascii = "MODEL PJ ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "46"
            gPJRecvCmdTBL(n).dt(5) = "32"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "34"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'ETC INFO
            n = n + 1
            ' n = 83, with "4F" at dt(5), as the ETC INFO send entry at m = 62 has.
            gPJRecvCmdTBL(n).memo = "ETC INFO"
            gPJRecvCmdTBL(n).ascii = "ETC INFO"
            gPJRecvCmdTBL(n).size = 9
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "46"
            gPJRecvCmdTBL(n).dt(5) = "4F"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "00"
            gPJRecvCmdTBL(n).dt(8) = "0D"

            'ETC BUSY ERR
            n = n + 1
            ' n = 84, with dt(10) "33".
            gPJRecvCmdTBL(n).memo = "ETC BUSY ERR"
            gPJRecvCmdTBL(n).ascii = "ETC BUSY ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "46"
            gPJRecvCmdTBL(n).dt(5) = "4F"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "33"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'ETC PJ ERR
            n = n + 1
            ' n = 85 is the last reply entry and equals the upper bound of 85 used when
            ' gPJRecvCmdTBL was allocated.
            gPJRecvCmdTBL(n).memo = "ETC PJ ERR"
            gPJRecvCmdTBL(n).ascii = "ETC PJ ERR"
            gPJRecvCmdTBL(n).size = 12
            gPJRecvCmdTBL(n).dt(0) = "25"
            gPJRecvCmdTBL(n).dt(1) = "31"
            gPJRecvCmdTBL(n).dt(2) = "49"
            gPJRecvCmdTBL(n).dt(3) = "4E"
            gPJRecvCmdTBL(n).dt(4) = "46"
            gPJRecvCmdTBL(n).dt(5) = "4F"
            gPJRecvCmdTBL(n).dt(6) = "3D"
            gPJRecvCmdTBL(n).dt(7) = "45"
            gPJRecvCmdTBL(n).dt(8) = "52"
            gPJRecvCmdTBL(n).dt(9) = "52"
            gPJRecvCmdTBL(n).dt(10) = "34"
            gPJRecvCmdTBL(n).dt(11) = "0D"

            'MAKER
            i = 0
            'BenQ
            gMakerTBL(i).MakerNo = 1
            ' i goes back to 0 and now serves as the gMakerTBL write position. In this block
            ' MakerNo is always i + 1, running from 1 at i = 0 to 11 at i = 10.
            gMakerTBL(i).MakerName = "BenQ"
            'Canon
            i = i + 1
            gMakerTBL(i).MakerNo = 2
            gMakerTBL(i).MakerName = "Canon"
            'Casio
            i = i + 1
            gMakerTBL(i).MakerNo = 3
            gMakerTBL(i).MakerName = "CASIO"
            'Christie
            i = i + 1
            gMakerTBL(i).MakerNo = 4
            gMakerTBL(i).MakerName = "CHRISTIE"
            'Epson
            i = i + 1
            gMakerTBL(i).MakerNo = 5
            gMakerTBL(i).MakerName = "EPSON"
            'Hitachi
            i = i + 1
            gMakerTBL(i).MakerNo = 6
            gMakerTBL(i).MakerName = "HITACHI"
            'Mitsubishi
            i = i + 1
            gMakerTBL(i).MakerNo = 7
            gMakerTBL(i).MakerName = "MITSUBISHI"
            'NEC
            i = i + 1
            gMakerTBL(i).MakerNo = 8
            gMakerTBL(i).MakerName = "NEC"
            'Panasonic
            i = i + 1
            gMakerTBL(i).MakerNo = 9
            ' MakerNo 9 and 10 share a base name and differ only by the -1 and -2 suffix.
            ' gMKCmdTBL below gives them separate command rows with different lengths.
            gMakerTBL(i).MakerName = "Panasonic-1"

            i = i + 1
            gMakerTBL(i).MakerNo = 10
            gMakerTBL(i).MakerName = "Panasonic-2"

            'Sony
            i = i + 1
            gMakerTBL(i).MakerNo = 11
            gMakerTBL(i).MakerName = "SONY"


            'PANASONIC-1
            'POWER
            n = 0
            ' gMKCmdTBL is written at literal indexes 0 to 69, grouped by maker but not in MakerNo
            ' order: 9 at 0–10, 10 at 11–14, 8 at 15–21, 5 at 22–29, 11 at 30–39, 7 at 40–44, 1 at
            ' 45–48, 6 at 49–52, 2 at 53–54, 3 at 55–56 and 4 at 57–69. A maker's commands have to
            ' be found by filtering on MakerNo, since the index ranges are not derived from it.
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 10
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "50"
            gMKCmdTBL(n).dt(7) = "4F"
            gMKCmdTBL(n).dt(8) = "4E"
            gMKCmdTBL(n).dt(9) = "03"

            ' n = 1 differs from n = 0 only at dt(8), "46" against "4E".
            n = 1
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 10
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "50"
            gMKCmdTBL(n).dt(7) = "4F"
            gMKCmdTBL(n).dt(8) = "46"
            gMKCmdTBL(n).dt(9) = "03"

            'RGB1
            n = 2
            ' The MakerNo 9 input rows, n = 2 to 8, are fourteen slots. They share dt(0) to dt(9)
            ' and hold the input-specific part in dt(10) to dt(12). For example, n = 2 and n = 3
            ' differ only at dt(12), "31" against "32".
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "RGB1"
            gMKCmdTBL(n).size = 14
            gMKCmdTBL(n).ascii = "RGB1"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "49"
            gMKCmdTBL(n).dt(7) = "49"
            gMKCmdTBL(n).dt(8) = "53"
            gMKCmdTBL(n).dt(9) = "3A"
            gMKCmdTBL(n).dt(10) = "52"
            gMKCmdTBL(n).dt(11) = "47"
            gMKCmdTBL(n).dt(12) = "31"
            gMKCmdTBL(n).dt(13) = "03"

            'RGB2
            n = 3
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "RGB2"
            gMKCmdTBL(n).size = 14
            gMKCmdTBL(n).ascii = "RGB2"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "49"
            gMKCmdTBL(n).dt(7) = "49"
            gMKCmdTBL(n).dt(8) = "53"
            gMKCmdTBL(n).dt(9) = "3A"
            gMKCmdTBL(n).dt(10) = "52"
            gMKCmdTBL(n).dt(11) = "47"
            gMKCmdTBL(n).dt(12) = "32"
            gMKCmdTBL(n).dt(13) = "03"

            'VIDEO
            n = 4
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "VIDEO"
            gMKCmdTBL(n).size = 14
            gMKCmdTBL(n).ascii = "VIDEO"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "49"
            gMKCmdTBL(n).dt(7) = "49"
            gMKCmdTBL(n).dt(8) = "53"
            gMKCmdTBL(n).dt(9) = "3A"
            gMKCmdTBL(n).dt(10) = "56"
            gMKCmdTBL(n).dt(11) = "49"
            gMKCmdTBL(n).dt(12) = "44"
            gMKCmdTBL(n).dt(13) = "03"

            'HDMI
            n = 5
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "HDMI"
            gMKCmdTBL(n).size = 14
            gMKCmdTBL(n).ascii = "HDMI"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "49"
            gMKCmdTBL(n).dt(7) = "49"
            gMKCmdTBL(n).dt(8) = "53"
            gMKCmdTBL(n).dt(9) = "3A"
            gMKCmdTBL(n).dt(10) = "48"
            gMKCmdTBL(n).dt(11) = "44"
            gMKCmdTBL(n).dt(12) = "31"
            gMKCmdTBL(n).dt(13) = "03"

            'DVI
            n = 6
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "DVI"
            gMKCmdTBL(n).size = 14
            gMKCmdTBL(n).ascii = "DVI"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "49"
            gMKCmdTBL(n).dt(7) = "49"
            gMKCmdTBL(n).dt(8) = "53"
            gMKCmdTBL(n).dt(9) = "3A"
            gMKCmdTBL(n).dt(10) = "44"
            gMKCmdTBL(n).dt(11) = "56"
            gMKCmdTBL(n).dt(12) = "49"
            gMKCmdTBL(n).dt(13) = "03"

            'DisplayPort
            n = 7
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "DisplayPort"
            gMKCmdTBL(n).size = 14
            gMKCmdTBL(n).ascii = "DisplayPort"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "49"
            gMKCmdTBL(n).dt(7) = "49"
            gMKCmdTBL(n).dt(8) = "53"
            gMKCmdTBL(n).dt(9) = "3A"
            gMKCmdTBL(n).dt(10) = "44"
            gMKCmdTBL(n).dt(11) = "50"
            gMKCmdTBL(n).dt(12) = "31"
            gMKCmdTBL(n).dt(13) = "03"

            'DIGITAL LINK
            n = 8
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "DIGITAL LINK"
            gMKCmdTBL(n).size = 14
            gMKCmdTBL(n).ascii = "DIGITAL LINK"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "49"
            gMKCmdTBL(n).dt(7) = "49"
            gMKCmdTBL(n).dt(8) = "53"
            gMKCmdTBL(n).dt(9) = "3A"
            gMKCmdTBL(n).dt(10) = "44"
            gMKCmdTBL(n).dt(11) = "4C"
            gMKCmdTBL(n).dt(12) = "31"
            gMKCmdTBL(n).dt(13) = "03"

            'SHUTTER
            n = 9
            ' n = 9 and 10 are twelve slots and differ only at dt(10), "31" for n = 9 and "30" for
            ' n = 10.
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "SHUTTER ON"
            gMKCmdTBL(n).size = 12
            gMKCmdTBL(n).ascii = "SHUTTER ON"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "4F"
            gMKCmdTBL(n).dt(7) = "53"
            gMKCmdTBL(n).dt(8) = "48"
            gMKCmdTBL(n).dt(9) = "3A"
            gMKCmdTBL(n).dt(10) = "31"
            gMKCmdTBL(n).dt(11) = "03"

            'SHUTTER
            n = 10
            gMKCmdTBL(n).MakerNo = 9
            gMKCmdTBL(n).memo = "SHUTTER OFF"
            gMKCmdTBL(n).size = 12
            gMKCmdTBL(n).ascii = "SHUTTER OFF"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "41"
            gMKCmdTBL(n).dt(2) = "44"
            gMKCmdTBL(n).dt(3) = "5A"
            gMKCmdTBL(n).dt(4) = "5A"
            gMKCmdTBL(n).dt(5) = "3B"
            gMKCmdTBL(n).dt(6) = "4F"
            gMKCmdTBL(n).dt(7) = "53"
            gMKCmdTBL(n).dt(8) = "48"
            gMKCmdTBL(n).dt(9) = "3A"
            gMKCmdTBL(n).dt(10) = "30"
            gMKCmdTBL(n).dt(11) = "03"

            'PANASONIC-2
            n = 11
            ' The MakerNo 10 rows are shorter: five slots for n = 11 and 12, nine slots for n = 13
            ' and 14. n = 11 and 12 differ only at dt(3).
            gMKCmdTBL(n).MakerNo = 10
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 5
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "50"
            gMKCmdTBL(n).dt(2) = "4F"
            gMKCmdTBL(n).dt(3) = "4E"
            gMKCmdTBL(n).dt(4) = "03"

            n = 12
            gMKCmdTBL(n).MakerNo = 10
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 5
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "50"
            gMKCmdTBL(n).dt(2) = "4F"
            gMKCmdTBL(n).dt(3) = "46"
            gMKCmdTBL(n).dt(4) = "03"

            'VIDEO INPUT 
            n = 13
            ' n = 13 and 14 share dt(0) to dt(4) and dt(8) and differ in dt(5) to dt(7).
            gMKCmdTBL(n).MakerNo = 10
            gMKCmdTBL(n).memo = "RGB INPUT1"
            gMKCmdTBL(n).size = 9
            gMKCmdTBL(n).ascii = "RGB INPUT1"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "49"
            gMKCmdTBL(n).dt(2) = "49"
            gMKCmdTBL(n).dt(3) = "53"
            gMKCmdTBL(n).dt(4) = "3A"
            gMKCmdTBL(n).dt(5) = "52"
            gMKCmdTBL(n).dt(6) = "47"
            gMKCmdTBL(n).dt(7) = "31"
            gMKCmdTBL(n).dt(8) = "03"

            n = 14
            gMKCmdTBL(n).MakerNo = 10
            gMKCmdTBL(n).memo = "VIDEO INPUT3"
            gMKCmdTBL(n).size = 9
            gMKCmdTBL(n).ascii = "VIDEO INPUT3"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "49"
            gMKCmdTBL(n).dt(2) = "49"
            gMKCmdTBL(n).dt(3) = "53"
            gMKCmdTBL(n).dt(4) = "3A"
            gMKCmdTBL(n).dt(5) = "56"
            gMKCmdTBL(n).dt(6) = "44"
            gMKCmdTBL(n).dt(7) = "32"
            gMKCmdTBL(n).dt(8) = "03"

            'NEC
            n = 15
            ' The MakerNo 8 rows are six slots for the power rows n = 15 and 16, which differ at
            ' dt(1) and dt(5), and eight slots for the input rows n = 17 to 21.
            gMKCmdTBL(n).MakerNo = 8
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "00"
            gMKCmdTBL(n).dt(2) = "00"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "02"

            n = 16
            gMKCmdTBL(n).MakerNo = 8
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "01"
            gMKCmdTBL(n).dt(2) = "00"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "03"

            'INPUT SELECT
            n = 17
            ' n = 17, 18, 20 and 21 share dt(0) to dt(5) and differ only at dt(6) and dt(7). n =
            ' 19 also differs at dt(1), where it has "00" instead of "03".
            gMKCmdTBL(n).MakerNo = 8
            gMKCmdTBL(n).memo = "COMPUTER1"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "COMPUTER1"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "03"
            gMKCmdTBL(n).dt(2) = "00"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "02"
            gMKCmdTBL(n).dt(5) = "01"
            gMKCmdTBL(n).dt(6) = "01"
            gMKCmdTBL(n).dt(7) = "09"

            n = 18
            gMKCmdTBL(n).MakerNo = 8
            gMKCmdTBL(n).memo = "COMPUTER2"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "COMPUTER2"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "03"
            gMKCmdTBL(n).dt(2) = "00"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "02"
            gMKCmdTBL(n).dt(5) = "01"
            gMKCmdTBL(n).dt(6) = "02"
            gMKCmdTBL(n).dt(7) = "0A"

            n = 19
            gMKCmdTBL(n).MakerNo = 8
            gMKCmdTBL(n).memo = "VIDEO"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "VIDEO"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "00"
            gMKCmdTBL(n).dt(2) = "00"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "02"
            gMKCmdTBL(n).dt(5) = "01"
            gMKCmdTBL(n).dt(6) = "06"
            gMKCmdTBL(n).dt(7) = "0E"

            n = 20
            gMKCmdTBL(n).MakerNo = 8
            gMKCmdTBL(n).memo = "S-VIDEO"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "S-VIDEO"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "03"
            gMKCmdTBL(n).dt(2) = "00"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "02"
            gMKCmdTBL(n).dt(5) = "01"
            gMKCmdTBL(n).dt(6) = "0B"
            gMKCmdTBL(n).dt(7) = "13"

            n = 21
            gMKCmdTBL(n).MakerNo = 8
            gMKCmdTBL(n).memo = "COMPONENT"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "COMPONENT"
            gMKCmdTBL(n).dt(0) = "02"
            gMKCmdTBL(n).dt(1) = "03"
            gMKCmdTBL(n).dt(2) = "00"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "02"
            gMKCmdTBL(n).dt(5) = "01"
            gMKCmdTBL(n).dt(6) = "10"
            gMKCmdTBL(n).dt(7) = "18"

            'EPSON
            'POWER ON
            n = 22
            ' The MakerNo 5 rows vary in length: 7 slots for n = 22, 8 for n = 23 and 10 for the
            ' input rows n = 24 to 29. The input rows share dt(0) to dt(6) and dt(9) and differ in
            ' dt(7) and dt(8).
            gMKCmdTBL(n).MakerNo = 5
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 7
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "50"
            gMKCmdTBL(n).dt(1) = "57"
            gMKCmdTBL(n).dt(2) = "52"
            gMKCmdTBL(n).dt(3) = "20"
            gMKCmdTBL(n).dt(4) = "4F"
            gMKCmdTBL(n).dt(5) = "4E"
            gMKCmdTBL(n).dt(6) = "0D"

            'POWER OFF
            n = 23
            gMKCmdTBL(n).MakerNo = 5
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "50"
            gMKCmdTBL(n).dt(1) = "57"
            gMKCmdTBL(n).dt(2) = "52"
            gMKCmdTBL(n).dt(3) = "20"
            gMKCmdTBL(n).dt(4) = "4F"
            gMKCmdTBL(n).dt(5) = "46"
            gMKCmdTBL(n).dt(6) = "46"
            gMKCmdTBL(n).dt(7) = "0D"

            'INPUT SELECT
            n = 24
            gMKCmdTBL(n).MakerNo = 5
            gMKCmdTBL(n).memo = "COMPUTER1-1"
            gMKCmdTBL(n).size = 10
            gMKCmdTBL(n).ascii = "COMPUTER1-1"
            gMKCmdTBL(n).dt(0) = "53"
            gMKCmdTBL(n).dt(1) = "4F"
            gMKCmdTBL(n).dt(2) = "55"
            gMKCmdTBL(n).dt(3) = "52"
            gMKCmdTBL(n).dt(4) = "43"
            gMKCmdTBL(n).dt(5) = "45"
            gMKCmdTBL(n).dt(6) = "20"
            gMKCmdTBL(n).dt(7) = "31"
            gMKCmdTBL(n).dt(8) = "30"
            gMKCmdTBL(n).dt(9) = "0D"

            n = 25
            gMKCmdTBL(n).MakerNo = 5
            gMKCmdTBL(n).memo = "COMPUTER1-2"
            gMKCmdTBL(n).size = 10
            gMKCmdTBL(n).ascii = "COMPUTER1-2"
            gMKCmdTBL(n).dt(0) = "53"
            gMKCmdTBL(n).dt(1) = "4F"
            gMKCmdTBL(n).dt(2) = "55"
            gMKCmdTBL(n).dt(3) = "52"
            gMKCmdTBL(n).dt(4) = "43"
            gMKCmdTBL(n).dt(5) = "45"
            gMKCmdTBL(n).dt(6) = "20"
            gMKCmdTBL(n).dt(7) = "31"
            gMKCmdTBL(n).dt(8) = "31"
            gMKCmdTBL(n).dt(9) = "0D"

            n = 26
            gMKCmdTBL(n).MakerNo = 5
            gMKCmdTBL(n).memo = "5BNC SRC B1"
            gMKCmdTBL(n).size = 10
            gMKCmdTBL(n).ascii = "5BNC SRC B1"
            gMKCmdTBL(n).dt(0) = "53"
            gMKCmdTBL(n).dt(1) = "4F"
            gMKCmdTBL(n).dt(2) = "55"
            gMKCmdTBL(n).dt(3) = "52"
            gMKCmdTBL(n).dt(4) = "43"
            gMKCmdTBL(n).dt(5) = "45"
            gMKCmdTBL(n).dt(6) = "20"
            gMKCmdTBL(n).dt(7) = "42"
            gMKCmdTBL(n).dt(8) = "31"
            gMKCmdTBL(n).dt(9) = "0D"

            n = 27
            gMKCmdTBL(n).MakerNo = 5
            gMKCmdTBL(n).memo = "VIDEO"
            gMKCmdTBL(n).size = 10
            gMKCmdTBL(n).ascii = "VIDEO"
            gMKCmdTBL(n).dt(0) = "53"
            gMKCmdTBL(n).dt(1) = "4F"
            gMKCmdTBL(n).dt(2) = "55"
            gMKCmdTBL(n).dt(3) = "52"
            gMKCmdTBL(n).dt(4) = "43"
            gMKCmdTBL(n).dt(5) = "45"
            gMKCmdTBL(n).dt(6) = "20"
            gMKCmdTBL(n).dt(7) = "34"
            gMKCmdTBL(n).dt(8) = "31"
            gMKCmdTBL(n).dt(9) = "0D"

            n = 28
            gMKCmdTBL(n).MakerNo = 5
            gMKCmdTBL(n).memo = "VIDEO1"
            gMKCmdTBL(n).size = 10
            gMKCmdTBL(n).ascii = "VIDEO1"
            gMKCmdTBL(n).dt(0) = "53"
            gMKCmdTBL(n).dt(1) = "4F"
            gMKCmdTBL(n).dt(2) = "55"
            gMKCmdTBL(n).dt(3) = "52"
            gMKCmdTBL(n).dt(4) = "43"
            gMKCmdTBL(n).dt(5) = "45"
            gMKCmdTBL(n).dt(6) = "20"
            gMKCmdTBL(n).dt(7) = "34"
            gMKCmdTBL(n).dt(8) = "35"
            gMKCmdTBL(n).dt(9) = "0D"

            n = 29
            gMKCmdTBL(n).MakerNo = 5
            gMKCmdTBL(n).memo = "HDMI"
            gMKCmdTBL(n).size = 10
            gMKCmdTBL(n).ascii = "HDMI"
            gMKCmdTBL(n).dt(0) = "53"
            gMKCmdTBL(n).dt(1) = "4F"
            gMKCmdTBL(n).dt(2) = "55"
            gMKCmdTBL(n).dt(3) = "52"
            gMKCmdTBL(n).dt(4) = "43"
            gMKCmdTBL(n).dt(5) = "45"
            gMKCmdTBL(n).dt(6) = "20"
            gMKCmdTBL(n).dt(7) = "33"
            gMKCmdTBL(n).dt(8) = "30"
            gMKCmdTBL(n).dt(9) = "0D"

            'SONY
            n = 30
            ' The MakerNo 11 rows, n = 30 to 39, are all eight slots and share dt(0) and dt(1).
            ' dt(2) varies row by row, and in several rows dt(6) and dt(7) change along with it.
            gMKCmdTBL(n).MakerNo = 11
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "A9"
            gMKCmdTBL(n).dt(1) = "17"
            gMKCmdTBL(n).dt(2) = "2E"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "00"
            gMKCmdTBL(n).dt(6) = "3F"
            gMKCmdTBL(n).dt(7) = "9A"

            n = 31
            gMKCmdTBL(n).MakerNo = 11
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "A9"
            gMKCmdTBL(n).dt(1) = "17"
            gMKCmdTBL(n).dt(2) = "2F"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "00"
            gMKCmdTBL(n).dt(6) = "3F"
            gMKCmdTBL(n).dt(7) = "9A"

            n = 32
            gMKCmdTBL(n).MakerNo = 11
            gMKCmdTBL(n).memo = "5BNC"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "5BNC"
            gMKCmdTBL(n).dt(0) = "A9"
            gMKCmdTBL(n).dt(1) = "17"
            gMKCmdTBL(n).dt(2) = "70"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "00"
            gMKCmdTBL(n).dt(6) = "77"
            gMKCmdTBL(n).dt(7) = "10"

            n = 33
            gMKCmdTBL(n).MakerNo = 11
            gMKCmdTBL(n).memo = "VIDEO"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "VIDEO"
            gMKCmdTBL(n).dt(0) = "A9"
            gMKCmdTBL(n).dt(1) = "17"
            gMKCmdTBL(n).dt(2) = "2A"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "00"
            gMKCmdTBL(n).dt(6) = "3F"
            gMKCmdTBL(n).dt(7) = "11"
            n = 34
            gMKCmdTBL(n).MakerNo = 11
            gMKCmdTBL(n).memo = "(Input-A)"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "(Input-A)"
            gMKCmdTBL(n).dt(0) = "A9"
            gMKCmdTBL(n).dt(1) = "17"
            gMKCmdTBL(n).dt(2) = "2B"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "00"
            gMKCmdTBL(n).dt(6) = "3F"
            gMKCmdTBL(n).dt(7) = "9A"

            n = 35
            gMKCmdTBL(n).MakerNo = 11
            gMKCmdTBL(n).memo = "(Input-B)"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "(Input-B)"
            gMKCmdTBL(n).dt(0) = "A9"
            gMKCmdTBL(n).dt(1) = "17"
            gMKCmdTBL(n).dt(2) = "2C"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "00"
            gMKCmdTBL(n).dt(6) = "3F"
            gMKCmdTBL(n).dt(7) = "9A"

            n = 36
            gMKCmdTBL(n).MakerNo = 11
            gMKCmdTBL(n).memo = "(Input-C)"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "(Input-C)"
            gMKCmdTBL(n).dt(0) = "A9"
            gMKCmdTBL(n).dt(1) = "17"
            gMKCmdTBL(n).dt(2) = "6F"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "00"
            gMKCmdTBL(n).dt(6) = "7F"
            gMKCmdTBL(n).dt(7) = "9A"

            n = 37
            gMKCmdTBL(n).MakerNo = 11
            gMKCmdTBL(n).memo = "(Input-D)5BNC"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "(INPUT-D)5BNC"
            gMKCmdTBL(n).dt(0) = "A9"
            gMKCmdTBL(n).dt(1) = "17"
            gMKCmdTBL(n).dt(2) = "70"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "00"
            gMKCmdTBL(n).dt(6) = "77"
            gMKCmdTBL(n).dt(7) = "9A"

            'SONY
            n = 38
            gMKCmdTBL(n).MakerNo = 11
            gMKCmdTBL(n).memo = "Video"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "Video"
            gMKCmdTBL(n).dt(0) = "A9"
            gMKCmdTBL(n).dt(1) = "17"
            gMKCmdTBL(n).dt(2) = "2A"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "00"
            gMKCmdTBL(n).dt(6) = "3F"
            gMKCmdTBL(n).dt(7) = "9A"

            n = 39
            gMKCmdTBL(n).MakerNo = 11
            gMKCmdTBL(n).memo = "S-Video"
            gMKCmdTBL(n).size = 8
            gMKCmdTBL(n).ascii = "S-Video"
            gMKCmdTBL(n).dt(0) = "A9"
            gMKCmdTBL(n).dt(1) = "17"
            gMKCmdTBL(n).dt(2) = "5F"
            gMKCmdTBL(n).dt(3) = "00"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "00"
            gMKCmdTBL(n).dt(6) = "5F"
            gMKCmdTBL(n).dt(7) = "9A"

            'MITSUBISHI
            'POWER ON
            n = 40
            ' The MakerNo 7 rows are four slots for the power rows n = 40 and 41 and six slots for
            ' the input rows n = 42 to 44. All five begin with "30" "30", and n = 42 to 44 differ
            ' only at dt(3).
            gMKCmdTBL(n).MakerNo = 7
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 4
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "30"
            gMKCmdTBL(n).dt(1) = "30"
            gMKCmdTBL(n).dt(2) = "21"
            gMKCmdTBL(n).dt(3) = "0D"

            'POWER OFF
            n = 41
            gMKCmdTBL(n).MakerNo = 7
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 4
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "30"
            gMKCmdTBL(n).dt(1) = "30"
            gMKCmdTBL(n).dt(2) = "22"
            gMKCmdTBL(n).dt(3) = "0D"

            'COMPUTER1
            n = 42
            gMKCmdTBL(n).MakerNo = 7
            gMKCmdTBL(n).memo = "COMPUTER1"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "COMPUTER1"
            gMKCmdTBL(n).dt(0) = "30"
            gMKCmdTBL(n).dt(1) = "30"
            gMKCmdTBL(n).dt(2) = "5F"
            gMKCmdTBL(n).dt(3) = "72"
            gMKCmdTBL(n).dt(4) = "31"
            gMKCmdTBL(n).dt(5) = "0D"

            'VIDEO
            n = 43
            gMKCmdTBL(n).MakerNo = 7
            gMKCmdTBL(n).memo = "VIDEO"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "VIDEO"
            gMKCmdTBL(n).dt(0) = "30"
            gMKCmdTBL(n).dt(1) = "30"
            gMKCmdTBL(n).dt(2) = "5F"
            gMKCmdTBL(n).dt(3) = "76"
            gMKCmdTBL(n).dt(4) = "31"
            gMKCmdTBL(n).dt(5) = "0D"

            'DVI
            n = 44
            gMKCmdTBL(n).MakerNo = 7
            gMKCmdTBL(n).memo = "DVI"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "DVI"
            gMKCmdTBL(n).dt(0) = "30"
            gMKCmdTBL(n).dt(1) = "30"
            gMKCmdTBL(n).dt(2) = "5F"
            gMKCmdTBL(n).dt(3) = "64"
            gMKCmdTBL(n).dt(4) = "31"
            gMKCmdTBL(n).dt(5) = "0D"

            'BENQ
            'POWER ON
            n = 45
            ' The MakerNo 1 rows, n = 45 to 48, are five slots each and begin and end with "58". n
            ' = 47 and 48 differ only at dt(3), "33" against "31".
            gMKCmdTBL(n).MakerNo = 1
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 5
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "58"
            gMKCmdTBL(n).dt(1) = "30"
            gMKCmdTBL(n).dt(2) = "30"
            gMKCmdTBL(n).dt(3) = "31"
            gMKCmdTBL(n).dt(4) = "58"

            'POWER OFF
            n = 46
            gMKCmdTBL(n).MakerNo = 1
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 5
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "58"
            gMKCmdTBL(n).dt(1) = "30"
            gMKCmdTBL(n).dt(2) = "30"
            gMKCmdTBL(n).dt(3) = "31"
            gMKCmdTBL(n).dt(4) = "58"

            'RGB-HD INPUT 
            n = 47
            gMKCmdTBL(n).MakerNo = 1
            gMKCmdTBL(n).memo = "RGB-HD"
            gMKCmdTBL(n).size = 5
            gMKCmdTBL(n).ascii = "RGB-HD"
            gMKCmdTBL(n).dt(0) = "58"
            gMKCmdTBL(n).dt(1) = "31"
            gMKCmdTBL(n).dt(2) = "33"
            gMKCmdTBL(n).dt(3) = "33"
            gMKCmdTBL(n).dt(4) = "58"

            'VIDEO INPUT 
            n = 48
            gMKCmdTBL(n).MakerNo = 1
            gMKCmdTBL(n).memo = "VIDEO"
            gMKCmdTBL(n).size = 5
            gMKCmdTBL(n).ascii = "VIDEO"
            gMKCmdTBL(n).dt(0) = "58"
            gMKCmdTBL(n).dt(1) = "31"
            gMKCmdTBL(n).dt(2) = "33"
            gMKCmdTBL(n).dt(3) = "31"
            gMKCmdTBL(n).dt(4) = "58"

            'HITACHI
            'POWER ON
            n = 49
            ' The MakerNo 6 rows, n = 49 to 52, are thirteen slots. They share dt(0) to dt(4) and
            ' dt(7) to dt(9), and the per-command strings sit in dt(5), dt(6) and dt(10) to
            ' dt(12).
            gMKCmdTBL(n).MakerNo = 6
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 13
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "BE"
            gMKCmdTBL(n).dt(1) = "EF"
            gMKCmdTBL(n).dt(2) = "03"
            gMKCmdTBL(n).dt(3) = "06"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "BA"
            gMKCmdTBL(n).dt(6) = "D2"
            gMKCmdTBL(n).dt(7) = "01"
            gMKCmdTBL(n).dt(8) = "00"
            gMKCmdTBL(n).dt(9) = "00"
            gMKCmdTBL(n).dt(10) = "60"
            gMKCmdTBL(n).dt(11) = "01"
            gMKCmdTBL(n).dt(12) = "00"

            'POWER OFF
            n = 50
            gMKCmdTBL(n).MakerNo = 6
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 13
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "BE"
            gMKCmdTBL(n).dt(1) = "EF"
            gMKCmdTBL(n).dt(2) = "03"
            gMKCmdTBL(n).dt(3) = "06"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "2A"
            gMKCmdTBL(n).dt(6) = "D3"
            gMKCmdTBL(n).dt(7) = "01"
            gMKCmdTBL(n).dt(8) = "00"
            gMKCmdTBL(n).dt(9) = "00"
            gMKCmdTBL(n).dt(10) = "60"
            gMKCmdTBL(n).dt(11) = "00"
            gMKCmdTBL(n).dt(12) = "00"

            'INPUT SELECT
            n = 51
            gMKCmdTBL(n).MakerNo = 6
            gMKCmdTBL(n).memo = "RGB2(5BNC)"
            gMKCmdTBL(n).size = 13
            gMKCmdTBL(n).ascii = "RGB2(5BNC)"
            gMKCmdTBL(n).dt(0) = "BE"
            gMKCmdTBL(n).dt(1) = "EF"
            gMKCmdTBL(n).dt(2) = "03"
            gMKCmdTBL(n).dt(3) = "06"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "3E"
            gMKCmdTBL(n).dt(6) = "D0"
            gMKCmdTBL(n).dt(7) = "01"
            gMKCmdTBL(n).dt(8) = "00"
            gMKCmdTBL(n).dt(9) = "00"
            gMKCmdTBL(n).dt(10) = "20"
            gMKCmdTBL(n).dt(11) = "04"
            gMKCmdTBL(n).dt(12) = "00"

            n = 52
            gMKCmdTBL(n).MakerNo = 6
            gMKCmdTBL(n).memo = "VIDEO"
            gMKCmdTBL(n).size = 13
            gMKCmdTBL(n).ascii = "VIDEO"
            gMKCmdTBL(n).dt(0) = "BE"
            gMKCmdTBL(n).dt(1) = "EF"
            gMKCmdTBL(n).dt(2) = "03"
            gMKCmdTBL(n).dt(3) = "06"
            gMKCmdTBL(n).dt(4) = "00"
            gMKCmdTBL(n).dt(5) = "6E"
            gMKCmdTBL(n).dt(6) = "D3"
            gMKCmdTBL(n).dt(7) = "01"
            gMKCmdTBL(n).dt(8) = "00"
            gMKCmdTBL(n).dt(9) = "00"
            gMKCmdTBL(n).dt(10) = "20"
            gMKCmdTBL(n).dt(11) = "01"
            gMKCmdTBL(n).dt(12) = "01"


            'CANON
            'POWER ON
            n = 53
            ' The MakerNo 2 rows, n = 53 with nine slots and n = 54 with ten, share dt(0) to
            ' dt(6). Because the second row is one slot longer, its size must stay at 10 for its
            ' last slot to be included.
            gMKCmdTBL(n).MakerNo = 2
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 9
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "50"
            gMKCmdTBL(n).dt(1) = "4F"
            gMKCmdTBL(n).dt(2) = "57"
            gMKCmdTBL(n).dt(3) = "45"
            gMKCmdTBL(n).dt(4) = "52"
            gMKCmdTBL(n).dt(5) = "20"
            gMKCmdTBL(n).dt(6) = "4F"
            gMKCmdTBL(n).dt(7) = "4E"
            gMKCmdTBL(n).dt(8) = "0D"

            n = 54
            gMKCmdTBL(n).MakerNo = 2
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 10
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "50"
            gMKCmdTBL(n).dt(1) = "4F"
            gMKCmdTBL(n).dt(2) = "57"
            gMKCmdTBL(n).dt(3) = "45"
            gMKCmdTBL(n).dt(4) = "52"
            gMKCmdTBL(n).dt(5) = "20"
            gMKCmdTBL(n).dt(6) = "4F"
            gMKCmdTBL(n).dt(7) = "46"
            gMKCmdTBL(n).dt(8) = "46"
            gMKCmdTBL(n).dt(9) = "0D"

            'CASIO
            'POWER ON
            n = 55
            ' The MakerNo 3 rows, n = 55 and 56, are six slots each and differ only at dt(4), "31"
            ' against "30". The MakerNo 4 rows n = 57 and 58 below hold the same six strings as
            ' these.
            gMKCmdTBL(n).MakerNo = 3
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "50"
            gMKCmdTBL(n).dt(2) = "57"
            gMKCmdTBL(n).dt(3) = "52"
            gMKCmdTBL(n).dt(4) = "31"
            gMKCmdTBL(n).dt(5) = "29"

            'POWER OFF
            n = 56
            gMKCmdTBL(n).MakerNo = 3
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "50"
            gMKCmdTBL(n).dt(2) = "57"
            gMKCmdTBL(n).dt(3) = "52"
            gMKCmdTBL(n).dt(4) = "30"
            gMKCmdTBL(n).dt(5) = "29"

            'CHRISTIE
            'POWER ON
            n = 57
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "POWER ON"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "POWER ON"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "50"
            gMKCmdTBL(n).dt(2) = "57"
            gMKCmdTBL(n).dt(3) = "52"
            gMKCmdTBL(n).dt(4) = "31"
            gMKCmdTBL(n).dt(5) = "29"

            'POWER OFF
            n = 58
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "POWER OFF"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "POWER OFF"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "50"
            gMKCmdTBL(n).dt(2) = "57"
            gMKCmdTBL(n).dt(3) = "52"
            gMKCmdTBL(n).dt(4) = "30"
            gMKCmdTBL(n).dt(5) = "29"

            'SHUTTER ON
            n = 59
            ' n = 59 and 60 change dt(1) to dt(3) from the power rows above and again use "31" and
            ' "30" at dt(4).
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "SHUTTER ON"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "SHUTTER ON"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "31"
            gMKCmdTBL(n).dt(5) = "29"

            'SHUTTER OFF
            n = 60
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "SHUTTER OFF"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "SHUTTER OFF"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "30"
            gMKCmdTBL(n).dt(5) = "29"

            'BDR
            'BDR0(2400)
            n = 61
            ' The rows n = 61 to 69 are six slots under MakerNo 4. Their dt(4) steps from "30" at
            ' n = 61 to "38" at n = 69 while the digit after BDR in the label steps from 0 to 8.
            ' The rate in parentheses appears only in the label and in no slot.
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "BDR0(2400)"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "BDR0(2400)"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "30"
            gMKCmdTBL(n).dt(5) = "29"

            'BDR1(4800)
            n = 62
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "BDR1(4800)"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "BDR1(4800)"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "31"
            gMKCmdTBL(n).dt(5) = "29"

            'BDR2(9600)
            n = 63
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "BDR2(9600)"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "BDR2(9600)"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "32"
            gMKCmdTBL(n).dt(5) = "29"

            'BDR3(14400)
            n = 64
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "BDR3(14400)"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "BDR3(14400)"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "33"
            gMKCmdTBL(n).dt(5) = "29"

            'BDR4(19200)
            n = 65
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "BDR4(19200)"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "BDR4(19200)"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "34"
            gMKCmdTBL(n).dt(5) = "29"

            'BDR5(38400)
            n = 66
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "BDR5(38400)"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "BDR5(38400)"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "35"
            gMKCmdTBL(n).dt(5) = "29"

            'BDR6(57600)
            n = 67
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "BDR6(57600)"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "BDR6(57600)"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "36"
            gMKCmdTBL(n).dt(5) = "29"

            'BDR7(115200)
            n = 68
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "BDR7(115200)"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "BDR7(115200)"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "37"
            gMKCmdTBL(n).dt(5) = "29"

            'BDR(1200)
            n = 69
            ' n = 69 is the last row and equals the upper bound of 69 used when gMKCmdTBL was
            ' allocated, so an added row needs a larger bound there.
            gMKCmdTBL(n).MakerNo = 4
            gMKCmdTBL(n).memo = "BDR8(1200)"
            gMKCmdTBL(n).size = 6
            gMKCmdTBL(n).ascii = "BDR8(1200)"
            gMKCmdTBL(n).dt(0) = "28"
            gMKCmdTBL(n).dt(1) = "53"
            gMKCmdTBL(n).dt(2) = "48"
            gMKCmdTBL(n).dt(3) = "55"
            gMKCmdTBL(n).dt(4) = "38"
            gMKCmdTBL(n).dt(5) = "29"



        Catch ex As Exception
            ' Only a fixed prefix and the exception message are written; no stack trace or status
            ' flag is kept. The Sub then returns normally, and the caller carries on with whatever
            ' state was reached before the failure.
            Console.WriteLine("mWorkClearData Error = " & ex.Message)
        End Try
    End Sub
End Module
End Namespace
