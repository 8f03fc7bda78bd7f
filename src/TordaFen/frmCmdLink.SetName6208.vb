Namespace TordaFen
Partial Public Class frmCmdLink
    Inherits System.Windows.Forms.Form

#Region "Module Level Type & Method"

    ''' <summary>
    ''' Fills slots 18 and up for the IXMETOR6208 layout. Slots 18-19 are switcher power, 20-35 display
    ''' power and 36-179 routing. Slots below 18 are left as they are. wCmdFlag and wName must
    ''' already hold at least 180 elements and stName at least 554, or an IndexOutOfRangeException
    ''' is raised.
    ''' </summary>
    Private Sub SetNameIXMETOR6208()
        ' i is used only by the clearing loop. Every later write uses a literal slot number, so
        ' moving a slot means editing both the literal and the stOutputMax check that encloses it.
        Dim i As Integer

        ' Every flag from 18 to the end is cleared first, so a slot skipped by the stOutputMax
        ' checks below stays 0 even if an earlier call set it. Only the flags are reset. wName at
        ' such a slot keeps its old text, so a name should be read only where its flag is 1.
        For i = 18 To wCmdFlag.Count - 1
            ' The bound comes from wCmdFlag.Count rather than from 179, so any slots past 179 are
            ' also zeroed here and never set again. If the count is 18 or less, the loop does
            ' nothing and the first write below throws. The loop must stay ahead of the writes,
            ' because moved after them it would zero every flag just set.
            wCmdFlag(i) = 0
        Next
        ' The switcher power pair is set for every model, with no stOutputMax check.
        wCmdFlag(18) = 1 : wName(18) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        ' The off command takes the slot right after its on command. The same on-then-off pairing
        ' holds for every display below, so every even slot from 18 to 34 holds an on name.
        wCmdFlag(19) = 1 : wName(19) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        ' Power on for display n sits at slot 18 + 2n and power off at 19 + 2n, so display 4 uses
        ' 26 and 27 and display 8 uses 34 and 35.
        wCmdFlag(20) = 1 : wName(20) = My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        ' The display number is a literal written straight after STR_DISPLAY with no space before
        ' it, and the space that separates it from STR_POWER comes from the literal "1 " itself.
        wCmdFlag(21) = 1 : wName(21) = My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        wCmdFlag(22) = 1 : wName(22) = My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        wCmdFlag(23) = 1 : wName(23) = My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        wCmdFlag(24) = 1 : wName(24) = My.Resources.STR_DISPLAY & "3 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        wCmdFlag(25) = 1 : wName(25) = My.Resources.STR_DISPLAY & "3 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        ' Displays 1-3 are always listed. Display 4 needs an stOutputMax of at least 4, displays
        ' 5-6 at least 6, and displays 7-8 at least 8. An stOutputMax of 5 therefore enables
        ' displays 1-4 only, and an odd value never enables the display just above the previous
        ' even step.
        If (4 <= stOutputMax) Then
            ' The checks are separate Ifs, not nested, but their thresholds rise 4, 6, 8. A value
            ' that passes a later check therefore always passes the earlier ones, and the enabled
            ' power slots form one run from 18 with no gaps.
            wCmdFlag(26) = 1 : wName(26) = My.Resources.STR_DISPLAY & "4 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
            wCmdFlag(27) = 1 : wName(27) = My.Resources.STR_DISPLAY & "4 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        End If
        ' With stOutputMax = 7, this check passes and slots 28-31 are set. The next check fails,
        ' so slots 32-35 keep the 0 written by the clearing loop.
        If (6 <= stOutputMax) Then
            wCmdFlag(28) = 1 : wName(28) = My.Resources.STR_DISPLAY & "5 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
            wCmdFlag(29) = 1 : wName(29) = My.Resources.STR_DISPLAY & "5 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
            wCmdFlag(30) = 1 : wName(30) = My.Resources.STR_DISPLAY & "6 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
            wCmdFlag(31) = 1 : wName(31) = My.Resources.STR_DISPLAY & "6 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        End If
        ' With stOutputMax at 8 or more, every power slot from 18 to 35 ends with flag 1. A value
        ' above 8 enables nothing further, because no check here goes past 8.
        If (8 <= stOutputMax) Then
            wCmdFlag(32) = 1 : wName(32) = My.Resources.STR_DISPLAY & "7 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
            wCmdFlag(33) = 1 : wName(33) = My.Resources.STR_DISPLAY & "7 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
            wCmdFlag(34) = 1 : wName(34) = My.Resources.STR_DISPLAY & "8 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
            wCmdFlag(35) = 1 : wName(35) = My.Resources.STR_DISPLAY & "8 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        End If

        ' Routing commands come in blocks of 18 slots starting at 36. In each block the first 9
        ' slots use one pair of stName entries and the next 9 use the same pair shifted up by 8,
        ' for example 237/238 becomes 245/246. Each half steps through the pairs 1/2, 3/4 ...
        ' 15/16 and then 19/20; 17/18 is never used. Slot = 36 + 18*block + 9*half + step, so
        ' block 1, half 1, step 2 (pair 5/6) gives 36 + 18 + 9 + 2 = 65.
        wCmdFlag(36) = 1 : wName(36) = Join4(stName(237), stName(238), stName(1), stName(2))
        ' Join4 always gets the block pair first and the step pair last. Swapping them would
        ' change every routing name but not which slots are enabled.
        wCmdFlag(37) = 1 : wName(37) = Join4(stName(237), stName(238), stName(3), stName(4))
        wCmdFlag(38) = 1 : wName(38) = Join4(stName(237), stName(238), stName(5), stName(6))
        wCmdFlag(39) = 1 : wName(39) = Join4(stName(237), stName(238), stName(7), stName(8))
        wCmdFlag(40) = 1 : wName(40) = Join4(stName(237), stName(238), stName(9), stName(10))
        wCmdFlag(41) = 1 : wName(41) = Join4(stName(237), stName(238), stName(11), stName(12))
        wCmdFlag(42) = 1 : wName(42) = Join4(stName(237), stName(238), stName(13), stName(14))
        wCmdFlag(43) = 1 : wName(43) = Join4(stName(237), stName(238), stName(15), stName(16))
        ' This is step 8 of the first half, slot 36 + 0 + 0 + 8 = 44. Here stName 19/20 follow
        ' 15/16 directly, with no slot for 17/18.
        wCmdFlag(44) = 1 : wName(44) = Join4(stName(237), stName(238), stName(19), stName(20))
        ' Slot 45 (36 + 9) opens the second half of block 0. Both indices of the block pair move
        ' up by 8, while the step pairs start again from 1/2.
        wCmdFlag(45) = 1 : wName(45) = Join4(stName(245), stName(246), stName(1), stName(2))
        wCmdFlag(46) = 1 : wName(46) = Join4(stName(245), stName(246), stName(3), stName(4))
        wCmdFlag(47) = 1 : wName(47) = Join4(stName(245), stName(246), stName(5), stName(6))
        wCmdFlag(48) = 1 : wName(48) = Join4(stName(245), stName(246), stName(7), stName(8))
        wCmdFlag(49) = 1 : wName(49) = Join4(stName(245), stName(246), stName(9), stName(10))
        wCmdFlag(50) = 1 : wName(50) = Join4(stName(245), stName(246), stName(11), stName(12))
        wCmdFlag(51) = 1 : wName(51) = Join4(stName(245), stName(246), stName(13), stName(14))
        wCmdFlag(52) = 1 : wName(52) = Join4(stName(245), stName(246), stName(15), stName(16))
        ' Slot 53 = 36 + 0 + 9 + 8 closes block 0, the only block whose first stName index is 237
        ' or 245.
        wCmdFlag(53) = 1 : wName(53) = Join4(stName(245), stName(246), stName(19), stName(20))

        ' Like the power commands for displays 1-3, the blocks at 36, 54 and 72 are set for every
        ' model, whatever stOutputMax holds.
        wCmdFlag(54) = 1 : wName(54) = Join4(stName(239), stName(240), stName(1), stName(2))
        ' Block 1 starts at 36 + 18 = 54. From here on, the first stName index is 239 in every
        ' first half and 247 in every second half, and only the second index changes from block to
        ' block.
        wCmdFlag(55) = 1 : wName(55) = Join4(stName(239), stName(240), stName(3), stName(4))
        wCmdFlag(56) = 1 : wName(56) = Join4(stName(239), stName(240), stName(5), stName(6))
        wCmdFlag(57) = 1 : wName(57) = Join4(stName(239), stName(240), stName(7), stName(8))
        wCmdFlag(58) = 1 : wName(58) = Join4(stName(239), stName(240), stName(9), stName(10))
        wCmdFlag(59) = 1 : wName(59) = Join4(stName(239), stName(240), stName(11), stName(12))
        wCmdFlag(60) = 1 : wName(60) = Join4(stName(239), stName(240), stName(13), stName(14))
        wCmdFlag(61) = 1 : wName(61) = Join4(stName(239), stName(240), stName(15), stName(16))
        wCmdFlag(62) = 1 : wName(62) = Join4(stName(239), stName(240), stName(19), stName(20))
        ' Here 247 = 239 + 8 and 248 = 240 + 8, the same shift of 8 used in block 0.
        wCmdFlag(63) = 1 : wName(63) = Join4(stName(247), stName(248), stName(1), stName(2))
        wCmdFlag(64) = 1 : wName(64) = Join4(stName(247), stName(248), stName(3), stName(4))
        wCmdFlag(65) = 1 : wName(65) = Join4(stName(247), stName(248), stName(5), stName(6))
        wCmdFlag(66) = 1 : wName(66) = Join4(stName(247), stName(248), stName(7), stName(8))
        wCmdFlag(67) = 1 : wName(67) = Join4(stName(247), stName(248), stName(9), stName(10))
        wCmdFlag(68) = 1 : wName(68) = Join4(stName(247), stName(248), stName(11), stName(12))
        wCmdFlag(69) = 1 : wName(69) = Join4(stName(247), stName(248), stName(13), stName(14))
        wCmdFlag(70) = 1 : wName(70) = Join4(stName(247), stName(248), stName(15), stName(16))
        wCmdFlag(71) = 1 : wName(71) = Join4(stName(247), stName(248), stName(19), stName(20))

        ' From this block on, the second stName index of each block steps 240, 242, 244, then 539,
        ' 541, 543, 545, and each second half adds 8 to it (242 becomes 250, 539 becomes 547).
        wCmdFlag(72) = 1 : wName(72) = Join4(stName(239), stName(242), stName(1), stName(2))
        ' Block 2 starts at 36 + 36 = 72. Its pair 239/242 is no longer two consecutive entries,
        ' because the first index stays at 239.
        wCmdFlag(73) = 1 : wName(73) = Join4(stName(239), stName(242), stName(3), stName(4))
        wCmdFlag(74) = 1 : wName(74) = Join4(stName(239), stName(242), stName(5), stName(6))
        wCmdFlag(75) = 1 : wName(75) = Join4(stName(239), stName(242), stName(7), stName(8))
        wCmdFlag(76) = 1 : wName(76) = Join4(stName(239), stName(242), stName(9), stName(10))
        wCmdFlag(77) = 1 : wName(77) = Join4(stName(239), stName(242), stName(11), stName(12))
        wCmdFlag(78) = 1 : wName(78) = Join4(stName(239), stName(242), stName(13), stName(14))
        wCmdFlag(79) = 1 : wName(79) = Join4(stName(239), stName(242), stName(15), stName(16))
        wCmdFlag(80) = 1 : wName(80) = Join4(stName(239), stName(242), stName(19), stName(20))
        ' The second half of block 2, slots 81-89, reads 247 and 250, where 250 = 242 + 8.
        wCmdFlag(81) = 1 : wName(81) = Join4(stName(247), stName(250), stName(1), stName(2))
        wCmdFlag(82) = 1 : wName(82) = Join4(stName(247), stName(250), stName(3), stName(4))
        wCmdFlag(83) = 1 : wName(83) = Join4(stName(247), stName(250), stName(5), stName(6))
        wCmdFlag(84) = 1 : wName(84) = Join4(stName(247), stName(250), stName(7), stName(8))
        wCmdFlag(85) = 1 : wName(85) = Join4(stName(247), stName(250), stName(9), stName(10))
        wCmdFlag(86) = 1 : wName(86) = Join4(stName(247), stName(250), stName(11), stName(12))
        wCmdFlag(87) = 1 : wName(87) = Join4(stName(247), stName(250), stName(13), stName(14))
        wCmdFlag(88) = 1 : wName(88) = Join4(stName(247), stName(250), stName(15), stName(16))
        ' Slot 89 = 36 + 36 + 9 + 8 ends the routing set for every model, so slots 36-89 have flag
        ' 1 even when stOutputMax is 0 or negative. In that case 250 is the highest stName index
        ' read.
        wCmdFlag(89) = 1 : wName(89) = Join4(stName(247), stName(250), stName(19), stName(20))
        ' Slots 90-107 use the same stOutputMax >= 4 threshold as display 4 power (slots 26-27).
        ' Changing one threshold without the other would list routing for a display whose power
        ' commands are missing, or the reverse.
        If (4 <= stOutputMax) Then
            ' Block 3 starts at 36 + 54 = 90. With stOutputMax of 3 or less, slots 90-179 keep
            ' flag 0 from the clearing loop and none of the stName reads below run.
            wCmdFlag(90) = 1 : wName(90) = Join4(stName(239), stName(244), stName(1), stName(2))
            wCmdFlag(91) = 1 : wName(91) = Join4(stName(239), stName(244), stName(3), stName(4))
            wCmdFlag(92) = 1 : wName(92) = Join4(stName(239), stName(244), stName(5), stName(6))
            wCmdFlag(93) = 1 : wName(93) = Join4(stName(239), stName(244), stName(7), stName(8))
            wCmdFlag(94) = 1 : wName(94) = Join4(stName(239), stName(244), stName(9), stName(10))
            wCmdFlag(95) = 1 : wName(95) = Join4(stName(239), stName(244), stName(11), stName(12))
            wCmdFlag(96) = 1 : wName(96) = Join4(stName(239), stName(244), stName(13), stName(14))
            wCmdFlag(97) = 1 : wName(97) = Join4(stName(239), stName(244), stName(15), stName(16))
            wCmdFlag(98) = 1 : wName(98) = Join4(stName(239), stName(244), stName(19), stName(20))
            ' Here 252 = 244 + 8. With stOutputMax at 4 or 5, this is the highest stName index
            ' read, so in that case stName needs only 253 entries.
            wCmdFlag(99) = 1 : wName(99) = Join4(stName(247), stName(252), stName(1), stName(2))
            wCmdFlag(100) = 1 : wName(100) = Join4(stName(247), stName(252), stName(3), stName(4))
            wCmdFlag(101) = 1 : wName(101) = Join4(stName(247), stName(252), stName(5), stName(6))
            wCmdFlag(102) = 1 : wName(102) = Join4(stName(247), stName(252), stName(7), stName(8))
            wCmdFlag(103) = 1 : wName(103) = Join4(stName(247), stName(252), stName(9), stName(10))
            wCmdFlag(104) = 1 : wName(104) = Join4(stName(247), stName(252), stName(11), stName(12))
            wCmdFlag(105) = 1 : wName(105) = Join4(stName(247), stName(252), stName(13), stName(14))
            wCmdFlag(106) = 1 : wName(106) = Join4(stName(247), stName(252), stName(15), stName(16))
            wCmdFlag(107) = 1 : wName(107) = Join4(stName(247), stName(252), stName(19), stName(20))
        End If

        ' Slots 108-143, two blocks of 18, use the same stOutputMax >= 6 threshold as display 5
        ' and 6 power (slots 28-31).
        If (6 <= stOutputMax) Then
            ' Block 4 starts at 36 + 72 = 108. Its second index jumps from 244 to 539, and between
            ' those two only 245-252 are read, by the second halves of blocks 0-3.
            wCmdFlag(108) = 1 : wName(108) = Join4(stName(239), stName(539), stName(1), stName(2))
            wCmdFlag(109) = 1 : wName(109) = Join4(stName(239), stName(539), stName(3), stName(4))
            wCmdFlag(110) = 1 : wName(110) = Join4(stName(239), stName(539), stName(5), stName(6))
            wCmdFlag(111) = 1 : wName(111) = Join4(stName(239), stName(539), stName(7), stName(8))
            wCmdFlag(112) = 1 : wName(112) = Join4(stName(239), stName(539), stName(9), stName(10))
            wCmdFlag(113) = 1 : wName(113) = Join4(stName(239), stName(539), stName(11), stName(12))
            wCmdFlag(114) = 1 : wName(114) = Join4(stName(239), stName(539), stName(13), stName(14))
            wCmdFlag(115) = 1 : wName(115) = Join4(stName(239), stName(539), stName(15), stName(16))
            wCmdFlag(116) = 1 : wName(116) = Join4(stName(239), stName(539), stName(19), stName(20))
            ' Here 547 = 539 + 8, so slot 117 (36 + 72 + 9 + 0) pairs 247/547 with step pair 1/2.
            wCmdFlag(117) = 1 : wName(117) = Join4(stName(247), stName(547), stName(1), stName(2))
            wCmdFlag(118) = 1 : wName(118) = Join4(stName(247), stName(547), stName(3), stName(4))
            wCmdFlag(119) = 1 : wName(119) = Join4(stName(247), stName(547), stName(5), stName(6))
            wCmdFlag(120) = 1 : wName(120) = Join4(stName(247), stName(547), stName(7), stName(8))
            wCmdFlag(121) = 1 : wName(121) = Join4(stName(247), stName(547), stName(9), stName(10))
            wCmdFlag(122) = 1 : wName(122) = Join4(stName(247), stName(547), stName(11), stName(12))
            wCmdFlag(123) = 1 : wName(123) = Join4(stName(247), stName(547), stName(13), stName(14))
            wCmdFlag(124) = 1 : wName(124) = Join4(stName(247), stName(547), stName(15), stName(16))
            wCmdFlag(125) = 1 : wName(125) = Join4(stName(247), stName(547), stName(19), stName(20))

            ' Block 5 starts at 36 + 90 = 126. It sits inside the same stOutputMax >= 6 check as
            ' block 4, so the two blocks are always enabled or cleared together.
            wCmdFlag(126) = 1 : wName(126) = Join4(stName(239), stName(541), stName(1), stName(2))
            wCmdFlag(127) = 1 : wName(127) = Join4(stName(239), stName(541), stName(3), stName(4))
            wCmdFlag(128) = 1 : wName(128) = Join4(stName(239), stName(541), stName(5), stName(6))
            wCmdFlag(129) = 1 : wName(129) = Join4(stName(239), stName(541), stName(7), stName(8))
            wCmdFlag(130) = 1 : wName(130) = Join4(stName(239), stName(541), stName(9), stName(10))
            wCmdFlag(131) = 1 : wName(131) = Join4(stName(239), stName(541), stName(11), stName(12))
            wCmdFlag(132) = 1 : wName(132) = Join4(stName(239), stName(541), stName(13), stName(14))
            wCmdFlag(133) = 1 : wName(133) = Join4(stName(239), stName(541), stName(15), stName(16))
            wCmdFlag(134) = 1 : wName(134) = Join4(stName(239), stName(541), stName(19), stName(20))
            ' Here 549 = 541 + 8. With stOutputMax at 6 or 7, this is the highest stName index
            ' read, and slots 144-179 stay 0.
            wCmdFlag(135) = 1 : wName(135) = Join4(stName(247), stName(549), stName(1), stName(2))
            wCmdFlag(136) = 1 : wName(136) = Join4(stName(247), stName(549), stName(3), stName(4))
            wCmdFlag(137) = 1 : wName(137) = Join4(stName(247), stName(549), stName(5), stName(6))
            wCmdFlag(138) = 1 : wName(138) = Join4(stName(247), stName(549), stName(7), stName(8))
            wCmdFlag(139) = 1 : wName(139) = Join4(stName(247), stName(549), stName(9), stName(10))
            wCmdFlag(140) = 1 : wName(140) = Join4(stName(247), stName(549), stName(11), stName(12))
            wCmdFlag(141) = 1 : wName(141) = Join4(stName(247), stName(549), stName(13), stName(14))
            wCmdFlag(142) = 1 : wName(142) = Join4(stName(247), stName(549), stName(15), stName(16))
            wCmdFlag(143) = 1 : wName(143) = Join4(stName(247), stName(549), stName(19), stName(20))
        End If

        ' Slots 144-179 use the same stOutputMax >= 8 threshold as display 7 and 8 power (slots
        ' 32-35). Slot 179 is the highest one written, which sets the 180-element minimum for
        ' wCmdFlag and wName.
        If (8 <= stOutputMax) Then
            ' Block 6 starts at 36 + 108 = 144. Only this check reads stName 543 and above, so the
            ' 554-entry minimum for stName applies only when stOutputMax is at least 8.
            wCmdFlag(144) = 1 : wName(144) = Join4(stName(239), stName(543), stName(1), stName(2))
            wCmdFlag(145) = 1 : wName(145) = Join4(stName(239), stName(543), stName(3), stName(4))
            wCmdFlag(146) = 1 : wName(146) = Join4(stName(239), stName(543), stName(5), stName(6))
            wCmdFlag(147) = 1 : wName(147) = Join4(stName(239), stName(543), stName(7), stName(8))
            wCmdFlag(148) = 1 : wName(148) = Join4(stName(239), stName(543), stName(9), stName(10))
            wCmdFlag(149) = 1 : wName(149) = Join4(stName(239), stName(543), stName(11), stName(12))
            wCmdFlag(150) = 1 : wName(150) = Join4(stName(239), stName(543), stName(13), stName(14))
            wCmdFlag(151) = 1 : wName(151) = Join4(stName(239), stName(543), stName(15), stName(16))
            wCmdFlag(152) = 1 : wName(152) = Join4(stName(239), stName(543), stName(19), stName(20))
            ' Here 551 = 543 + 8, and slot 153 = 36 + 108 + 9 + 0.
            wCmdFlag(153) = 1 : wName(153) = Join4(stName(247), stName(551), stName(1), stName(2))
            wCmdFlag(154) = 1 : wName(154) = Join4(stName(247), stName(551), stName(3), stName(4))
            wCmdFlag(155) = 1 : wName(155) = Join4(stName(247), stName(551), stName(5), stName(6))
            wCmdFlag(156) = 1 : wName(156) = Join4(stName(247), stName(551), stName(7), stName(8))
            wCmdFlag(157) = 1 : wName(157) = Join4(stName(247), stName(551), stName(9), stName(10))
            wCmdFlag(158) = 1 : wName(158) = Join4(stName(247), stName(551), stName(11), stName(12))
            wCmdFlag(159) = 1 : wName(159) = Join4(stName(247), stName(551), stName(13), stName(14))
            wCmdFlag(160) = 1 : wName(160) = Join4(stName(247), stName(551), stName(15), stName(16))
            wCmdFlag(161) = 1 : wName(161) = Join4(stName(247), stName(551), stName(19), stName(20))

            ' Block 7 starts at 36 + 126 = 162 and shares the stOutputMax >= 8 check with block 6,
            ' mirroring displays 7 and 8 sharing one power check.
            wCmdFlag(162) = 1 : wName(162) = Join4(stName(239), stName(545), stName(1), stName(2))
            wCmdFlag(163) = 1 : wName(163) = Join4(stName(239), stName(545), stName(3), stName(4))
            wCmdFlag(164) = 1 : wName(164) = Join4(stName(239), stName(545), stName(5), stName(6))
            wCmdFlag(165) = 1 : wName(165) = Join4(stName(239), stName(545), stName(7), stName(8))
            wCmdFlag(166) = 1 : wName(166) = Join4(stName(239), stName(545), stName(9), stName(10))
            wCmdFlag(167) = 1 : wName(167) = Join4(stName(239), stName(545), stName(11), stName(12))
            wCmdFlag(168) = 1 : wName(168) = Join4(stName(239), stName(545), stName(13), stName(14))
            wCmdFlag(169) = 1 : wName(169) = Join4(stName(239), stName(545), stName(15), stName(16))
            wCmdFlag(170) = 1 : wName(170) = Join4(stName(239), stName(545), stName(19), stName(20))
            ' Here 553 = 545 + 8 is the highest stName index read anywhere in this method.
            wCmdFlag(171) = 1 : wName(171) = Join4(stName(247), stName(553), stName(1), stName(2))
            wCmdFlag(172) = 1 : wName(172) = Join4(stName(247), stName(553), stName(3), stName(4))
            wCmdFlag(173) = 1 : wName(173) = Join4(stName(247), stName(553), stName(5), stName(6))
            wCmdFlag(174) = 1 : wName(174) = Join4(stName(247), stName(553), stName(7), stName(8))
            wCmdFlag(175) = 1 : wName(175) = Join4(stName(247), stName(553), stName(9), stName(10))
            wCmdFlag(176) = 1 : wName(176) = Join4(stName(247), stName(553), stName(11), stName(12))
            wCmdFlag(177) = 1 : wName(177) = Join4(stName(247), stName(553), stName(13), stName(14))
            wCmdFlag(178) = 1 : wName(178) = Join4(stName(247), stName(553), stName(15), stName(16))
            ' The final slot is 36 + 18*7 + 9*1 + 8 = 179, pairing 247/553 with step pair 19/20.
            wCmdFlag(179) = 1 : wName(179) = Join4(stName(247), stName(553), stName(19), stName(20))
        End If
    End Sub

#End Region

End Class
End Namespace
