' Fills the shared table gCmdLinkTBL with text entries built from My.Resources strings, so the
' text follows the UI culture in effect when the routine runs. There are paired per-letter
' entries, power entries for a switcher and four displays, and, for outputs 1 to 4, a video and an
' audio routing entry per input 1 to 8 plus an off entry. Each call passes the built text, an
' empty string and a number. In every call but the last, that number is the index written by the
' next call, so the entries form a chain. The routine keeps no state of its own and only writes
' into the table, which must already hold every index used.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic


Namespace TELVATO
Partial Module Module1

    ''' <summary>
    ''' Takes no input and returns nothing; its whole effect is the Setting calls below, run in
    ''' order. If an index falls outside gCmdLinkTBL, IndexOutOfRangeException is thrown at that
    ''' call and none of the later calls run.
    ''' </summary>
    Public Sub mSetCommandlinkName804FD()

        ' Entries 0 to 17 come in pairs, one per letter A to I. The even index joins the letter
        ' with STR_PLANE_A and the odd one with STR_PLANE_B, so letter n (A = 0) sits at 2n and
        ' 2n+1. For E, n = 4 gives indices 8 and 9, matching the E calls. In this block the third
        ' argument is always index + 1.
        gCmdLinkTBL(0).Setting((My.Resources.STR_CMD_SHORT & " A " & My.Resources.STR_PLANE_A), "", 1)
        gCmdLinkTBL(1).Setting((My.Resources.STR_CMD_SHORT & " A " & My.Resources.STR_PLANE_B), "", 2)
        gCmdLinkTBL(2).Setting((My.Resources.STR_CMD_SHORT & " B " & My.Resources.STR_PLANE_A), "", 3)
        gCmdLinkTBL(3).Setting((My.Resources.STR_CMD_SHORT & " B " & My.Resources.STR_PLANE_B), "", 4)
        gCmdLinkTBL(4).Setting((My.Resources.STR_CMD_SHORT & " C " & My.Resources.STR_PLANE_A), "", 5)
        gCmdLinkTBL(5).Setting((My.Resources.STR_CMD_SHORT & " C " & My.Resources.STR_PLANE_B), "", 6)
        gCmdLinkTBL(6).Setting((My.Resources.STR_CMD_SHORT & " D " & My.Resources.STR_PLANE_A), "", 7)
        gCmdLinkTBL(7).Setting((My.Resources.STR_CMD_SHORT & " D " & My.Resources.STR_PLANE_B), "", 8)
        ' Letter E: index 8 passes 9, the STR_PLANE_B entry of the same letter.
        gCmdLinkTBL(8).Setting((My.Resources.STR_CMD_SHORT & " E " & My.Resources.STR_PLANE_A), "", 9)
        gCmdLinkTBL(9).Setting((My.Resources.STR_CMD_SHORT & " E " & My.Resources.STR_PLANE_B), "", 10)
        gCmdLinkTBL(10).Setting((My.Resources.STR_CMD_SHORT & " F " & My.Resources.STR_PLANE_A), "", 11)
        gCmdLinkTBL(11).Setting((My.Resources.STR_CMD_SHORT & " F " & My.Resources.STR_PLANE_B), "", 12)
        gCmdLinkTBL(12).Setting((My.Resources.STR_CMD_SHORT & " G " & My.Resources.STR_PLANE_A), "", 13)
        gCmdLinkTBL(13).Setting((My.Resources.STR_CMD_SHORT & " G " & My.Resources.STR_PLANE_B), "", 14)
        gCmdLinkTBL(14).Setting((My.Resources.STR_CMD_SHORT & " H " & My.Resources.STR_PLANE_A), "", 15)
        gCmdLinkTBL(15).Setting((My.Resources.STR_CMD_SHORT & " H " & My.Resources.STR_PLANE_B), "", 16)
        gCmdLinkTBL(16).Setting((My.Resources.STR_CMD_SHORT & " I " & My.Resources.STR_PLANE_A), "", 17)
        ' The last pair ends at 17 and passes 18, the index of the switcher entry that follows.
        gCmdLinkTBL(17).Setting((My.Resources.STR_CMD_SHORT & " I " & My.Resources.STR_PLANE_B), "", 18)
        '============
        gCmdLinkTBL(18).Setting((My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM), "", 19)
        ' Displays 1 to 4 each take two consecutive entries, on then off, so display d has on at
        ' 17 + 2d and off at 18 + 2d. For example, display 3 gives 23 and 24. Only the switcher at
        ' 18 has an on entry without an off entry.
        gCmdLinkTBL(19).Setting((My.Resources.STR_DISPLAY & " 1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM), "", 20)
        gCmdLinkTBL(20).Setting((My.Resources.STR_DISPLAY & " 1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM), "", 21)
        gCmdLinkTBL(21).Setting((My.Resources.STR_DISPLAY & " 2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM), "", 22)
        gCmdLinkTBL(22).Setting((My.Resources.STR_DISPLAY & " 2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM), "", 23)
        gCmdLinkTBL(23).Setting((My.Resources.STR_DISPLAY & " 3 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM), "", 24)
        gCmdLinkTBL(24).Setting((My.Resources.STR_DISPLAY & " 3 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM), "", 25)
        gCmdLinkTBL(25).Setting((My.Resources.STR_DISPLAY & " 4 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM), "", 26)
        ' Passes 27, the index of the first routing entry.
        gCmdLinkTBL(26).Setting((My.Resources.STR_DISPLAY & " 4 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM), "", 27)
        '===Video===
        gCmdLinkTBL(27).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 1 "), "", 28)
        ' Routing entries come in blocks of 18 per output: video for inputs 1 to 8, then video
        ' off, then audio for inputs 1 to 8, then audio off. While indices are literals, the video
        ' entry for output o and input k sits at 27 + 18(o-1) + (k-1), and audio adds 9. For
        ' output 2, input 3, that gives 47 for video and 56 for audio.
        gCmdLinkTBL(28).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 2 "), "", 29)
        gCmdLinkTBL(29).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 3 "), "", 30)
        gCmdLinkTBL(30).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 4 "), "", 31)
        gCmdLinkTBL(31).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 5 "), "", 32)
        gCmdLinkTBL(32).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 6 "), "", 33)
        gCmdLinkTBL(33).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 7 "), "", 34)
        gCmdLinkTBL(34).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 8 "), "", 35)
        ' Input labels end with a space after the input number, while off labels end with
        ' STR_OFF_LM and no trailing space, so the two kinds of text differ in trailing
        ' whitespace.
        gCmdLinkTBL(35).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_OFF_LM), "", 36)
        '===Auido===
        gCmdLinkTBL(36).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 1 "), "", 37)
        ' The audio block for output 1 starts at 36, which is 27 + 9.
        gCmdLinkTBL(37).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 2 "), "", 38)
        gCmdLinkTBL(38).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 3 "), "", 39)
        gCmdLinkTBL(39).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 4 "), "", 40)
        gCmdLinkTBL(40).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 5 "), "", 41)
        gCmdLinkTBL(41).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 6 "), "", 42)
        gCmdLinkTBL(42).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 7 "), "", 43)
        gCmdLinkTBL(43).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 8 "), "", 44)
        ' Audio off for output 1 passes 45, the start of output 2's block (27 + 18).
        gCmdLinkTBL(44).Setting((My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_OFF_LM), "", 45)
        '===Video===
        gCmdLinkTBL(45).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 1 "), "", 46)
        ' Output 2 repeats the output 1 layout shifted by 18 indices.
        gCmdLinkTBL(46).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 2 "), "", 47)
        gCmdLinkTBL(47).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 3 "), "", 48)
        gCmdLinkTBL(48).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 4 "), "", 49)
        gCmdLinkTBL(49).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 5 "), "", 50)
        gCmdLinkTBL(50).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 6 "), "", 51)
        gCmdLinkTBL(51).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 7 "), "", 52)
        gCmdLinkTBL(52).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 8 "), "", 53)
        ' Video off for output 2 sits at 53 and passes 54, the first audio entry of output 2.
        gCmdLinkTBL(53).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_OFF_LM), "", 54)
        '===Auido===
        gCmdLinkTBL(54).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 1 "), "", 55)
        gCmdLinkTBL(55).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 2 "), "", 56)
        gCmdLinkTBL(56).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 3 "), "", 57)
        gCmdLinkTBL(57).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 4 "), "", 58)
        gCmdLinkTBL(58).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 5 "), "", 59)
        gCmdLinkTBL(59).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 6 "), "", 60)
        gCmdLinkTBL(60).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 7 "), "", 61)
        gCmdLinkTBL(61).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 8 "), "", 62)
        ' Passes 63, which is 27 + 2 × 18, the start of output 3.
        gCmdLinkTBL(62).Setting((My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_OFF_LM), "", 63)
        '===Video===
        gCmdLinkTBL(63).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 1 "), "", 64)
        ' Output 3 video for input 2 is 27 + 36 + 1 = 64.
        gCmdLinkTBL(64).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 2 "), "", 65)
        gCmdLinkTBL(65).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 3 "), "", 66)
        gCmdLinkTBL(66).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 4 "), "", 67)
        gCmdLinkTBL(67).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 5 "), "", 68)
        gCmdLinkTBL(68).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 6 "), "", 69)
        gCmdLinkTBL(69).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 7 "), "", 70)
        gCmdLinkTBL(70).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 8 "), "", 71)
        gCmdLinkTBL(71).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_OFF_LM), "", 72)
        '===Auido===
        gCmdLinkTBL(72).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 1 "), "", 73)
        ' The audio block for output 3 starts at 72, which is 63 + 9.
        gCmdLinkTBL(73).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 2 "), "", 74)
        gCmdLinkTBL(74).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 3 "), "", 75)
        gCmdLinkTBL(75).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 4 "), "", 76)
        gCmdLinkTBL(76).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 5 "), "", 77)
        gCmdLinkTBL(77).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 6 "), "", 78)
        gCmdLinkTBL(78).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 7 "), "", 79)
        gCmdLinkTBL(79).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 8 "), "", 80)
        ' Passes 81, which is 27 + 3 × 18, the start of output 4.
        gCmdLinkTBL(80).Setting((My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_OFF_LM), "", 81)
        '===Video===
        gCmdLinkTBL(81).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 1 "), "", 82)
        ' From here on, most indices and third arguments are named constants rather than literals.
        ' Each constant passed as the third argument is reused as the index of the next call, so
        ' the chain holds whatever values the constants have.
        gCmdLinkTBL(82).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 2 "), "", NAME_CMD19_UP)
        gCmdLinkTBL(NAME_CMD19_UP).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 3 "), "", NAME_CMD19_DOWN)
        gCmdLinkTBL(NAME_CMD19_DOWN).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 4 "), "", NAME_SLAVE1_CH1_UP)
        ' A literal 86 sits between the constants. It is also the index of the next call, so the
        ' pairing continues unchanged.
        gCmdLinkTBL(NAME_SLAVE1_CH1_UP).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 5 "), "", 86)
        gCmdLinkTBL(86).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 6 "), "", NAME_SLAVE1_CH2_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH2_UP).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 7 "), "", NAME_SLAVE1_CH2_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH2_DOWN).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 8 "), "", NAME_SLAVE1_CH3_UP)
        ' Video off for output 4 passes NAME_SLAVE1_CH3_DOWN, the index of the first audio entry
        ' for output 4.
        gCmdLinkTBL(NAME_SLAVE1_CH3_UP).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_OFF_LM), "", NAME_SLAVE1_CH3_DOWN)
        '===Auido===
        gCmdLinkTBL(NAME_SLAVE1_CH3_DOWN).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 1 "), "", NAME_SLAVE1_CH4_UP)
        ' Output 4 audio keeps the same order as the other outputs (inputs 1 to 8, then off), only
        ' addressed through constants.
        gCmdLinkTBL(NAME_SLAVE1_CH4_UP).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 2 "), "", NAME_SLAVE1_CH4_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH4_DOWN).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 3 "), "", NAME_SLAVE1_CH5_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH5_UP).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 4 "), "", NAME_SLAVE1_CH5_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH5_DOWN).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 5 "), "", NAME_SLAVE1_CH6_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH6_UP).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 6 "), "", NAME_SLAVE1_CH6_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH6_DOWN).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 7 "), "", NAME_SLAVE1_CH7_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH7_UP).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 8 "), "", NAME_SLAVE1_CH7_DOWN)
        ' This is the last call. Its third argument, NAME_SLAVE1_CH8_UP, is not used as an index
        ' in this routine, so the chain stops here.
        gCmdLinkTBL(NAME_SLAVE1_CH7_DOWN).Setting((My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_OFF_LM), "", NAME_SLAVE1_CH8_UP)
    End Sub



End Module
End Namespace
