' Fills the form's command table for one family of machines: wName entries 18 to 106 get labels,
' and the matching wCmdFlag entries get 1 or 0 after every wCmdFlag entry from 18 to the end is
' reset to 0. The value in stMachineType decides how many displays count, and that count gates the
' flags for display power rows and for the per-display blocks built from stName pairs. Labels are
' written even for rows whose flag stays 0, and entries below 18 are left as they were.
#Region "    Imports"

Imports Microsoft.VisualBasic.Strings
Imports System.Data.OleDb

#End Region

Namespace TordaFen
Partial Public Class frmCmdLink
    Inherits System.Windows.Forms.Form

#Region "    Variable"

#End Region

    ''' <summary>
    ''' Reads stMachineType and stName and writes wCmdFlag and wName. wCmdFlag and wName need at
    ''' least 107 entries and stName at least 253, or an index past the end throws
    ''' IndexOutOfRangeException. With the same inputs a second run gives the same result, because
    ''' the reset loop clears every flag before any is set.
    ''' </summary>
    Private Sub SetName5404()

        ' Thirty-two slots are declared, but only slots 0 to 3 are written or read below; slot n
        ' stands for display n+1.
        Dim iDspFlag(31) As Boolean
        Dim iV As Integer

        For iV = 0 To iDspFlag.Count - 1
            iDspFlag(iV) = False
        Next

        ' Each case sets one more slot than the one before: the 5401 pair sets slot 0, the 5402
        ' pair slots 0-1, 5403 slots 0-2, and TELVATO slots 0-3. With no Case Else, any other type
        ' leaves every slot False. Slot 0 is never tested later, so the 5401 types end with the
        ' same flags as an unmatched type.
        Select Case stMachineType
            Case IXMETOR_5401, IXMETOR_5401SL
                iDspFlag(0) = True
            Case IXMETOR_5402, IXMETOR_5402SL
                iDspFlag(0) = True
                iDspFlag(1) = True
            Case IXMETOR_5403
                iDspFlag(0) = True
                iDspFlag(1) = True
                iDspFlag(2) = True
            Case TELVATO
                iDspFlag(0) = True
                iDspFlag(1) = True
                iDspFlag(2) = True
                iDspFlag(3) = True
        End Select

        ' Clearing from 18 to the last entry drops any flag left from an earlier machine type
        ' before the gated rows below are set, and any row past 106 ends with flag 0.
        For iV = 18 To wCmdFlag.Count - 1
            wCmdFlag(iV) = 0
        Next

        ' Rows 18 to 20 (switcher power on, display 1 power on and off) get flag 1 for every
        ' machine type.
        wCmdFlag(18) = 1 : wName(18) = My.Resources.STR_SWITCHER & " " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        wCmdFlag(19) = 1 : wName(19) = My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        wCmdFlag(20) = 1 : wName(20) = My.Resources.STR_DISPLAY & "1 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        ' Power rows for displays 2 to 4 come in on/off pairs (21-22, 23-24, 25-26), each gated by
        ' slot 1, 2 or 3. For a 5403, rows 21 to 24 get flag 1, while 25 and 26 keep the 0 from
        ' the reset loop.
        If iDspFlag(1) = True Then wCmdFlag(21) = 1
        wName(21) = My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        If iDspFlag(1) = True Then wCmdFlag(22) = 1
        wName(22) = My.Resources.STR_DISPLAY & "2 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        If iDspFlag(2) = True Then wCmdFlag(23) = 1
        wName(23) = My.Resources.STR_DISPLAY & "3 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        If iDspFlag(2) = True Then wCmdFlag(24) = 1
        wName(24) = My.Resources.STR_DISPLAY & "3 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF
        If iDspFlag(3) = True Then wCmdFlag(25) = 1
        wName(25) = My.Resources.STR_DISPLAY & "4 " & My.Resources.STR_POWER & " " & My.Resources.STR_ON
        If iDspFlag(3) = True Then wCmdFlag(26) = 1
        wName(26) = My.Resources.STR_DISPLAY & "4 " & My.Resources.STR_POWER & " " & My.Resources.STR_OFF


        '1 Vision 1
        wCmdFlag(27) = 1 : wName(27) = Join4(stName(237), stName(238), stName(1), stName(2))              'Rcv1Vision 1
        ' Each block of ten rows joins one fixed stName pair with the pairs stName(1,2) to
        ' stName(19,20): row base+k-1 uses stName(2k-1) and stName(2k). For example, row 31 is k=5
        ' and joins stName(237), stName(238), stName(9) and stName(10). Rows 27 to 46 take flag 1
        ' unconditionally.
        wCmdFlag(28) = 1 : wName(28) = Join4(stName(237), stName(238), stName(3), stName(4))              'Rcv1Vision 2
        wCmdFlag(29) = 1 : wName(29) = Join4(stName(237), stName(238), stName(5), stName(6))              'Rcv1Vision 3
        wCmdFlag(30) = 1 : wName(30) = Join4(stName(237), stName(238), stName(7), stName(8))              'Rcv1Vision 4
        wCmdFlag(31) = 1 : wName(31) = Join4(stName(237), stName(238), stName(9), stName(10))             'Rcv1Vision 5
        wCmdFlag(32) = 1 : wName(32) = Join4(stName(237), stName(238), stName(11), stName(12))            'Rcv1Vision 6
        wCmdFlag(33) = 1 : wName(33) = Join4(stName(237), stName(238), stName(13), stName(14))            'Rcv1Vision 7
        wCmdFlag(34) = 1 : wName(34) = Join4(stName(237), stName(238), stName(15), stName(16))            'Rcv1Vision 8
        wCmdFlag(35) = 1 : wName(35) = Join4(stName(237), stName(238), stName(17), stName(18))            'Rcv1Vision 9
        wCmdFlag(36) = 1 : wName(36) = Join4(stName(237), stName(238), stName(19), stName(20))            'Rcv1Vision 10

        '2 Vision 1

        wCmdFlag(37) = 1 : wName(37) = Join4(stName(245), stName(246), stName(1), stName(2))              'Rcv2Vision 1
        wCmdFlag(38) = 1 : wName(38) = Join4(stName(245), stName(246), stName(3), stName(4))              'Rcv2Vision 2
        wCmdFlag(39) = 1 : wName(39) = Join4(stName(245), stName(246), stName(5), stName(6))              'Rcv2Vision 3
        wCmdFlag(40) = 1 : wName(40) = Join4(stName(245), stName(246), stName(7), stName(8))              'Rcv2Vision 4
        wCmdFlag(41) = 1 : wName(41) = Join4(stName(245), stName(246), stName(9), stName(10))             'Rcv2Vision 5
        wCmdFlag(42) = 1 : wName(42) = Join4(stName(245), stName(246), stName(11), stName(12))            'Rcv2Vision 6
        wCmdFlag(43) = 1 : wName(43) = Join4(stName(245), stName(246), stName(13), stName(14))            'Rcv2Vision 7
        wCmdFlag(44) = 1 : wName(44) = Join4(stName(245), stName(246), stName(15), stName(16))            'Rcv2Vision 8
        wCmdFlag(45) = 1 : wName(45) = Join4(stName(245), stName(246), stName(17), stName(18))            'Rcv2Vision 9
        wCmdFlag(46) = 1 : wName(46) = Join4(stName(245), stName(246), stName(19), stName(20))            'Rcv2Vision 10
        '3V1
        If iDspFlag(1) = True Then wCmdFlag(47) = 1
        ' Each display n from 2 to 4 owns twenty rows starting at 27+(n-1)*20. These split into
        ' two blocks whose fixed pairs are stName(235+2n, 236+2n) and stName(243+2n, 244+2n); for
        ' display 2 that gives rows 47-56 with stName(239,240) and rows 57-66 with
        ' stName(247,248). Only the flag is gated by slot n-1; the label on the next line is
        ' written whatever the slot holds.
        wName(47) = Join4(stName(239), stName(240), stName(1), stName(2))
        If iDspFlag(1) = True Then wCmdFlag(48) = 1
        wName(48) = Join4(stName(239), stName(240), stName(3), stName(4))
        If iDspFlag(1) = True Then wCmdFlag(49) = 1
        wName(49) = Join4(stName(239), stName(240), stName(5), stName(6))
        If iDspFlag(1) = True Then wCmdFlag(50) = 1
        wName(50) = Join4(stName(239), stName(240), stName(7), stName(8))
        If iDspFlag(1) = True Then wCmdFlag(51) = 1
        wName(51) = Join4(stName(239), stName(240), stName(9), stName(10))
        If iDspFlag(1) = True Then wCmdFlag(52) = 1
        wName(52) = Join4(stName(239), stName(240), stName(11), stName(12))
        If iDspFlag(1) = True Then wCmdFlag(53) = 1
        wName(53) = Join4(stName(239), stName(240), stName(13), stName(14))
        If iDspFlag(1) = True Then wCmdFlag(54) = 1
        wName(54) = Join4(stName(239), stName(240), stName(15), stName(16))
        If iDspFlag(1) = True Then wCmdFlag(55) = 1
        wName(55) = Join4(stName(239), stName(240), stName(17), stName(18))
        If iDspFlag(1) = True Then wCmdFlag(56) = 1
        wName(56) = Join4(stName(239), stName(240), stName(19), stName(20))

        ' In the second display 2 block, row 62 is k=6 and joins stName(247), stName(248),
        ' stName(11) and stName(12). Its flag becomes 1 only for the 5402 pair, 5403 and TELVATO.
        If iDspFlag(1) = True Then wCmdFlag(57) = 1
        wName(57) = Join4(stName(247), stName(248), stName(1), stName(2))
        If iDspFlag(1) = True Then wCmdFlag(58) = 1
        wName(58) = Join4(stName(247), stName(248), stName(3), stName(4))
        If iDspFlag(1) = True Then wCmdFlag(59) = 1
        wName(59) = Join4(stName(247), stName(248), stName(5), stName(6))
        If iDspFlag(1) = True Then wCmdFlag(60) = 1
        wName(60) = Join4(stName(247), stName(248), stName(7), stName(8))
        If iDspFlag(1) = True Then wCmdFlag(61) = 1
        wName(61) = Join4(stName(247), stName(248), stName(9), stName(10))
        If iDspFlag(1) = True Then wCmdFlag(62) = 1
        wName(62) = Join4(stName(247), stName(248), stName(11), stName(12))
        If iDspFlag(1) = True Then wCmdFlag(63) = 1
        wName(63) = Join4(stName(247), stName(248), stName(13), stName(14))
        If iDspFlag(1) = True Then wCmdFlag(64) = 1
        wName(64) = Join4(stName(247), stName(248), stName(15), stName(16))
        If iDspFlag(1) = True Then wCmdFlag(65) = 1
        wName(65) = Join4(stName(247), stName(248), stName(17), stName(18))
        If iDspFlag(1) = True Then wCmdFlag(66) = 1
        wName(66) = Join4(stName(247), stName(248), stName(19), stName(20))

        '4V1
        If iDspFlag(2) = True Then wCmdFlag(67) = 1
        ' Display 3 rows 67 to 86 are gated by slot 2, which only the 5403 and TELVATO cases set.
        ' For a 5402 these rows still get labels, but their flags stay 0.
        wName(67) = Join4(stName(241), stName(242), stName(1), stName(2))
        If iDspFlag(2) = True Then wCmdFlag(68) = 1
        wName(68) = Join4(stName(241), stName(242), stName(3), stName(4))
        If iDspFlag(2) = True Then wCmdFlag(69) = 1
        wName(69) = Join4(stName(241), stName(242), stName(5), stName(6))
        If iDspFlag(2) = True Then wCmdFlag(70) = 1
        wName(70) = Join4(stName(241), stName(242), stName(7), stName(8))
        If iDspFlag(2) = True Then wCmdFlag(71) = 1
        wName(71) = Join4(stName(241), stName(242), stName(9), stName(10))
        If iDspFlag(2) = True Then wCmdFlag(72) = 1
        wName(72) = Join4(stName(241), stName(242), stName(11), stName(12))
        If iDspFlag(2) = True Then wCmdFlag(73) = 1
        wName(73) = Join4(stName(241), stName(242), stName(13), stName(14))
        If iDspFlag(2) = True Then wCmdFlag(74) = 1
        wName(74) = Join4(stName(241), stName(242), stName(15), stName(16))
        If iDspFlag(2) = True Then wCmdFlag(75) = 1
        wName(75) = Join4(stName(241), stName(242), stName(17), stName(18))
        If iDspFlag(2) = True Then wCmdFlag(76) = 1
        wName(76) = Join4(stName(241), stName(242), stName(19), stName(20))

        If iDspFlag(2) = True Then wCmdFlag(77) = 1
        wName(77) = Join4(stName(249), stName(250), stName(1), stName(2))
        If iDspFlag(2) = True Then wCmdFlag(78) = 1
        wName(78) = Join4(stName(249), stName(250), stName(3), stName(4))
        If iDspFlag(2) = True Then wCmdFlag(79) = 1
        wName(79) = Join4(stName(249), stName(250), stName(5), stName(6))
        If iDspFlag(2) = True Then wCmdFlag(80) = 1
        wName(80) = Join4(stName(249), stName(250), stName(7), stName(8))
        If iDspFlag(2) = True Then wCmdFlag(81) = 1
        wName(81) = Join4(stName(249), stName(250), stName(9), stName(10))
        If iDspFlag(2) = True Then wCmdFlag(82) = 1
        wName(82) = Join4(stName(249), stName(250), stName(11), stName(12))
        If iDspFlag(2) = True Then wCmdFlag(83) = 1
        wName(83) = Join4(stName(249), stName(250), stName(13), stName(14))
        If iDspFlag(2) = True Then wCmdFlag(84) = 1
        wName(84) = Join4(stName(249), stName(250), stName(15), stName(16))
        If iDspFlag(2) = True Then wCmdFlag(85) = 1
        wName(85) = Join4(stName(249), stName(250), stName(17), stName(18))
        If iDspFlag(2) = True Then wCmdFlag(86) = 1
        wName(86) = Join4(stName(249), stName(250), stName(19), stName(20))

        ' Display 4 rows 87 to 106 are gated by slot 3, which only the TELVATO case sets. That
        ' makes TELVATO the one type that leaves flag 1 on every row from 18 to 106.
        If iDspFlag(3) = True Then wCmdFlag(87) = 1
        wName(87) = Join4(stName(243), stName(244), stName(1), stName(2))
        If iDspFlag(3) = True Then wCmdFlag(88) = 1
        wName(88) = Join4(stName(243), stName(244), stName(3), stName(4))
        If iDspFlag(3) = True Then wCmdFlag(89) = 1
        wName(89) = Join4(stName(243), stName(244), stName(5), stName(6))
        If iDspFlag(3) = True Then wCmdFlag(90) = 1
        wName(90) = Join4(stName(243), stName(244), stName(7), stName(8))
        If iDspFlag(3) = True Then wCmdFlag(91) = 1
        wName(91) = Join4(stName(243), stName(244), stName(9), stName(10))
        If iDspFlag(3) = True Then wCmdFlag(92) = 1
        wName(92) = Join4(stName(243), stName(244), stName(11), stName(12))
        If iDspFlag(3) = True Then wCmdFlag(93) = 1
        wName(93) = Join4(stName(243), stName(244), stName(13), stName(14))
        If iDspFlag(3) = True Then wCmdFlag(94) = 1
        wName(94) = Join4(stName(243), stName(244), stName(15), stName(16))
        If iDspFlag(3) = True Then wCmdFlag(95) = 1
        wName(95) = Join4(stName(243), stName(244), stName(17), stName(18))
        If iDspFlag(3) = True Then wCmdFlag(96) = 1
        wName(96) = Join4(stName(243), stName(244), stName(19), stName(20))

        If iDspFlag(3) = True Then wCmdFlag(97) = 1
        wName(97) = Join4(stName(251), stName(252), stName(1), stName(2))
        If iDspFlag(3) = True Then wCmdFlag(98) = 1
        wName(98) = Join4(stName(251), stName(252), stName(3), stName(4))
        If iDspFlag(3) = True Then wCmdFlag(99) = 1
        wName(99) = Join4(stName(251), stName(252), stName(5), stName(6))
        If iDspFlag(3) = True Then wCmdFlag(100) = 1
        wName(100) = Join4(stName(251), stName(252), stName(7), stName(8))
        If iDspFlag(3) = True Then wCmdFlag(101) = 1
        wName(101) = Join4(stName(251), stName(252), stName(9), stName(10))
        If iDspFlag(3) = True Then wCmdFlag(102) = 1
        wName(102) = Join4(stName(251), stName(252), stName(11), stName(12))
        If iDspFlag(3) = True Then wCmdFlag(103) = 1
        wName(103) = Join4(stName(251), stName(252), stName(13), stName(14))
        If iDspFlag(3) = True Then wCmdFlag(104) = 1
        wName(104) = Join4(stName(251), stName(252), stName(15), stName(16))
        If iDspFlag(3) = True Then wCmdFlag(105) = 1
        wName(105) = Join4(stName(251), stName(252), stName(17), stName(18))
        If iDspFlag(3) = True Then wCmdFlag(106) = 1
        ' Row 106 is the last one written. If wCmdFlag is longer, its remaining entries keep the 0
        ' from the reset loop, and wName entries past 106 keep whatever they already held.
        wName(106) = Join4(stName(251), stName(252), stName(19), stName(20))
    End Sub

End Class
End Namespace
