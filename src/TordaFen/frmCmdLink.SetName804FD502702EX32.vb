' Fills the form's shared command tables, wCmdFlag and wName, with one method for each layout. A 1
' in wCmdFlag turns an entry on and 0 leaves it off, while wName holds the entry's caption. Power
' captions are built from resource strings for a switcher and numbered displays. Monitor-switch
' captions come from Join4, which is given a header pair and an item pair from stName. SetName502
' and SetName702 clear every flag first, and parts of their layouts depend on stMachineType.
' SetName804FD and SetNameEX32 clear only from a fixed index upward, so lower entries keep
' whatever an earlier call stored.
Namespace TordaFen
Partial Public Class frmCmdLink
    Inherits System.Windows.Forms.Form
    '==============================================================================
    '　　▲▲▲　外部表示機器等連携設定　▲▲▲　　　
    '==============================================================================

#Region "定義"
#End Region

#Region "メソッド"

    ''' <summary>
    ''' Lays out entries 18 to 98. The switcher power-on entry is at 18, and display 1 to 4 power
    ''' on/off pairs are at 19-26. Eight blocks of nine monitor-switch entries follow from 27.
    ''' Entries 0 to 17 are neither cleared nor renamed, so they keep their earlier values. wCmdFlag
    ''' and wName must reach index 98, or an assignment throws for an out-of-range index.
    ''' </summary>
    Private Sub SetName804FD()
        Dim i As Integer
        ' wIn(31) declares 32 elements, indices 0 to 31. Only 1 to 3 are read below, as gates for
        ' displays 2, 3 and 4.
        Dim wIn(31) As Boolean

        '有効/無効設定
        For i = 0 To wIn.Count - 1
            ' Every gate is reset first so that only the ones switched on next take effect.
            wIn(i) = False
        Next

        ' Gates 1, 2 and 3 are set here, so the conditional power flags for displays 2, 3 and 4
        ' below all end up 1.
        wIn(0) = True
        wIn(1) = True
        wIn(2) = True
        wIn(3) = True

        ' Only flags from 18 upward are cleared, which is the range this method fills. Any entry
        ' past 98 stays 0. For example, with 120 entries, 99 to 119 end at 0.
        For i = 18 To wCmdFlag.Count - 1
            wCmdFlag(i) = 0
        Next

        '電源制御
        wCmdFlag(18) = 1
        ' Caption parts are joined with single spaces: switcher text, power text, then on text.
        wName(18) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

        wCmdFlag(19) = 1
        ' The display number is written as "1 " right after the display text, giving display,
        ' number, power, on.
        wName(19) = My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

        wCmdFlag(20) = 1
        wName(20) = My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF

        ' wIn(1) gates display 2's pair. The caption is assigned either way, so wName(21) holds
        ' text even when its flag is 0.
        If wIn(1) Then
            wCmdFlag(21) = 1
        End If
        wName(21) = My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

        If wIn(1) Then
            wCmdFlag(22) = 1
        End If
        wName(22) = My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF


        ' Display 3's on/off pair, at 23 and 24, is gated by wIn(2).
        If wIn(2) Then
            wCmdFlag(23) = 1
        End If
        wName(23) = My.Resources.STR_DISPLAY & "3 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

        If wIn(2) Then
            wCmdFlag(24) = 1
        End If
        wName(24) = My.Resources.STR_DISPLAY & "3 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF

        ' Display 4's on/off pair, at 25 and 26, is gated by wIn(3).
        If wIn(3) Then
            wCmdFlag(25) = 1
        End If
        wName(25) = My.Resources.STR_DISPLAY & "4 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

        If wIn(3) Then
            wCmdFlag(26) = 1
        End If
        wName(26) = My.Resources.STR_DISPLAY & "4 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF

        '個別モニター切り替え１
        wCmdFlag(27) = 1
        ' Block 1 uses header pair 237/238 and covers 27-35. Item pairs run (1,2), (3,4) up to
        ' (15,16), then jump to (19,20), so stName 17 and 18 are never used. Block n starts at 27
        ' + 9 × (n − 1).
        wName(27) = Join4(stName(237), stName(238), stName(1), stName(2))
        wCmdFlag(28) = 1
        wName(28) = Join4(stName(237), stName(238), stName(3), stName(4))
        wCmdFlag(29) = 1
        wName(29) = Join4(stName(237), stName(238), stName(5), stName(6))
        wCmdFlag(30) = 1
        wName(30) = Join4(stName(237), stName(238), stName(7), stName(8))

        wCmdFlag(31) = 1
        wName(31) = Join4(stName(237), stName(238), stName(9), stName(10))
        wCmdFlag(32) = 1
        wName(32) = Join4(stName(237), stName(238), stName(11), stName(12))
        wCmdFlag(33) = 1
        wName(33) = Join4(stName(237), stName(238), stName(13), stName(14))
        wCmdFlag(34) = 1
        wName(34) = Join4(stName(237), stName(238), stName(15), stName(16))

        wCmdFlag(35) = 1
        ' The last entry of every block takes item pair (19,20).
        wName(35) = Join4(stName(237), stName(238), stName(19), stName(20))

        '個別モニター切り替え２
        wCmdFlag(36) = 1
        ' Block 2 uses header pair 245/246 and starts at 27 + 9 = 36, ending at 44.
        wName(36) = Join4(stName(245), stName(246), stName(1), stName(2))
        wCmdFlag(37) = 1
        wName(37) = Join4(stName(245), stName(246), stName(3), stName(4))
        wCmdFlag(38) = 1
        wName(38) = Join4(stName(245), stName(246), stName(5), stName(6))
        wCmdFlag(39) = 1
        wName(39) = Join4(stName(245), stName(246), stName(7), stName(8))

        wCmdFlag(40) = 1
        wName(40) = Join4(stName(245), stName(246), stName(9), stName(10))
        wCmdFlag(41) = 1
        wName(41) = Join4(stName(245), stName(246), stName(11), stName(12))
        wCmdFlag(42) = 1
        wName(42) = Join4(stName(245), stName(246), stName(13), stName(14))
        wCmdFlag(43) = 1
        wName(43) = Join4(stName(245), stName(246), stName(15), stName(16))

        wCmdFlag(44) = 1
        wName(44) = Join4(stName(245), stName(246), stName(19), stName(20))

        '個別モニター切り替え３
        wCmdFlag(45) = 1
        ' Block 3 uses header pair 239/240, at 45-53.
        wName(45) = Join4(stName(239), stName(240), stName(1), stName(2))
        wCmdFlag(46) = 1
        wName(46) = Join4(stName(239), stName(240), stName(3), stName(4))
        wCmdFlag(47) = 1
        wName(47) = Join4(stName(239), stName(240), stName(5), stName(6))
        wCmdFlag(48) = 1
        wName(48) = Join4(stName(239), stName(240), stName(7), stName(8))

        wCmdFlag(49) = 1
        wName(49) = Join4(stName(239), stName(240), stName(9), stName(10))
        wCmdFlag(50) = 1
        wName(50) = Join4(stName(239), stName(240), stName(11), stName(12))
        wCmdFlag(51) = 1
        wName(51) = Join4(stName(239), stName(240), stName(13), stName(14))
        wCmdFlag(52) = 1
        wName(52) = Join4(stName(239), stName(240), stName(15), stName(16))

        wCmdFlag(53) = 1
        wName(53) = Join4(stName(239), stName(240), stName(19), stName(20))

        '個別モニター切り替え４
        wCmdFlag(54) = 1
        ' Block 4 uses header pair 247/248, at 54-62.
        wName(54) = Join4(stName(247), stName(248), stName(1), stName(2))
        wCmdFlag(55) = 1
        wName(55) = Join4(stName(247), stName(248), stName(3), stName(4))
        wCmdFlag(56) = 1
        wName(56) = Join4(stName(247), stName(248), stName(5), stName(6))
        wCmdFlag(57) = 1
        wName(57) = Join4(stName(247), stName(248), stName(7), stName(8))

        wCmdFlag(58) = 1
        wName(58) = Join4(stName(247), stName(248), stName(9), stName(10))
        wCmdFlag(59) = 1
        wName(59) = Join4(stName(247), stName(248), stName(11), stName(12))
        wCmdFlag(60) = 1
        wName(60) = Join4(stName(247), stName(248), stName(13), stName(14))
        wCmdFlag(61) = 1
        wName(61) = Join4(stName(247), stName(248), stName(15), stName(16))

        wCmdFlag(62) = 1
        wName(62) = Join4(stName(247), stName(248), stName(19), stName(20))

        '個別モニター切り替え５
        wCmdFlag(63) = 1
        ' Block 5 uses header pair 241/242, at 63-71. Odd blocks take 237, 239, 241, 243 and even
        ' blocks take 245, 247, 249, 251.
        wName(63) = Join4(stName(241), stName(242), stName(1), stName(2))
        wCmdFlag(64) = 1
        wName(64) = Join4(stName(241), stName(242), stName(3), stName(4))
        wCmdFlag(65) = 1
        wName(65) = Join4(stName(241), stName(242), stName(5), stName(6))
        wCmdFlag(66) = 1
        wName(66) = Join4(stName(241), stName(242), stName(7), stName(8))

        wCmdFlag(67) = 1
        wName(67) = Join4(stName(241), stName(242), stName(9), stName(10))
        wCmdFlag(68) = 1
        wName(68) = Join4(stName(241), stName(242), stName(11), stName(12))
        wCmdFlag(69) = 1
        wName(69) = Join4(stName(241), stName(242), stName(13), stName(14))
        wCmdFlag(70) = 1
        wName(70) = Join4(stName(241), stName(242), stName(15), stName(16))

        wCmdFlag(71) = 1
        wName(71) = Join4(stName(241), stName(242), stName(19), stName(20))

        '個別モニター切り替え６
        wCmdFlag(72) = 1
        ' Block 6 uses header pair 249/250, at 72-80.
        wName(72) = Join4(stName(249), stName(250), stName(1), stName(2))
        wCmdFlag(73) = 1
        wName(73) = Join4(stName(249), stName(250), stName(3), stName(4))
        wCmdFlag(74) = 1
        wName(74) = Join4(stName(249), stName(250), stName(5), stName(6))
        wCmdFlag(75) = 1
        wName(75) = Join4(stName(249), stName(250), stName(7), stName(8))

        wCmdFlag(76) = 1
        wName(76) = Join4(stName(249), stName(250), stName(9), stName(10))
        wCmdFlag(77) = 1
        wName(77) = Join4(stName(249), stName(250), stName(11), stName(12))
        wCmdFlag(78) = 1
        wName(78) = Join4(stName(249), stName(250), stName(13), stName(14))
        wCmdFlag(79) = 1
        wName(79) = Join4(stName(249), stName(250), stName(15), stName(16))

        wCmdFlag(80) = 1
        wName(80) = Join4(stName(249), stName(250), stName(19), stName(20))

        '個別モニター切り替え７
        wCmdFlag(81) = 1
        ' Block 7 uses header pair 243/244, at 81-89.
        wName(81) = Join4(stName(243), stName(244), stName(1), stName(2))
        wCmdFlag(82) = 1
        wName(82) = Join4(stName(243), stName(244), stName(3), stName(4))
        wCmdFlag(83) = 1
        wName(83) = Join4(stName(243), stName(244), stName(5), stName(6))
        wCmdFlag(84) = 1
        wName(84) = Join4(stName(243), stName(244), stName(7), stName(8))

        wCmdFlag(85) = 1
        wName(85) = Join4(stName(243), stName(244), stName(9), stName(10))
        wCmdFlag(86) = 1
        wName(86) = Join4(stName(243), stName(244), stName(11), stName(12))
        wCmdFlag(87) = 1
        wName(87) = Join4(stName(243), stName(244), stName(13), stName(14))
        wCmdFlag(88) = 1
        wName(88) = Join4(stName(243), stName(244), stName(15), stName(16))

        wCmdFlag(89) = 1
        wName(89) = Join4(stName(243), stName(244), stName(19), stName(20))

        '個別モニター切り替え８
        wCmdFlag(90) = 1
        ' Block 8 uses header pair 251/252, at 90-98. It ends at 27 + 9 × 8 − 1 = 98, the highest
        ' index this method writes.
        wName(90) = Join4(stName(251), stName(252), stName(1), stName(2))
        wCmdFlag(91) = 1
        wName(91) = Join4(stName(251), stName(252), stName(3), stName(4))
        wCmdFlag(92) = 1
        wName(92) = Join4(stName(251), stName(252), stName(5), stName(6))
        wCmdFlag(93) = 1
        wName(93) = Join4(stName(251), stName(252), stName(7), stName(8))

        wCmdFlag(94) = 1
        wName(94) = Join4(stName(251), stName(252), stName(9), stName(10))
        wCmdFlag(95) = 1
        wName(95) = Join4(stName(251), stName(252), stName(11), stName(12))
        wCmdFlag(96) = 1
        wName(96) = Join4(stName(251), stName(252), stName(13), stName(14))
        wCmdFlag(97) = 1
        wName(97) = Join4(stName(251), stName(252), stName(15), stName(16))

        wCmdFlag(98) = 1
        wName(98) = Join4(stName(251), stName(252), stName(19), stName(20))

    End Sub

    ''' <summary>
    ''' Uses a compact layout. The switcher is at 0, display 1's pair at 1-2 and display 2's pair at
    ''' 3-4. Monitor-switch blocks of six follow from 5, using items (1,2) to (9,10) plus (19,20).
    ''' Display 2 and blocks 3 and 4 are filled only when stMachineType equals IXMETOR_502. The
    ''' highest index written is 28.
    ''' </summary>
    Private Sub SetName502()
        Dim i As Integer

        '外部表示機器等連携　有効/無効設定
        For i = 0 To wCmdFlag.Count - 1
            ' Clearing every flag means no flag left by an earlier call survives. wName is not
            ' cleared, so entries left off keep their old captions.
            wCmdFlag(i) = 0
        Next

        '電源制御
        wCmdFlag(0) = 1
        wName(0) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

        wCmdFlag(1) = 1
        wName(1) = My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

        wCmdFlag(2) = 1
        wName(2) = My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        ' For any other machine type, flags 3 and 4 stay 0 and wName(3) and wName(4) keep their
        ' previous text.
        If stMachineType = IXMETOR_502 Then
            wCmdFlag(3) = 1
            wName(3) = My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

            wCmdFlag(4) = 1
            wName(4) = My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        End If
        wCmdFlag(5) = 1
        ' Block 1 uses header pair 237/238 and covers 5-10. Its sixth entry jumps to item pair
        ' (19,20).
        wName(5) = Join4(stName(237), stName(238), stName(1), stName(2))
        wCmdFlag(6) = 1
        wName(6) = Join4(stName(237), stName(238), stName(3), stName(4))
        wCmdFlag(7) = 1
        wName(7) = Join4(stName(237), stName(238), stName(5), stName(6))

        wCmdFlag(8) = 1
        wName(8) = Join4(stName(237), stName(238), stName(7), stName(8))
        wCmdFlag(9) = 1
        wName(9) = Join4(stName(237), stName(238), stName(9), stName(10))

        wCmdFlag(10) = 1
        wName(10) = Join4(stName(237), stName(238), stName(19), stName(20))

        wCmdFlag(11) = 1
        ' Block 2 uses header pair 245/246 and covers 11-16.
        wName(11) = Join4(stName(245), stName(246), stName(1), stName(2))
        wCmdFlag(12) = 1
        wName(12) = Join4(stName(245), stName(246), stName(3), stName(4))
        wCmdFlag(13) = 1
        wName(13) = Join4(stName(245), stName(246), stName(5), stName(6))

        wCmdFlag(14) = 1
        wName(14) = Join4(stName(245), stName(246), stName(7), stName(8))
        wCmdFlag(15) = 1
        wName(15) = Join4(stName(245), stName(246), stName(9), stName(10))

        wCmdFlag(16) = 1
        wName(16) = Join4(stName(245), stName(246), stName(19), stName(20))
        ' Blocks 3 (239/240 at 17-22) and 4 (247/248 at 23-28) apply only to IXMETOR_502. Another
        ' type ends with 15 entries on: 0-2 and 5-16. IXMETOR_502 turns on all 29 entries from 0
        ' to 28.
        If stMachineType = IXMETOR_502 Then
            wCmdFlag(17) = 1
            wName(17) = Join4(stName(239), stName(240), stName(1), stName(2))
            wCmdFlag(18) = 1
            wName(18) = Join4(stName(239), stName(240), stName(3), stName(4))
            wCmdFlag(19) = 1
            wName(19) = Join4(stName(239), stName(240), stName(5), stName(6))

            wCmdFlag(20) = 1
            wName(20) = Join4(stName(239), stName(240), stName(7), stName(8))
            wCmdFlag(21) = 1
            wName(21) = Join4(stName(239), stName(240), stName(9), stName(10))

            wCmdFlag(22) = 1
            wName(22) = Join4(stName(239), stName(240), stName(19), stName(20))

            wCmdFlag(23) = 1
            wName(23) = Join4(stName(247), stName(248), stName(1), stName(2))
            wCmdFlag(24) = 1
            wName(24) = Join4(stName(247), stName(248), stName(3), stName(4))
            wCmdFlag(25) = 1
            wName(25) = Join4(stName(247), stName(248), stName(5), stName(6))

            wCmdFlag(26) = 1
            wName(26) = Join4(stName(247), stName(248), stName(7), stName(8))
            wCmdFlag(27) = 1
            wName(27) = Join4(stName(247), stName(248), stName(9), stName(10))

            wCmdFlag(28) = 1
            wName(28) = Join4(stName(247), stName(248), stName(19), stName(20))
        End If
    End Sub

    ''' <summary>
    ''' Uses the same layout as SetName502, but with blocks of eight, because item pairs run to
    ''' (13,14) before (19,20). Display 2 and blocks 3 and 4 depend on IXMETOR_702 instead. The
    ''' highest index written is 36.
    ''' </summary>
    Private Sub SetName702()
        Dim i As Integer

        '外部表示機器等連携　有効/無効設定
        For i = 0 To wCmdFlag.Count - 1
            ' Every flag is cleared, so only entries set below end at 1. Captions for entries left
            ' off are not touched.
            wCmdFlag(i) = 0
        Next

        '電源制御
        wCmdFlag(0) = 1
        wName(0) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

        wCmdFlag(1) = 1
        wName(1) = My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

        wCmdFlag(2) = 1
        wName(2) = My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        ' The display 2 on/off pair at 3 and 4 is filled only for IXMETOR_702. Otherwise both
        ' flags stay 0.
        If stMachineType = IXMETOR_702 Then
            wCmdFlag(3) = 1
            wName(3) = My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON

            wCmdFlag(4) = 1
            wName(4) = My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        End If

        wCmdFlag(5) = 1
        ' Block 1 uses header pair 237/238 and covers 5-12. Block n starts at 5 + 8 × (n − 1), so
        ' block 2 starts at 13.
        wName(5) = Join4(stName(237), stName(238), stName(1), stName(2))
        wCmdFlag(6) = 1
        wName(6) = Join4(stName(237), stName(238), stName(3), stName(4))
        wCmdFlag(7) = 1
        wName(7) = Join4(stName(237), stName(238), stName(5), stName(6))
        wCmdFlag(8) = 1
        wName(8) = Join4(stName(237), stName(238), stName(7), stName(8))
        wCmdFlag(9) = 1
        wName(9) = Join4(stName(237), stName(238), stName(9), stName(10))
        wCmdFlag(10) = 1
        wName(10) = Join4(stName(237), stName(238), stName(11), stName(12))
        wCmdFlag(11) = 1
        wName(11) = Join4(stName(237), stName(238), stName(13), stName(14))

        wCmdFlag(12) = 1
        wName(12) = Join4(stName(237), stName(238), stName(19), stName(20))

        wCmdFlag(13) = 1
        ' Block 2 uses header pair 245/246 and covers 13-20, ending with item pair (19,20).
        wName(13) = Join4(stName(245), stName(246), stName(1), stName(2))
        wCmdFlag(14) = 1
        wName(14) = Join4(stName(245), stName(246), stName(3), stName(4))
        wCmdFlag(15) = 1
        wName(15) = Join4(stName(245), stName(246), stName(5), stName(6))
        wCmdFlag(16) = 1
        wName(16) = Join4(stName(245), stName(246), stName(7), stName(8))
        wCmdFlag(17) = 1
        wName(17) = Join4(stName(245), stName(246), stName(9), stName(10))
        wCmdFlag(18) = 1
        wName(18) = Join4(stName(245), stName(246), stName(11), stName(12))
        wCmdFlag(19) = 1
        wName(19) = Join4(stName(245), stName(246), stName(13), stName(14))

        wCmdFlag(20) = 1
        wName(20) = Join4(stName(245), stName(246), stName(19), stName(20))

        ' Blocks 3 (239/240 at 21-28) and 4 (247/248 at 29-36) apply only to IXMETOR_702. Another
        ' type ends with 19 entries on: 0-2 and 5-20. IXMETOR_702 turns on all 37 entries from 0
        ' to 36.
        If stMachineType = IXMETOR_702 Then
            wCmdFlag(21) = 1
            wName(21) = Join4(stName(239), stName(240), stName(1), stName(2))
            wCmdFlag(22) = 1
            wName(22) = Join4(stName(239), stName(240), stName(3), stName(4))
            wCmdFlag(23) = 1
            wName(23) = Join4(stName(239), stName(240), stName(5), stName(6))
            wCmdFlag(24) = 1
            wName(24) = Join4(stName(239), stName(240), stName(7), stName(8))
            wCmdFlag(25) = 1
            wName(25) = Join4(stName(239), stName(240), stName(9), stName(10))
            wCmdFlag(26) = 1
            wName(26) = Join4(stName(239), stName(240), stName(11), stName(12))
            wCmdFlag(27) = 1
            wName(27) = Join4(stName(239), stName(240), stName(13), stName(14))

            wCmdFlag(28) = 1
            wName(28) = Join4(stName(239), stName(240), stName(19), stName(20))

            wCmdFlag(29) = 1
            wName(29) = Join4(stName(247), stName(248), stName(1), stName(2))
            wCmdFlag(30) = 1
            wName(30) = Join4(stName(247), stName(248), stName(3), stName(4))
            wCmdFlag(31) = 1
            wName(31) = Join4(stName(247), stName(248), stName(5), stName(6))
            wCmdFlag(32) = 1
            wName(32) = Join4(stName(247), stName(248), stName(7), stName(8))
            wCmdFlag(33) = 1
            wName(33) = Join4(stName(247), stName(248), stName(9), stName(10))
            wCmdFlag(34) = 1
            wName(34) = Join4(stName(247), stName(248), stName(11), stName(12))
            wCmdFlag(35) = 1
            wName(35) = Join4(stName(247), stName(248), stName(13), stName(14))

            wCmdFlag(36) = 1
            wName(36) = Join4(stName(247), stName(248), stName(19), stName(20))
        End If
    End Sub

    ''' <summary>
    ''' Only clears flags from 21 to the end and writes no captions. Flags 0 to 20 and every wName
    ''' entry keep whatever was stored before. For example, after SetName702 on IXMETOR_702, this
    ''' call leaves 0-20 on and turns 21-36 off.
    ''' </summary>
    Private Sub SetNameEX32()
        Dim i As Integer

        '外部表示機器等連携　有効/無効設定
        For i = 21 To wCmdFlag.Count - 1
            ' The loop runs to wCmdFlag.Count − 1, so it follows the table's size. A table of 21
            ' entries or fewer is left untouched.
            wCmdFlag(i) = 0
        Next
    End Sub
#End Region
End Class
End Namespace
