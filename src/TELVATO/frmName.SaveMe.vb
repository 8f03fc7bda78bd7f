' Copies the form's text boxes and check boxes into the shared stName and stCheck arrays when
' SaveMe runs. Each control maps to one fixed array slot. Groups are written in dialog order
' (channels, outputs, crosspoints, memories, commands), not in index order. Nothing is validated
' or trimmed, so the arrays receive whatever text the user typed, including empty strings. The
' last nine command name pairs depend on gToggle: when a toggle is zero, its pair is stored blank
' instead of read from the form.
Namespace TELVATO
Partial Public Class frmName
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Up/Down text pair lands in two adjacent stName slots, Up first. The check box states go
    ''' to stCheck, using a separate index layout. The other arrays are written only in the slots
    ''' named here; any slot not listed keeps its earlier value.
    ''' </summary>
    Private Sub SaveMe()
        ' Slot 0 holds the title. Channel n (1–9) goes to slots 2n-1 and 2n; for channel 3 that is
        ' 5 and 6. Channel 0 is stored after channel 9, at 19 and 20, not at the front.
        stName(0) = txTitle.Text
        stName(1) = Me.txCh1Up.Text
        stName(2) = Me.txCh1Down.Text
        stName(3) = Me.txCh2Up.Text
        stName(4) = Me.txCh2Down.Text
        stName(5) = Me.txCh3Up.Text
        stName(6) = Me.txCh3Down.Text
        stName(7) = Me.txCh4Up.Text
        stName(8) = Me.txCh4Down.Text
        stName(9) = Me.txCh5Up.Text
        stName(10) = Me.txCh5Down.Text
        stName(11) = Me.txCh6Up.Text
        stName(12) = Me.txCh6Down.Text
        stName(13) = Me.txCh7Up.Text
        stName(14) = Me.txCh7Down.Text
        stName(15) = Me.txCh8Up.Text
        stName(16) = Me.txCh8Down.Text
        stName(17) = Me.txCh9Up.Text
        stName(18) = Me.txCh9Down.Text
        stName(19) = Me.txCH0Up.Text
        stName(20) = Me.txCH0Down.Text

        'Voutput names
        stName(237) = Me.txVOut1Up.Text
        ' Video output k (1–4) fills slots 235+2k and 236+2k; output 2 lands at 239 and 240. These
        ' slots sit far above the channel and command blocks.
        stName(238) = Me.txVOut1Down.Text
        stName(239) = Me.txVOut2Up.Text
        stName(240) = Me.txVOut2Down.Text
        stName(241) = Me.txVOut3Up.Text
        stName(242) = Me.txVOut3Down.Text
        stName(243) = Me.txVOut4Up.Text
        stName(244) = Me.txVOut4Down.Text

        'Aoutput names
        stName(245) = Me.txAOut1Up.Text
        ' Audio outputs follow directly after video at 243+2k and 244+2k, so output 1 is at 245
        ' and 246, and output 4 ends at 252.
        stName(246) = Me.txAOut1Down.Text
        stName(247) = Me.txAOut2Up.Text
        stName(248) = Me.txAOut2Down.Text
        stName(249) = Me.txAOut3Up.Text
        stName(250) = Me.txAOut3Down.Text
        stName(251) = Me.txAOut4Up.Text
        stName(252) = Me.txAOut4Down.Text

        'ON CROSSPOINT CONTROL DIALOG
        stName(39) = Me.txCrs1Up.Text
        ' Crosspoint k (1–9) fills 37+2k and 38+2k, from 39 and 40 for the first up to 55 and 56
        ' for the ninth. This is right after the command block at 21–38.
        stName(40) = Me.txCrs1Down.Text
        stName(41) = Me.txCrs2Up.Text
        stName(42) = Me.txCrs2Down.Text
        stName(43) = Me.txCrs3Up.Text
        stName(44) = Me.txCrs3Down.Text
        stName(45) = Me.txCrs4Up.Text
        stName(46) = Me.txCrs4Down.Text
        stName(47) = Me.txCrs5Up.Text
        stName(48) = Me.txCrs5Down.Text
        stName(49) = Me.txCrs6Up.Text
        stName(50) = Me.txCrs6Down.Text
        stName(51) = Me.txCrs7Up.Text
        stName(52) = Me.txCrs7Down.Text
        stName(53) = Me.txCrs8Up.Text
        stName(54) = Me.txCrs8Down.Text
        stName(55) = Me.txCrs9Up.Text
        stName(56) = Me.txCrs9Down.Text

        'ON MEMORIES CONTROL DIALOG
        ' MEMS 1 to 8
        stName(253) = Me.txMem1Up.Text
        ' Memory names are stored in pairs from 253 up to 269; memory 8 ends the block at 268 and
        ' 269.
        stName(254) = Me.txMem1Down.Text
        stName(256) = Me.txMem2Up.Text
        stName(257) = Me.txMem2Down.Text
        stName(258) = Me.txMem3Up.Text
        stName(259) = Me.txMem3Down.Text
        stName(260) = Me.txMem4Up.Text
        stName(261) = Me.txMem4Down.Text
        stName(262) = Me.txMem5Up.Text
        stName(263) = Me.txMem5Down.Text
        stName(264) = Me.txMem6Up.Text
        stName(265) = Me.txMem6Down.Text
        stName(266) = Me.txMem7Up.Text
        stName(267) = Me.txMem7Down.Text
        stName(268) = Me.txMem8Up.Text
        stName(269) = Me.txMem8Down.Text

        'ON COMMAND CONTROL PAGE
        'ON COMMAND CONTROL DIALOG
        stName(21) = Me.txCmd1Up.Text
        ' Command k (1–9) fills 19+2k and 20+2k; command 1 starts at 21, directly after channel
        ' 0's slots 19 and 20.
        stName(22) = Me.txCmd1Down.Text
        stName(23) = Me.txCmd2Up.Text
        stName(24) = Me.txCmd2Down.Text
        stName(25) = Me.txCmd3Up.Text
        stName(26) = Me.txCmd3Down.Text
        stName(27) = Me.txCmd4Up.Text
        stName(28) = Me.txCmd4Down.Text
        stName(29) = Me.txCmd5Up.Text
        stName(30) = Me.txCmd5Down.Text
        stName(31) = Me.txCmd6Up.Text
        stName(32) = Me.txCmd6Down.Text
        stName(33) = Me.txCmd7Up.Text
        stName(34) = Me.txCmd7Down.Text
        stName(35) = Me.txCmd8Up.Text
        stName(36) = Me.txCmd8Down.Text
        stName(37) = Me.txCmd9Up.Text
        stName(38) = Me.txCmd9Down.Text

        'STCHECK CHECKBOXES FOR EXTERNAL COMMANDS
        If chk1.Checked Then
            ' Both branches assign a value, so each stCheck slot always reflects the current check
            ' box rather than keeping an older value. The result is the same as assigning Checked
            ' directly. External command boxes chk1–chk9 map to stCheck 0–8.
            stCheck(0) = True
        Else
            stCheck(0) = False
        End If

        If chk2.Checked Then
            stCheck(1) = True
        Else
            stCheck(1) = False
        End If

        If chk3.Checked Then
            stCheck(2) = True
        Else
            stCheck(2) = False
        End If

        If chk4.Checked Then
            stCheck(3) = True
        Else
            stCheck(3) = False
        End If

        If chk5.Checked Then
            stCheck(4) = True
        Else
            stCheck(4) = False
        End If

        If chk6.Checked Then
            stCheck(5) = True
        Else
            stCheck(5) = False
        End If

        If chk7.Checked Then
            stCheck(6) = True
        Else
            stCheck(6) = False
        End If

        If chk8.Checked Then
            stCheck(7) = True
        Else
            stCheck(7) = False
        End If

        If chk9.Checked Then
            stCheck(8) = True
        Else
            stCheck(8) = False
        End If

        'OUTPUTS
        If chkVideo1.Checked Then
            ' Video output boxes map to stCheck 27+k (28–31). Audio output boxes follow at 31+k
            ' (32–35).
            stCheck(28) = True
        Else
            stCheck(28) = False
        End If

        If chkVideo2.Checked Then
            stCheck(29) = True
        Else
            stCheck(29) = False
        End If

        If chkVideo3.Checked Then
            stCheck(30) = True
        Else
            stCheck(30) = False
        End If

        If chkVideo4.Checked Then
            stCheck(31) = True
        Else
            stCheck(31) = False
        End If

        If chkAudio1.Checked Then
            stCheck(32) = True
        Else
            stCheck(32) = False
        End If

        If chkAudio2.Checked Then
            stCheck(33) = True
        Else
            stCheck(33) = False
        End If

        If chkAudio3.Checked Then
            stCheck(34) = True
        Else
            stCheck(34) = False
        End If

        If chkAudio4.Checked Then
            stCheck(35) = True
        Else
            stCheck(35) = False
        End If

        'ON CROSSPOINT CONTROL PAGE
        If chkCrs1.Checked Then
            ' Crosspoint boxes map to stCheck 9+k, giving 10–18 for chkCrs1–chkCrs9.
            stCheck(10) = True
        Else
            stCheck(10) = False
        End If

        If chkCrs2.Checked Then
            stCheck(11) = True
        Else
            stCheck(11) = False
        End If

        If chkCrs3.Checked Then
            stCheck(12) = True
        Else
            stCheck(12) = False
        End If

        If chkCrs4.Checked Then
            stCheck(13) = True
        Else
            stCheck(13) = False
        End If

        If chkCrs5.Checked Then
            stCheck(14) = True
        Else
            stCheck(14) = False
        End If

        If chkCrs6.Checked Then
            stCheck(15) = True
        Else
            stCheck(15) = False
        End If

        If chkCrs7.Checked Then
            stCheck(16) = True
        Else
            stCheck(16) = False
        End If

        If chkCrs8.Checked Then
            stCheck(17) = True
        Else
            stCheck(17) = False
        End If

        If chkCrs9.Checked Then
            stCheck(18) = True
        Else
            stCheck(18) = False
        End If

        'ON MEMORIES CONTROL PAGE
        If chkMem1.Checked Then
            ' Memory boxes map to stCheck 35+k, so chkMem1 is 36 and chkMem8 is 43.
            stCheck(36) = True
        Else
            stCheck(36) = False
        End If

        If chkMem2.Checked Then
            stCheck(37) = True
        Else
            stCheck(37) = False
        End If

        If chkMem3.Checked Then
            stCheck(38) = True
        Else
            stCheck(38) = False
        End If

        If chkMem4.Checked Then
            stCheck(39) = True
        Else
            stCheck(39) = False
        End If

        If chkMem5.Checked Then
            stCheck(40) = True
        Else
            stCheck(40) = False
        End If

        If chkMem6.Checked Then
            stCheck(41) = True
        Else
            stCheck(41) = False
        End If

        If chkMem7.Checked Then
            stCheck(42) = True
        Else
            stCheck(42) = False
        End If

        If chkMem8.Checked Then
            stCheck(43) = True
        Else
            stCheck(43) = False
        End If

        'ON COMMAND CONTROL PAGE
        If chkCmd1.Checked Then
            ' Command boxes map to stCheck 18+k, giving 19–27. They fill the gap between the
            ' crosspoint flags and the video output flags.
            stCheck(19) = True
        Else
            stCheck(19) = False
        End If

        If chkCmd2.Checked Then
            stCheck(20) = True
        Else
            stCheck(20) = False
        End If

        If chkCmd3.Checked Then
            stCheck(21) = True
        Else
            stCheck(21) = False
        End If

        If chkCmd4.Checked Then
            stCheck(22) = True
        Else
            stCheck(22) = False
        End If

        If chkCmd5.Checked Then
            stCheck(23) = True
        Else
            stCheck(23) = False
        End If

        If chkCmd6.Checked Then
            stCheck(24) = True
        Else
            stCheck(24) = False
        End If

        If chkCmd7.Checked Then
            stCheck(25) = True
        Else
            stCheck(25) = False
        End If

        If chkCmd8.Checked Then
            stCheck(26) = True
        Else
            stCheck(26) = False
        End If

        If chkCmd9.Checked Then
            stCheck(27) = True
        Else
            stCheck(27) = False
        End If

        ' gToggle(i) gates the name pair for txCmd(11+i), stored at 67+2i and 68+2i. Any nonzero
        ' value copies the text boxes; zero writes empty strings. For example, with gToggle(0)=0,
        ' slots 67 and 68 become "" even if txCmd11Up holds text.
        If gToggle(0) <> 0 Then
            stName(67) = txCmd11Up.Text
            stName(68) = txCmd11Down.Text
        Else
            stName(67) = ""
            stName(68) = ""
        End If

        ' With gToggle(1) nonzero, txCmd12's texts go to 69 and 70, following the 67+2i rule with
        ' i=1.
        If gToggle(1) <> 0 Then
            stName(69) = txCmd12Up.Text
            stName(70) = txCmd12Down.Text
        Else
            stName(69) = ""
            stName(70) = ""
        End If

        If gToggle(2) <> 0 Then
            stName(71) = txCmd13Up.Text
            stName(72) = txCmd13Down.Text
        Else
            stName(71) = ""
            stName(72) = ""
        End If

        If gToggle(3) <> 0 Then
            stName(73) = txCmd14Up.Text
            stName(74) = txCmd14Down.Text
        Else
            stName(73) = ""
            stName(74) = ""
        End If

        If gToggle(4) <> 0 Then
            stName(75) = txCmd15Up.Text
            stName(76) = txCmd15Down.Text
        Else
            stName(75) = ""
            stName(76) = ""
        End If

        ' gToggle(5) controls txCmd16, stored at 77 and 78. A zero toggle clears any name saved
        ' there earlier.
        If gToggle(5) <> 0 Then
            stName(77) = txCmd16Up.Text
            stName(78) = txCmd16Down.Text
        Else
            stName(77) = ""
            stName(78) = ""
        End If

        If gToggle(6) <> 0 Then
            stName(79) = txCmd17Up.Text
            stName(80) = txCmd17Down.Text
        Else
            stName(79) = ""
            stName(80) = ""
        End If

        If gToggle(7) <> 0 Then
            stName(81) = txCmd18Up.Text
            stName(82) = txCmd18Down.Text
        Else
            stName(81) = ""
            stName(82) = ""
        End If

        ' The last gated pair: gToggle(8) controls txCmd19 at slots 83 and 84, the highest index
        ' in this block.
        If gToggle(8) <> 0 Then
            stName(83) = txCmd19Up.Text
            stName(84) = txCmd19Down.Text
        Else
            stName(83) = ""
            stName(84) = ""
        End If

    End Sub

End Class
End Namespace
