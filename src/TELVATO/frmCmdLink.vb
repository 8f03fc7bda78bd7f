' Lets the user view and change up to ten linked numbers for each command row in grdLink, and
' switch nine toggles that decide which command rows exist. On load, GetToggle copies gToggle into
' the chktgl checkboxes, GridLinkDraw picks the visible slots of gCmdLinkTBL (ToggleMake for slots
' 0-17, then SetName804FD or SetName5404 for slot 18 onward) and fills the grid, and
' DisplayCmdList lists gCmdTBL in grdCmd. Paste and delete send one row at once through SendSCC as
' an "@SCC" message. SaveMe sends every row whose cells differ from wCmdLink. btnToggle saves the
' grid values by ID, sends "@STG", redraws the grid and puts the saved values back. LoadFlag gates
' every handler: only the value 2 lets them act. Grid row indices are display indices, which line
' up with wID and wCmdLink but not with gCmdLinkTBL.
Namespace TELVATO
Public Class frmCmdLink
    ''' <summary>
    ''' Number of display rows captured by the last StackDataSave. It bounds the search in
    ''' StackDataLoad.
    ''' </summary>
    Dim wStackCmdLinkCount As Integer
    ''' <summary>
    ''' Command IDs of the saved rows, in display order. StackDataLoad stops its scan at the first
    ''' larger ID, so it relies on these IDs ascending.
    ''' </summary>
    Dim wStackCmdLinkNo(239) As Integer
    ''' <summary>
    ''' The ten saved cell values for each saved display row, indexed like wStackCmdLinkNo.
    ''' </summary>
    Dim wStackCmdLink(239, 9) As String
    ''' <summary>
    ''' For each display row, the ten link values last loaded from gCmdLinkTBL by GridLinkDraw or
    ''' last sent by SaveMe. SaveMe compares the grid cells with these values to decide which rows
    ''' to send.
    ''' </summary>
    Dim wCmdLink(239, 9) As Integer
    ''' <summary>
    ''' Text for grid column 0, indexed by gCmdLinkTBL slot rather than by display row. GridLinkDraw
    ''' fills it from the table names, and ToggleMake replaces the name of a toggled-off command
    ''' with its checkbox text.
    ''' </summary>
    Dim wCmdName(239) As String
    ''' <summary>
    ''' Visibility for each gCmdLinkTBL slot: 1 means GridLinkDraw adds a grid row for that slot,
    ''' and 0 leaves the slot out.
    ''' </summary>
    Dim wCmdFlag(239) As Integer
    ''' <summary>
    ''' Text for grid column 1, indexed by gCmdLinkTBL slot. ToggleMake, SetName5404 and
    ''' SetName804FD fill it.
    ''' </summary>
    Dim wName(239) As String
    Dim wID(239) As Integer


    ''' <summary>
    ''' Set True by every copy, paste, cancel, delete, edit and toggle action, and cleared only when
    ''' SaveMe finishes. btnOK_Click asks for confirmation and saves only while it is True.
    ''' </summary>
    Dim DiffFlag As Boolean

    ''' <summary>
    ''' 0 while the form loads, 1 while SaveMe is sending, and 2 when the form is ready. Each button
    ''' handler returns at once unless the value is 2.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Display row marked as the copy source, or -1 when nothing is marked. btnPaste reads it, and
    ''' btnCansel clears it.
    ''' </summary>
    Dim stCopyRow As Integer
    ''' <summary>
    ''' Normal foreground color of grid cells, taken from the first row after the first draw.
    ''' btnCansel uses it to remove the copy-source highlight.
    ''' </summary>
    Dim stColor As System.Drawing.Color
    ''' <summary>
    ''' Number of rows GridLinkDraw added to grdLink. Display indices 0 to this value minus 1 are
    ''' valid in wID and wCmdLink, and SaveMe, StackDataSave and StackDataLoad loop over this range.
    ''' </summary>
    Dim stDisplayRowCount As Integer

    ''' <summary>
    ''' Refills grdCmd with gCmdTBL entries 0-31 and shows each entry's memo, port and delay
    ''' strings. Str puts a leading space before positive numbers, so entry 0 is numbered " 1".
    ''' </summary>
    Sub DisplayCmdList()
        grdCmd.Rows.Clear()

        With grdCmd.Rows
            For ix As Integer = 0 To 31
                .Add(Str(ix + 1), gCmdTBL(ix).memo, gCmdTBL(ix).portString, gCmdTBL(ix).drayString)
            Next
        End With
        grdCmd.Refresh()


    End Sub

    Private Sub frmCmdLink_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears the task flag that frmCmdLink_Load set to True, so the flag is True only while
        ' this form exists.
        gTaskFlag(1) = False
    End Sub

    ''' <summary>
    ''' Fills two consecutive slots, pRow and pRow+1, for toggle command pCommandID (0-8) and
    ''' returns pRow+2. For any other ID it writes nothing and returns pRow unchanged. When the
    ''' toggle is 1, both slots are shown and named from stName pairs with a plane A or plane B
    ''' suffix. When it is 0, only the first slot is shown and it takes the checkbox text as its
    ''' column-0 name. For command n, the first slot uses stName(21+2n) and stName(22+2n), and the
    ''' second uses stName(67+2n) and stName(68+2n); n=8 gives 37,38 and 83,84.
    ''' </summary>
    Private Function ToggleMake(ByVal pCommandID As Integer, ByVal pRow As Integer) As Integer
        Dim iz As Integer
        Dim wFunc As Boolean

        iz = pRow

        If pCommandID = 0 Then
            If gToggle(pCommandID) = 1 Then

                ' Toggle on: both slots stay visible, and wCmdName keeps the gCmdLinkTBL names
                ' that GridLinkDraw loaded before this call.
                wCmdFlag(iz) = 1
                wName(iz) = stName(21) & stName(22) & " " & My.Resources.STR_PLANE_A
                iz = iz + 1
                wCmdFlag(iz) = 1
                wName(iz) = stName(67) & stName(68) & " " & My.Resources.STR_PLANE_B
                iz = iz + 1
            Else
                ' Toggle off: the first slot is shown under the checkbox text, and the second slot
                ' gets flag 0 and an empty name, so GridLinkDraw leaves it out of the grid.
                wCmdFlag(iz) = 1
                wCmdName(iz) = chktgl1.Text
                wName(iz) = stName(21) & stName(22)
                iz = iz + 1
                wCmdFlag(iz) = 0
                wName(iz) = ""
                iz = iz + 1
            End If
        ElseIf pCommandID = 1 Then
            wFunc = gToggle(pCommandID) = 1
            If wFunc = True Then

                wCmdFlag(iz) = 1
                wName(iz) = stName(23) & stName(24) & " " & My.Resources.STR_PLANE_A
                iz = iz + 1
                wCmdFlag(iz) = 1
                wName(iz) = stName(69) & stName(70) & " " & My.Resources.STR_PLANE_B
                iz = iz + 1
            Else
                wCmdFlag(iz) = 1
                wCmdName(iz) = chktgl2.Text
                wName(iz) = stName(23) & stName(24)
                iz = iz + 1
                wCmdFlag(iz) = 0
                wName(iz) = ""
                iz = iz + 1
            End If

        ElseIf pCommandID = 2 Then
            wFunc = gToggle(pCommandID) = 1
            If wFunc Then

                wCmdFlag(iz) = 1
                wName(iz) = stName(25) & stName(26) & " " & My.Resources.STR_PLANE_A
                iz = iz + 1
                wCmdFlag(iz) = 1
                wName(iz) = stName(71) & stName(72) & " " & My.Resources.STR_PLANE_B
                iz = iz + 1
            Else
                wCmdFlag(iz) = 1
                wCmdName(iz) = chktgl3.Text
                wName(iz) = stName(25) & stName(26)
                iz = iz + 1
                wCmdFlag(iz) = 0
                wName(iz) = ""
                iz = iz + 1
            End If
        ElseIf pCommandID = 3 Then
            wFunc = gToggle(pCommandID) = 1
            If wFunc Then

                wCmdFlag(iz) = 1
                wName(iz) = stName(27) & stName(28) & " " & My.Resources.STR_PLANE_A
                iz = iz + 1
                wCmdFlag(iz) = 1
                wName(iz) = stName(73) & stName(74) & " " & My.Resources.STR_PLANE_B
                iz = iz + 1
            Else
                wCmdFlag(iz) = 1
                wCmdName(iz) = chktgl4.Text
                wName(iz) = stName(27) & stName(28)
                iz = iz + 1
                wCmdFlag(iz) = 0
                wName(iz) = ""
                iz = iz + 1
            End If
        ElseIf pCommandID = 4 Then
            wFunc = gToggle(pCommandID) = 1
            If wFunc Then

                wCmdFlag(iz) = 1
                wName(iz) = stName(29) & stName(30) & " " & My.Resources.STR_PLANE_A
                iz = iz + 1
                wCmdFlag(iz) = 1
                wName(iz) = stName(75) & stName(76) & " " & My.Resources.STR_PLANE_B
                iz = iz + 1
            Else
                wCmdFlag(iz) = 1
                wCmdName(iz) = chktgl5.Text
                wName(iz) = stName(29) & stName(30)
                iz = iz + 1
                wCmdFlag(iz) = 0
                wName(iz) = ""
                iz = iz + 1
            End If
        ElseIf pCommandID = 5 Then
            wFunc = gToggle(pCommandID) = 1
            If wFunc Then

                wCmdFlag(iz) = 1
                wName(iz) = stName(31) & stName(32) & " " & My.Resources.STR_PLANE_A
                iz = iz + 1
                wCmdFlag(iz) = 1
                wName(iz) = stName(77) & stName(78) & " " & My.Resources.STR_PLANE_B
                iz = iz + 1
            Else
                wCmdFlag(iz) = 1
                wCmdName(iz) = chktgl6.Text
                wName(iz) = stName(31) & stName(32)
                iz = iz + 1
                wCmdFlag(iz) = 0
                wName(iz) = ""
                iz = iz + 1
            End If
        ElseIf pCommandID = 6 Then
            wFunc = gToggle(pCommandID) = 1
            If wFunc Then

                wCmdFlag(iz) = 1
                wName(iz) = stName(33) & stName(34) & " " & My.Resources.STR_PLANE_A
                iz = iz + 1
                wCmdFlag(iz) = 1
                wName(iz) = stName(79) & stName(80) & " " & My.Resources.STR_PLANE_B
                iz = iz + 1
            Else
                wCmdFlag(iz) = 1
                wCmdName(iz) = chktgl7.Text
                wName(iz) = stName(33) & stName(34)
                iz = iz + 1
                wCmdFlag(iz) = 0
                wName(iz) = ""
                iz = iz + 1
            End If
        ElseIf pCommandID = 7 Then
            wFunc = gToggle(pCommandID) = 1
            If wFunc Then

                wCmdFlag(iz) = 1
                wName(iz) = stName(35) & stName(36) & " " & My.Resources.STR_PLANE_A
                iz = iz + 1
                wCmdFlag(iz) = 1
                wName(iz) = stName(81) & stName(82) & " " & My.Resources.STR_PLANE_B
                iz = iz + 1
            Else
                wCmdFlag(iz) = 1
                wCmdName(iz) = chktgl8.Text
                wName(iz) = stName(35) & stName(36)
                iz = iz + 1
                wCmdFlag(iz) = 0
                wName(iz) = ""
                iz = iz + 1
            End If
        ElseIf pCommandID = 8 Then
            wFunc = gToggle(pCommandID) = 1
            If wFunc Then

                wCmdFlag(iz) = 1
                wName(iz) = stName(37) & stName(38) & " " & My.Resources.STR_PLANE_A
                iz = iz + 1
                wCmdFlag(iz) = 1
                wName(iz) = stName(83) & stName(84) & " " & My.Resources.STR_PLANE_B
                iz = iz + 1
            Else
                wCmdFlag(iz) = 1
                wCmdName(iz) = chktgl9.Text
                wName(iz) = stName(37) & stName(38)
                iz = iz + 1
                wCmdFlag(iz) = 0
                wName(iz) = ""
                iz = iz + 1
            End If
        End If

        Return iz
    End Function


    ''' <summary>
    ''' Names slots 18-106 and shows them according to stMachineType. Slot 18 and the display 1 rows
    ''' (19, 20) are always shown, as are the two ten-item groups in slots 27-46. Types 6 and 7 also
    ''' show display 2 (21, 22) and slots 47-66. Type 8 adds display 3 (23, 24) and slots 67-86.
    ''' Type 9 adds display 4 (25, 26) and slots 87-106. Any other type, including 4 and 5, shows
    ''' only the always-shown slots. Names are written even for hidden slots, but only flagged slots
    ''' reach the grid.
    ''' </summary>
    Private Sub SetName5404()
        Dim work(3) As Boolean
        For ix As Integer = 0 To work.Count - 1
            work(ix) = False
        Next

        Select Case stMachineType
            Case 4, 5

                work(0) = True
            Case 6, 7
                work(0) = True
                work(1) = True
            Case 8
                work(0) = True
                work(1) = True
                work(2) = True
            Case 9
                work(0) = True
                work(1) = True
                work(2) = True
                work(3) = True

        End Select

        ' Clears every flag from slot 18 up to the end of the array, so only the slots set to 1
        ' below are shown. Slots 0-17 keep the flags that ToggleMake set.
        For Ix = 18 To wCmdFlag.Count - 1
            wCmdFlag(Ix) = 0
        Next
        '名称表示項目

        wCmdFlag(18) = 1
        wName(18) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM  '"SWITCHER POWER ON"
        wCmdFlag(19) = 1
        wName(19) = My.Resources.STR_DISPLAY & " 1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM     '"DISPLAY 1 POWER ON"
        wCmdFlag(20) = 1
        wName(20) = My.Resources.STR_DISPLAY & " 1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM     '"DISPLAY 1 POWER OFF"

        If work(1) = True Then
            wCmdFlag(21) = 1
        End If
        wName(21) = My.Resources.STR_DISPLAY & " 2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM     '"DISPLAY 2 POWER ON"
        If work(1) = True Then
            wCmdFlag(22) = 1
        End If

        wName(22) = My.Resources.STR_DISPLAY & " 2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM    '"DISPLAY 2 POWER OFF"

        If work(2) = True Then
            wCmdFlag(23) = 1
        End If

        wName(23) = My.Resources.STR_DISPLAY & " 3 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM     '"DISPLAY 3 POWER ON"
        If work(2) = True Then
            wCmdFlag(24) = 1
        End If

        wName(24) = My.Resources.STR_DISPLAY & " 3 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM     '"DISPLAY 3 POWER OFF"


        If work(3) = True Then
            wCmdFlag(25) = 1
        End If
        wName(25) = My.Resources.STR_DISPLAY & " 4 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM     '"DISPLAY 4 POWER ON"

        If work(3) = True Then
            wCmdFlag(26) = 1
        End If
        wName(26) = My.Resources.STR_DISPLAY & " 4 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM     '"DISPLAY 4 POWER OFF"

        '- OSD RATE-36 %
        wCmdFlag(27) = 1
        ' From here, each group of ten slots shares one prefix pair of stName entries and takes
        ' the suffix pairs (1,2), (3,4) … (19,20) in order. The prefixes are 237/238 for slots
        ' 27-36, 245/246 for 37-46, 239/240 for 47-56, 247/248 for 57-66, 241/242 for 67-76,
        ' 249/250 for 77-86, 243/244 for 87-96 and 251/252 for 97-106.
        wName(27) = stName(237) & stName(238) & " " & stName(1) & stName(2)


        '- OSD TEMP-36℃
        wCmdFlag(28) = 1
        wName(28) = stName(237) & stName(238) & " " & stName(3) & stName(4)


        '- OSD OTEMP-36℃
        wCmdFlag(29) = 1
        wName(29) = stName(237) & stName(238) & " " & stName(5) & stName(6)


        '- OSD CURRENT-36A
        wCmdFlag(30) = 1
        wName(30) = stName(237) & stName(238) & " " & stName(7) & stName(8)


        '- OSD HP-36H
        wCmdFlag(31) = 1
        wName(31) = stName(237) & stName(238) & " " & stName(9) & stName(10)


        '- OSD V.PTT-36H
        wCmdFlag(32) = 1
        wName(32) = stName(237) & stName(238) & " " & stName(11) & stName(12)


        '- OSD B.PTT*-36L
        wCmdFlag(33) = 1
        wName(33) = stName(237) & stName(238) & " " & stName(13) & stName(14)

        '- OSD V.ON-36H
        wCmdFlag(34) = 1
        wName(34) = stName(237) & stName(238) & " " & stName(15) & stName(16)

        '- OSD SCAN-36 ON
        wCmdFlag(35) = 1
        wName(35) = stName(237) & stName(238) & " " & stName(17) & stName(18)


        '- OSD FREQ-36H
        wCmdFlag(36) = 1
        wName(36) = stName(237) & stName(238) & " " & stName(19) & stName(20)


        '- OSD RATE-45 %
        wCmdFlag(37) = 1
        wName(37) = stName(245) & stName(246) & " " & stName(1) & stName(2)


        '- OSD TEMP-45℃
        wCmdFlag(38) = 1
        wName(38) = stName(245) & stName(246) & " " & stName(3) & stName(4)


        '- OSD OTEMP-45℃
        wCmdFlag(39) = 1
        wName(39) = stName(245) & stName(246) & " " & stName(5) & stName(6)


        '- OSD CURRENT-45A
        wCmdFlag(40) = 1
        wName(40) = stName(245) & stName(246) & " " & stName(7) & stName(8)


        '- OSD HP-45 H
        wCmdFlag(41) = 1
        wName(41) = stName(245) & stName(246) & " " & stName(9) & stName(10)


        '- OSD V.PTT-45H
        wCmdFlag(42) = 1
        wName(42) = stName(245) & stName(246) & " " & stName(11) & stName(12)


        '- OSD B.PTT*-45L
        wCmdFlag(43) = 1
        wName(43) = stName(245) & stName(246) & " " & stName(13) & stName(14)

        '- OSD V.ON-45H
        wCmdFlag(44) = 1
        wName(44) = stName(245) & stName(246) & " " & stName(15) & stName(16)

        '- OSD SCAN-45 ON
        wCmdFlag(45) = 1
        wName(45) = stName(245) & stName(246) & " " & stName(17) & stName(18)

        '- OSD FREQ-45H
        wCmdFlag(46) = 1
        wName(46) = stName(245) & stName(246) & " " & stName(19) & stName(20)


        '- OSD RATE-46 %
        If work(1) = True Then
            ' This slot and the rest of slots 47-66 are shown only when work(1) is set, that is
            ' for machine types 6, 7, 8 and 9.
            wCmdFlag(47) = 1
        End If
        wName(47) = stName(239) & stName(240) & " " & stName(1) & stName(2)


        '- OSD TEMP-46℃
        If work(1) = True Then
            wCmdFlag(48) = 1
        End If
        wName(48) = stName(239) & stName(240) & " " & stName(3) & stName(4)

        '- OSD OTEMP-46℃
        If work(1) = True Then
            wCmdFlag(49) = 1
        End If
        wName(49) = stName(239) & stName(240) & " " & stName(5) & stName(6)

        '- OSD CURRENT-46A
        If work(1) = True Then
            wCmdFlag(50) = 1
        End If
        wName(50) = stName(239) & stName(240) & " " & stName(7) & stName(8)

        '- OSD HP-46 H
        If work(1) = True Then
            wCmdFlag(51) = 1
        End If
        wName(51) = stName(239) & stName(240) & " " & stName(9) & stName(10)

        '- OSD V.PTT-46H
        If work(1) = True Then
            wCmdFlag(52) = 1
        End If
        wName(52) = stName(239) & stName(240) & " " & stName(11) & stName(12)


        '- OSD B.PTT*-46L
        If work(1) = True Then
            wCmdFlag(53) = 1
        End If
        wName(53) = stName(239) & stName(240) & " " & stName(13) & stName(14)

        '- OSD V.ON-46H
        If work(1) = True Then
            wCmdFlag(54) = 1
        End If
        wName(54) = stName(239) & stName(240) & " " & stName(15) & stName(16)

        '- OSD SCAN-46 ON
        If work(1) = True Then
            wCmdFlag(55) = 1
        End If
        wName(55) = stName(239) & stName(240) & " " & stName(17) & stName(18)

        '- OSD FREQ-46H
        If work(1) = True Then
            wCmdFlag(56) = 1
        End If
        wName(56) = stName(239) & stName(240) & " " & stName(19) & stName(20)


        '- OSD RATE-46*A *
        If work(1) = True Then
            wCmdFlag(57) = 1
        End If
        wName(57) = stName(247) & stName(248) & " " & stName(1) & stName(2)

        '- OSD TEMP-46*A *
        If work(1) = True Then
            wCmdFlag(58) = 1
        End If
        wName(58) = stName(247) & stName(248) & " " & stName(3) & stName(4)


        '- OSD OTEMP-46*A*
        If work(1) = True Then
            wCmdFlag(59) = 1
        End If
        wName(59) = stName(247) & stName(248) & " " & stName(5) & stName(6)

        '- OSD CURRENT-46*A    *
        If work(1) = True Then
            wCmdFlag(60) = 1
        End If
        wName(60) = stName(247) & stName(248) & " " & stName(7) & stName(8)


        '- OSD HP-46*A *H
        If work(1) = True Then
            wCmdFlag(61) = 1
        End If
        wName(61) = stName(247) & stName(248) & " " & stName(9) & stName(10)

        '- OSD V.PTT-46L*AH
        If work(1) = True Then
            wCmdFlag(62) = 1
        End If
        wName(62) = stName(247) & stName(248) & " " & stName(11) & stName(12)

        '- OSD B.PTT*-46L*A *
        If work(1) = True Then
            wCmdFlag(63) = 1
        End If
        wName(63) = stName(247) & stName(248) & " " & stName(13) & stName(14)

        '- OSD V.ON-46L*A*H
        If work(1) = True Then
            wCmdFlag(64) = 1
        End If
        wName(64) = stName(247) & stName(248) & " " & stName(15) & stName(16)

        '- OSD SCAN-46L*A ON
        If work(1) = True Then
            wCmdFlag(65) = 1
        End If
        wName(65) = stName(247) & stName(248) & " " & stName(17) & stName(18)

        '- OSD FREQ -46L*A *H
        If work(1) = True Then
            wCmdFlag(66) = 1
        End If
        wName(66) = stName(247) & stName(248) & " " & stName(19) & stName(20)


        '- OSD RATE-47 %
        If work(2) = True Then
            ' Slots 67-86 are shown only when work(2) is set, that is for machine types 8 and 9.
            wCmdFlag(67) = 1
        End If
        wName(67) = stName(241) & stName(242) & " " & stName(1) & stName(2)

        '- OSD TEMP-47℃
        If work(2) = True Then
            wCmdFlag(68) = 1
        End If
        wName(68) = stName(241) & stName(242) & " " & stName(3) & stName(4)

        '- OSD OTEMP-47℃
        If work(2) = True Then
            wCmdFlag(69) = 1
        End If
        wName(69) = stName(241) & stName(242) & " " & stName(5) & stName(6)


        '- OSD CURRENT-47A
        If work(2) = True Then
            wCmdFlag(70) = 1

        End If
        wName(70) = stName(241) & stName(242) & " " & stName(7) & stName(8)

        '- OSD HP-47H
        If work(2) = True Then
            wCmdFlag(71) = 1
        End If
        wName(71) = stName(241) & stName(242) & " " & stName(9) & stName(10)

        '- OSD V.PTT-47H
        If work(2) = True Then
            wCmdFlag(72) = 1
        End If
        wName(72) = stName(241) & stName(242) & " " & stName(11) & stName(12)

        '- OSD B.PTT*-47L
        If work(2) = True Then
            wCmdFlag(73) = 1
        End If
        wName(73) = stName(241) & stName(242) & " " & stName(13) & stName(14)

        '- OSD V.ON-47H
        If work(2) = True Then
            wCmdFlag(74) = 1
        End If
        wName(74) = stName(241) & stName(242) & " " & stName(15) & stName(16)

        '- OSD SCAN-47 ON
        If work(2) = True Then
            wCmdFlag(75) = 1
        End If
        wName(75) = stName(241) & stName(242) & " " & stName(17) & stName(18)

        '- OSD FREQ-47H
        If work(2) = True Then
            wCmdFlag(76) = 1
        End If
        wName(76) = stName(241) & stName(242) & " " & stName(19) & stName(20)


        '- OSD RATE-47A
        If work(2) = True Then
            wCmdFlag(77) = 1
        End If
        wName(77) = stName(249) & stName(250) & " " & stName(1) & stName(2)

        '- OSD TEMP-47A
        If work(2) = True Then
            wCmdFlag(78) = 1
        End If
        wName(78) = stName(249) & stName(250) & " " & stName(3) & stName(4)

        '- OSD OTEMP-47A
        If work(2) = True Then
            wCmdFlag(79) = 1
        End If
        wName(79) = stName(249) & stName(250) & " " & stName(5) & stName(6)

        '- OSD CURRENT-47A
        If work(2) = True Then
            wCmdFlag(80) = 1
        End If
        wName(80) = stName(249) & stName(250) & " " & stName(7) & stName(8)

        '- OSD HP-47 H
        If work(2) = True Then
            wCmdFlag(81) = 1
        End If
        wName(81) = stName(249) & stName(250) & " " & stName(9) & stName(10)

        '- OSD V.PTT-47L*AH
        If work(2) = True Then
            wCmdFlag(82) = 1
        End If
        wName(82) = stName(249) & stName(250) & " " & stName(11) & stName(12)

        '- OSD B.PTT*-47L*A
        If work(2) = True Then
            wCmdFlag(83) = 1
        End If
        wName(83) = stName(249) & stName(250) & " " & stName(13) & stName(14)

        '- OSD V.ON-47L*A*H
        If work(2) = True Then
            wCmdFlag(84) = 1
        End If
        wName(84) = stName(249) & stName(250) & " " & stName(15) & stName(16)

        '- OSD SCAN-47L*A ON
        If work(2) = True Then
            wCmdFlag(85) = 1
        End If
        wName(85) = stName(249) & stName(250) & " " & stName(17) & stName(18)

        '- OSD FREQ -47 L*A*H
        If work(2) = True Then
            wCmdFlag(86) = 1
        End If
        wName(86) = stName(249) & stName(250) & " " & stName(19) & stName(20)


        '- OSD RATE-48 %
        If work(3) = True Then
            ' Slots 87-106 are shown only when work(3) is set, that is for machine type 9 alone.
            wCmdFlag(87) = 1
        End If
        wName(87) = stName(243) & stName(244) & " " & stName(1) & stName(2)

        '- OSD TEMP-48℃
        If work(3) = True Then
            wCmdFlag(88) = 1
        End If
        wName(88) = stName(243) & stName(244) & " " & stName(3) & stName(4)

        '- OSD OTEMP-48℃
        If work(3) = True Then
            wCmdFlag(89) = 1
        End If
        wName(89) = stName(243) & stName(244) & " " & stName(5) & stName(6)

        '- OSD CURRENT-48A
        If work(3) = True Then
            wCmdFlag(90) = 1
        End If
        wName(90) = stName(243) & stName(244) & " " & stName(7) & stName(8)

        '- OSD HP-48 H
        If work(3) = True Then
            wCmdFlag(91) = 1
        End If
        wName(91) = stName(243) & stName(244) & " " & stName(9) & stName(10)

        '- OSD V.PTT-48L
        If work(3) = True Then
            wCmdFlag(92) = 1
        End If
        wName(92) = stName(243) & stName(244) & " " & stName(11) & stName(12)

        '- OSD B.PTT*-48L
        If work(3) = True Then
            wCmdFlag(93) = 1
        End If
        wName(93) = stName(243) & stName(244) & " " & stName(13) & stName(14)

        '- OSD V.ON-48L
        If work(3) = True Then
            wCmdFlag(94) = 1
        End If
        wName(94) = stName(243) & stName(244) & " " & stName(15) & stName(16)

        '- OSD SCAN-48L ON
        If work(3) = True Then
            wCmdFlag(95) = 1
        End If
        wName(95) = stName(243) & stName(244) & " " & stName(17) & stName(18)

        '- OSD FREQ-48L
        If work(3) = True Then
            wCmdFlag(96) = 1
        End If
        wName(96) = stName(243) & stName(244) & " " & stName(19) & stName(20)


        '- OSD RATE-48A
        If work(3) = True Then
            wCmdFlag(97) = 1
        End If
        wName(97) = stName(251) & stName(252) & " " & stName(1) & stName(2)

        '- OSD TEMP-48A
        If work(3) = True Then
            wCmdFlag(98) = 1
        End If
        wName(98) = stName(251) & stName(252) & " " & stName(3) & stName(4)

        '- OSD OTEMP-48A
        If work(3) = True Then
            wCmdFlag(99) = 1
        End If
        wName(99) = stName(251) & stName(252) & " " & stName(5) & stName(6)

        '- OSD CURRENT-48A
        If work(3) = True Then
            wCmdFlag(100) = 1
        End If
        wName(100) = stName(251) & stName(252) & " " & stName(7) & stName(8)

        '- OSD HP-48A H
        If work(3) = True Then
            wCmdFlag(101) = 1
        End If
        wName(101) = stName(251) & stName(252) & " " & stName(9) & stName(10)

        '- OSD V.PTT-48L*AH
        If work(3) = True Then
            wCmdFlag(102) = 1
        End If
        wName(102) = stName(251) & stName(252) & " " & stName(11) & stName(12)

        '- OSD B.PTT*-48L*A
        If work(3) = True Then
            wCmdFlag(103) = 1
        End If
        wName(103) = stName(251) & stName(252) & " " & stName(13) & stName(14)

        '- OSD V.ON-48L*A*H
        If work(3) = True Then
            wCmdFlag(104) = 1
        End If
        wName(104) = stName(251) & stName(252) & " " & stName(15) & stName(16)

        '- OSD SCAN-48L*A ON
        If work(3) = True Then
            wCmdFlag(105) = 1
        End If
        wName(105) = stName(251) & stName(252) & " " & stName(17) & stName(18)

        '- OSD FREQ -48 L*A*H
        If work(3) = True Then
            wCmdFlag(106) = 1
        End If
        wName(106) = stName(251) & stName(252) & " " & stName(19) & stName(20)

    End Sub

    ''' <summary>
    ''' Has the same slot layout at the start as SetName5404, but all four work entries are True, so
    ''' every slot it names is shown. Each prefix group has nine items, because the stName(17)/(18)
    ''' suffix is skipped and the group goes straight from (15,16) to (19,20). The groups fill slots
    ''' 27-35, 36-44, 45-53, 54-62, 63-71, 72-80, 81-89 and 90-98, which makes slots 18-98 visible
    ''' and leaves 99-239 hidden.
    ''' </summary>
    Private Sub SetName804FD()
        Dim work(3) As Boolean
        For ix As Integer = 0 To work.Count - 1
            work(ix) = False

        Next

        work(0) = True
        work(1) = True
        work(2) = True
        work(3) = True

        ' Clears every flag from slot 18 onward, so slots 99-239 stay hidden after this routine.
        For Ix = 18 To wCmdFlag.Count - 1
            wCmdFlag(Ix) = 0
        Next
        '名称表示項目

        wCmdFlag(18) = 1
        wName(18) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM  '"SWITCHER POWER ON"
        wCmdFlag(19) = 1
        wName(19) = My.Resources.STR_DISPLAY & " 1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM     '"DISPLAY 1 POWER ON"
        wCmdFlag(20) = 1
        wName(20) = My.Resources.STR_DISPLAY & " 1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM     '"DISPLAY 1 POWER OFF"

        If work(1) = True Then
            wCmdFlag(21) = 1
        End If
        wName(21) = My.Resources.STR_DISPLAY & " 2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM     '"DISPLAY 2 POWER ON"
        If work(1) = True Then
            wCmdFlag(22) = 1
        End If

        wName(22) = My.Resources.STR_DISPLAY & " 2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM    '"DISPLAY 2 POWER OFF"

        If work(2) = True Then
            wCmdFlag(23) = 1
        End If

        wName(23) = My.Resources.STR_DISPLAY & " 3 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM     '"DISPLAY 3 POWER ON"
        If work(2) = True Then
            wCmdFlag(24) = 1
        End If

        wName(24) = My.Resources.STR_DISPLAY & " 3 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM     '"DISPLAY 3 POWER OFF"


        If work(3) = True Then
            wCmdFlag(25) = 1
        End If
        wName(25) = My.Resources.STR_DISPLAY & " 4 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM     '"DISPLAY 4 POWER ON"

        If work(3) = True Then
            wCmdFlag(26) = 1
        End If
        wName(26) = My.Resources.STR_DISPLAY & " 4 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM     '"DISPLAY 4 POWER OFF"

        '- OSD RATE-36 %
        wCmdFlag(27) = 1
        wName(27) = stName(237) & stName(238) & " " & stName(1) & stName(2)


        '- OSD TEMP-36℃
        wCmdFlag(28) = 1
        wName(28) = stName(237) & stName(238) & " " & stName(3) & stName(4)


        '- OSD OTEMP-36℃
        wCmdFlag(29) = 1
        wName(29) = stName(237) & stName(238) & " " & stName(5) & stName(6)


        '- OSD CURRENT-36A
        wCmdFlag(30) = 1
        wName(30) = stName(237) & stName(238) & " " & stName(7) & stName(8)


        '- OSD HP-36H
        wCmdFlag(31) = 1
        wName(31) = stName(237) & stName(238) & " " & stName(9) & stName(10)


        '- OSD V.PTT-36H
        wCmdFlag(32) = 1
        wName(32) = stName(237) & stName(238) & " " & stName(11) & stName(12)


        '- OSD B.PTT*-36L
        wCmdFlag(33) = 1
        wName(33) = stName(237) & stName(238) & " " & stName(13) & stName(14)

        '- OSD V.ON-36H
        wCmdFlag(34) = 1
        wName(34) = stName(237) & stName(238) & " " & stName(15) & stName(16)

        '- OSD IN-36H
        wCmdFlag(35) = 1
        ' The suffix pair (17,18) is skipped here, so this group ends with (19,20) in its ninth
        ' slot, and the next prefix starts one slot earlier than in SetName5404.
        wName(35) = stName(237) & stName(238) & " " & stName(19) & stName(20)

        '- OSD RATE-45 %
        wCmdFlag(36) = 1
        wName(36) = stName(245) & stName(246) & " " & stName(1) & stName(2)


        '- OSD TEMP-45℃
        wCmdFlag(37) = 1
        wName(37) = stName(245) & stName(246) & " " & stName(3) & stName(4)


        '- OSD OTEMP-45℃
        wCmdFlag(38) = 1
        wName(38) = stName(245) & stName(246) & " " & stName(5) & stName(6)


        '- OSD CURRENT-45A
        wCmdFlag(39) = 1
        wName(39) = stName(245) & stName(246) & " " & stName(7) & stName(8)


        '- OSD HP-45 H
        wCmdFlag(40) = 1
        wName(40) = stName(245) & stName(246) & " " & stName(9) & stName(10)


        '- OSD V.PTT-45H
        wCmdFlag(41) = 1
        wName(41) = stName(245) & stName(246) & " " & stName(11) & stName(12)


        '- OSD B.PTT*-45L
        wCmdFlag(42) = 1
        wName(42) = stName(245) & stName(246) & " " & stName(13) & stName(14)

        '- OSD V.ON-45H
        wCmdFlag(43) = 1
        wName(43) = stName(245) & stName(246) & " " & stName(15) & stName(16)

        '- OSD IN-45H
        wCmdFlag(44) = 1
        wName(44) = stName(245) & stName(246) & " " & stName(19) & stName(20)

        '- OSD RATE-46 %

        wCmdFlag(45) = 1
        wName(45) = stName(239) & stName(240) & " " & stName(1) & stName(2)

        '- OSD TEMP-46℃

        wCmdFlag(46) = 1
        wName(46) = stName(239) & stName(240) & " " & stName(3) & stName(4)

        '- OSD OTEMP-46℃

        wCmdFlag(47) = 1
        wName(47) = stName(239) & stName(240) & " " & stName(5) & stName(6)

        '- OSD CURRENT-46A

        wCmdFlag(48) = 1
        wName(48) = stName(239) & stName(240) & " " & stName(7) & stName(8)

        '- OSD HP-46 H

        wCmdFlag(49) = 1
        wName(49) = stName(239) & stName(240) & " " & stName(9) & stName(10)

        '- OSD V.PTT-46L
        wCmdFlag(50) = 1
        wName(50) = stName(239) & stName(240) & " " & stName(11) & stName(12)


        '- OSD B.PTT*-46L

        wCmdFlag(51) = 1
        wName(51) = stName(239) & stName(240) & " " & stName(13) & stName(14)

        '- OSD V.ON-46
        wCmdFlag(52) = 1
        wName(52) = stName(239) & stName(240) & " " & stName(15) & stName(16)

        '- OSD IN-46H
        wCmdFlag(53) = 1
        wName(53) = stName(239) & stName(240) & " " & stName(19) & stName(20)

        '- OSD RATE-46*A *

        wCmdFlag(54) = 1
        wName(54) = stName(247) & stName(248) & " " & stName(1) & stName(2)

        '- OSD TEMP-46*A *

        wCmdFlag(55) = 1
        wName(55) = stName(247) & stName(248) & " " & stName(3) & stName(4)


        '- OSD OTEMP-46*A*

        wCmdFlag(56) = 1
        wName(56) = stName(247) & stName(248) & " " & stName(5) & stName(6)

        '- OSD CURRENT-46*A    *

        wCmdFlag(57) = 1
        wName(57) = stName(247) & stName(248) & " " & stName(7) & stName(8)


        '- OSD HP-46*A *H

        wCmdFlag(58) = 1
        wName(58) = stName(247) & stName(248) & " " & stName(9) & stName(10)

        '- OSD V.PTT-46L*AH

        wCmdFlag(59) = 1
        wName(59) = stName(247) & stName(248) & " " & stName(11) & stName(12)

        '- OSD B.PTT*-46L*A *

        wCmdFlag(60) = 1
        wName(60) = stName(247) & stName(248) & " " & stName(13) & stName(14)

        '- OSD V.ON-46L*A*H

        wCmdFlag(61) = 1
        wName(61) = stName(247) & stName(248) & " " & stName(15) & stName(16)


        '- OSD IN-46LA*H
        wCmdFlag(62) = 1
        wName(62) = stName(247) & stName(248) & " " & stName(19) & stName(20)

        '- OSD RATE-47 %

        wCmdFlag(63) = 1
        wName(63) = stName(241) & stName(242) & " " & stName(1) & stName(2)

        '- OSD TEMP-47℃

        wCmdFlag(64) = 1
        wName(64) = stName(241) & stName(242) & " " & stName(3) & stName(4)

        '- OSD OTEMP-47℃

        wCmdFlag(65) = 1
        wName(65) = stName(241) & stName(242) & " " & stName(5) & stName(6)


        '- OSD CURRENT-47A


        wCmdFlag(66) = 1
        wName(66) = stName(241) & stName(242) & " " & stName(7) & stName(8)

        '- OSD HP-47H

        wCmdFlag(67) = 1
        wName(67) = stName(241) & stName(242) & " " & stName(9) & stName(10)

        '- OSD V.PTT-47H

        wCmdFlag(68) = 1
        wName(68) = stName(241) & stName(242) & " " & stName(11) & stName(12)

        '- OSD B.PTT*-47L

        wCmdFlag(69) = 1
        wName(69) = stName(241) & stName(242) & " " & stName(13) & stName(14)

        '- OSD V.ON-47H

        wCmdFlag(70) = 1
        wName(70) = stName(241) & stName(242) & " " & stName(15) & stName(16)

        '- OSD IN-47H
        wCmdFlag(71) = 1
        wName(71) = stName(241) & stName(242) & " " & stName(19) & stName(20)

        '- OSD RATE-47A

        wCmdFlag(72) = 1
        wName(72) = stName(249) & stName(250) & " " & stName(1) & stName(2)

        '- OSD TEMP-47A

        wCmdFlag(73) = 1
        wName(73) = stName(249) & stName(250) & " " & stName(3) & stName(4)

        '- OSD OTEMP-47A

        wCmdFlag(74) = 1
        wName(74) = stName(249) & stName(250) & " " & stName(5) & stName(6)

        '- OSD CURRENT-47A

        wCmdFlag(75) = 1
        wName(75) = stName(249) & stName(250) & " " & stName(7) & stName(8)

        '- OSD HP-47 H

        wCmdFlag(76) = 1
        wName(76) = stName(249) & stName(250) & " " & stName(9) & stName(10)

        '- OSD V.PTT-47L*AH

        wCmdFlag(77) = 1
        wName(77) = stName(249) & stName(250) & " " & stName(11) & stName(12)

        '- OSD B.PTT*-47L*A

        wCmdFlag(78) = 1
        wName(78) = stName(249) & stName(250) & " " & stName(13) & stName(14)

        '- OSD V.ON-47L*A*H

        wCmdFlag(79) = 1
        wName(79) = stName(249) & stName(250) & " " & stName(15) & stName(16)

        '- OSD IN-47L*A*H
        wCmdFlag(80) = 1
        wName(80) = stName(249) & stName(250) & " " & stName(19) & stName(20)

        '- OSD RATE-48 %

        wCmdFlag(81) = 1
        wName(81) = stName(243) & stName(244) & " " & stName(1) & stName(2)

        '- OSD TEMP-48℃

        wCmdFlag(82) = 1
        wName(82) = stName(243) & stName(244) & " " & stName(3) & stName(4)

        '- OSD OTEMP-48℃

        wCmdFlag(83) = 1
        wName(83) = stName(243) & stName(244) & " " & stName(5) & stName(6)

        '- OSD CURRENT-48A

        wCmdFlag(84) = 1
        wName(84) = stName(243) & stName(244) & " " & stName(7) & stName(8)

        '- OSD HP-48 H

        wCmdFlag(85) = 1
        wName(85) = stName(243) & stName(244) & " " & stName(9) & stName(10)

        '- OSD V.PTT-48L

        wCmdFlag(86) = 1
        wName(86) = stName(243) & stName(244) & " " & stName(11) & stName(12)

        '- OSD B.PTT*-48L

        wCmdFlag(87) = 1
        wName(87) = stName(243) & stName(244) & " " & stName(13) & stName(14)

        '- OSD V.ON-48L

        wCmdFlag(88) = 1
        wName(88) = stName(243) & stName(244) & " " & stName(15) & stName(16)

        '- OSD IN-48H
        wCmdFlag(89) = 1
        wName(89) = stName(243) & stName(244) & " " & stName(19) & stName(20)

        '- OSD RATE-48A

        wCmdFlag(90) = 1
        wName(90) = stName(251) & stName(252) & " " & stName(1) & stName(2)

        '- OSD TEMP-48A

        wCmdFlag(91) = 1
        wName(91) = stName(251) & stName(252) & " " & stName(3) & stName(4)

        '- OSD OTEMP-48A

        wCmdFlag(92) = 1
        wName(92) = stName(251) & stName(252) & " " & stName(5) & stName(6)

        '- OSD CURRENT-48A

        wCmdFlag(93) = 1
        wName(93) = stName(251) & stName(252) & " " & stName(7) & stName(8)

        '- OSD HP-48A H

        wCmdFlag(94) = 1
        wName(94) = stName(251) & stName(252) & " " & stName(9) & stName(10)

        '- OSD V.PTT-48L*AH

        wCmdFlag(95) = 1
        wName(95) = stName(251) & stName(252) & " " & stName(11) & stName(12)

        '- OSD B.PTT*-48L*A

        wCmdFlag(96) = 1
        wName(96) = stName(251) & stName(252) & " " & stName(13) & stName(14)

        '- OSD V.ON-48L*A*H

        wCmdFlag(97) = 1
        wName(97) = stName(251) & stName(252) & " " & stName(15) & stName(16)

        '- OSD IN-48L*A*H
        wCmdFlag(98) = 1
        wName(98) = stName(251) & stName(252) & " " & stName(19) & stName(20)

    End Sub

    ''' <summary>
    ''' Rebuilds grdLink from gCmdLinkTBL. First all 240 slots are marked visible and named from the
    ''' table. Then ToggleMake and a machine-specific naming routine decide the flags and labels.
    ''' Each flagged slot becomes the next grid row, with its ten values copied into wCmdLink at the
    ''' display index. The display index falls behind the slot index whenever a slot is hidden: with
    ''' toggle 0 off, slot 1 is hidden, so slot 2 becomes display row 1.
    ''' </summary>
    Sub GridLinkDraw()

        Dim iz As Integer
        Dim wFunc As Boolean


        ' Marks every slot visible before the routines below clear or set flags. Slots 0-17 then
        ' take ToggleMake's flags, and slots 18-239 are overwritten by the naming routine.
        For iz = 0 To 239
            wCmdFlag(iz) = 1
            wCmdName(iz) = gCmdLinkTBL(iz).name

        Next

        '対象表示項目選択
        iz = 0
        ' Each call consumes two slots, so after the nine calls iz is 18, the first slot the
        ' naming routines handle.
        iz = ToggleMake(0, iz)  '12
        iz = ToggleMake(1, iz)  '22
        iz = ToggleMake(2, iz)  '32
        iz = ToggleMake(3, iz)  '42
        iz = ToggleMake(4, iz)  '52
        iz = ToggleMake(5, iz)  '62
        iz = ToggleMake(6, iz)  '72
        iz = ToggleMake(7, iz)  '82
        iz = ToggleMake(8, iz)  '92

        ' Machine type 10 uses the nine-item layout of SetName804FD; every other value, including
        ' an unset one, uses SetName5404.
        Select Case stMachineType
            Case 10
                SetName804FD()

            Case Else
                SetName5404()
        End Select


        ' Clears the ID and baseline values for all 240 display rows, so rows beyond the new count
        ' hold zeros rather than values from an earlier draw.
        stDisplayRowCount = 0
        For ix As Integer = 0 To 239

            wID(ix) = 0
            For iy As Integer = 0 To 9
                wCmdLink(ix, iy) = 0
            Next

        Next


        With grdLink.Rows
            .Clear()
            For ix As Integer = 0 To 239

                If wCmdFlag(ix) = 1 Then


                    For iy As Integer = 0 To 9
                        ' Stores the table values at the display index, not the slot index, so
                        ' that wCmdLink lines up with the grid rows that SaveMe compares against.
                        wCmdLink(stDisplayRowCount, iy) = gCmdLinkTBL(ix).dt(iy)
                    Next
                    wID(stDisplayRowCount) = gCmdLinkTBL(ix).id
                    ' Shows a zero as an empty cell. Val("") is 0, so an untouched blank cell
                    ' still matches the stored 0 when SaveMe compares them.
                    .Add(wCmdName(ix), wName(ix), IIf(wCmdLink(stDisplayRowCount, 0) <> 0, wCmdLink(stDisplayRowCount, 0), ""), IIf(wCmdLink(stDisplayRowCount, 1) <> 0, wCmdLink(stDisplayRowCount, 1), ""), IIf(wCmdLink(stDisplayRowCount, 2) <> 0, wCmdLink(stDisplayRowCount, 2), ""), _
                     IIf(wCmdLink(stDisplayRowCount, 3) <> 0, wCmdLink(stDisplayRowCount, 3), ""), IIf(wCmdLink(stDisplayRowCount, 4) <> 0, wCmdLink(stDisplayRowCount, 4), ""), IIf(wCmdLink(stDisplayRowCount, 5) <> 0, wCmdLink(stDisplayRowCount, 5), ""), IIf(wCmdLink(stDisplayRowCount, 6) <> 0, wCmdLink(stDisplayRowCount, 6), ""), IIf(wCmdLink(stDisplayRowCount, 7) <> 0, wCmdLink(stDisplayRowCount, 7), ""), IIf(wCmdLink(stDisplayRowCount, 8) <> 0, wCmdLink(stDisplayRowCount, 8), ""), IIf(wCmdLink(stDisplayRowCount, 9) <> 0, wCmdLink(stDisplayRowCount, 9), ""))
                    stDisplayRowCount = stDisplayRowCount + 1
                End If
            Next

        End With


    End Sub

    Private Sub frmCmdLink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Marks this window as open until frmCmdLink_Disposed clears the flag.
        gTaskFlag(1) = True

        ' Keeps every button handler inactive while the grids are built, until LoadFlag becomes 2
        ' at the end of this method.
        LoadFlag = 0

        GetToggle()
        GridLinkDraw()
        ' The grid always has a row 0 at this point, because ToggleMake flags slot 0 on both of
        ' its branches. This is why the color can be read right after GridLinkDraw and not before
        ' it.
        stColor = grdLink.Rows(0).Cells(0).Style.ForeColor
        DisplayCmdList()
        stCopyRow = -1
        DiffFlag = False

        LoadFlag = 2

    End Sub
    Private Sub grdLink_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        btnEdit.PerformClick()


    End Sub

    ''' <summary>
    ''' The context-menu items below only click the matching buttons, so the same LoadFlag checks
    ''' and selection rules apply to them.
    ''' </summary>
    Private Sub キー項目コピーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        btnCopy.PerformClick()

    End Sub

    Private Sub キー項目貼付ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        btnPaste.PerformClick()

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        btnCansel.PerformClick()

    End Sub

    Private Sub 削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除ToolStripMenuItem.Click
        btnDelete.PerformClick()

    End Sub

    Private Sub 編集ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 編集ToolStripMenuItem.Click
        btnEdit.PerformClick()

    End Sub


    ''' <summary>
    ''' Copies gToggle(0-8) into the nine checkboxes. Each checkbox whose toggle is not 1 is
    ''' unchecked and loses its shortcut menu.
    ''' </summary>
    Private Sub GetToggle()

        If gToggle(0) = 1 Then
            chktgl1.Checked = True
        Else
            chktgl1.Checked = False
            chktgl1.ContextMenuStrip = Nothing
        End If
        If gToggle(1) = 1 Then
            chktgl2.Checked = True
        Else
            chktgl2.Checked = False
            chktgl2.ContextMenuStrip = Nothing
        End If
        If gToggle(2) = 1 Then
            chktgl3.Checked = True
        Else
            chktgl3.Checked = False
            chktgl3.ContextMenuStrip = Nothing
        End If
        If gToggle(3) = 1 Then
            chktgl4.Checked = True
        Else
            chktgl4.Checked = False
            chktgl4.ContextMenuStrip = Nothing
        End If
        If gToggle(4) = 1 Then
            chktgl5.Checked = True
        Else
            chktgl5.Checked = False
            chktgl5.ContextMenuStrip = Nothing

        End If
        If gToggle(5) = 1 Then
            chktgl6.Checked = True
        Else
            chktgl6.Checked = False
            chktgl6.ContextMenuStrip = Nothing
        End If
        If gToggle(6) = 1 Then
            chktgl7.Checked = True
        Else
            chktgl7.Checked = False
            chktgl7.ContextMenuStrip = Nothing
        End If
        If gToggle(7) = 1 Then
            chktgl8.Checked = True
        Else
            chktgl8.Checked = False
            chktgl8.ContextMenuStrip = Nothing
        End If
        If gToggle(8) = 1 Then
            chktgl9.Checked = True
        Else
            chktgl9.Checked = False
            chktgl9.ContextMenuStrip = Nothing
        End If

    End Sub


    Private Sub SetToggle()
        Dim wsndData As String
        Dim wrcvData As String
        Dim wOldToggle(8) As Integer

        For iz As Integer = 0 To 8
            wOldToggle(iz) = gToggle(iz)
        Next

        gToggle(0) = IIf(chktgl1.Checked, 1, 0)
        gToggle(1) = IIf(chktgl2.Checked, 1, 0)
        gToggle(2) = IIf(chktgl3.Checked, 1, 0)
        gToggle(3) = IIf(chktgl4.Checked, 1, 0)
        gToggle(4) = IIf(chktgl5.Checked, 1, 0)
        gToggle(5) = IIf(chktgl6.Checked, 1, 0)
        gToggle(6) = IIf(chktgl7.Checked, 1, 0)
        gToggle(7) = IIf(chktgl8.Checked, 1, 0)
        gToggle(8) = IIf(chktgl9.Checked, 1, 0)

        wsndData = "@STG"

        For iz As Integer = 0 To 8
            wsndData = wsndData & "," & iz + 1 & "," & gToggle(iz)
        Next
        wrcvData = mSendMessage(wsndData, True, 3, True)

        ' A reply counts as success only if it contains the whole message that was sent. An empty
        ' reply gives 0 here and falls into the restore branch.
        If InStr(wrcvData, wsndData) <> 0 Then
        Else
            ' Restores gToggle and then the checkboxes, so the screen matches the toggles the
            ' device still holds.
            For iz As Integer = 0 To 8
                gToggle(iz) = wOldToggle(iz)
            Next
            GetToggle()
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        End If


    End Sub

    ''' <summary>
    ''' Marks the selected row as the copy source by coloring its cells DodgerBlue. The loop keeps
    ''' the index of the last selected row, and wNo stays 0 when no row is selected.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim wNo As Integer
        Dim ix As Integer

        If LoadFlag <> 2 Then
            Return
        End If

        For Each wrow As DataGridViewRow In grdLink.SelectedRows
            wNo = wrow.Index
        Next


        ' Clears the previous mark first so its row gets its normal color back; otherwise two rows
        ' would stay highlighted.
        If stCopyRow <> -1 Then

            btnCansel.PerformClick()
        End If


        For ix = 0 To grdLink.ColumnCount - 1
            grdLink.Rows(wNo).Cells(ix).Style.ForeColor = Color.DodgerBlue
        Next

        stCopyRow = wNo

        DiffFlag = True
    End Sub

    ''' <summary>
    ''' Copies the ten link cells from the copy source into the selected row and sends that row at
    ''' once. The copy mark stays in place, so the same source can be pasted again.
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Dim wNo As Integer
        Dim ix As Integer
        Dim wret As String
        Dim wsig(9) As String
        If LoadFlag <> 2 Then
            Return
        End If

        If stCopyRow = -1 Then
            Return
        End If

        For Each row As Object In grdLink.SelectedRows
            wNo = row.Index
        Next
        ' Asks before overwriting only when the first link cell of the target is nonzero. A row
        ' whose only values are in later columns is overwritten without a question.
        If Val(grdLink.Rows(wNo).Cells(2).Value) <> 0 Then
            If MsgBox("(" & grdLink.Rows(wNo).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        For ix = 0 To 9

            grdLink.Rows(wNo).Cells(2 + ix).Value = grdLink.Rows(stCopyRow).Cells(2 + ix).Value
        Next

        ' The pasted values stay in the grid even when the send fails. wCmdLink is not updated
        ' here, so SaveMe still treats the row as changed.
        wret = SendSCC(wNo)
        If wret = "" Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        DiffFlag = True

    End Sub

    ''' <summary>
    ''' Removes the copy-source mark. It returns without doing anything when no row is marked.
    ''' </summary>
    Private Sub btnCansel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCansel.Click
        Dim ix As Integer

        If LoadFlag <> 2 Then

            Return
        End If

        If stCopyRow = -1 Then
            Return
        End If

        For ix = 0 To grdLink.ColumnCount - 1
            grdLink.Rows(stCopyRow).Cells(ix).Style.ForeColor = stColor
        Next

        stCopyRow = -1

        DiffFlag = True


    End Sub

    ''' <summary>
    ''' Blanks the ten link cells of the selected row after the user confirms, then sends the row
    ''' with every value as 0. If the send fails, the cells stay blank and an error is shown.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim wNo As Integer
        Dim ix As Integer
        Dim wret As String

        If LoadFlag <> 2 Then
            Return
        End If

        For Each row As DataGridViewRow In grdLink.SelectedRows
            wNo = row.Index
        Next

        If MsgBox(My.Resources.STR110 & " " & grdLink.Rows(wNo).Cells(0).Value & My.Resources.STR114 & " ?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        For ix = 0 To 9
            grdLink.Rows(wNo).Cells(ix + 2).Value = ""
        Next
        wret = SendSCC(wNo)
        If wret = "" Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        Else
            MsgBox(grdLink.Rows(wNo).Cells(0).Value & My.Resources.STR112, MsgBoxStyle.Information)
        End If

        DiffFlag = True
    End Sub

    ''' <summary>
    ''' Opens the detail dialog for the selected row and passes the row's name, memo, ID and ten
    ''' values through global variables. The grid is updated only when the dialog sets
    ''' gLinkCmdSetFlag. It refuses to open while gTimeOutFlag is set.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Dim wNo As Integer
        Dim ix As Integer

        If LoadFlag <> 2 Then

            Return
        End If

        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        For Each row As DataGridViewRow In grdLink.SelectedRows
            wNo = row.Index
        Next

        gLinkCmdName = grdLink.Rows(wNo).Cells(0).Value
        gLinkCmdMemo = grdLink.Rows(wNo).Cells(1).Value
        gLinkCmdNo = wID(wNo)

        For ix = 0 To 9
            ' Val turns blank cells into 0, so the dialog receives zeros for unused positions.
            gLinkCmd(ix) = Val(grdLink.Rows(wNo).Cells(ix + 2).Value)
        Next

        ' Reset before the dialog opens, so a True left over from an earlier edit cannot write
        ' stale values into this row.
        gLinkCmdSetFlag = False
        frmCmdLinkDetail.ShowDialog()
        ' Disposing the default instance makes the next use of frmCmdLinkDetail create a fresh
        ' form instead of reusing this one.
        frmCmdLinkDetail.Dispose()
        If gLinkCmdSetFlag = True Then
            For ix = 0 To 9
                grdLink.Rows(wNo).Cells(ix + 2).Value = IIf(gLinkCmd(ix) <> 0, gLinkCmd(ix), "")
            Next
        End If
        ' Set even when the dialog was closed without accepting.
        DiffFlag = True

    End Sub

    ''' <summary>
    ''' Saves the current grid values with their command IDs before a toggle change rebuilds the
    ''' grid and moves rows to new display indices. Entries beyond the current row count are zeroed,
    ''' so no old rows remain.
    ''' </summary>
    Private Sub StackDataSave()
        Dim ix As Integer
        Dim iy As Integer

        For ix = 0 To 239
            wStackCmdLinkNo(ix) = 0
            For iy = 0 To 9
                wStackCmdLink(ix, iy) = 0
            Next
        Next

        For ix = 0 To stDisplayRowCount - 1

            wStackCmdLinkNo(ix) = wID(ix)
            For iy = 0 To 9
                wStackCmdLink(ix, iy) = grdLink.Rows(ix).Cells(iy + 2).Value
            Next
        Next

        wStackCmdLinkCount = stDisplayRowCount

    End Sub


    ''' <summary>
    ''' After a redraw, puts the saved values back into each new row that has the same command ID,
    ''' and leaves rows without a match with the values GridLinkDraw loaded. The inner scan stops at
    ''' the first saved ID larger than the row's ID. With saved IDs 3, 5, 7, row ID 7 finds the
    ''' third entry; with saved IDs 3, 9, row ID 5 stops at 9 and keeps its table values. The outer
    ''' loop stops at the first row with ID 0.
    ''' </summary>
    Private Sub StackDataLoad()
        Dim ix As Integer
        Dim iy As Integer
        Dim iz As Integer

        For ix = 0 To stDisplayRowCount - 1
            If wID(ix) = 0 Then
                Exit For
            End If

            For iy = 0 To wStackCmdLinkCount - 1
                If wID(ix) < wStackCmdLinkNo(iy) Then
                    Exit For
                ElseIf wID(ix) = wStackCmdLinkNo(iy) Then
                    For iz = 0 To 9
                        ' Every saved value is written back, and a saved blank or zero is shown
                        ' as a blank cell.
                        grdLink.Rows(ix).Cells(iz + 2).Value = IIf(Val(wStackCmdLink(iy, iz)) <> 0, Val(wStackCmdLink(iy, iz)), "")
                    Next
                    Exit For
                End If
            Next

        Next


    End Sub


    ''' <summary>
    ''' This is the double-click handler connected to the grid; it routes to the edit button, so
    ''' editing follows the same checks.
    ''' </summary>
    Private Sub grdLink_CellDoubleClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLink.CellDoubleClick
        btnEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Applies the checkbox toggles after the user confirms. The order of steps matters: grid
    ''' values are saved by ID, the toggles are sent, the grid is rebuilt for the new row set and
    ''' the saved values are put back. The rebuild also runs when the send fails, in which case it
    ''' uses the restored toggles.
    ''' </summary>
    Private Sub btnToggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToggle.Click
        Dim wNo As Integer
        Dim iz As Integer

        If LoadFlag <> 2 Then

            Return
        End If
        If MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        StackDataSave()
        SetToggle()
        GridLinkDraw()
        ' Restored values differ from the table values stored in wCmdLink, so SaveMe will send
        ' them.
        StackDataLoad()
        ' The rebuild cleared the cell colors and moved rows, so an old copy-source index would
        ' now point at the wrong row.
        stCopyRow = -1
        'gToggleはSET済。
        For iz = 0 To 8 '表示Signal名設定
            ' Updates the main panel's display of each of the nine commands with its current
            ' toggle and status.
            frmMainPanel.DisplayCommand(iz, gToggle(iz))
            frmMainPanel.DisplayCommandStatus(iz, gToggleStatus(iz))
        Next
        Me.Select()
        DiffFlag = True
    End Sub

    Private Function SendSCC(ByVal pNo As Integer) As String
        Dim ix As Integer
        Dim iz As Integer
        Dim wsnd As String
        Dim wrcv As String

        SendSCC = ""
        iz = pNo
        Dim wFlag As Boolean = True
        wsnd = "@SCC," & wID(iz)
        For ix = 0 To 9
            If Val(grdLink.Rows(iz).Cells(ix + 2).Value) <> 0 Then
                wsnd = wsnd & "," & grdLink.Rows(iz).Cells(ix + 2).Value
            Else
                wsnd = wsnd & "," & "0"
            End If
        Next

        wrcv = mSendMessage(wsnd, True, 3, True)
        SendSCC = wrcv

    End Function

    ''' <summary>
    ''' Sends only the rows whose cells differ from wCmdLink, which holds the values from the last
    ''' GridLinkDraw or the last SaveMe. The new values are stored in wCmdLink once a reply arrives. Rows
    ''' already sent by paste or delete still differ from wCmdLink, so they are sent again here.
    ''' </summary>
    Private Function SaveMe() As Boolean

        Dim ix As Integer
        Dim iy As Integer
        Dim wrcv As String
        Dim wsnd As String
        Dim wFlag As Boolean
        Dim wSendFlag As Boolean

        SaveMe = False
        wSendFlag = False
        ' Holding LoadFlag at 1 makes the button handlers return until this method sets it back to
        ' 2, on success and on failure alike.
        LoadFlag = 1
        For ix = 0 To stDisplayRowCount - 1
            ' DoEvents keeps the dialog repainting between sends. LoadFlag is held off 2 so the
            ' button and menu handlers return in the middle of the loop.
            Application.DoEvents()

            wFlag = False

            For iy = 0 To 9
                ' Val makes a blank cell equal a stored 0, so only real changes mark the row for
                ' sending.
                If wCmdLink(ix, iy) <> Val(grdLink.Rows(ix).Cells(iy + 2).Value) Then
                    wFlag = True
                End If

            Next
            If wFlag = True Then
                wSendFlag = True
                wsnd = "@SCC," & wID(ix)
                For iy = 0 To 9
                    If Val(grdLink.Rows(ix).Cells(iy + 2).Value) <> 0 Then
                        wsnd = wsnd & "," & grdLink.Rows(ix).Cells(iy + 2).Value
                    Else
                        wsnd = wsnd & "," & "0"
                    End If
                Next

                wrcv = mSendMessage(wsnd, True, 3, True)
                ' A failed send stops the loop. Rows already sent keep their updated wCmdLink,
                ' later rows remain unsent, and DiffFlag stays True.
                If wrcv = "" Then
                    LoadFlag = 2
                    MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                    Return False
                End If
                ' The baseline is updated only after a reply, so a row that failed to send is
                ' compared and sent again next time.
                For iy = 0 To 9
                    wCmdLink(ix, iy) = Val(grdLink.Rows(ix).Cells(iy + 2).Value)
                Next

            End If

        Next

        ' The result is True once every changed row has been sent and answered, and DiffFlag is
        ' cleared with it.
        LoadFlag = 2
        SaveMe = True
        DiffFlag = False

        Return SaveMe


    End Function

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If LoadFlag <> 2 Then

            Return
        End If

        Dim ret As Boolean
        ret = SaveMe()
    End Sub

    ''' <summary>
    ''' With no change recorded, it closes at once. Otherwise it asks for confirmation, runs SaveMe,
    ''' and closes with a success message only when every changed row was sent.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If LoadFlag <> 2 Then

            Return
        End If


        Dim ret As Boolean
        If DiffFlag = True Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        Else

            Close()
            Exit Sub
        End If

        ret = SaveMe()
        If ret = True Then

            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Close()
        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If LoadFlag <> 2 Then

            Return
        End If

        Close()

    End Sub

    ''' <summary>
    ''' Closes the form without calling SaveMe. Any values that reached the device earlier did so
    ''' through paste, delete or toggle actions.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If LoadFlag <> 2 Then

            Return
        End If

        Close()

    End Sub
End Class
End Namespace
