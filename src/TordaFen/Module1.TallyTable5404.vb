' Fills the module-level table stTallyDataTBL with a fixed catalogue of 216 entries, slots 0
' through 215, by calling SetData once per slot inside a single Try block. Each call passes a
' label built from My.Resources strings, then the slot's own index, then a group code and up to
' three numeric sub-codes. The sub-codes follow a different layout in each group, as commented
' below. Entries are grouped by that code: two in/out routing layouts, switch modes, lettered
' commands, audio level actions, numbered points, memories, display power and panel controls.
' Labels are read from resources when mSetTallyTBL5404 runs, so they follow the resource culture
' current at that moment.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Net.IPAddress
Imports TordaFen.mdlVariable
Imports TordaFen.frmMenu.Var
Namespace TordaFen
Partial Module Module1

    ''' <summary>
    ''' Writes slots 0 to 215 in ascending order with no loop or lookup, so the whole mapping lives
    ''' in the literal arguments. Nothing is read from the table first, so a second call overwrites
    ''' every entry with freshly built labels and the same codes. The table must already have at
    ''' least 216 slots, because the highest index written is 215. In every call the second argument
    ''' equals the slot index, and the two must be kept in step when entries are added or moved.
    ''' </summary>
    Public Sub mSetTallyTBL5404()
        ' An exception stops filling at the failing slot. Slots before it are set, slots after it
        ' keep whatever they held before, and the error only goes to the console, so the caller
        ' gets no signal that the table is partial.
        Try
            ' Slot 0 is the only entry whose codes are all zero and that carries the not-used
            ' label. Group code 0 appears nowhere else, so this entry can be told apart from every
            ' other entry by its group code alone.
            stTallyDataTBL(0).SetData(My.Resources.STR_NOT_USE, 0, 0, 0, 0, 0)

            'H_JV
            stTallyDataTBL(1).SetData(My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 1 ", 1, 1, 0, 1, 0)
            ' Group code 1 fills slots 1 to 40 as an output-by-input grid, starting with slot 1
            ' above. The fourth argument is the output number minus one, the fifth is the input
            ' number, and the slot is 10 × (output − 1) + input. For output 3, input 7 this gives
            ' 10 × 2 + 7 = 27, which matches the call with 27, 1, 2, 7, 0. The sixth argument
            ' stays 0 throughout this group.
            stTallyDataTBL(2).SetData(My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 2 ", 2, 1, 0, 2, 0)
            stTallyDataTBL(3).SetData(My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 3 ", 3, 1, 0, 3, 0)
            stTallyDataTBL(4).SetData(My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 4 ", 4, 1, 0, 4, 0)
            stTallyDataTBL(5).SetData(My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 5 ", 5, 1, 0, 5, 0)
            stTallyDataTBL(6).SetData(My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 6 ", 6, 1, 0, 6, 0)
            stTallyDataTBL(7).SetData(My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 7 ", 7, 1, 0, 7, 0)
            stTallyDataTBL(8).SetData(My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 8 ", 8, 1, 0, 8, 0)
            stTallyDataTBL(9).SetData(My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 9 ", 9, 1, 0, 9, 0)
            ' The tenth slot of each output is its off entry. It keeps the same layout but puts 0
            ' in the fifth argument, so slot 10 × output holds output − 1 and 0. Here that is 10,
            ' 1, 0, 0, 0.
            stTallyDataTBL(10).SetData(My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & "  " & My.Resources.STR_OFF_LM, 10, 1, 0, 0, 0)

            ' Output 2 repeats the nine inputs with the fourth argument raised to 1, so slot 11 =
            ' 10 × 1 + 1.
            stTallyDataTBL(11).SetData(My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 1 ", 11, 1, 1, 1, 0)
            stTallyDataTBL(12).SetData(My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 2 ", 12, 1, 1, 2, 0)
            stTallyDataTBL(13).SetData(My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 3 ", 13, 1, 1, 3, 0)
            stTallyDataTBL(14).SetData(My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 4 ", 14, 1, 1, 4, 0)
            stTallyDataTBL(15).SetData(My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 5 ", 15, 1, 1, 5, 0)
            stTallyDataTBL(16).SetData(My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 6 ", 16, 1, 1, 6, 0)
            stTallyDataTBL(17).SetData(My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 7 ", 17, 1, 1, 7, 0)
            stTallyDataTBL(18).SetData(My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 8 ", 18, 1, 1, 8, 0)
            stTallyDataTBL(19).SetData(My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 9 ", 19, 1, 1, 9, 0)
            ' The off labels in this grid join STR_IN and STR_OFF_LM with two spaces, while the
            ' off labels in group 3 use one. Labels for equivalent choices are therefore not
            ' textually identical across groups.
            stTallyDataTBL(20).SetData(My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & "  " & My.Resources.STR_OFF_LM, 20, 1, 1, 0, 0)

            ' Output 3 uses fourth argument 2, and its slots run from 21 to 30.
            stTallyDataTBL(21).SetData(My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 1 ", 21, 1, 2, 1, 0)
            stTallyDataTBL(22).SetData(My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 2 ", 22, 1, 2, 2, 0)
            stTallyDataTBL(23).SetData(My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 3 ", 23, 1, 2, 3, 0)
            stTallyDataTBL(24).SetData(My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 4 ", 24, 1, 2, 4, 0)
            stTallyDataTBL(25).SetData(My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 5 ", 25, 1, 2, 5, 0)
            stTallyDataTBL(26).SetData(My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 6 ", 26, 1, 2, 6, 0)
            stTallyDataTBL(27).SetData(My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 7 ", 27, 1, 2, 7, 0)
            stTallyDataTBL(28).SetData(My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 8 ", 28, 1, 2, 8, 0)
            stTallyDataTBL(29).SetData(My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 9 ", 29, 1, 2, 9, 0)
            stTallyDataTBL(30).SetData(My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & "  " & My.Resources.STR_OFF_LM, 30, 1, 2, 0, 0)

            ' Output 4 uses fourth argument 3 and its slots run from 31 to 40.
            stTallyDataTBL(31).SetData(My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 1 ", 31, 1, 3, 1, 0)
            stTallyDataTBL(32).SetData(My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 2 ", 32, 1, 3, 2, 0)
            stTallyDataTBL(33).SetData(My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 3 ", 33, 1, 3, 3, 0)
            stTallyDataTBL(34).SetData(My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 4 ", 34, 1, 3, 4, 0)
            stTallyDataTBL(35).SetData(My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 5 ", 35, 1, 3, 5, 0)
            stTallyDataTBL(36).SetData(My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 6 ", 36, 1, 3, 6, 0)
            stTallyDataTBL(37).SetData(My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 7 ", 37, 1, 3, 7, 0)
            stTallyDataTBL(38).SetData(My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 8 ", 38, 1, 3, 8, 0)
            stTallyDataTBL(39).SetData(My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 9 ", 39, 1, 3, 9, 0)
            ' Slot 40 ends the grid. A fifth output would need slots 41 to 50, which groups 2, 12
            ' and 6 already hold, so growing this grid means renumbering everything after it.
            stTallyDataTBL(40).SetData(My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & "  " & My.Resources.STR_OFF_LM, 40, 1, 3, 0, 0)

            'V_JV
            stTallyDataTBL(41).SetData(My.Resources.STR_SWITCH & ":" & My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO, 41, 2, 0, 0, 0)
            ' Group code 2 holds three switch modes in slots 41 to 43, starting with slot 41
            ' above. They differ only in the fourth argument: 0 for the video-and-audio label, 1
            ' for STR_VIDEO_NOMI, 2 for STR_AUDIO_NOMI. Group 3 uses the same 0, 1, 2 order for
            ' the kind in its fourth argument.
            stTallyDataTBL(42).SetData(My.Resources.STR_SWITCH & ":" & My.Resources.STR_VIDEO_NOMI, 42, 2, 1, 0, 0)
            ' All three switch entries leave the fifth and sixth arguments at 0, so the fourth
            ' argument is the only thing that distinguishes them.
            stTallyDataTBL(43).SetData(My.Resources.STR_SWITCH & ":" & My.Resources.STR_AUDIO_NOMI, 43, 2, 2, 0, 0)

            'MG_ON
            stTallyDataTBL(44).SetData(My.Resources.STR_CMD_UN_LOCK, 44, 12, 2, 0, 0)

            'MD'VIDEO&AUDIO&EDIT'
            stTallyDataTBL(45).SetData(My.Resources.STR_CMD & " A ", 45, 6, 0, 0, 0)
            stTallyDataTBL(46).SetData(My.Resources.STR_CMD & " B ", 46, 6, 1, 0, 0)
            stTallyDataTBL(47).SetData(My.Resources.STR_CMD & " C ", 47, 6, 2, 0, 0)
            stTallyDataTBL(48).SetData(My.Resources.STR_CMD & " D ", 48, 6, 3, 0, 0)
            stTallyDataTBL(49).SetData(My.Resources.STR_CMD & " E ", 49, 6, 4, 0, 0)
            stTallyDataTBL(50).SetData(My.Resources.STR_CMD & " F ", 50, 6, 5, 0, 0)
            stTallyDataTBL(51).SetData(My.Resources.STR_CMD & " G ", 51, 6, 6, 0, 0)
            stTallyDataTBL(52).SetData(My.Resources.STR_CMD & " H ", 52, 6, 7, 0, 0)
            ' Slot 53, letter I, closes the group at sub-code 8. A tenth command cannot take slot
            ' 54, because group 9 starts there.
            stTallyDataTBL(53).SetData(My.Resources.STR_CMD & " I ", 53, 6, 8, 0, 0)

            'MA'
            stTallyDataTBL(54).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 1 " & My.Resources.STR_UP_MAX, 54, 9, 0, 1, 0)
            ' Group code 9 starts at slot 54 above and gives three actions per audio output. The
            ' fourth argument is output − 1, and the fifth is 1 for the up-max label, 2 for
            ' down-min and 3 for mute. The slot is 54 + 3 × (output − 1) + (action − 1), so output
            ' 3 with mute gives 54 + 6 + 2 = 62.
            stTallyDataTBL(55).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 1 " & My.Resources.STR_DOWN_MIN, 55, 9, 0, 2, 0)
            ' Mute is action code 3. No action code 0 exists in this group, unlike the zero-based
            ' sub-codes of groups 4, 5 and 6.
            stTallyDataTBL(56).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 1 " & My.Resources.STR_MUTE, 56, 9, 0, 3, 0)

            ' Output 2 shifts the fourth argument to 1 and takes slots 57 to 59.
            stTallyDataTBL(57).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 2 " & My.Resources.STR_UP_MAX, 57, 9, 1, 1, 0)
            stTallyDataTBL(58).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 2 " & My.Resources.STR_DOWN_MIN, 58, 9, 1, 2, 0)
            stTallyDataTBL(59).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 2 " & My.Resources.STR_MUTE, 59, 9, 1, 3, 0)

            stTallyDataTBL(60).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 3 " & My.Resources.STR_UP_MAX, 60, 9, 2, 1, 0)
            stTallyDataTBL(61).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 3 " & My.Resources.STR_DOWN_MIN, 61, 9, 2, 2, 0)
            stTallyDataTBL(62).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 3 " & My.Resources.STR_MUTE, 62, 9, 2, 3, 0)

            ' Output 4 uses fourth argument 3 and takes slots 63 to 65, which closes group 9 at
            ' slot 65.
            stTallyDataTBL(63).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 4 " & My.Resources.STR_UP_MAX, 63, 9, 3, 1, 0)
            stTallyDataTBL(64).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 4 " & My.Resources.STR_DOWN_MIN, 64, 9, 3, 2, 0)
            stTallyDataTBL(65).SetData(My.Resources.STR_AUDIO & " " & My.Resources.STR_OUT & " 4 " & My.Resources.STR_MUTE, 65, 9, 3, 3, 0)

            'MC'
            stTallyDataTBL(66).SetData(My.Resources.STR_CRS_PNT & " 1 ", 66, 4, 0, 0, 0)
            ' Group code 4 starts at slot 66 above and labels points 1 to 9. The fourth argument
            ' is stored as the label number minus one, so point 2 is sub-code 1.
            stTallyDataTBL(67).SetData(My.Resources.STR_CRS_PNT & " 2 ", 67, 4, 1, 0, 0)
            stTallyDataTBL(68).SetData(My.Resources.STR_CRS_PNT & " 3 ", 68, 4, 2, 0, 0)
            stTallyDataTBL(69).SetData(My.Resources.STR_CRS_PNT & " 4 ", 69, 4, 3, 0, 0)
            stTallyDataTBL(70).SetData(My.Resources.STR_CRS_PNT & " 5 ", 70, 4, 4, 0, 0)
            stTallyDataTBL(71).SetData(My.Resources.STR_CRS_PNT & " 6 ", 71, 4, 5, 0, 0)
            stTallyDataTBL(72).SetData(My.Resources.STR_CRS_PNT & " 7 ", 72, 4, 6, 0, 0)
            stTallyDataTBL(73).SetData(My.Resources.STR_CRS_PNT & " 8 ", 73, 4, 7, 0, 0)
            ' Point 9 ends the group with sub-code 8 in slot 74.
            stTallyDataTBL(74).SetData(My.Resources.STR_CRS_PNT & " 9 ", 74, 4, 8, 0, 0)

            'MM'
            stTallyDataTBL(75).SetData(My.Resources.STR_PRESET_MEMORY & " 1 ", 75, 5, 0, 0, 0)
            ' Group code 5 starts at slot 75 above and holds eight preset memories. It uses the
            ' same label minus one rule, so memory 2 is sub-code 1.
            stTallyDataTBL(76).SetData(My.Resources.STR_PRESET_MEMORY & " 2 ", 76, 5, 1, 0, 0)
            stTallyDataTBL(77).SetData(My.Resources.STR_PRESET_MEMORY & " 3 ", 77, 5, 2, 0, 0)
            stTallyDataTBL(78).SetData(My.Resources.STR_PRESET_MEMORY & " 4 ", 78, 5, 3, 0, 0)
            stTallyDataTBL(79).SetData(My.Resources.STR_PRESET_MEMORY & " 5 ", 79, 5, 4, 0, 0)
            stTallyDataTBL(80).SetData(My.Resources.STR_PRESET_MEMORY & " 6 ", 80, 5, 5, 0, 0)
            stTallyDataTBL(81).SetData(My.Resources.STR_PRESET_MEMORY & " 7 ", 81, 5, 6, 0, 0)
            ' Memory 8 takes sub-code 7 in slot 82, which is the last slot of this group.
            stTallyDataTBL(82).SetData(My.Resources.STR_PRESET_MEMORY & " 8 ", 82, 5, 7, 0, 0)

            ' Group code 12 is spread over slots 44, 83 to 90 and 215, so its entries are not
            ' contiguous and are told apart only by the fourth argument. That argument is 0 for
            ' front panel lock, 1 for parallel lock, 2 for the unlock command, 3 to 8 for the menu
            ' keys and 9 for the preset command. Each of the values 0 to 9 is used exactly once.
            stTallyDataTBL(83).SetData(My.Resources.STR_PARALLEL & " " & My.Resources.STR_LOCK, 83, 12, 1, 0, 0)
            ' The menu key labels add literal English words to STR_MENU, so only the prefix comes
            ' from resources. The sub-codes are Set 3, Esc 4, Up 5, Down 6, Left 7 and Right 8.
            stTallyDataTBL(84).SetData(My.Resources.STR_MENU & " Set", 84, 12, 3, 0, 0)
            stTallyDataTBL(85).SetData(My.Resources.STR_MENU & " Esc", 85, 12, 4, 0, 0)
            stTallyDataTBL(86).SetData(My.Resources.STR_MENU & " Up", 86, 12, 5, 0, 0)
            stTallyDataTBL(87).SetData(My.Resources.STR_MENU & " Down", 87, 12, 6, 0, 0)
            stTallyDataTBL(88).SetData(My.Resources.STR_MENU & " Left", 88, 12, 7, 0, 0)

            ' Right is the last menu key, with sub-code 8 in slot 89.
            stTallyDataTBL(89).SetData(My.Resources.STR_MENU & " Right", 89, 12, 8, 0, 0)
            ' Front panel lock takes sub-code 0 but sits in slot 90, after the menu keys. In this
            ' group, slot order and sub-code order do not match.
            stTallyDataTBL(90).SetData(My.Resources.STR_FRONT_PANEL & " " & My.Resources.STR_LOCK, 90, 12, 0, 0, 0)

            ' Group code 8, slots 91 to 94, is the only numbered group whose fourth argument
            ' equals the label number, 1 to 4, with no sub-code 0. Its label joins STR_DISPLAY and
            ' STR_POWER with no space between them.
            stTallyDataTBL(91).SetData(My.Resources.STR_DISPLAY & My.Resources.STR_POWER & " 1 ", 91, 8, 1, 0, 0)
            stTallyDataTBL(92).SetData(My.Resources.STR_DISPLAY & My.Resources.STR_POWER & " 2 ", 92, 8, 2, 0, 0)
            stTallyDataTBL(93).SetData(My.Resources.STR_DISPLAY & My.Resources.STR_POWER & " 3 ", 93, 8, 3, 0, 0)
            ' Slot 94 ends group 8 with sub-code 4.
            stTallyDataTBL(94).SetData(My.Resources.STR_DISPLAY & My.Resources.STR_POWER & " 4 ", 94, 8, 4, 0, 0)

            'V&A_'
            stTallyDataTBL(95).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 1 ", 95, 3, 0, 0, 1)
            ' Group code 3 starts at slot 95 above. Its layout differs from group 1: the fourth
            ' argument is the kind, 0 for video-and-audio, 1 for video and 2 for audio. The fifth
            ' argument is output − 1 and the sixth is the input, or 0 for off. The slot is 95 + 30
            ' × (output − 1) + 10 × kind + (input − 1), with off at position 9. For video, output
            ' 2, input 1 that gives 95 + 30 + 10 + 0 = 135.
            stTallyDataTBL(96).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 2 ", 96, 3, 0, 0, 2)
            stTallyDataTBL(97).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 3 ", 97, 3, 0, 0, 3)
            stTallyDataTBL(98).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 4 ", 98, 3, 0, 0, 4)
            stTallyDataTBL(99).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 5 ", 99, 3, 0, 0, 5)
            stTallyDataTBL(100).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 6 ", 100, 3, 0, 0, 6)
            stTallyDataTBL(101).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 7 ", 101, 3, 0, 0, 7)
            stTallyDataTBL(102).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 8 ", 102, 3, 0, 0, 8)
            stTallyDataTBL(103).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 9 ", 103, 3, 0, 0, 9)
            ' The off entry for video-and-audio on output 1 sits at 95 + 0 + 0 + 9 = 104, with the
            ' sixth argument 0. Its label has one space before STR_OFF_LM.
            stTallyDataTBL(104).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 104, 3, 0, 0, 0)

            'V_
            stTallyDataTBL(105).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 1 ", 105, 3, 1, 0, 1)
            ' The video kind for output 1 starts at slot 105 above with fourth argument 1. Its
            ' slots run from 105 to 114, which is 95 + 10 plus input − 1.
            stTallyDataTBL(106).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 2 ", 106, 3, 1, 0, 2)
            stTallyDataTBL(107).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 3 ", 107, 3, 1, 0, 3)
            stTallyDataTBL(108).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 4 ", 108, 3, 1, 0, 4)
            stTallyDataTBL(109).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 5 ", 109, 3, 1, 0, 5)
            stTallyDataTBL(110).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 6 ", 110, 3, 1, 0, 6)
            stTallyDataTBL(111).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 7 ", 111, 3, 1, 0, 7)
            stTallyDataTBL(112).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 8 ", 112, 3, 1, 0, 8)
            stTallyDataTBL(113).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 9 ", 113, 3, 1, 0, 9)
            ' Slot 114 is the video off entry for output 1: 95 + 10 + 9.
            stTallyDataTBL(114).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 114, 3, 1, 0, 0)

            'A
            stTallyDataTBL(115).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 1 ", 115, 3, 2, 0, 1)
            ' The audio kind for output 1 starts at slot 115 above with fourth argument 2, giving
            ' 95 + 20 + input − 1.
            stTallyDataTBL(116).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 2 ", 116, 3, 2, 0, 2)
            stTallyDataTBL(117).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 3 ", 117, 3, 2, 0, 3)
            stTallyDataTBL(118).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 4 ", 118, 3, 2, 0, 4)
            stTallyDataTBL(119).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 5 ", 119, 3, 2, 0, 5)
            stTallyDataTBL(120).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 6 ", 120, 3, 2, 0, 6)
            stTallyDataTBL(121).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 7 ", 121, 3, 2, 0, 7)
            stTallyDataTBL(122).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 8 ", 122, 3, 2, 0, 8)
            stTallyDataTBL(123).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " 9 ", 123, 3, 2, 0, 9)
            ' Slot 124 is the audio off entry for output 1 and closes the 30 slots that output 1
            ' uses, from 95 to 124.
            stTallyDataTBL(124).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 124, 3, 2, 0, 0)

            'V&A_
            stTallyDataTBL(125).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 1 ", 125, 3, 0, 1, 1)
            ' Output 2 starts at slot 125 above with the fifth argument raised to 1. Within each
            ' output, the kinds come in the order video-and-audio, video, audio.
            stTallyDataTBL(126).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 2 ", 126, 3, 0, 1, 2)
            stTallyDataTBL(127).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 3 ", 127, 3, 0, 1, 3)
            stTallyDataTBL(128).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 4 ", 128, 3, 0, 1, 4)
            stTallyDataTBL(129).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 5 ", 129, 3, 0, 1, 5)
            stTallyDataTBL(130).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 6 ", 130, 3, 0, 1, 6)
            stTallyDataTBL(131).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 7 ", 131, 3, 0, 1, 7)
            stTallyDataTBL(132).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 8 ", 132, 3, 0, 1, 8)
            stTallyDataTBL(133).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 9 ", 133, 3, 0, 1, 9)
            ' Slot 134 = 95 + 30 + 0 + 9 is the video-and-audio off entry for output 2.
            stTallyDataTBL(134).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 134, 3, 0, 1, 0)

            'V_
            stTallyDataTBL(135).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 1 ", 135, 3, 1, 1, 1)
            ' Video on output 2 runs from slot 135 above. For input 2: 95 + 30 + 10 + 1 = 136.
            stTallyDataTBL(136).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 2 ", 136, 3, 1, 1, 2)
            stTallyDataTBL(137).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 3 ", 137, 3, 1, 1, 3)
            stTallyDataTBL(138).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 4 ", 138, 3, 1, 1, 4)
            stTallyDataTBL(139).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 5 ", 139, 3, 1, 1, 5)
            stTallyDataTBL(140).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 6 ", 140, 3, 1, 1, 6)
            stTallyDataTBL(141).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 7 ", 141, 3, 1, 1, 7)
            stTallyDataTBL(142).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 8 ", 142, 3, 1, 1, 8)
            stTallyDataTBL(143).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 9 ", 143, 3, 1, 1, 9)
            ' Slot 144 = 95 + 30 + 10 + 9 is the video off entry for output 2.
            stTallyDataTBL(144).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 144, 3, 1, 1, 0)

            'A_
            stTallyDataTBL(145).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 1 ", 145, 3, 2, 1, 1)
            ' Audio on output 2 runs from slot 145 above. For input 2: 95 + 30 + 20 + 1 = 146.
            stTallyDataTBL(146).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 2 ", 146, 3, 2, 1, 2)
            stTallyDataTBL(147).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 3 ", 147, 3, 2, 1, 3)
            stTallyDataTBL(148).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 4 ", 148, 3, 2, 1, 4)
            stTallyDataTBL(149).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 5 ", 149, 3, 2, 1, 5)
            stTallyDataTBL(150).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 6 ", 150, 3, 2, 1, 6)
            stTallyDataTBL(151).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 7 ", 151, 3, 2, 1, 7)
            stTallyDataTBL(152).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 8 ", 152, 3, 2, 1, 8)
            stTallyDataTBL(153).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " 9 ", 153, 3, 2, 1, 9)
            ' Slot 154 is the audio off entry for output 2 and closes its block of slots 125 to
            ' 154.
            stTallyDataTBL(154).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 154, 3, 2, 1, 0)

            'V&A_
            stTallyDataTBL(155).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 1 ", 155, 3, 0, 2, 1)
            ' Output 3 uses fifth argument 2. For video-and-audio input 2 the slot is 95 + 60 + 0
            ' + 1 = 156.
            stTallyDataTBL(156).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 2 ", 156, 3, 0, 2, 2)
            stTallyDataTBL(157).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 3 ", 157, 3, 0, 2, 3)
            stTallyDataTBL(158).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 4 ", 158, 3, 0, 2, 4)
            stTallyDataTBL(159).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 5 ", 159, 3, 0, 2, 5)
            stTallyDataTBL(160).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 6 ", 160, 3, 0, 2, 6)
            stTallyDataTBL(161).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 7 ", 161, 3, 0, 2, 7)
            stTallyDataTBL(162).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 8 ", 162, 3, 0, 2, 8)
            stTallyDataTBL(163).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 9 ", 163, 3, 0, 2, 9)
            ' Slot 164 = 95 + 60 + 9 is the video-and-audio off entry for output 3.
            stTallyDataTBL(164).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 164, 3, 0, 2, 0)

            'V_
            stTallyDataTBL(165).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 1 ", 165, 3, 1, 2, 1)
            ' Video on output 3 uses fourth argument 1, so input 2 lands at 95 + 60 + 10 + 1 =
            ' 166.
            stTallyDataTBL(166).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 2 ", 166, 3, 1, 2, 2)
            stTallyDataTBL(167).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 3 ", 167, 3, 1, 2, 3)
            stTallyDataTBL(168).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 4 ", 168, 3, 1, 2, 4)
            stTallyDataTBL(169).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 5 ", 169, 3, 1, 2, 5)
            stTallyDataTBL(170).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 6 ", 170, 3, 1, 2, 6)
            stTallyDataTBL(171).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 7 ", 171, 3, 1, 2, 7)
            stTallyDataTBL(172).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 8 ", 172, 3, 1, 2, 8)
            stTallyDataTBL(173).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 9 ", 173, 3, 1, 2, 9)
            ' Slot 174 is the video off entry for output 3.
            stTallyDataTBL(174).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 174, 3, 1, 2, 0)

            'A_
            stTallyDataTBL(175).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 1 ", 175, 3, 2, 2, 1)
            ' Audio on output 3 uses fourth argument 2, so input 2 lands at 95 + 60 + 20 + 1 =
            ' 176.
            stTallyDataTBL(176).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 2 ", 176, 3, 2, 2, 2)
            stTallyDataTBL(177).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 3 ", 177, 3, 2, 2, 3)
            stTallyDataTBL(178).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 4 ", 178, 3, 2, 2, 4)
            stTallyDataTBL(179).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 5 ", 179, 3, 2, 2, 5)
            stTallyDataTBL(180).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 6 ", 180, 3, 2, 2, 6)
            stTallyDataTBL(181).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 7 ", 181, 3, 2, 2, 7)
            stTallyDataTBL(182).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 8 ", 182, 3, 2, 2, 8)
            stTallyDataTBL(183).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " 9 ", 183, 3, 2, 2, 9)
            ' Slot 184 closes output 3's block of slots 155 to 184.
            stTallyDataTBL(184).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 184, 3, 2, 2, 0)

            'V&A_
            stTallyDataTBL(185).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 1 ", 185, 3, 0, 3, 1)
            ' Output 4 uses fifth argument 3. For video-and-audio input 2 the slot is 95 + 90 + 0
            ' + 1 = 186.
            stTallyDataTBL(186).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 2 ", 186, 3, 0, 3, 2)
            stTallyDataTBL(187).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 3 ", 187, 3, 0, 3, 3)
            stTallyDataTBL(188).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 4 ", 188, 3, 0, 3, 4)
            stTallyDataTBL(189).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 5 ", 189, 3, 0, 3, 5)
            stTallyDataTBL(190).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 6 ", 190, 3, 0, 3, 6)
            stTallyDataTBL(191).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 7 ", 191, 3, 0, 3, 7)
            stTallyDataTBL(192).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 8 ", 192, 3, 0, 3, 8)
            stTallyDataTBL(193).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 9 ", 193, 3, 0, 3, 9)
            ' Slot 194 = 95 + 90 + 9 is the video-and-audio off entry for output 4.
            stTallyDataTBL(194).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 194, 3, 0, 3, 0)
            'V_
            stTallyDataTBL(195).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 1 ", 195, 3, 1, 3, 1)
            ' Video on output 4 puts input 2 at 95 + 90 + 10 + 1 = 196.
            stTallyDataTBL(196).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 2 ", 196, 3, 1, 3, 2)
            stTallyDataTBL(197).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 3 ", 197, 3, 1, 3, 3)
            stTallyDataTBL(198).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 4 ", 198, 3, 1, 3, 4)
            stTallyDataTBL(199).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 5 ", 199, 3, 1, 3, 5)
            stTallyDataTBL(200).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 6 ", 200, 3, 1, 3, 6)
            stTallyDataTBL(201).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 7 ", 201, 3, 1, 3, 7)
            stTallyDataTBL(202).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 8 ", 202, 3, 1, 3, 8)
            stTallyDataTBL(203).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 9 ", 203, 3, 1, 3, 9)
            ' Slot 204 is the video off entry for output 4.
            stTallyDataTBL(204).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 204, 3, 1, 3, 0)

            'A_
            stTallyDataTBL(205).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 1 ", 205, 3, 2, 3, 1)
            ' Audio on output 4 puts input 2 at 95 + 90 + 20 + 1 = 206.
            stTallyDataTBL(206).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 2 ", 206, 3, 2, 3, 2)
            stTallyDataTBL(207).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 3 ", 207, 3, 2, 3, 3)
            stTallyDataTBL(208).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 4 ", 208, 3, 2, 3, 4)
            stTallyDataTBL(209).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 5 ", 209, 3, 2, 3, 5)
            stTallyDataTBL(210).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 6 ", 210, 3, 2, 3, 6)
            stTallyDataTBL(211).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 7 ", 211, 3, 2, 3, 7)
            stTallyDataTBL(212).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 8 ", 212, 3, 2, 3, 8)
            stTallyDataTBL(213).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " 9 ", 213, 3, 2, 3, 9)
            ' Slot 214 = 95 + 90 + 20 + 9 is the last routing entry. Group 3 therefore spans
            ' exactly 4 outputs × 3 kinds × 10 slots = 120 slots, from 95 to 214.
            stTallyDataTBL(214).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 - " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, 214, 3, 2, 3, 0)
            ' The preset command takes the final slot, 215, and completes group 12 with sub-code
            ' 9. Its label is the single resource STR_PRESET_CMD, with nothing appended.
            stTallyDataTBL(215).SetData(My.Resources.STR_PRESET_CMD, 215, 12, 9, 0, 0)
        Catch ex As Exception
            ' The message prefix names mSetTallyTBL rather than the full method name. The
            ' exception is logged and then dropped, so execution returns to the caller normally.
            Console.WriteLine("mSetTallyTBL " & ex.Message)
        End Try
    End Sub

End Module
End Namespace
