' Fills the first 56 entries of gCmdLinkTBL with display labels built from localized resource
' strings, one Setting call per entry, in fixed index order. The order is 22 function-key entries,
' then two power entries, then four blocks of eight routing entries: video output 1, audio output
' 1, video output 2, audio output 2. Each call passes the label, an empty string, and a number
' that is always the entry's index plus one, so the numbers run 1 to 56 without gaps. The F1 to
' FN2 constants give the eleven function keys consecutive values from 0 to 10.
Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Module Module1

    ''' <summary>
    ''' Doubling one of these constants gives the table index of that key's plane A entry, and
    ''' adding one gives its plane B entry; for example FN1 = 9 maps to entries 18 and 19.
    ''' </summary>
    Public Const F1 As Integer = 0
    Public Const F2 As Integer = 1
    Public Const F3 As Integer = 2
    Public Const F4 As Integer = 3
    Public Const F5 As Integer = 4
    Public Const F6 As Integer = 5
    Public Const F7 As Integer = 6
    Public Const F8 As Integer = 7
    Public Const F9 As Integer = 8
    ''' <summary>
    ''' FN1 and FN2 follow F9 directly, so the eleven constants form one unbroken 0 to 10 range.
    ''' </summary>
    Public Const FN1 As Integer = 9
    Public Const FN2 As Integer = 10


    ''' <summary>
    ''' The table must already hold at least 56 entries, since index 55 is written here. Calling
    ''' this again rewrites the same entries with the same arguments.
    ''' </summary>
    Public Sub mSetCommandlinkNameMSDS()
        ' Each function key gets two entries in a row, plane A at an even index and plane B at the
        ' next odd one. The key token is padded with spaces on both sides, so the label reads as
        ' the short command word, the key name and the plane word.
        gCmdLinkTBL(0).Setting(My.Resources.STR_CMD_SHORT & " F1 " & My.Resources.STR_PLANE_A, "", 1)
        gCmdLinkTBL(1).Setting(My.Resources.STR_CMD_SHORT & " F1 " & My.Resources.STR_PLANE_B, "", 2)
        gCmdLinkTBL(2).Setting(My.Resources.STR_CMD_SHORT & " F2 " & My.Resources.STR_PLANE_A, "", 3)
        gCmdLinkTBL(3).Setting(My.Resources.STR_CMD_SHORT & " F2 " & My.Resources.STR_PLANE_B, "", 4)
        gCmdLinkTBL(4).Setting(My.Resources.STR_CMD_SHORT & " F3 " & My.Resources.STR_PLANE_A, "", 5)
        gCmdLinkTBL(5).Setting(My.Resources.STR_CMD_SHORT & " F3 " & My.Resources.STR_PLANE_B, "", 6)
        gCmdLinkTBL(6).Setting(My.Resources.STR_CMD_SHORT & " F4 " & My.Resources.STR_PLANE_A, "", 7)
        gCmdLinkTBL(7).Setting(My.Resources.STR_CMD_SHORT & " F4 " & My.Resources.STR_PLANE_B, "", 8)
        gCmdLinkTBL(8).Setting(My.Resources.STR_CMD_SHORT & " F5 " & My.Resources.STR_PLANE_A, "", 9)
        gCmdLinkTBL(9).Setting(My.Resources.STR_CMD_SHORT & " F5 " & My.Resources.STR_PLANE_B, "", 10)
        gCmdLinkTBL(10).Setting(My.Resources.STR_CMD_SHORT & " F6 " & My.Resources.STR_PLANE_A, "", 11)
        gCmdLinkTBL(11).Setting(My.Resources.STR_CMD_SHORT & " F6 " & My.Resources.STR_PLANE_B, "", 12)
        gCmdLinkTBL(12).Setting(My.Resources.STR_CMD_SHORT & " F7 " & My.Resources.STR_PLANE_A, "", 13)
        gCmdLinkTBL(13).Setting(My.Resources.STR_CMD_SHORT & " F7 " & My.Resources.STR_PLANE_B, "", 14)
        gCmdLinkTBL(14).Setting(My.Resources.STR_CMD_SHORT & " F8 " & My.Resources.STR_PLANE_A, "", 15)
        gCmdLinkTBL(15).Setting(My.Resources.STR_CMD_SHORT & " F8 " & My.Resources.STR_PLANE_B, "", 16)
        gCmdLinkTBL(16).Setting(My.Resources.STR_CMD_SHORT & " F9 " & My.Resources.STR_PLANE_A, "", 17)
        gCmdLinkTBL(17).Setting(My.Resources.STR_CMD_SHORT & " F9 " & My.Resources.STR_PLANE_B, "", 18)
        ' Because the FN keys sit directly after F9, the A/B pairing and the rule that the third
        ' argument equals index plus one both hold here, giving 19 to 22.
        gCmdLinkTBL(18).Setting(My.Resources.STR_CMD_SHORT & " FN1 " & My.Resources.STR_PLANE_A, "", 19)
        gCmdLinkTBL(19).Setting(My.Resources.STR_CMD_SHORT & " FN1 " & My.Resources.STR_PLANE_B, "", 20)
        gCmdLinkTBL(20).Setting(My.Resources.STR_CMD_SHORT & " FN2 " & My.Resources.STR_PLANE_A, "", 21)
        gCmdLinkTBL(21).Setting(My.Resources.STR_CMD_SHORT & " FN2 " & My.Resources.STR_PLANE_B, "", 22)


        ' The power-on label is two resource strings joined by one space, while standby uses a
        ' single resource string. These take numbers 23 and 24.
        gCmdLinkTBL(22).Setting(My.Resources.STR_POWER & " " & My.Resources.STR_ON, "", 23)
        gCmdLinkTBL(23).Setting(My.Resources.STR_STANDBY, "", 24)

        ' For routing entries, the index is 24 + 16 × (output − 1) + 8 if audio + (input − 1), and
        ' input 8 stands for the off entry. For example, audio on output 2 from input 3 gives 24 +
        ' 16 + 8 + 2 = 50.
        gCmdLinkTBL(24).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "1 ", "", 25)
        gCmdLinkTBL(25).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "2 ", "", 26)
        gCmdLinkTBL(26).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "3 ", "", 27)
        gCmdLinkTBL(27).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "4 ", "", 28)
        gCmdLinkTBL(28).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "5 ", "", 29)
        gCmdLinkTBL(29).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "6 ", "", 30)
        gCmdLinkTBL(30).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "7 ", "", 31)
        ' The off entry closes each block of eight. Its label has no trailing space, while the
        ' seven input labels before it each end with one.
        gCmdLinkTBL(31).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_OFF, "", 32)


        ' The audio block for output 1 has the same layout as the video block above it, eight
        ' entries later, at indices 32 to 39 with numbers 33 to 40.
        gCmdLinkTBL(32).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "1 ", "", 33)
        gCmdLinkTBL(33).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "2 ", "", 34)
        gCmdLinkTBL(34).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "3 ", "", 35)
        gCmdLinkTBL(35).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "4 ", "", 36)
        gCmdLinkTBL(36).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "5 ", "", 37)
        gCmdLinkTBL(37).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "6 ", "", 38)
        gCmdLinkTBL(38).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_IN & "7 ", "", 39)
        gCmdLinkTBL(39).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "1-" & My.Resources.STR_OFF, "", 40)

        ' The output 2 blocks repeat the output 1 pattern with "2-" in place of "1-", sixteen
        ' entries further along.
        gCmdLinkTBL(40).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "1 ", "", 41)
        gCmdLinkTBL(41).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "2 ", "", 42)
        gCmdLinkTBL(42).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "3 ", "", 43)
        gCmdLinkTBL(43).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "4 ", "", 44)
        gCmdLinkTBL(44).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "5 ", "", 45)
        gCmdLinkTBL(45).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "6 ", "", 46)
        gCmdLinkTBL(46).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "7 ", "", 47)
        gCmdLinkTBL(47).Setting(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_OFF, "", 48)


        gCmdLinkTBL(48).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "1 ", "", 49)
        gCmdLinkTBL(49).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "2 ", "", 50)
        gCmdLinkTBL(50).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "3 ", "", 51)
        gCmdLinkTBL(51).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "4 ", "", 52)
        gCmdLinkTBL(52).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "5 ", "", 53)
        gCmdLinkTBL(53).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "6 ", "", 54)
        gCmdLinkTBL(54).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_IN & "7 ", "", 55)
        ' This is the last entry the method writes, index 55 with number 56. Any new entry added
        ' after it would need index 56 and number 57 to keep the index-plus-one rule.
        gCmdLinkTBL(55).Setting(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & "2-" & My.Resources.STR_OFF, "", 56)

    End Sub

End Module
End Namespace
