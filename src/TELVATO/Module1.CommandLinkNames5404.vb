' Fills the shared command-link table gCmdLinkTBL with the display labels for one device layout,
' one Setting call per slot, in the order of the slots. Each label joins localized My.Resources
' strings with literal spaces and digits, so the wording follows the resource culture while the
' numbers stay fixed. Every call passes an empty string as its second argument. Its third argument
' is the index of the slot filled by the next call, except in the final call, so the entries form
' a chain. From slot 83 onward most slots are addressed through named constants rather than
' literals, so their positions depend on those constants.
Option Strict Off
Option Explicit On
Namespace TELVATO
Partial Module Module1
    ''' <summary>
    ''' Overwrites slots 0 to 82, slot 86, and the slots named by the NAME_ constants. It reads
    ''' nothing and returns nothing, so calling it again only rewrites the same labels.
    ''' </summary>
    Public Sub mSetCommandlinkName5404()

        gCmdLinkTBL(0).Setting(My.Resources.STR_CMD_SHORT & " A " & My.Resources.STR_PLANE_A, "", 1)
        gCmdLinkTBL(1).Setting(My.Resources.STR_CMD_SHORT & " A " & My.Resources.STR_PLANE_B, "", 2)
        gCmdLinkTBL(2).Setting(My.Resources.STR_CMD_SHORT & " B " & My.Resources.STR_PLANE_A, "", 3)
        gCmdLinkTBL(3).Setting(My.Resources.STR_CMD_SHORT & " B " & My.Resources.STR_PLANE_B, "", 4)
        gCmdLinkTBL(4).Setting(My.Resources.STR_CMD_SHORT & " C " & My.Resources.STR_PLANE_A, "", 5)
        ' Worked case: letter C is position 2 and plane B adds 1, so the index is 2 * 2 + 1 = 5,
        ' which is the slot written here; its third argument, 6, is the next slot.
        gCmdLinkTBL(5).Setting(My.Resources.STR_CMD_SHORT & " C " & My.Resources.STR_PLANE_B, "", 6)
        gCmdLinkTBL(6).Setting(My.Resources.STR_CMD_SHORT & " D " & My.Resources.STR_PLANE_A, "", 7)
        gCmdLinkTBL(7).Setting(My.Resources.STR_CMD_SHORT & " D " & My.Resources.STR_PLANE_B, "", 8)
        gCmdLinkTBL(8).Setting(My.Resources.STR_CMD_SHORT & " E " & My.Resources.STR_PLANE_A, "", 9)
        ' Letter E ends at slot 9, so the letter block keeps two slots per letter with no gaps.
        gCmdLinkTBL(9).Setting(My.Resources.STR_CMD_SHORT & " E " & My.Resources.STR_PLANE_B, "", 10)
        gCmdLinkTBL(10).Setting(My.Resources.STR_CMD_SHORT & " F " & My.Resources.STR_PLANE_A, "", 11)
        gCmdLinkTBL(11).Setting(My.Resources.STR_CMD_SHORT & " F " & My.Resources.STR_PLANE_B, "", 12)
        gCmdLinkTBL(12).Setting(My.Resources.STR_CMD_SHORT & " G " & My.Resources.STR_PLANE_A, "", 13)
        gCmdLinkTBL(13).Setting(My.Resources.STR_CMD_SHORT & " G " & My.Resources.STR_PLANE_B, "", 14)
        gCmdLinkTBL(14).Setting(My.Resources.STR_CMD_SHORT & " H " & My.Resources.STR_PLANE_A, "", 15)
        gCmdLinkTBL(15).Setting(My.Resources.STR_CMD_SHORT & " H " & My.Resources.STR_PLANE_B, "", 16)
        gCmdLinkTBL(16).Setting(My.Resources.STR_CMD_SHORT & " I " & My.Resources.STR_PLANE_A, "", 17)
        gCmdLinkTBL(17).Setting(My.Resources.STR_CMD_SHORT & " I " & My.Resources.STR_PLANE_B, "", 18)
        ' Slot 18 is a single switcher power-on entry. No matching off entry sits beside it, so
        ' the display block that follows starts at an odd index.
        gCmdLinkTBL(18).Setting(My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM, "", 19)
        ' Slots 19 to 26 hold displays 1 to 4, two slots each: on first, then off. The index is 19
        ' + 2 * (display - 1), plus 1 for the off entry.
        gCmdLinkTBL(19).Setting(My.Resources.STR_DISPLAY & " 1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM, "", 20)
        gCmdLinkTBL(20).Setting(My.Resources.STR_DISPLAY & " 1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM, "", 21)
        gCmdLinkTBL(21).Setting(My.Resources.STR_DISPLAY & " 2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM, "", 22)
        gCmdLinkTBL(22).Setting(My.Resources.STR_DISPLAY & " 2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM, "", 23)
        gCmdLinkTBL(23).Setting(My.Resources.STR_DISPLAY & " 3 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM, "", 24)
        ' Worked case: display 3 off gives 19 + 2 * 2 + 1 = 24, the slot written on this line.
        gCmdLinkTBL(24).Setting(My.Resources.STR_DISPLAY & " 3 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM, "", 25)
        gCmdLinkTBL(25).Setting(My.Resources.STR_DISPLAY & " 4 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON_LM, "", 26)
        gCmdLinkTBL(26).Setting(My.Resources.STR_DISPLAY & " 4 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF_LM, "", 27)
        ' From slot 27 each output takes 20 slots: video from inputs 1 to 9, video off, audio from
        ' inputs 1 to 9, then audio off. Output 1 therefore runs from slot 27 to slot 46.
        gCmdLinkTBL(27).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 1 ", "", 28)
        gCmdLinkTBL(28).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 2 ", "", 29)
        gCmdLinkTBL(29).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 3 ", "", 30)
        gCmdLinkTBL(30).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 4 ", "", 31)
        gCmdLinkTBL(31).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 5 ", "", 32)
        gCmdLinkTBL(32).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 6 ", "", 33)
        gCmdLinkTBL(33).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 7 ", "", 34)
        gCmdLinkTBL(34).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 8 ", "", 35)
        ' The input-numbered labels end with a trailing space after the digit, while the off
        ' labels end directly with the resource text, so the two kinds of label do not share the
        ' same ending.
        gCmdLinkTBL(35).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 9 ", "", 36)

        ' Video off for output 1 is slot 27 + 9 = 36, right after the nine video inputs.
        gCmdLinkTBL(36).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_OFF_LM, "", 37)
        ' Audio entries for an output start ten slots after its first video entry: 27 + 10 = 37
        ' for output 1, input 1.
        gCmdLinkTBL(37).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 1 ", "", 38)
        gCmdLinkTBL(38).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 2 ", "", 39)
        gCmdLinkTBL(39).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 3 ", "", 40)
        gCmdLinkTBL(40).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 4 ", "", 41)
        gCmdLinkTBL(41).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 5 ", "", 42)
        gCmdLinkTBL(42).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 6 ", "", 43)
        gCmdLinkTBL(43).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 7 ", "", 44)
        gCmdLinkTBL(44).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 8 ", "", 45)
        gCmdLinkTBL(45).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 9 ", "", 46)
        ' Audio off for output 1 is the twentieth slot of its block, 27 + 19 = 46.
        gCmdLinkTBL(46).Setting(My.Resources.STR_OUT & " 1 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_OFF_LM, "", 47)

        ' Output 2 starts at 27 + 20 * 1 = 47, and its audio input 1 falls ten slots later at 57.
        gCmdLinkTBL(47).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 1 ", "", 48)
        gCmdLinkTBL(48).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 2 ", "", 49)
        gCmdLinkTBL(49).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 3 ", "", 50)
        gCmdLinkTBL(50).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 4 ", "", 51)
        gCmdLinkTBL(51).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 5 ", "", 52)
        gCmdLinkTBL(52).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 6 ", "", 53)
        gCmdLinkTBL(53).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 7 ", "", 54)
        gCmdLinkTBL(54).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 8 ", "", 55)
        gCmdLinkTBL(55).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 9 ", "", 56)
        ' Video off for output 2 sits at 47 + 9 = 56, mirroring slot 36 for output 1.
        gCmdLinkTBL(56).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_OFF_LM, "", 57)
        gCmdLinkTBL(57).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 1 ", "", 58)
        gCmdLinkTBL(58).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 2 ", "", 59)
        gCmdLinkTBL(59).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 3 ", "", 60)
        gCmdLinkTBL(60).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 4 ", "", 61)
        gCmdLinkTBL(61).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 5 ", "", 62)
        gCmdLinkTBL(62).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 6 ", "", 63)
        gCmdLinkTBL(63).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 7 ", "", 64)
        gCmdLinkTBL(64).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 8 ", "", 65)
        gCmdLinkTBL(65).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 9 ", "", 66)
        ' Audio off for output 2 at slot 66 closes its block, and the third argument of 67 starts
        ' output 3.
        gCmdLinkTBL(66).Setting(My.Resources.STR_OUT & " 2 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_OFF_LM, "", 67)

        ' Output 3 starts at 27 + 20 * 2 = 67, so its video off is slot 76, its audio input 1 is
        ' slot 77, and its audio off is slot 86.
        gCmdLinkTBL(67).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 1 ", "", 68)
        gCmdLinkTBL(68).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 2 ", "", 69)
        gCmdLinkTBL(69).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 3 ", "", 70)
        gCmdLinkTBL(70).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 4 ", "", 71)
        gCmdLinkTBL(71).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 5 ", "", 72)
        gCmdLinkTBL(72).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 6 ", "", 73)
        gCmdLinkTBL(73).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 7 ", "", 74)
        gCmdLinkTBL(74).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 8 ", "", 75)
        gCmdLinkTBL(75).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 9 ", "", 76)
        ' Video off for output 3 is slot 76, the tenth slot of its block.
        gCmdLinkTBL(76).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_OFF_LM, "", 77)
        gCmdLinkTBL(77).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 1 ", "", 78)
        gCmdLinkTBL(78).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 2 ", "", 79)
        gCmdLinkTBL(79).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 3 ", "", 80)
        gCmdLinkTBL(80).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 4 ", "", 81)
        gCmdLinkTBL(81).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 5 ", "", 82)
        ' Audio input 6 for output 3 is slot 77 + 5 = 82, the last literal index in the unbroken
        ' run. Its third argument switches to the NAME_CMD19_UP constant, which this chain then
        ' uses as the index for audio input 7.
        gCmdLinkTBL(82).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 6 ", "", NAME_CMD19_UP)
        ' From here the slot is addressed by a constant, and the constant used as an index on each
        ' line is the same one passed as the third argument on the line before. Keeping that
        ' pairing keeps the chain linked if a constant changes.
        gCmdLinkTBL(NAME_CMD19_UP).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 7 ", "", NAME_CMD19_DOWN)
        gCmdLinkTBL(NAME_CMD19_DOWN).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 8 ", "", NAME_SLAVE1_CH1_UP)
        ' The literal 86 passed here matches the audio-off slot given by the block arithmetic for
        ' output 3 (67 + 19). It is also the index written on the next line.
        gCmdLinkTBL(NAME_SLAVE1_CH1_UP).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 9 ", "", 86)
        ' Audio off for output 3 is written at the literal slot 86, and its third argument hands
        ' over to NAME_SLAVE1_CH2_UP, which carries the first output 4 entry.
        gCmdLinkTBL(86).Setting(My.Resources.STR_OUT & " 3 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_OFF_LM, "", NAME_SLAVE1_CH2_UP)
        ' Output 4 entries are all addressed by NAME_SLAVE1 and NAME_SLAVE2 constants. Each slot's
        ' label comes from the output and input it stands for in the sequence, not from the
        ' constant's name.
        gCmdLinkTBL(NAME_SLAVE1_CH2_UP).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 1 ", "", NAME_SLAVE1_CH2_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH2_DOWN).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 2 ", "", NAME_SLAVE1_CH3_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH3_UP).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 3 ", "", NAME_SLAVE1_CH3_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH3_DOWN).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 4 ", "", NAME_SLAVE1_CH4_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH4_UP).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 5 ", "", NAME_SLAVE1_CH4_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH4_DOWN).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 6 ", "", NAME_SLAVE1_CH5_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH5_UP).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 7 ", "", NAME_SLAVE1_CH5_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH5_DOWN).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 8 ", "", NAME_SLAVE1_CH6_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH6_UP).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_IN & " 9 ", "", NAME_SLAVE1_CH6_DOWN)
        ' Video off for output 4 uses the same label shape as the other outputs' video off
        ' entries. Only the output digit differs.
        gCmdLinkTBL(NAME_SLAVE1_CH6_DOWN).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_VIDEO & " " & My.Resources.STR_OFF_LM, "", NAME_SLAVE1_CH7_UP)
        ' Audio entries for output 4 continue the chain through the remaining NAME_SLAVE1
        ' constants and then the NAME_SLAVE2 ones.
        gCmdLinkTBL(NAME_SLAVE1_CH7_UP).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 1 ", "", NAME_SLAVE1_CH7_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH7_DOWN).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 2 ", "", NAME_SLAVE1_CH8_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH8_UP).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 3 ", "", NAME_SLAVE1_CH8_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH8_DOWN).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 4 ", "", NAME_SLAVE1_CH9_UP)
        gCmdLinkTBL(NAME_SLAVE1_CH9_UP).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 5 ", "", NAME_SLAVE1_CH9_DOWN)
        gCmdLinkTBL(NAME_SLAVE1_CH9_DOWN).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 6 ", "", NAME_SLAVE2_CH1_UP)
        gCmdLinkTBL(NAME_SLAVE2_CH1_UP).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 7 ", "", NAME_SLAVE2_CH1_DOWN)
        gCmdLinkTBL(NAME_SLAVE2_CH1_DOWN).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 8 ", "", NAME_SLAVE2_CH2_UP)
        gCmdLinkTBL(NAME_SLAVE2_CH2_UP).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_IN & " 9 ", "", NAME_SLAVE2_CH2_DOWN)
        ' Audio off for output 4 is the last slot this method writes. Its third argument,
        ' NAME_SLAVE2_CH3_UP, names a slot that no call here fills.
        gCmdLinkTBL(NAME_SLAVE2_CH2_DOWN).Setting(My.Resources.STR_OUT & " 4 " & My.Resources.STR_AUDIO & " " & My.Resources.STR_OFF_LM, "", NAME_SLAVE2_CH3_UP)

    End Sub
End Module
End Namespace
