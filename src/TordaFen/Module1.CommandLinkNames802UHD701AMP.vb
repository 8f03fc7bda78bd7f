' Fills the shared gCmdLinkTBL table with labels for two layouts: mSetCommandlinkName802UHD writes
' entries 0 to 58 and mSetCommandlinkName701AMP writes entries 0 to 37. Each label is built from
' My.Resources strings joined with literal letters, digits, spaces, colons and dashes. Each entry
' is passed to its own Setting call with an empty second argument and, as the third argument, its
' index plus one. The two subs write the same indices, so the table holds the labels of whichever
' sub ran last, over that sub's own range. The layouts share the first eighteen entries and then
' split into power, display and routing rows.
Imports System.IO.Ports
Imports System.Reflection
Namespace TordaFen
Partial Module Module1

    ''' <summary>
    ''' Makes 59 Setting calls on indices 0 through 58 in order, so gCmdLinkTBL must accept index 58
    ''' or the sub fails partway with the earlier entries already written. The third argument is the
    ''' index plus one throughout, so entry 30 gets 31 and entry 58 gets 59. Inserting a row here
    ''' means shifting every later index and number by one.
    ''' </summary>
    Public Sub mSetCommandlinkName802UHD()


        gCmdLinkTBL(0).Setting(My.Resources.STR_CMD_SHORT & " A " & My.Resources.STR_PLANE_A, "", 1)
        gCmdLinkTBL(1).Setting(My.Resources.STR_CMD_SHORT & " A " & My.Resources.STR_PLANE_B, "", 2)

        gCmdLinkTBL(2).Setting(My.Resources.STR_CMD_SHORT & " B " & My.Resources.STR_PLANE_A, "", 3)
        gCmdLinkTBL(3).Setting(My.Resources.STR_CMD_SHORT & " B " & My.Resources.STR_PLANE_B, "", 4)

        gCmdLinkTBL(4).Setting(My.Resources.STR_CMD_SHORT & " C " & My.Resources.STR_PLANE_A, "", 5)
        gCmdLinkTBL(5).Setting(My.Resources.STR_CMD_SHORT & " C " & My.Resources.STR_PLANE_B, "", 6)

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
        gCmdLinkTBL(17).Setting(My.Resources.STR_CMD_SHORT & " I " & My.Resources.STR_PLANE_B, "", 18)

        ' This layout has only a power-on row at 18 and no power-off row. That leaves four
        ' entries, 19 to 22, for the two displays, so routing starts at 23 here rather than 22 as
        ' in the 701AMP layout.
        gCmdLinkTBL(18).Setting(My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 19)

        ' The display number is written into the literal "1 " or "2 " rather than taken from a
        ' resource. Each display takes an ON row followed by an OFF row.
        gCmdLinkTBL(19).Setting(My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 20)
        gCmdLinkTBL(20).Setting(My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 21)
        gCmdLinkTBL(21).Setting(My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 22)
        gCmdLinkTBL(22).Setting(My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 23)

        'FOR OUT1
        'Video
        gCmdLinkTBL(23).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "1 ", "", 24)
        ' Output 1 video starts at entry 23, so input n sits at 23 + (n - 1); input 5 is entry 27
        ' with number 28. Each input label ends in a trailing space that comes from the literal,
        ' not from the resource strings.
        gCmdLinkTBL(24).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "2 ", "", 25)
        gCmdLinkTBL(25).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "3 ", "", 26)
        gCmdLinkTBL(26).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "4 ", "", 27)
        gCmdLinkTBL(27).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "5 ", "", 28)
        gCmdLinkTBL(28).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "6 ", "", 29)
        gCmdLinkTBL(29).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "7 ", "", 30)
        gCmdLinkTBL(30).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "8 ", "", 31)
        ' The OFF row closes the block at entry 31 with no trailing space. That makes each output
        ' block nine entries long: eight inputs plus OFF.
        gCmdLinkTBL(31).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_OFF, "", 32)

        'audio
        gCmdLinkTBL(32).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "1 ", "", 33)
        ' Output 1 audio starts at 32, which is 23 + 9, and follows the same input order. Input n
        ' is at 32 + (n - 1), and the OFF row falls on 40.
        gCmdLinkTBL(33).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "2 ", "", 34)
        gCmdLinkTBL(34).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "3 ", "", 35)
        gCmdLinkTBL(35).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "4 ", "", 36)
        gCmdLinkTBL(36).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "5 ", "", 37)
        gCmdLinkTBL(37).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "6 ", "", 38)
        gCmdLinkTBL(38).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "7 ", "", 39)
        gCmdLinkTBL(39).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "8 ", "", 40)
        gCmdLinkTBL(40).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_OFF, "", 41)

        'FOR OUT2
        'Video
        gCmdLinkTBL(41).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "1 ", "", 42)
        ' Output 2 video begins at 41, which is 32 + 9. Input n is at 41 + (n - 1), so input 8 is
        ' entry 48 with number 49, and OFF is entry 49.
        gCmdLinkTBL(42).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "2 ", "", 43)
        gCmdLinkTBL(43).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "3 ", "", 44)
        gCmdLinkTBL(44).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "4 ", "", 45)
        gCmdLinkTBL(45).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "5 ", "", 46)
        gCmdLinkTBL(46).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "6 ", "", 47)
        gCmdLinkTBL(47).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "7 ", "", 48)
        gCmdLinkTBL(48).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "8 ", "", 49)
        gCmdLinkTBL(49).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_OFF, "", 50)

        'audio
        gCmdLinkTBL(50).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "1 ", "", 51)
        ' Output 2 audio runs from 50 to 58. Input n is at 50 + (n - 1), so input 3 is entry 52
        ' with number 53.
        gCmdLinkTBL(51).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "2 ", "", 52)
        gCmdLinkTBL(52).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "3 ", "", 53)
        gCmdLinkTBL(53).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "4 ", "", 54)
        gCmdLinkTBL(54).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "5 ", "", 55)
        gCmdLinkTBL(55).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "6 ", "", 56)
        gCmdLinkTBL(56).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "7 ", "", 57)
        gCmdLinkTBL(57).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "8 ", "", 58)
        ' Entry 58 with number 59 is the highest index any code in this module writes.
        gCmdLinkTBL(58).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_OFF, "", 59)

    End Sub

    ''' <summary>
    ''' Makes 38 Setting calls on indices 0 through 37, using the same index-plus-one numbering. It
    ''' does nothing to entries 38 and above, so anything written there earlier, for example by
    ''' mSetCommandlinkName802UHD, stays as it was. Code reading the table therefore has to know
    ''' which layout is active rather than relying on the table length.
    ''' </summary>
    Public Sub mSetCommandlinkName701AMP()
        gCmdLinkTBL(0).Setting(My.Resources.STR_CMD_SHORT & " A " & My.Resources.STR_PLANE_A, "", 1)
        gCmdLinkTBL(1).Setting(My.Resources.STR_CMD_SHORT & " A " & My.Resources.STR_PLANE_B, "", 2)

        gCmdLinkTBL(2).Setting(My.Resources.STR_CMD_SHORT & " B " & My.Resources.STR_PLANE_A, "", 3)
        gCmdLinkTBL(3).Setting(My.Resources.STR_CMD_SHORT & " B " & My.Resources.STR_PLANE_B, "", 4)

        gCmdLinkTBL(4).Setting(My.Resources.STR_CMD_SHORT & " C " & My.Resources.STR_PLANE_A, "", 5)
        gCmdLinkTBL(5).Setting(My.Resources.STR_CMD_SHORT & " C " & My.Resources.STR_PLANE_B, "", 6)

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
        gCmdLinkTBL(17).Setting(My.Resources.STR_CMD_SHORT & " I " & My.Resources.STR_PLANE_B, "", 18)

        gCmdLinkTBL(18).Setting(My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 19)
        ' Unlike the 802UHD layout, this one has a power-off row at 19. That pushes the single
        ' display's ON/OFF pair to 20 and 21, and there is no second display.
        gCmdLinkTBL(19).Setting(My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 20)

        gCmdLinkTBL(20).Setting(My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 21)
        gCmdLinkTBL(21).Setting(My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF, "", 22)

        'FOR OUT1
        'Video
        gCmdLinkTBL(22).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "1 ", "", 23)
        ' Only seven inputs per output here, so each block is eight entries long. Video input n is
        ' at 22 + (n - 1); input 7 is entry 28 with number 29.
        gCmdLinkTBL(23).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "2 ", "", 24)
        gCmdLinkTBL(24).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "3 ", "", 25)
        gCmdLinkTBL(25).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "4 ", "", 26)
        gCmdLinkTBL(26).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "5 ", "", 27)
        gCmdLinkTBL(27).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "6 ", "", 28)
        gCmdLinkTBL(28).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "7 ", "", 29)
        ' OFF for output 1 video is entry 29, one past input 7, with no trailing space.
        gCmdLinkTBL(29).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_OFF, "", 30)

        'audio
        gCmdLinkTBL(30).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "1 ", "", 31)
        ' Audio starts at 30, which is 22 + 8. Input n is at 30 + (n - 1), so input 4 is entry 33
        ' with number 34.
        gCmdLinkTBL(31).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "2 ", "", 32)
        gCmdLinkTBL(32).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "3 ", "", 33)
        gCmdLinkTBL(33).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "4 ", "", 34)
        gCmdLinkTBL(34).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "5 ", "", 35)
        gCmdLinkTBL(35).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "6 ", "", 36)
        gCmdLinkTBL(36).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "7 ", "", 37)
        ' Entry 37 with number 38 is the last entry this layout writes. There is no output 2 block
        ' in this layout.
        gCmdLinkTBL(37).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_OFF, "", 38)
    End Sub
End Module
End Namespace
