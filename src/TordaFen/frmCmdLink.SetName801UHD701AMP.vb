' Fills two parallel slot tables on the form for one switcher model: wCmdFlag, where a 1 marks a
' slot, and wName, which holds that slot's label. Each routine first clears every flag from slot
' 18 to the end of the array, then writes a fixed layout of flags and names. Power entries are
' built from resource strings. Every other entry passes two stName entries plus an input pair to
' Join4. In the IXMETOR801UHD layout, stInputMax and stOutputMax decide which slots get filled,
' but slot numbers never shift.
Namespace TordaFen
Partial Public Class frmCmdLink
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Marks and names the command slots for the IXMETOR801UHD. Slots 0 to 17 are never touched here.
    ''' With two outputs the highest slot written is 58, so both arrays need at least 59 elements or
    ''' an IndexOutOfRangeException is thrown.
    ''' </summary>
    Private Sub SetNameIXMETOR801UHD()
        ' Clearing every flag from 18 up matters when the model changes: a later
        ' SetNameIXMETOR701AMP call writes only up to slot 37, so without this loop flags 38 to 58
        ' from an earlier IXMETOR801UHD call would stay 1. wName is not cleared, so names from an
        ' earlier call remain in slots whose flag is now 0.
        For i = 18 To wCmdFlag.Count - 1
            wCmdFlag(i) = 0
        Next
        ' This model gets a switcher power-on slot only. Display 1 therefore starts at slot 19,
        ' one lower than in SetNameIXMETOR701AMP.
        wCmdFlag(18) = 1
        ' Power names are resource strings joined by single spaces, with the display number
        ' inserted as a literal digit.
        wName(18) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        wCmdFlag(19) = 1
        wName(19) = My.Resources.STR_DISPLAY & "1" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        wCmdFlag(20) = 1
        wName(20) = My.Resources.STR_DISPLAY & "1" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        ' Only a value of exactly 2 fills slots 21 and 22. Any other value leaves them at 0, and
        ' slot 23 still starts the next group.
        Select Case stOutputMax
            Case 2
                wCmdFlag(21) = 1
                wName(21) = My.Resources.STR_DISPLAY & "2" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
                wCmdFlag(22) = 1
                wName(22) = My.Resources.STR_DISPLAY & "2" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
            Case Else
        End Select
        wCmdFlag(23) = 1
        ' Each entry in this group pairs stName(237) and stName(238) with one input pair, stepping
        ' through 1/2 to 13/14. Only the input pair changes from slot to slot.
        wName(23) = Join4(stName(237), stName(238), stName(1), stName(2))
        wCmdFlag(24) = 1
        wName(24) = Join4(stName(237), stName(238), stName(3), stName(4))
        wCmdFlag(25) = 1
        wName(25) = Join4(stName(237), stName(238), stName(5), stName(6))
        wCmdFlag(26) = 1
        wName(26) = Join4(stName(237), stName(238), stName(7), stName(8))
        wCmdFlag(27) = 1
        wName(27) = Join4(stName(237), stName(238), stName(9), stName(10))
        wCmdFlag(28) = 1
        wName(28) = Join4(stName(237), stName(238), stName(11), stName(12))
        wCmdFlag(29) = 1
        wName(29) = Join4(stName(237), stName(238), stName(13), stName(14))
        ' When stInputMax is not 8, slot 30 stays 0 as a gap rather than slot 31 moving down.
        Select Case stInputMax
            Case 8
                wCmdFlag(30) = 1
                wName(30) = Join4(stName(237), stName(238), stName(15), stName(16))
            Case Else
        End Select
        wCmdFlag(31) = 1
        ' The last entry of each group uses pair 19/20, so stName(17) and stName(18) are never
        ' read here.
        wName(31) = Join4(stName(237), stName(238), stName(19), stName(20))

        wCmdFlag(32) = 1
        ' This group repeats the same input pairs with stName(245) and stName(246).
        wName(32) = Join4(stName(245), stName(246), stName(1), stName(2))
        wCmdFlag(33) = 1
        wName(33) = Join4(stName(245), stName(246), stName(3), stName(4))
        wCmdFlag(34) = 1
        wName(34) = Join4(stName(245), stName(246), stName(5), stName(6))
        wCmdFlag(35) = 1
        wName(35) = Join4(stName(245), stName(246), stName(7), stName(8))
        wCmdFlag(36) = 1
        wName(36) = Join4(stName(245), stName(246), stName(9), stName(10))
        wCmdFlag(37) = 1
        wName(37) = Join4(stName(245), stName(246), stName(11), stName(12))
        wCmdFlag(38) = 1
        wName(38) = Join4(stName(245), stName(246), stName(13), stName(14))
        Select Case stInputMax
            Case 8
                wCmdFlag(39) = 1
                wName(39) = Join4(stName(245), stName(246), stName(15), stName(16))
            Case Else
        End Select
        wCmdFlag(40) = 1
        wName(40) = Join4(stName(245), stName(246), stName(19), stName(20))
        ' Worked count: with stInputMax 8 and stOutputMax 2, all 41 slots from 18 to 58 are set.
        ' With stInputMax 6 and stOutputMax 1, only 19 are set: 18 to 20, 23 to 29, 31, 32 to 38
        ' and 40.
        Select Case stOutputMax
            Case 2
                wCmdFlag(41) = 1
                ' The two extra groups for a second output use stName(239)/(240) and then
                ' stName(247)/(248), in the same slot pattern as the first two groups.
                wName(41) = Join4(stName(239), stName(240), stName(1), stName(2))
                wCmdFlag(42) = 1
                wName(42) = Join4(stName(239), stName(240), stName(3), stName(4))
                wCmdFlag(43) = 1
                wName(43) = Join4(stName(239), stName(240), stName(5), stName(6))
                wCmdFlag(44) = 1
                wName(44) = Join4(stName(239), stName(240), stName(7), stName(8))
                wCmdFlag(45) = 1
                wName(45) = Join4(stName(239), stName(240), stName(9), stName(10))
                wCmdFlag(46) = 1
                wName(46) = Join4(stName(239), stName(240), stName(11), stName(12))
                wCmdFlag(47) = 1
                wName(47) = Join4(stName(239), stName(240), stName(13), stName(14))
                Select Case stInputMax
                    Case 8
                        ' This nested check follows the same rule as the first two groups, so
                        ' slots 48 and 57 can be 0 even when stOutputMax is 2.
                        wCmdFlag(48) = 1
                        wName(48) = Join4(stName(239), stName(240), stName(15), stName(16))
                    Case Else
                End Select
                wCmdFlag(49) = 1
                wName(49) = Join4(stName(239), stName(240), stName(19), stName(20))

                wCmdFlag(50) = 1
                wName(50) = Join4(stName(247), stName(248), stName(1), stName(2))
                wCmdFlag(51) = 1
                wName(51) = Join4(stName(247), stName(248), stName(3), stName(4))
                wCmdFlag(52) = 1
                wName(52) = Join4(stName(247), stName(248), stName(5), stName(6))
                wCmdFlag(53) = 1
                wName(53) = Join4(stName(247), stName(248), stName(7), stName(8))
                wCmdFlag(54) = 1
                wName(54) = Join4(stName(247), stName(248), stName(9), stName(10))
                wCmdFlag(55) = 1
                wName(55) = Join4(stName(247), stName(248), stName(11), stName(12))
                wCmdFlag(56) = 1
                wName(56) = Join4(stName(247), stName(248), stName(13), stName(14))
                Select Case stInputMax
                    Case 8
                        wCmdFlag(57) = 1
                        wName(57) = Join4(stName(247), stName(248), stName(15), stName(16))
                    Case Else
                End Select
                wCmdFlag(58) = 1
                ' Slot 58 is the highest index written anywhere in this file.
                wName(58) = Join4(stName(247), stName(248), stName(19), stName(20))
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Marks and names the command slots for the IXMETOR701AMP, slots 18 to 37 only. Neither stInputMax
    ''' nor stOutputMax is read, so every group has exactly eight entries.
    ''' </summary>
    Private Sub SetNameIXMETOR701AMP()
        ' This clear also resets slots 38 and above, which this routine never writes again, so
        ' they stay 0 after it runs.
        For i = 18 To wCmdFlag.Count - 1
            wCmdFlag(i) = 0
        Next
        wCmdFlag(18) = 1
        wName(18) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        wCmdFlag(19) = 1
        ' This model has separate switcher on and off slots, which pushes display 1 to slots 20
        ' and 21.
        wName(19) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF

        wCmdFlag(20) = 1
        wName(20) = My.Resources.STR_DISPLAY & "1" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        wCmdFlag(21) = 1
        wName(21) = My.Resources.STR_DISPLAY & "1" & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF

        ' Unlike the IXMETOR801UHD layout, this one has no slot for 15/16. The 19/20 entry follows
        ' 13/14 directly.
        wCmdFlag(22) = 1
        ' The stName(237)/(238) group occupies slots 22 to 29 here, one lower than in the
        ' IXMETOR801UHD layout.
        wName(22) = Join4(stName(237), stName(238), stName(1), stName(2))
        wCmdFlag(23) = 1
        wName(23) = Join4(stName(237), stName(238), stName(3), stName(4))
        wCmdFlag(24) = 1
        wName(24) = Join4(stName(237), stName(238), stName(5), stName(6))
        wCmdFlag(25) = 1
        wName(25) = Join4(stName(237), stName(238), stName(7), stName(8))
        wCmdFlag(26) = 1
        wName(26) = Join4(stName(237), stName(238), stName(9), stName(10))
        wCmdFlag(27) = 1
        wName(27) = Join4(stName(237), stName(238), stName(11), stName(12))
        wCmdFlag(28) = 1
        wName(28) = Join4(stName(237), stName(238), stName(13), stName(14))

        wCmdFlag(29) = 1
        wName(29) = Join4(stName(237), stName(238), stName(19), stName(20))

        wCmdFlag(30) = 1
        ' The stName(245)/(246) group follows directly at slots 30 to 37, with the same pairs as
        ' the group above.
        wName(30) = Join4(stName(245), stName(246), stName(1), stName(2))
        wCmdFlag(31) = 1
        wName(31) = Join4(stName(245), stName(246), stName(3), stName(4))
        wCmdFlag(32) = 1
        wName(32) = Join4(stName(245), stName(246), stName(5), stName(6))
        wCmdFlag(33) = 1
        wName(33) = Join4(stName(245), stName(246), stName(7), stName(8))
        wCmdFlag(34) = 1
        wName(34) = Join4(stName(245), stName(246), stName(9), stName(10))
        wCmdFlag(35) = 1
        wName(35) = Join4(stName(245), stName(246), stName(11), stName(12))
        wCmdFlag(36) = 1
        wName(36) = Join4(stName(245), stName(246), stName(13), stName(14))

        wCmdFlag(37) = 1
        ' Slot 37 is the highest index this routine writes, so any array with at least 38 elements
        ' is long enough for it.
        wName(37) = Join4(stName(245), stName(246), stName(19), stName(20))
    End Sub
End Class
End Namespace
