Namespace TordaFen
Partial Module Module1
    ''' <summary>
    ''' Labels every entry of gCmdLinkTBL that this table uses and chains the entries in display
    ''' order. Each Setting call passes the label, an empty second argument and the index of the
    ''' entry that comes next. Every line's index is the successor named by the line above it, so
    ''' the entries form one unbroken chain. Inserting, removing or reordering a line also means
    ''' changing the successor on the line before it; otherwise the chain skips an entry or loops.
    ''' Labels are read from My.Resources when this runs, so they follow the UI culture current at
    ''' that moment.
    ''' </summary>
    Sub mSetCommandlinkName6208()

        ' Entries 0 to 17 are the short commands for letters A to I, each with plane A followed by
        ' plane B. Letter k (A = 0) sits at 2k for plane A and 2k + 1 for plane B; for example, E
        ' plane B is 2*4 + 1 = 9. The label joins the short-command text, the letter and the plane
        ' text with single spaces.
        gCmdLinkTBL(0).Setting(My.Resources.STR_CMD_SHORT & " " & "A" & " " & My.Resources.STR_PLANE_A, "", 1)
        ' Letters and digits are fixed literals in the label, and only the resource parts change
        ' with the UI culture. If a resource property returns Nothing, VB's & operator treats it
        ' as an empty string, so the label simply loses that part and the call does not fail.
        ' Entry 1 names entry 2 as its successor, and entry 2 begins letter B (k = 1), which
        ' covers indices 2 and 3.
        gCmdLinkTBL(1).Setting(My.Resources.STR_CMD_SHORT & " " & "A" & " " & My.Resources.STR_PLANE_B, "", 2)
        ' Letter B, plane A: 2*1 = 2. The successor 3 is the plane B entry of the same letter.
        ' Within this block, an even index always hands over to the odd index just after it.
        gCmdLinkTBL(2).Setting(My.Resources.STR_CMD_SHORT & " " & "B" & " " & My.Resources.STR_PLANE_A, "", 3)
        ' Entry 3 closes letter B. Its successor 4 = 2*2 opens letter C, so each letter takes
        ' exactly two consecutive indices.
        gCmdLinkTBL(3).Setting(My.Resources.STR_CMD_SHORT & " " & "B" & " " & My.Resources.STR_PLANE_B, "", 4)
        gCmdLinkTBL(4).Setting(My.Resources.STR_CMD_SHORT & " " & "C" & " " & My.Resources.STR_PLANE_A, "", 5)
        gCmdLinkTBL(5).Setting(My.Resources.STR_CMD_SHORT & " " & "C" & " " & My.Resources.STR_PLANE_B, "", 6)
        gCmdLinkTBL(6).Setting(My.Resources.STR_CMD_SHORT & " " & "D" & " " & My.Resources.STR_PLANE_A, "", 7)
        gCmdLinkTBL(7).Setting(My.Resources.STR_CMD_SHORT & " " & "D" & " " & My.Resources.STR_PLANE_B, "", 8)
        ' Letter E, plane A: 2*4 = 8. Its plane B partner at 9 is the worked example in the block
        ' comment above.
        gCmdLinkTBL(8).Setting(My.Resources.STR_CMD_SHORT & " " & "E" & " " & My.Resources.STR_PLANE_A, "", 9)
        gCmdLinkTBL(9).Setting(My.Resources.STR_CMD_SHORT & " " & "E" & " " & My.Resources.STR_PLANE_B, "", 10)
        gCmdLinkTBL(10).Setting(My.Resources.STR_CMD_SHORT & " " & "F" & " " & My.Resources.STR_PLANE_A, "", 11)
        gCmdLinkTBL(11).Setting(My.Resources.STR_CMD_SHORT & " " & "F" & " " & My.Resources.STR_PLANE_B, "", 12)
        gCmdLinkTBL(12).Setting(My.Resources.STR_CMD_SHORT & " " & "G" & " " & My.Resources.STR_PLANE_A, "", 13)
        gCmdLinkTBL(13).Setting(My.Resources.STR_CMD_SHORT & " " & "G" & " " & My.Resources.STR_PLANE_B, "", 14)
        gCmdLinkTBL(14).Setting(My.Resources.STR_CMD_SHORT & " " & "H" & " " & My.Resources.STR_PLANE_A, "", 15)
        gCmdLinkTBL(15).Setting(My.Resources.STR_CMD_SHORT & " " & "H" & " " & My.Resources.STR_PLANE_B, "", 16)
        gCmdLinkTBL(16).Setting(My.Resources.STR_CMD_SHORT & " " & "I" & " " & My.Resources.STR_PLANE_A, "", 17)
        gCmdLinkTBL(17).Setting(My.Resources.STR_CMD_SHORT & " " & "I" & " " & My.Resources.STR_PLANE_B, "", 18)
        ' Entries 18 and 19 are main power on and standby. Entry 19 hands over to the display
        ' power entries that start at 20.
        gCmdLinkTBL(18).Setting(My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 19)
        ' Unlike the display entries, the standby label has no number. It is only the power text
        ' and the standby text with one space between them, the same shape as the main power on
        ' label.
        gCmdLinkTBL(19).Setting(My.Resources.STR_POWER & " " & My.Resources.STR_STANDBY, "", 20)
        ' Display d (1 to 8) has power on at 18 + 2d and power off at 19 + 2d; for example,
        ' display 5 gives 28 and 29. No space is put between the display text and its number, but
        ' one space comes before the power text and another before on or off.
        gCmdLinkTBL(20).Setting(My.Resources.STR_DISPLAY & "1" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 21)
        ' Display 1 off: 19 + 2*1 = 21. In this block, on entries always sit at even indices and
        ' off entries at odd ones. Each off entry points to the on entry of the next display.
        gCmdLinkTBL(21).Setting(My.Resources.STR_DISPLAY & "1" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 22)
        gCmdLinkTBL(22).Setting(My.Resources.STR_DISPLAY & "2" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 23)
        gCmdLinkTBL(23).Setting(My.Resources.STR_DISPLAY & "2" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 24)
        gCmdLinkTBL(24).Setting(My.Resources.STR_DISPLAY & "3" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 25)
        gCmdLinkTBL(25).Setting(My.Resources.STR_DISPLAY & "3" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 26)
        gCmdLinkTBL(26).Setting(My.Resources.STR_DISPLAY & "4" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 27)
        gCmdLinkTBL(27).Setting(My.Resources.STR_DISPLAY & "4" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 28)
        ' Display 5 on at 18 + 2*5 = 28, the first index of the worked example above. Its off
        ' partner follows at 29.
        gCmdLinkTBL(28).Setting(My.Resources.STR_DISPLAY & "5" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 29)
        gCmdLinkTBL(29).Setting(My.Resources.STR_DISPLAY & "5" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 30)
        gCmdLinkTBL(30).Setting(My.Resources.STR_DISPLAY & "6" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 31)
        gCmdLinkTBL(31).Setting(My.Resources.STR_DISPLAY & "6" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 32)
        gCmdLinkTBL(32).Setting(My.Resources.STR_DISPLAY & "7" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 33)
        gCmdLinkTBL(33).Setting(My.Resources.STR_DISPLAY & "7" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 34)
        gCmdLinkTBL(34).Setting(My.Resources.STR_DISPLAY & "8" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 35)
        ' Display 8 off: 19 + 2*8 = 35, the last display power index. Its successor 36 is the
        ' first routing entry. So a ninth display would take 36 and 37 and push every routing
        ' index up by two.
        gCmdLinkTBL(35).Setting(My.Resources.STR_DISPLAY & "8" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 36)
        ' Entry 36 is the first routing entry, after 18 short-command entries, 2 main power
        ' entries and 16 display power entries. Each output takes 18 entries in a fixed order:
        ' video to inputs 1 to 8, video off, audio to inputs 1 to 8, audio off. Output o starts at
        ' 36 + 18*(o - 1). Video input i sits at start + i - 1 and audio input i at start + 9 + i
        ' - 1. For example, output 3 audio input 8 is 36 + 36 + 9 + 7 = 88, the index used further
        ' down. Routing labels end with a space; the off labels do not.
        gCmdLinkTBL(36).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "1" & " ", "", 37)
        ' Output 1, video input 2: 36 + 0 + 2 - 1 = 37. The label is the video text, a colon, the
        ' out text with its number attached, a hyphen, the in text with its number attached, and a
        ' trailing space.
        gCmdLinkTBL(37).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "2" & " ", "", 38)
        gCmdLinkTBL(38).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "3" & " ", "", 39)
        gCmdLinkTBL(39).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "4" & " ", "", 40)
        gCmdLinkTBL(40).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "5" & " ", "", 41)
        gCmdLinkTBL(41).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "6" & " ", "", 42)
        gCmdLinkTBL(42).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "7" & " ", "", 43)
        ' Video input 8 is the last input of the video half: 36 + 8 - 1 = 43. Its successor 44 is
        ' the video off entry, at start + 8.
        gCmdLinkTBL(43).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "8" & " ", "", 44)
        ' The off entry closes the video half of output 1, and its successor 45 opens the audio
        ' half. The same hand-over from video off to audio input 1 repeats for every output.
        gCmdLinkTBL(44).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_OFF, "", 45)
        ' The audio half of an output starts 9 entries after its video half. Here 45 = 36 + 9.
        gCmdLinkTBL(45).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "1" & " ", "", 46)
        ' Audio input 2 of output 1: 36 + 9 + 2 - 1 = 46. The audio labels differ from the video
        ' ones only in the leading resource text, so the two halves can be told apart only by that
        ' text.
        gCmdLinkTBL(46).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "2" & " ", "", 47)
        gCmdLinkTBL(47).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "3" & " ", "", 48)
        gCmdLinkTBL(48).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "4" & " ", "", 49)
        gCmdLinkTBL(49).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "5" & " ", "", 50)
        gCmdLinkTBL(50).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "6" & " ", "", 51)
        gCmdLinkTBL(51).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "7" & " ", "", 52)
        gCmdLinkTBL(52).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_IN & "8" & " ", "", 53)
        ' Audio off is the last entry of an output, at start + 17: here 36 + 17 = 53. Its
        ' successor 54 = 36 + 18*1 is where output 2 begins.
        gCmdLinkTBL(53).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1" & "-" & My.Resources.STR_OFF, "", 54)
        ' Output 2, video input 1 opens the second 18-entry group. The same order follows: inputs
        ' 1 to 8 at 54 to 61, then off at 62.
        gCmdLinkTBL(54).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "1" & " ", "", 55)
        gCmdLinkTBL(55).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "2" & " ", "", 56)
        gCmdLinkTBL(56).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "3" & " ", "", 57)
        gCmdLinkTBL(57).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "4" & " ", "", 58)
        gCmdLinkTBL(58).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "5" & " ", "", 59)
        gCmdLinkTBL(59).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "6" & " ", "", 60)
        gCmdLinkTBL(60).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "7" & " ", "", 61)
        gCmdLinkTBL(61).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "8" & " ", "", 62)
        ' Video off for output 2: 54 + 8 = 62. Its successor 63 = 54 + 9 is audio input 1, the
        ' same hand-over as for output 1.
        gCmdLinkTBL(62).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_OFF, "", 63)
        gCmdLinkTBL(63).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "1" & " ", "", 64)
        gCmdLinkTBL(64).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "2" & " ", "", 65)
        gCmdLinkTBL(65).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "3" & " ", "", 66)
        gCmdLinkTBL(66).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "4" & " ", "", 67)
        ' Audio input 5 of output 2: 54 + 9 + 5 - 1 = 67. Its successor 68 is audio input 6.
        gCmdLinkTBL(67).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "5" & " ", "", 68)
        gCmdLinkTBL(68).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "6" & " ", "", 69)
        gCmdLinkTBL(69).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "7" & " ", "", 70)
        gCmdLinkTBL(70).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_IN & "8" & " ", "", 71)
        ' Audio off for output 2: 54 + 17 = 71. Its successor 72 = 36 + 18*2 starts output 3.
        gCmdLinkTBL(71).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2" & "-" & My.Resources.STR_OFF, "", 72)
        ' Output 3 starts at 72. Its video inputs run from 72 to 79, its video off is at 80, and
        ' its audio half starts at 81.
        gCmdLinkTBL(72).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "1" & " ", "", 73)
        gCmdLinkTBL(73).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "2" & " ", "", 74)
        gCmdLinkTBL(74).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "3" & " ", "", 75)
        gCmdLinkTBL(75).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "4" & " ", "", 76)
        gCmdLinkTBL(76).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "5" & " ", "", 77)
        gCmdLinkTBL(77).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "6" & " ", "", 78)
        gCmdLinkTBL(78).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "7" & " ", "", 79)
        gCmdLinkTBL(79).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "8" & " ", "", 80)
        ' Video off for output 3: 72 + 8 = 80. Its successor 81 = 72 + 9 opens the audio half.
        gCmdLinkTBL(80).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_OFF, "", 81)
        gCmdLinkTBL(81).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "1" & " ", "", 82)
        gCmdLinkTBL(82).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "2" & " ", "", 83)
        gCmdLinkTBL(83).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "3" & " ", "", 84)
        gCmdLinkTBL(84).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "4" & " ", "", 85)
        gCmdLinkTBL(85).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "5" & " ", "", 86)
        gCmdLinkTBL(86).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "6" & " ", "", 87)
        ' Audio input 7 of output 3: 72 + 9 + 6 = 87. This is the last entry whose index and
        ' successor are both plain numbers before the constants take over.
        gCmdLinkTBL(87).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "7" & " ", "", 88)
        ' From this entry on, most indices are named constants rather than numbers. Each entry is
        ' labelled at the index the previous line gave as its successor, so these constants have
        ' to continue the same sequence. A constant off by one would leave an entry unlabelled or
        ' label the same entry twice. The constants' names say nothing about the label stored
        ' under them. The label comes only from the string built on each line.
        gCmdLinkTBL(88).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE1_CH3_UP)
        ' For the layout to hold, audio off for output 3 must sit at 72 + 17 = 89, so
        ' NAME_SLAVE1_CH3_UP has to equal 89. The same pattern continues: every later
        ' NAME_SLAVEn_CH3_UP used here as an index labels an audio off entry. In the layout these
        ' entries fall at 107, 125, 143, 161 and 179, exactly 18 apart.
        gCmdLinkTBL(NAME_SLAVE1_CH3_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "3" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE1_CH3_DOWN)

        ' Output 4 starts at 36 + 18*3 = 90, the index the chain expects from
        ' NAME_SLAVE1_CH3_DOWN. It keeps the same order of video inputs 1 to 8, video off, audio
        ' inputs 1 to 8 and audio off.
        gCmdLinkTBL(NAME_SLAVE1_CH3_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "1" & " ", "", NAME_SLAVE1_CH4_UP)
        ' In the layout, output 4 video input 2 is 90 + 1 = 91. Constants are paired: each UP name
        ' is labelled before its DOWN name, and CH numbers rise within one SLAVE group. This means
        ' the names alone give the order they must follow in the chain.
        gCmdLinkTBL(NAME_SLAVE1_CH4_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "2" & " ", "", NAME_SLAVE1_CH4_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH4_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "3" & " ", "", NAME_SLAVE1_CH5_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH5_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "4" & " ", "", NAME_SLAVE1_CH5_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH5_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "5" & " ", "", NAME_SLAVE1_CH6_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH6_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "6" & " ", "", NAME_SLAVE1_CH6_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH6_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "7" & " ", "", NAME_SLAVE1_CH7_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH7_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE1_CH7_DOWN)
        ' Video off for output 4 must be 90 + 8 = 98. Its successor NAME_SLAVE1_CH8_UP then has to
        ' be 99, audio input 1 of the same output.
        gCmdLinkTBL(NAME_SLAVE1_CH7_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE1_CH8_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH8_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "1" & " ", "", NAME_SLAVE1_CH8_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH8_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "2" & " ", "", NAME_SLAVE1_CH9_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH9_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "3" & " ", "", NAME_SLAVE1_CH9_DOWN)
        ' Audio input 4 of output 4 is 90 + 9 + 3 = 102. Here the constant names move from SLAVE1
        ' CH9 to SLAVE2 CH1 in the middle of an output. The label is unaffected, so
        ' NAME_SLAVE2_CH1_UP must be 103, audio input 5.
        gCmdLinkTBL(NAME_SLAVE1_CH9_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "4" & " ", "", NAME_SLAVE2_CH1_UP)
        gCmdLinkTBL(NAME_SLAVE2_CH1_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "5" & " ", "", NAME_SLAVE2_CH1_DOWN)
        gCmdLinkTBL(NAME_SLAVE2_CH1_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "6" & " ", "", NAME_SLAVE2_CH2_UP)
        gCmdLinkTBL(NAME_SLAVE2_CH2_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "7" & " ", "", NAME_SLAVE2_CH2_DOWN)
        gCmdLinkTBL(NAME_SLAVE2_CH2_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE2_CH3_UP)
        ' Audio off for output 4 must be 90 + 17 = 107. Its successor NAME_SLAVE2_CH3_DOWN has to
        ' be 108, the start of output 5. The constants' own numbering gives two names per CH and 9
        ' CHs per SLAVE, which is 18 names per SLAVE group. That matches the 18 entries of one
        ' output.
        gCmdLinkTBL(NAME_SLAVE2_CH3_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "4" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE2_CH3_DOWN)

        ' Output 5, video input 1 at 108. Its label uses the digit 5 after the out text. The index
        ' comes only from the constant, so a wrong constant would put this label on another
        ' output's entry.
        gCmdLinkTBL(NAME_SLAVE2_CH3_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "1" & " ", "", NAME_SLAVE2_CH4_UP)
        gCmdLinkTBL(NAME_SLAVE2_CH4_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "2" & " ", "", NAME_SLAVE2_CH4_DOWN)
        ' Video input 3 of output 5 is 108 + 2 = 110. Its successor NAME_SLAVE2_CH5_UP must then
        ' be 111, video input 4. Next come the plain numbers 112 and 113.
        gCmdLinkTBL(NAME_SLAVE2_CH4_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "3" & " ", "", NAME_SLAVE2_CH5_UP)
        ' The literal 112 follows the same layout. Output 5 starts at 36 + 18*4 = 108, so its
        ' video inputs 5 and 6 sit at 112 and 113. These numbers and the constants around them
        ' must stay in one sequence.
        gCmdLinkTBL(NAME_SLAVE2_CH5_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "4" & " ", "", 112)
        gCmdLinkTBL(112).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "5" & " ", "", 113)
        ' Entry 113 is video input 6 of output 5. Its successor NAME_SLAVE2_CH6_DOWN must be 114
        ' for video input 7, picking the constant sequence up again after the two plain numbers.
        gCmdLinkTBL(113).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "6" & " ", "", NAME_SLAVE2_CH6_DOWN)
        gCmdLinkTBL(NAME_SLAVE2_CH6_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "7" & " ", "", NAME_SLAVE2_CH7_UP)
        gCmdLinkTBL(NAME_SLAVE2_CH7_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE2_CH7_DOWN)
        ' Video off for output 5: 108 + 8 = 116. Its successor NAME_SLAVE2_CH8_UP then has to be
        ' 117 = 108 + 9, audio input 1.
        gCmdLinkTBL(NAME_SLAVE2_CH7_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE2_CH8_UP)
        gCmdLinkTBL(NAME_SLAVE2_CH8_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "1" & " ", "", NAME_SLAVE2_CH8_DOWN)
        gCmdLinkTBL(NAME_SLAVE2_CH8_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "2" & " ", "", NAME_SLAVE2_CH9_UP)
        gCmdLinkTBL(NAME_SLAVE2_CH9_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "3" & " ", "", NAME_SLAVE2_CH9_DOWN)
        ' Audio input 4 of output 5 is 108 + 12 = 120. Its successor moves to the SLAVE3 names,
        ' and NAME_SLAVE3_CH1_UP must be 121, audio input 5.
        gCmdLinkTBL(NAME_SLAVE2_CH9_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "4" & " ", "", NAME_SLAVE3_CH1_UP)
        gCmdLinkTBL(NAME_SLAVE3_CH1_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "5" & " ", "", NAME_SLAVE3_CH1_DOWN)
        gCmdLinkTBL(NAME_SLAVE3_CH1_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "6" & " ", "", NAME_SLAVE3_CH2_UP)
        gCmdLinkTBL(NAME_SLAVE3_CH2_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "7" & " ", "", NAME_SLAVE3_CH2_DOWN)
        gCmdLinkTBL(NAME_SLAVE3_CH2_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE3_CH3_UP)
        ' Audio off for output 5 at 108 + 17 = 125. Its successor NAME_SLAVE3_CH3_DOWN must be 126
        ' = 36 + 18*5, the start of output 6.
        gCmdLinkTBL(NAME_SLAVE3_CH3_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "5" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE3_CH3_DOWN)

        ' Output 6 starts at 126. Its video inputs 1 to 8 are 126 to 133 and its video off is 134.
        gCmdLinkTBL(NAME_SLAVE3_CH3_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "1" & " ", "", NAME_SLAVE3_CH4_UP)
        gCmdLinkTBL(NAME_SLAVE3_CH4_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "2" & " ", "", NAME_SLAVE3_CH4_DOWN)
        gCmdLinkTBL(NAME_SLAVE3_CH4_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "3" & " ", "", NAME_SLAVE3_CH5_UP)
        gCmdLinkTBL(NAME_SLAVE3_CH5_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "4" & " ", "", NAME_SLAVE3_CH5_DOWN)
        gCmdLinkTBL(NAME_SLAVE3_CH5_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "5" & " ", "", NAME_SLAVE3_CH6_UP)
        gCmdLinkTBL(NAME_SLAVE3_CH6_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "6" & " ", "", NAME_SLAVE3_CH6_DOWN)
        gCmdLinkTBL(NAME_SLAVE3_CH6_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "7" & " ", "", NAME_SLAVE3_CH7_UP)
        gCmdLinkTBL(NAME_SLAVE3_CH7_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE3_CH7_DOWN)
        ' Video off for output 6 at 126 + 8 = 134. NAME_SLAVE3_CH8_UP must then be 135, audio
        ' input 1, and NAME_SLAVE3_CH8_DOWN must be 136, audio input 2.
        gCmdLinkTBL(NAME_SLAVE3_CH7_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE3_CH8_UP)
        gCmdLinkTBL(NAME_SLAVE3_CH8_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "1" & " ", "", NAME_SLAVE3_CH8_DOWN)
        ' The literal 137 follows the same layout. Output 6 starts at 36 + 18*5 = 126 and its
        ' audio part at 135, so audio inputs 3 and 4 are 137 and 138.
        gCmdLinkTBL(NAME_SLAVE3_CH8_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "2" & " ", "", 137)
        gCmdLinkTBL(137).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "3" & " ", "", 138)
        ' Entry 138 is audio input 4 of output 6. Its successor NAME_SLAVE4_CH1_UP must be 139,
        ' audio input 5. So the SLAVE4 names begin right after the two plain numbers.
        gCmdLinkTBL(138).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "4" & " ", "", NAME_SLAVE4_CH1_UP)
        gCmdLinkTBL(NAME_SLAVE4_CH1_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "5" & " ", "", NAME_SLAVE4_CH1_DOWN)
        gCmdLinkTBL(NAME_SLAVE4_CH1_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "6" & " ", "", NAME_SLAVE4_CH2_UP)
        gCmdLinkTBL(NAME_SLAVE4_CH2_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "7" & " ", "", NAME_SLAVE4_CH2_DOWN)
        gCmdLinkTBL(NAME_SLAVE4_CH2_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE4_CH3_UP)
        ' Audio off for output 6 at 126 + 17 = 143. Its successor NAME_SLAVE4_CH3_DOWN must be 144
        ' = 36 + 18*6, where output 7 starts.
        gCmdLinkTBL(NAME_SLAVE4_CH3_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "6" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE4_CH3_DOWN)

        ' Output 7, video input 1 at 144. Its inputs run to 151, and its video off is at 152.
        gCmdLinkTBL(NAME_SLAVE4_CH3_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "1" & " ", "", NAME_SLAVE4_CH4_UP)
        gCmdLinkTBL(NAME_SLAVE4_CH4_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "2" & " ", "", NAME_SLAVE4_CH4_DOWN)
        gCmdLinkTBL(NAME_SLAVE4_CH4_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "3" & " ", "", NAME_SLAVE4_CH5_UP)
        gCmdLinkTBL(NAME_SLAVE4_CH5_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "4" & " ", "", NAME_SLAVE4_CH5_DOWN)
        gCmdLinkTBL(NAME_SLAVE4_CH5_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "5" & " ", "", NAME_SLAVE4_CH6_UP)
        gCmdLinkTBL(NAME_SLAVE4_CH6_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "6" & " ", "", NAME_SLAVE4_CH6_DOWN)
        gCmdLinkTBL(NAME_SLAVE4_CH6_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "7" & " ", "", NAME_SLAVE4_CH7_UP)
        gCmdLinkTBL(NAME_SLAVE4_CH7_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE4_CH7_DOWN)
        ' Video off for output 7 at 144 + 8 = 152. Its successor NAME_SLAVE4_CH8_UP must be 153,
        ' the first audio input.
        gCmdLinkTBL(NAME_SLAVE4_CH7_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE4_CH8_UP)
        gCmdLinkTBL(NAME_SLAVE4_CH8_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "1" & " ", "", NAME_SLAVE4_CH8_DOWN)
        gCmdLinkTBL(NAME_SLAVE4_CH8_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "2" & " ", "", NAME_SLAVE4_CH9_UP)
        gCmdLinkTBL(NAME_SLAVE4_CH9_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "3" & " ", "", NAME_SLAVE4_CH9_DOWN)
        ' Audio input 4 of output 7 is 144 + 12 = 156. The names move to SLAVE5 here, so
        ' NAME_SLAVE5_CH1_UP must be 157, audio input 5.
        gCmdLinkTBL(NAME_SLAVE4_CH9_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "4" & " ", "", NAME_SLAVE5_CH1_UP)
        gCmdLinkTBL(NAME_SLAVE5_CH1_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "5" & " ", "", NAME_SLAVE5_CH1_DOWN)
        gCmdLinkTBL(NAME_SLAVE5_CH1_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "6" & " ", "", NAME_SLAVE5_CH2_UP)
        gCmdLinkTBL(NAME_SLAVE5_CH2_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "7" & " ", "", NAME_SLAVE5_CH2_DOWN)
        gCmdLinkTBL(NAME_SLAVE5_CH2_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE5_CH3_UP)
        ' Audio off for output 7 at 144 + 17 = 161. Its successor NAME_SLAVE5_CH3_DOWN must be 162
        ' = 36 + 18*7, the start of output 8.
        gCmdLinkTBL(NAME_SLAVE5_CH3_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "7" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE5_CH3_DOWN)

        ' Output 8 is the last routing group. It spans 162 to 179, with video off at 170 and the
        ' audio half from 171.
        gCmdLinkTBL(NAME_SLAVE5_CH3_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "1" & " ", "", NAME_SLAVE5_CH4_UP)
        gCmdLinkTBL(NAME_SLAVE5_CH4_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "2" & " ", "", NAME_SLAVE5_CH4_DOWN)
        gCmdLinkTBL(NAME_SLAVE5_CH4_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "3" & " ", "", NAME_SLAVE5_CH5_UP)
        ' Video input 4 of output 8 is 162 + 3 = 165. Its successor NAME_SLAVE5_CH5_DOWN must be
        ' 166, video input 5, which then hands over to the plain number 167.
        gCmdLinkTBL(NAME_SLAVE5_CH5_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "4" & " ", "", NAME_SLAVE5_CH5_DOWN)
        ' The literal 167 follows the same layout. Output 8 starts at 36 + 18*7 = 162, so its
        ' video inputs 6 and 7 are 167 and 168.
        gCmdLinkTBL(NAME_SLAVE5_CH5_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "5" & " ", "", 167)
        gCmdLinkTBL(167).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "6" & " ", "", 168)
        ' Entry 168 is video input 7 of output 8. Its successor NAME_SLAVE5_CH7_UP must be 169,
        ' video input 8.
        gCmdLinkTBL(168).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "7" & " ", "", NAME_SLAVE5_CH7_UP)
        gCmdLinkTBL(NAME_SLAVE5_CH7_UP).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE5_CH7_DOWN)
        ' Video off for output 8 at 162 + 8 = 170. Its successor NAME_SLAVE5_CH8_UP has to be 171
        ' = 162 + 9.
        gCmdLinkTBL(NAME_SLAVE5_CH7_DOWN).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE5_CH8_UP)
        gCmdLinkTBL(NAME_SLAVE5_CH8_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "1" & " ", "", NAME_SLAVE5_CH8_DOWN)
        gCmdLinkTBL(NAME_SLAVE5_CH8_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "2" & " ", "", NAME_SLAVE5_CH9_UP)
        gCmdLinkTBL(NAME_SLAVE5_CH9_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "3" & " ", "", NAME_SLAVE5_CH9_DOWN)
        ' Audio input 4 of output 8 is 162 + 12 = 174. NAME_SLAVE6_CH1_UP, its successor, must be
        ' 175, audio input 5.
        gCmdLinkTBL(NAME_SLAVE5_CH9_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "4" & " ", "", NAME_SLAVE6_CH1_UP)
        gCmdLinkTBL(NAME_SLAVE6_CH1_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "5" & " ", "", NAME_SLAVE6_CH1_DOWN)
        gCmdLinkTBL(NAME_SLAVE6_CH1_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "6" & " ", "", NAME_SLAVE6_CH2_UP)
        gCmdLinkTBL(NAME_SLAVE6_CH2_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "7" & " ", "", NAME_SLAVE6_CH2_DOWN)
        ' Audio input 8 of output 8 is 162 + 9 + 7 = 178. Its successor NAME_SLAVE6_CH3_UP must be
        ' 179 = 36 + 18*8 - 1, the last index this method labels. In all, 180 entries are
        ' labelled, from 0 through 179, so the table needs an entry at each of these indices.
        gCmdLinkTBL(NAME_SLAVE6_CH2_DOWN).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_IN & "8" & " ", "", NAME_SLAVE6_CH3_UP)
        ' This is the last entry labelled here: audio off for output 8. Its successor,
        ' NAME_SLAVE6_CH3_DOWN, is not touched by this method, so the chain continues into an
        ' entry whose label this method does not set.
        gCmdLinkTBL(NAME_SLAVE6_CH3_UP).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "8" & "-" & My.Resources.STR_OFF, "", NAME_SLAVE6_CH3_DOWN)


    End Sub
End Module
End Namespace
