' Fills the shared table gCmdLinkTBL with display labels built from localized resource strings.
' mSetCommandlinkName5404 writes the slots in a fixed order. First come eighteen lettered command
' entries split by plane, then one switcher power entry and power on and off for four displays.
' Last comes video and audio routing for outputs 1 to 4, each with inputs 1 to 9 and an off
' choice. Every call passes an empty second argument, and its third argument is the index written
' by the next call, so the entries form one chain; from slot 89 on, the named constants replace
' literal indices.
Imports System.Reflection


Imports System.IO.Ports
Imports TordaFen.ClassINIFile
Imports TordaFen.clsSql
Imports TordaFen.modUsbHid
Imports System.Data.SqlClient

Namespace TordaFen
Partial Module Module1

    ''' <summary>
    ''' These are table positions for the later output-4 routing entries. In this routine they are
    ''' used only as gCmdLinkTBL indices and as third arguments to Setting. The declared values
    ''' climb by one in table order, for example CH4_UP 91 and CH4_DOWN 92. Changing one moves the
    ''' label written at that slot and breaks the link from the entry before it.
    ''' </summary>
    Public Const NAME_SLAVE1_CH3_UP As Integer = 89
    Public Const NAME_SLAVE1_CH4_UP As Integer = 91
    Public Const NAME_SLAVE1_CH4_DOWN As Integer = 92
    Public Const NAME_SLAVE1_CH5_UP As Integer = 93
    Public Const NAME_SLAVE1_CH5_DOWN As Integer = 94
    Public Const NAME_SLAVE1_CH6_UP As Integer = 95
    Public Const NAME_SLAVE1_CH6_DOWN As Integer = 96
    Public Const NAME_SLAVE1_CH7_UP As Integer = 97
    Public Const NAME_SLAVE1_CH7_DOWN As Integer = 98
    ''' <summary>
    ''' CH8_DOWN at 100 and CH9_UP at 101 keep the output-4 audio rows contiguous: input 4 lands at
    ''' slot 100 and input 5 at slot 101.
    ''' </summary>
    Public Const NAME_SLAVE1_CH8_DOWN As Integer = 100
    Public Const NAME_SLAVE1_CH9_UP As Integer = 101
    Public Const NAME_SLAVE1_CH9_DOWN As Integer = 102
    ''' <summary>
    ''' The SLAVE2 names continue the same numbering from 103 to 106. They hold output-4 audio
    ''' inputs 7, 8 and 9 and then the off entry.
    ''' </summary>
    Public Const NAME_SLAVE2_CH1_UP As Integer = 103
    Public Const NAME_SLAVE2_CH1_DOWN As Integer = 104
    Public Const NAME_SLAVE2_CH2_UP As Integer = 105
    Public Const NAME_SLAVE2_CH2_DOWN As Integer = 106

    ''' <summary>
    ''' The labels are read from My.Resources each time this runs, so the text follows the resource
    ''' culture in effect at that moment. gCmdLinkTBL must already have at least 107 elements, since
    ''' the highest index written is NAME_SLAVE2_CH2_DOWN (106); a shorter array makes the indexing
    ''' throw partway through, after some slots are already written. For slots 0 to 88 the third
    ''' argument is always the index plus one.
    ''' </summary>
    Public Sub mSetCommandlinkName5404()
        gCmdLinkTBL(0).Setting(My.Resources.STR_CMD_SHORT + " A " + My.Resources.STR_PLANE_A, "", 1)
        gCmdLinkTBL(1).Setting(My.Resources.STR_CMD_SHORT + " A " + My.Resources.STR_PLANE_B, "", 2)
        gCmdLinkTBL(2).Setting(My.Resources.STR_CMD_SHORT + " B " + My.Resources.STR_PLANE_A, "", 3)
        gCmdLinkTBL(3).Setting(My.Resources.STR_CMD_SHORT + " B " + My.Resources.STR_PLANE_B, "", 4)
        gCmdLinkTBL(4).Setting(My.Resources.STR_CMD_SHORT + " C " + My.Resources.STR_PLANE_A, "", 5)
        gCmdLinkTBL(5).Setting(My.Resources.STR_CMD_SHORT + " C " + My.Resources.STR_PLANE_B, "", 6)
        gCmdLinkTBL(6).Setting(My.Resources.STR_CMD_SHORT + " D " + My.Resources.STR_PLANE_A, "", 7)
        gCmdLinkTBL(7).Setting(My.Resources.STR_CMD_SHORT + " D " + My.Resources.STR_PLANE_B, "", 8)
        gCmdLinkTBL(8).Setting(My.Resources.STR_CMD_SHORT + " E " + My.Resources.STR_PLANE_A, "", 9)
        gCmdLinkTBL(9).Setting(My.Resources.STR_CMD_SHORT + " E " + My.Resources.STR_PLANE_B, "", 10)
        gCmdLinkTBL(10).Setting(My.Resources.STR_CMD_SHORT + " F " + My.Resources.STR_PLANE_A, "", 11)
        gCmdLinkTBL(11).Setting(My.Resources.STR_CMD_SHORT + " F " + My.Resources.STR_PLANE_B, "", 12)
        gCmdLinkTBL(12).Setting(My.Resources.STR_CMD_SHORT + " G " + My.Resources.STR_PLANE_A, "", 13)
        gCmdLinkTBL(13).Setting(My.Resources.STR_CMD_SHORT + " G " + My.Resources.STR_PLANE_B, "", 14)
        gCmdLinkTBL(14).Setting(My.Resources.STR_CMD_SHORT + " H " + My.Resources.STR_PLANE_A, "", 15)
        gCmdLinkTBL(15).Setting(My.Resources.STR_CMD_SHORT + " H " + My.Resources.STR_PLANE_B, "", 16)
        gCmdLinkTBL(16).Setting(My.Resources.STR_CMD_SHORT + " I " + My.Resources.STR_PLANE_A, "", 17)
        gCmdLinkTBL(17).Setting(My.Resources.STR_CMD_SHORT + " I " + My.Resources.STR_PLANE_B, "", 18)

        ' Slots 18 to 26 are power entries. The switcher on entry is at 18, display n on is at
        ' 17+2n and display n off at 18+2n. For example, display 3 on is slot 23 and off is slot
        ' 24. The display digit carries its own trailing space before STR_POWER.
        gCmdLinkTBL(18).Setting(My.Resources.STR_SWITCHER + " " + My.Resources.STR_POWER + " " + My.Resources.STR_ON, "", 19)
        gCmdLinkTBL(19).Setting(My.Resources.STR_DISPLAY + "1 " + My.Resources.STR_POWER + " " + My.Resources.STR_ON, "", 20) '20는 Display1의 On을 찾는순서임.파일을 생성하면서 순서 준것인지 여기도 나온다.
        gCmdLinkTBL(20).Setting(My.Resources.STR_DISPLAY + "1 " + My.Resources.STR_POWER + " " + My.Resources.STR_OFF, "", 21) '21은 Display1의 Off를 찾는순서임.
        gCmdLinkTBL(21).Setting(My.Resources.STR_DISPLAY + "2 " + My.Resources.STR_POWER + " " + My.Resources.STR_ON, "", 22)
        gCmdLinkTBL(22).Setting(My.Resources.STR_DISPLAY + "2 " + My.Resources.STR_POWER + " " + My.Resources.STR_OFF, "", 23)
        gCmdLinkTBL(23).Setting(My.Resources.STR_DISPLAY + "3 " + My.Resources.STR_POWER + " " + My.Resources.STR_ON, "", 24)
        gCmdLinkTBL(24).Setting(My.Resources.STR_DISPLAY + "3 " + My.Resources.STR_POWER + " " + My.Resources.STR_OFF, "", 25)
        gCmdLinkTBL(25).Setting(My.Resources.STR_DISPLAY + "4 " + My.Resources.STR_POWER + " " + My.Resources.STR_ON, "", 26)
        gCmdLinkTBL(26).Setting(My.Resources.STR_DISPLAY + "4 " + My.Resources.STR_POWER + " " + My.Resources.STR_OFF, "", 27)
        ' Each output gets 20 consecutive slots starting at 27 + 20*(out-1): ten video entries
        ' (inputs 1 to 9, then off) followed by ten audio entries in the same order. The slot is
        ' 27 + 20*(out-1) + 10 if audio + (in-1), with off counted as input 10. For example,
        ' output 3 audio input 5 gives 27 + 40 + 10 + 4 = 81.
        gCmdLinkTBL(27).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "1 ", "", 28)
        gCmdLinkTBL(28).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "2 ", "", 29)
        gCmdLinkTBL(29).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "3 ", "", 30)
        ' Input labels end with a space after the digit but off labels do not, so any code that
        ' matches these names as text sees that difference.
        gCmdLinkTBL(30).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "4 ", "", 31)
        gCmdLinkTBL(31).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "5 ", "", 32)
        gCmdLinkTBL(32).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "6 ", "", 33)
        gCmdLinkTBL(33).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "7 ", "", 34)
        gCmdLinkTBL(34).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "8 ", "", 35)
        gCmdLinkTBL(35).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "9 ", "", 36)
        ' Off entries put STR_OFF where STR_IN and a digit would go, taking the tenth slot of each
        ' group (slot 36 here, third argument 37).
        gCmdLinkTBL(36).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_OFF, "", 37)
        ' Audio for output 1 starts at 37, ten slots after its video block began.
        gCmdLinkTBL(37).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "1 ", "", 38)
        gCmdLinkTBL(38).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "2 ", "", 39)
        gCmdLinkTBL(39).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "3 ", "", 40)
        gCmdLinkTBL(40).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "4 ", "", 41)
        gCmdLinkTBL(41).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "5 ", "", 42)
        gCmdLinkTBL(42).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "6 ", "", 43)
        gCmdLinkTBL(43).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "7 ", "", 44)
        gCmdLinkTBL(44).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "8 ", "", 45)
        gCmdLinkTBL(45).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_IN + "9 ", "", 46)
        gCmdLinkTBL(46).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "1-" + My.Resources.STR_OFF, "", 47)
        ' Output 2 starts at 47, which is 27 + 20, and keeps the same video-then-audio layout.
        gCmdLinkTBL(47).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "1 ", "", 48)
        gCmdLinkTBL(48).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "2 ", "", 49)
        gCmdLinkTBL(49).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "3 ", "", 50)
        gCmdLinkTBL(50).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "4 ", "", 51)
        gCmdLinkTBL(51).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "5 ", "", 52)
        gCmdLinkTBL(52).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "6 ", "", 53)
        gCmdLinkTBL(53).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "7 ", "", 54)
        gCmdLinkTBL(54).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "8 ", "", 55)
        gCmdLinkTBL(55).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "9 ", "", 56)
        gCmdLinkTBL(56).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_OFF, "", 57)
        gCmdLinkTBL(57).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "1 ", "", 58)
        gCmdLinkTBL(58).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "2 ", "", 59)
        gCmdLinkTBL(59).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "3 ", "", 60)
        gCmdLinkTBL(60).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "4 ", "", 61)
        gCmdLinkTBL(61).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "5 ", "", 62)
        gCmdLinkTBL(62).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "6 ", "", 63)
        gCmdLinkTBL(63).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "7 ", "", 64)
        gCmdLinkTBL(64).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "8 ", "", 65)
        gCmdLinkTBL(65).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_IN + "9 ", "", 66)
        gCmdLinkTBL(66).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "2-" + My.Resources.STR_OFF, "", 67)
        ' Output 3 starts at 67, which is 27 + 40.
        gCmdLinkTBL(67).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "1 ", "", 68)
        gCmdLinkTBL(68).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "2 ", "", 69)
        gCmdLinkTBL(69).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "3 ", "", 70)
        gCmdLinkTBL(70).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "4 ", "", 71)
        gCmdLinkTBL(71).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "5 ", "", 72)
        gCmdLinkTBL(72).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "6 ", "", 73)
        gCmdLinkTBL(73).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "7 ", "", 74)
        gCmdLinkTBL(74).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "8 ", "", 75)
        gCmdLinkTBL(75).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "9 ", "", 76)
        gCmdLinkTBL(76).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_OFF, "", 77)
        gCmdLinkTBL(77).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "1 ", "", 78)
        gCmdLinkTBL(78).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "2 ", "", 79)
        gCmdLinkTBL(79).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "3 ", "", 80)
        gCmdLinkTBL(80).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "4 ", "", 81)
        gCmdLinkTBL(81).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "5 ", "", 82)
        gCmdLinkTBL(82).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "6 ", "", 83)
        gCmdLinkTBL(83).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "7 ", "", 84)
        gCmdLinkTBL(84).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "8 ", "", 85)
        gCmdLinkTBL(85).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_IN + "9 ", "", 86)
        gCmdLinkTBL(86).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "3-" + My.Resources.STR_OFF, "", 87)
        ' Output 4 starts at 87, which is 27 + 60. Slots 87 and 88 still use literal indices.
        gCmdLinkTBL(87).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "1 ", "", 88)
        ' Here the third argument is NAME_SLAVE1_CH3_UP (89), which is also the index of the next
        ' call, so the rule that each third argument names the next slot written still holds. It
        ' is numerically equal to 88 + 1.
        gCmdLinkTBL(88).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "2 ", "", NAME_SLAVE1_CH3_UP)
        ' From here on, each index is the previous call's third argument. Renaming or renumbering
        ' a constant therefore has to match in both places it appears, or the chain skips or
        ' repeats a slot.
        gCmdLinkTBL(NAME_SLAVE1_CH3_UP).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "3 ", "", NAME_SLAVE1_CH3_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH3_DOWN).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "4 ", "", NAME_SLAVE1_CH4_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH4_UP).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "5 ", "", NAME_SLAVE1_CH4_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH4_DOWN).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "6 ", "", NAME_SLAVE1_CH5_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH5_UP).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "7 ", "", NAME_SLAVE1_CH5_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH5_DOWN).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "8 ", "", NAME_SLAVE1_CH6_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH6_UP).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "9 ", "", NAME_SLAVE1_CH6_DOWN)
        ' Output-4 video off is the tenth slot of this group, index 96 (NAME_SLAVE1_CH6_DOWN).
        gCmdLinkTBL(NAME_SLAVE1_CH6_DOWN).Setting(My.Resources.STR_VIDEO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_OFF, "", NAME_SLAVE1_CH7_UP)
        ' Output-4 audio begins at slot 97 (NAME_SLAVE1_CH7_UP), which is 87 + 10, following the
        ' same per-output layout as the literal blocks.
        gCmdLinkTBL(NAME_SLAVE1_CH7_UP).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "1 ", "", NAME_SLAVE1_CH7_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH7_DOWN).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "2 ", "", NAME_SLAVE1_CH8_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH8_UP).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "3 ", "", NAME_SLAVE1_CH8_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH8_DOWN).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "4 ", "", NAME_SLAVE1_CH9_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH9_UP).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "5 ", "", NAME_SLAVE1_CH9_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH9_DOWN).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "6 ", "", NAME_SLAVE2_CH1_UP)
        gCmdLinkTBL(NAME_SLAVE2_CH1_UP).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "7 ", "", NAME_SLAVE2_CH1_DOWN)
        gCmdLinkTBL(NAME_SLAVE2_CH1_DOWN).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "8 ", "", NAME_SLAVE2_CH2_UP)
        gCmdLinkTBL(NAME_SLAVE2_CH2_UP).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_IN + "9 ", "", NAME_SLAVE2_CH2_DOWN)
        ' This is the last slot written, index 106. Its third argument, NAME_SLAVE2_CH3_UP, names
        ' a slot that this routine does not set.
        gCmdLinkTBL(NAME_SLAVE2_CH2_DOWN).Setting(My.Resources.STR_AUDIO + ":" + My.Resources.STR_OUT + "4-" + My.Resources.STR_OFF, "", NAME_SLAVE2_CH3_UP)

    End Sub

End Module
End Namespace
