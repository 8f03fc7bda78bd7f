Namespace TordaFen
Partial Module Module1

    ''' <summary>
    ''' Fills entries 0 to 98 so that entry i carries number i + 1. The layout is 18 shortcut
    ''' entries (numbers 1 to 18), then switcher power on (19), then display 1 to 4 power on and off
    ''' (20 to 27), then 18 routing entries per output. Labels are built from the resource strings
    ''' in force when this runs, so a later change of UI culture needs another call before it shows
    ''' in the table.
    ''' </summary>
    Public Sub mSetCommandlinkName804FD()
        ' Shortcut letter k, counting A as 0, puts plane A at index 2k with number 2k + 1 and
        ' plane B at the next index. The label is STR_CMD_SHORT, a space, the letter, a space,
        ' then the plane string. Every call in this method passes an empty second argument, so
        ' only the label and the number vary.
        gCmdLinkTBL(0).Setting(My.Resources.STR_CMD_SHORT & " A " & My.Resources.STR_PLANE_A, "", 1)
        gCmdLinkTBL(1).Setting(My.Resources.STR_CMD_SHORT & " A " & My.Resources.STR_PLANE_B, "", 2)
        gCmdLinkTBL(2).Setting(My.Resources.STR_CMD_SHORT & " B " & My.Resources.STR_PLANE_A, "", 3)
        gCmdLinkTBL(3).Setting(My.Resources.STR_CMD_SHORT & " B " & My.Resources.STR_PLANE_B, "", 4)
        gCmdLinkTBL(4).Setting(My.Resources.STR_CMD_SHORT & " C " & My.Resources.STR_PLANE_A, "", 5)
        gCmdLinkTBL(5).Setting(My.Resources.STR_CMD_SHORT & " C " & My.Resources.STR_PLANE_B, "", 6)
        ' For example, letter D is k = 3, so plane A lands at index 6 with number 7 and plane B at
        ' index 7 with number 8, which matches these two rows.
        gCmdLinkTBL(6).Setting(My.Resources.STR_CMD_SHORT & " D " & My.Resources.STR_PLANE_A, "", 7)
        gCmdLinkTBL(7).Setting(My.Resources.STR_CMD_SHORT & " D " & My.Resources.STR_PLANE_B, "", 8)
        gCmdLinkTBL(8).Setting(My.Resources.STR_CMD_SHORT & " E " & My.Resources.STR_PLANE_A, "", 9)
        gCmdLinkTBL(9).Setting(My.Resources.STR_CMD_SHORT & " E " & My.Resources.STR_PLANE_B, "", 10)
        gCmdLinkTBL(10).Setting(My.Resources.STR_CMD_SHORT & " F " & My.Resources.STR_PLANE_A, "", 11)
        gCmdLinkTBL(11).Setting(My.Resources.STR_CMD_SHORT & " F " & My.Resources.STR_PLANE_B, "", 12)
        gCmdLinkTBL(12).Setting(My.Resources.STR_CMD_SHORT & " G " & My.Resources.STR_PLANE_A, "", 13)
        gCmdLinkTBL(13).Setting(My.Resources.STR_CMD_SHORT & " G " & My.Resources.STR_PLANE_B, "", 14)
        gCmdLinkTBL(14).Setting(My.Resources.STR_CMD_SHORT & " H " & My.Resources.STR_PLANE_A, "", 15)
        gCmdLinkTBL(15).Setting(My.Resources.STR_CMD_SHORT & " H " & My.Resources.STR_PLANE_B, "", 16)
        gCmdLinkTBL(16).Setting(My.Resources.STR_CMD_SHORT & " I " & My.Resources.STR_PLANE_A, "", 17)
        ' Letter I (k = 8) closes the block at index 17, number 18, so the shortcut block holds
        ' nine letters times two planes.
        gCmdLinkTBL(17).Setting(My.Resources.STR_CMD_SHORT & " I " & My.Resources.STR_PLANE_B, "", 18)

        ' The switcher has only a power-on entry. The display entries therefore start at 20, and
        ' each display takes two consecutive numbers, on then off.
        gCmdLinkTBL(18).Setting(My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 19)
        ' Display labels join STR_DISPLAY and the digit with no space between them, then put a
        ' space before STR_POWER. The switcher label instead has a space after STR_SWITCHER.
        ' Display n on sits at index 17 + 2n with number 18 + 2n, and off follows at the next
        ' index.
        gCmdLinkTBL(19).Setting(My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 20)
        gCmdLinkTBL(20).Setting(My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 21)

        gCmdLinkTBL(21).Setting(My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 22)
        gCmdLinkTBL(22).Setting(My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 23)

        ' For example, display 3 on is index 17 + 6 = 23 with number 24, and off is index 24 with
        ' number 25.
        gCmdLinkTBL(23).Setting(My.Resources.STR_DISPLAY & "3 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 24)
        gCmdLinkTBL(24).Setting(My.Resources.STR_DISPLAY & "3 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 25)

        gCmdLinkTBL(25).Setting(My.Resources.STR_DISPLAY & "4 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 26)
        ' Display 4 off, at index 26 with number 27, ends the power block, and the routing block
        ' begins at the very next index.
        gCmdLinkTBL(26).Setting(My.Resources.STR_DISPLAY & "4 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 27)

        ' Each output gets video inputs 1 to 8 and off, then audio inputs 1 to 8 and off. Video
        ' for output n starts at number 28 + 18 * (n - 1), and audio starts at 37 + 18 * (n - 1).
        ' For example, output 3 video input 1 is 28 + 36 = 64, at index 63, and output 4 audio off
        ' is 37 + 54 + 8 = 99, at index 98.
        gCmdLinkTBL(27).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "1 ", "", 28)
        ' Within an output's video run, input k sits k - 1 past the start of the run, so output 1
        ' video input 2 is number 28 + 1 = 29 at index 28.
        gCmdLinkTBL(28).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "2 ", "", 29)
        gCmdLinkTBL(29).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "3 ", "", 30)
        gCmdLinkTBL(30).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "4 ", "", 31)

        ' Each routing label has the form video or audio string, a colon, the output string and
        ' digit, a hyphen, then the input string and digit.
        gCmdLinkTBL(31).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "5 ", "", 32)
        gCmdLinkTBL(32).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "6 ", "", 33)
        gCmdLinkTBL(33).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "7 ", "", 34)
        gCmdLinkTBL(34).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "8 ", "", 35)

        ' Input labels end with a space after the digit and off labels do not, so code that
        ' matches label text must allow for both forms.
        gCmdLinkTBL(35).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_OFF, "", 36)

        ' An output's audio labels are the same as its video labels except that STR_AUDIO leads in
        ' place of STR_VIDEO, so that prefix is the only text telling the two runs apart. Audio
        ' input k for output 1 is number 37 + (k - 1).
        gCmdLinkTBL(36).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "1 ", "", 37)
        gCmdLinkTBL(37).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "2 ", "", 38)
        gCmdLinkTBL(38).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "3 ", "", 39)
        gCmdLinkTBL(39).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "4 ", "", 40)

        gCmdLinkTBL(40).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "5 ", "", 41)
        gCmdLinkTBL(41).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "6 ", "", 42)
        gCmdLinkTBL(42).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "7 ", "", 43)
        gCmdLinkTBL(43).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "8 ", "", 44)

        ' Off is the ninth slot of each run, eight past its start, so output 1 audio off is 37 + 8
        ' = 45 at index 44.
        gCmdLinkTBL(44).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_OFF, "", 45)

        ' Output 2 starts 18 numbers after output 1, which covers the nine video and nine audio
        ' slots. Its video input 1 is 28 + 18 = 46 at index 45.
        gCmdLinkTBL(45).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "1 ", "", 46)
        gCmdLinkTBL(46).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "2 ", "", 47)
        gCmdLinkTBL(47).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "3 ", "", 48)
        gCmdLinkTBL(48).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "4 ", "", 49)

        ' For example, output 2 video input 5 is 46 + 4 = 50, stored at index 49.
        gCmdLinkTBL(49).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "5 ", "", 50)
        gCmdLinkTBL(50).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "6 ", "", 51)
        gCmdLinkTBL(51).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "7 ", "", 52)
        gCmdLinkTBL(52).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "8 ", "", 53)

        ' Output 2 video off is 46 + 8 = 54 at index 53.
        gCmdLinkTBL(53).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_OFF, "", 54)

        ' Output 2 audio starts at 37 + 18 = 55, at index 54.
        gCmdLinkTBL(54).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "1 ", "", 55)
        gCmdLinkTBL(55).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "2 ", "", 56)
        gCmdLinkTBL(56).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "3 ", "", 57)
        gCmdLinkTBL(57).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "4 ", "", 58)

        gCmdLinkTBL(58).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "5 ", "", 59)
        gCmdLinkTBL(59).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "6 ", "", 60)
        gCmdLinkTBL(60).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "7 ", "", 61)
        gCmdLinkTBL(61).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "8 ", "", 62)

        ' Output 2 audio off is 55 + 8 = 63 at index 62, and the next index begins output 3.
        gCmdLinkTBL(62).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_OFF, "", 63)

        gCmdLinkTBL(63).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "1 ", "", 64)
        gCmdLinkTBL(64).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "2 ", "", 65)
        gCmdLinkTBL(65).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "3 ", "", 66)
        gCmdLinkTBL(66).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "4 ", "", 67)

        ' For example, output 3 video input 5 is 64 + 4 = 68 at index 67.
        gCmdLinkTBL(67).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "5 ", "", 68)
        gCmdLinkTBL(68).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "6 ", "", 69)
        gCmdLinkTBL(69).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "7 ", "", 70)
        gCmdLinkTBL(70).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "8 ", "", 71)

        ' Output 3 video off is 64 + 8 = 72 at index 71.
        gCmdLinkTBL(71).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_OFF, "", 72)

        ' Output 3 audio starts at 37 + 36 = 73, at index 72.
        gCmdLinkTBL(72).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "1 ", "", 73)
        gCmdLinkTBL(73).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "2 ", "", 74)
        gCmdLinkTBL(74).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "3 ", "", 75)
        gCmdLinkTBL(75).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "4 ", "", 76)

        gCmdLinkTBL(76).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "5 ", "", 77)
        gCmdLinkTBL(77).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "6 ", "", 78)
        gCmdLinkTBL(78).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "7 ", "", 79)
        gCmdLinkTBL(79).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_IN & "8 ", "", 80)

        ' Output 3 audio off is 73 + 8 = 81 at index 80.
        gCmdLinkTBL(80).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3-" & My.Resources.STR_OFF, "", 81)

        ' Output 4 video starts at 28 + 54 = 82, at index 81. The same formula keeps holding into
        ' the rows below that switch to named constants.
        gCmdLinkTBL(81).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "1 ", "", 82)
        gCmdLinkTBL(82).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "2 ", "", 83)
        gCmdLinkTBL(83).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "3 ", "", 84)
        gCmdLinkTBL(84).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "4 ", "", 85)

        gCmdLinkTBL(85).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "5 ", "", 86)
        gCmdLinkTBL(86).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "6 ", "", 87)
        ' Index 87 with number 88 is the last row where both the index and the number are written
        ' as literals.
        gCmdLinkTBL(87).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "7 ", "", 88)
        ' The number passed here is NAME_SLAVE1_CH3_UP, which is 89, the same value the literal
        ' sequence above would give.
        gCmdLinkTBL(88).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "8 ", "", NAME_SLAVE1_CH3_UP)
        ' From here the indices and numbers come from the NAME_SLAVE1_* constants. Their values,
        ' 89 to 99, keep the rule that each entry's number is its index plus one, so renumbering
        ' those constants moves these ten entries and changes their numbers with them.
        gCmdLinkTBL(NAME_SLAVE1_CH3_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_OFF, "", NAME_SLAVE1_CH3_DOWN)

        ' By the routing formula, output 4 audio input 1 is 37 + 54 = 91 at index 90.
        ' NAME_SLAVE1_CH3_DOWN must therefore be 90 and NAME_SLAVE1_CH4_UP must be 91 for this row
        ' to keep the index-plus-one rule.
        gCmdLinkTBL(NAME_SLAVE1_CH3_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "1 ", "", NAME_SLAVE1_CH4_UP)
        ' Each of these rows uses one constant as the index and the next constant in the sequence
        ' as the number. The constants chain this way, so the number passed on one line becomes
        ' the index on the following line.
        gCmdLinkTBL(NAME_SLAVE1_CH4_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "2 ", "", NAME_SLAVE1_CH4_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH4_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "3 ", "", NAME_SLAVE1_CH5_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH5_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "4 ", "", NAME_SLAVE1_CH5_DOWN)
        ' For example, output 4 audio input 5 is 91 + 4 = 95, so NAME_SLAVE1_CH5_DOWN indexes 94
        ' and NAME_SLAVE1_CH6_UP is passed as 95.
        gCmdLinkTBL(NAME_SLAVE1_CH5_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "5 ", "", NAME_SLAVE1_CH6_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH6_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "6 ", "", NAME_SLAVE1_CH6_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH6_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "7 ", "", NAME_SLAVE1_CH7_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH7_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_IN & "8 ", "", NAME_SLAVE1_CH7_DOWN)
        ' Output 4 audio off is 91 + 8 = 99. That makes NAME_SLAVE1_CH7_DOWN the index 98 and
        ' NAME_SLAVE1_CH8_UP the number 99, the last entry the method fills.
        gCmdLinkTBL(NAME_SLAVE1_CH7_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4-" & My.Resources.STR_OFF, "", NAME_SLAVE1_CH8_UP)
    End Sub

End Module
End Namespace
