Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Namespace TordaFen
Partial Module Module1

    '--- Command Link Set Name(WS702) ---
    Public Sub mSetCommandlinkName702()
        ' The second argument is always empty and the third is always the index plus one, so entry
        ' n carries number n+1. Keep that pairing when adding or moving lines. Names are read from
        ' the resources each time this runs, so they follow the UI culture current at the call.
        gCmdLinkTBL(0).Setting(My.Resources.Resources.STR_SWITCHER & " " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_ON, "", 1)
        ' Each display has an on entry then an off entry, so display d on is at 2d - 1 and display
        ' d off is at 2d. For example, display 2 off is 2 * 2 = 4. The display digit is joined
        ' straight to the word with no space, unlike the switcher name above.
        gCmdLinkTBL(1).Setting(My.Resources.Resources.STR_DISPLAY & "1 " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_ON, "", 2)
        gCmdLinkTBL(2).Setting(My.Resources.Resources.STR_DISPLAY & "1 " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_OFF, "", 3)
        gCmdLinkTBL(3).Setting(My.Resources.Resources.STR_DISPLAY & "2 " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_ON, "", 4)
        ' Display 2 off at 4 is the last power entry. Routing starts at 5, which is the base added
        ' in the index formula below.
        gCmdLinkTBL(4).Setting(My.Resources.Resources.STR_DISPLAY & "2 " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_OFF, "", 5)

        ' Routing entries come in four blocks of eight: video out 1, audio out 1, video out 2,
        ' then audio out 2. Each block holds inputs 1 to 7 and then an off entry. Index = 5 +
        ' block * 8 + (input - 1), e.g. audio out 2 from input 3 is 5 + 3 * 8 + 2 = 31.
        gCmdLinkTBL(5).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "1 ", "", 6)
        ' Input entries end in a space after the input digit, while the off entry that closes the
        ' block has none. Input 2 of video out 1 is 5 + 0 * 8 + 1 = 6, number 7.
        gCmdLinkTBL(6).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "2 ", "", 7)
        gCmdLinkTBL(7).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "3 ", "", 8)
        gCmdLinkTBL(8).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "4 ", "", 9)
        gCmdLinkTBL(9).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "5 ", "", 10)
        gCmdLinkTBL(10).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "6 ", "", 11)
        ' Input 7 is the highest input in these blocks, so the inputs of video out 1 span indices
        ' 5 to 11.
        gCmdLinkTBL(11).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "7 ", "", 12)
        ' The off entry closes each block and takes the index an eighth input would have, here 12.
        gCmdLinkTBL(12).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_OFF, "", 13)

        ' The audio out 1 block starts at 5 + 1 * 8 = 13. It differs from the video out 1 block
        ' only in the media word, so the output and input digits repeat those of indices 5 to 12.
        gCmdLinkTBL(13).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "1 ", "", 14)
        gCmdLinkTBL(14).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "2 ", "", 15)
        ' Audio out 1 from input 3 is 5 + 1 * 8 + 2 = 15, number 16.
        gCmdLinkTBL(15).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "3 ", "", 16)
        gCmdLinkTBL(16).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "4 ", "", 17)
        gCmdLinkTBL(17).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "5 ", "", 18)
        gCmdLinkTBL(18).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "6 ", "", 19)
        gCmdLinkTBL(19).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "7 ", "", 20)
        ' The off entry for audio out 1 is at 13 + 7 = 20, number 21.
        gCmdLinkTBL(20).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_OFF, "", 21)

        ' The video out 2 block starts at 5 + 2 * 8 = 21. From here the output digit in the name
        ' is 2 instead of 1, with the same input order.
        gCmdLinkTBL(21).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "1 ", "", 22)
        gCmdLinkTBL(22).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "2 ", "", 23)
        gCmdLinkTBL(23).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "3 ", "", 24)
        gCmdLinkTBL(24).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "4 ", "", 25)
        gCmdLinkTBL(25).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "5 ", "", 26)
        gCmdLinkTBL(26).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "6 ", "", 27)
        gCmdLinkTBL(27).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "7 ", "", 28)
        ' The off entry for video out 2 is at 21 + 7 = 28, number 29.
        gCmdLinkTBL(28).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_OFF, "", 29)

        ' The audio out 2 block starts at 5 + 3 * 8 = 29 and is the last block, so its inputs run
        ' from 29 to 35.
        gCmdLinkTBL(29).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "1 ", "", 30)
        gCmdLinkTBL(30).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "2 ", "", 31)
        gCmdLinkTBL(31).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "3 ", "", 32)
        gCmdLinkTBL(32).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "4 ", "", 33)
        gCmdLinkTBL(33).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "5 ", "", 34)
        gCmdLinkTBL(34).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "6 ", "", 35)
        ' Input 7 of audio out 2 is at 29 + 6 = 35, the highest input index in this layout.
        gCmdLinkTBL(35).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "7 ", "", 36)
        ' Last entry: 5 power entries plus 4 * 8 routing entries gives 37 names, indices 0 to 36.
        gCmdLinkTBL(36).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_OFF, "", 37)

    End Sub

    '--- Command Link Set Name(WS502) ---
    Public Sub mSetCommandlinkName502()
        ' Same power entries and numbering as the WS702 layout, so indices 0 to 4 name the same
        ' action on both models.
        gCmdLinkTBL(0).Setting(My.Resources.Resources.STR_SWITCHER & " " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_ON, "", 1)
        gCmdLinkTBL(1).Setting(My.Resources.Resources.STR_DISPLAY & "1 " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_ON, "", 2)
        gCmdLinkTBL(2).Setting(My.Resources.Resources.STR_DISPLAY & "1 " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_OFF, "", 3)
        gCmdLinkTBL(3).Setting(My.Resources.Resources.STR_DISPLAY & "2 " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_ON, "", 4)
        gCmdLinkTBL(4).Setting(My.Resources.Resources.STR_DISPLAY & "2 " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_OFF, "", 5)

        ' Blocks here hold five inputs and an off entry, so each is six long. Index = 5 + block *
        ' 6 + (input - 1), e.g. video out 2 from input 4 is 5 + 2 * 6 + 3 = 20. The same action
        ' therefore sits at a different index than on WS702 from index 10 on.
        gCmdLinkTBL(5).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "1 ", "", 6)
        ' Input 2 of video out 1 is 5 + 0 * 6 + 1 = 6, the same index and name as on WS702. The
        ' layouts part at 10, where this model puts the off entry and WS702 puts input 6.
        gCmdLinkTBL(6).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "2 ", "", 7)
        gCmdLinkTBL(7).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "3 ", "", 8)
        gCmdLinkTBL(8).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "4 ", "", 9)
        gCmdLinkTBL(9).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "5 ", "", 10)
        ' The off entry of video out 1 is at 5 + 5 = 10, number 11. On WS702 the same off action
        ' is at 12.
        gCmdLinkTBL(10).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_OFF, "", 11)

        ' The audio out 1 block starts at 5 + 1 * 6 = 11, where WS702 has video out 1 input 7. The
        ' same index therefore names different actions on the two models.
        gCmdLinkTBL(11).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "1 ", "", 12)
        gCmdLinkTBL(12).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "2 ", "", 13)
        gCmdLinkTBL(13).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "3 ", "", 14)
        gCmdLinkTBL(14).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "4 ", "", 15)
        gCmdLinkTBL(15).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_IN & "5 ", "", 16)
        ' The off entry for audio out 1 is at 11 + 5 = 16, number 17.
        gCmdLinkTBL(16).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "1-" & My.Resources.Resources.STR_OFF, "", 17)

        ' The video out 2 block starts at 5 + 2 * 6 = 17, and its off entry is at 17 + 5 = 22.
        gCmdLinkTBL(17).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "1 ", "", 18)
        gCmdLinkTBL(18).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "2 ", "", 19)
        gCmdLinkTBL(19).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "3 ", "", 20)
        gCmdLinkTBL(20).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "4 ", "", 21)
        gCmdLinkTBL(21).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "5 ", "", 22)
        gCmdLinkTBL(22).Setting(My.Resources.Resources.STR_VIDEO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_OFF, "", 23)

        ' The audio out 2 block starts at 5 + 3 * 6 = 23. This routine writes only indices 0 to
        ' 28, so if it runs after the WS702 routine on the same table, indices 29 to 36 keep their
        ' WS702 names.
        gCmdLinkTBL(23).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "1 ", "", 24)
        gCmdLinkTBL(24).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "2 ", "", 25)
        gCmdLinkTBL(25).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "3 ", "", 26)
        gCmdLinkTBL(26).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "4 ", "", 27)
        ' Input 5 of audio out 2 is at 23 + 4 = 27, and the off entry follows at 28.
        gCmdLinkTBL(27).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_IN & "5 ", "", 28)
        ' Last entry: 5 + 4 * 6 = 29 names, indices 0 to 28.
        gCmdLinkTBL(28).Setting(My.Resources.Resources.STR_AUDIO & ":" & My.Resources.Resources.STR_OUT & "2-" & My.Resources.Resources.STR_OFF, "", 29)

    End Sub

    '--- Command Link Set Name(EX32) ---
    Public Sub mSetCommandlinkNameEX32()
        ' Each ten-key digit gets two entries, plane A then plane B. Index = digit * 2, plus 1 for
        ' plane B, e.g. key 7 plane B is 15.
        gCmdLinkTBL(0).Setting(My.Resources.Resources.STR_TEN_KEY & " 0 " & My.Resources.Resources.STR_PLANE_A, "", 1)
        ' Key 0 plane B is at 0 * 2 + 1 = 1, number 2. The digit sits between spaces here, whereas
        ' the display names join the digit directly to the word.
        gCmdLinkTBL(1).Setting(My.Resources.Resources.STR_TEN_KEY & " 0 " & My.Resources.Resources.STR_PLANE_B, "", 2)
        ' Key 1 starts the next pair at 2. Every plane A index is even and every plane B index is
        ' odd.
        gCmdLinkTBL(2).Setting(My.Resources.Resources.STR_TEN_KEY & " 1 " & My.Resources.Resources.STR_PLANE_A, "", 3)
        gCmdLinkTBL(3).Setting(My.Resources.Resources.STR_TEN_KEY & " 1 " & My.Resources.Resources.STR_PLANE_B, "", 4)
        gCmdLinkTBL(4).Setting(My.Resources.Resources.STR_TEN_KEY & " 2 " & My.Resources.Resources.STR_PLANE_A, "", 5)
        gCmdLinkTBL(5).Setting(My.Resources.Resources.STR_TEN_KEY & " 2 " & My.Resources.Resources.STR_PLANE_B, "", 6)
        gCmdLinkTBL(6).Setting(My.Resources.Resources.STR_TEN_KEY & " 3 " & My.Resources.Resources.STR_PLANE_A, "", 7)
        gCmdLinkTBL(7).Setting(My.Resources.Resources.STR_TEN_KEY & " 3 " & My.Resources.Resources.STR_PLANE_B, "", 8)
        gCmdLinkTBL(8).Setting(My.Resources.Resources.STR_TEN_KEY & " 4 " & My.Resources.Resources.STR_PLANE_A, "", 9)
        ' Key 4 plane B is at 4 * 2 + 1 = 9, number 10.
        gCmdLinkTBL(9).Setting(My.Resources.Resources.STR_TEN_KEY & " 4 " & My.Resources.Resources.STR_PLANE_B, "", 10)
        gCmdLinkTBL(10).Setting(My.Resources.Resources.STR_TEN_KEY & " 5 " & My.Resources.Resources.STR_PLANE_A, "", 11)
        gCmdLinkTBL(11).Setting(My.Resources.Resources.STR_TEN_KEY & " 5 " & My.Resources.Resources.STR_PLANE_B, "", 12)
        gCmdLinkTBL(12).Setting(My.Resources.Resources.STR_TEN_KEY & " 6 " & My.Resources.Resources.STR_PLANE_A, "", 13)
        gCmdLinkTBL(13).Setting(My.Resources.Resources.STR_TEN_KEY & " 6 " & My.Resources.Resources.STR_PLANE_B, "", 14)
        gCmdLinkTBL(14).Setting(My.Resources.Resources.STR_TEN_KEY & " 7 " & My.Resources.Resources.STR_PLANE_A, "", 15)
        gCmdLinkTBL(15).Setting(My.Resources.Resources.STR_TEN_KEY & " 7 " & My.Resources.Resources.STR_PLANE_B, "", 16)
        gCmdLinkTBL(16).Setting(My.Resources.Resources.STR_TEN_KEY & " 8 " & My.Resources.Resources.STR_PLANE_A, "", 17)
        gCmdLinkTBL(17).Setting(My.Resources.Resources.STR_TEN_KEY & " 8 " & My.Resources.Resources.STR_PLANE_B, "", 18)
        gCmdLinkTBL(18).Setting(My.Resources.Resources.STR_TEN_KEY & " 9 " & My.Resources.Resources.STR_PLANE_A, "", 19)
        ' Key 9 plane B is the last key entry, at 9 * 2 + 1 = 19. This routine writes only indices
        ' 0 to 20, so entries from 21 up that an earlier WS702 or WS502 call set stay as they
        ' were.
        gCmdLinkTBL(19).Setting(My.Resources.Resources.STR_TEN_KEY & " 9 " & My.Resources.Resources.STR_PLANE_B, "", 20)
        ' Unlike the other two models, switcher power comes last here, at index 20 after the 20
        ' key entries. On this model index 0 is a key entry, not power.
        gCmdLinkTBL(20).Setting(My.Resources.Resources.STR_SWITCHER & " " & My.Resources.Resources.STR_POWER & " " & My.Resources.Resources.STR_ON, "", 21)
    End Sub
End Module
End Namespace
