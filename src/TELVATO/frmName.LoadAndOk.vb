' Fills a settings form from the shared arrays stName, stCheck and gToggle, and on OK saves the
' edits back. The Load handler calls LoadMe first to copy names into text boxes, check states into
' check boxes and the optional Cmd11–Cmd19 names into their boxes. It then enables or disables the
' per-output and channel-9 controls according to stMachineType. The OK handler runs SaveMe and
' then mSaveMe, sets stNameSetFlag and closes the form, so the flag is raised only after both save
' routines return.
Namespace TELVATO
Partial Public Class frmName
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies stored values into the controls with fixed indices. Each control pair reads
    ''' consecutive stName slots, Up at the odd index and Down at the next even one. For example,
    ''' channel 5 reads stName(9) and stName(10), and the Ch0 pair reads 19 and 20. Any change to
    ''' this mapping must match the routines that write stName, or names will land in the wrong
    ''' boxes.
    ''' </summary>
    Private Sub LoadMe()
        ' Reused Boolean holding each stored flag before it is applied to a check box.
        Dim a As Boolean
        txTitle.Text = stName(0)
        txCh1Up.Text = stName(1)
        txCh1Down.Text = stName(2)
        txCh2Up.Text = stName(3)
        txCh2Down.Text = stName(4)
        txCh3Up.Text = stName(5)
        txCh3Down.Text = stName(6)
        txCh4Up.Text = stName(7)
        txCh4Down.Text = stName(8)
        txCh5Up.Text = stName(9)
        txCh5Down.Text = stName(10)
        txCh6Up.Text = stName(11)
        txCh6Down.Text = stName(12)
        txCh7Up.Text = stName(13)
        txCh7Down.Text = stName(14)
        txCh8Up.Text = stName(15)
        txCh8Down.Text = stName(16)
        txCh9Up.Text = stName(17)
        txCh9Down.Text = stName(18)
        txCH0Up.Text = stName(19)
        txCH0Down.Text = stName(20)
        ' Cursor pairs start at stName(39), so Crs1 through Crs9 span indices 39 to 56.
        txCrs1Up.Text = stName(39)
        txCrs1Down.Text = stName(40)
        txCrs2Up.Text = stName(41)
        txCrs2Down.Text = stName(42)
        txCrs3Up.Text = stName(43)
        txCrs3Down.Text = stName(44)
        txCrs4Up.Text = stName(45)
        txCrs4Down.Text = stName(46)
        txCrs5Up.Text = stName(47)
        txCrs5Down.Text = stName(48)
        txCrs6Up.Text = stName(49)
        txCrs6Down.Text = stName(50)
        txCrs7Up.Text = stName(51)
        txCrs7Down.Text = stName(52)
        txCrs8Up.Text = stName(53)
        txCrs8Down.Text = stName(54)
        txCrs9Up.Text = stName(55)
        txCrs9Down.Text = stName(56)
        ' Memory pairs read stName(253) and (254) for Mem1, then 256 through 269 for Mem2 to Mem8.
        txMem1Up.Text = stName(253)
        txMem1Down.Text = stName(254)
        txMem2Up.Text = stName(256)
        txMem2Down.Text = stName(257)
        txMem3Up.Text = stName(258)
        txMem3Down.Text = stName(259)
        txMem4Up.Text = stName(260)
        txMem4Down.Text = stName(261)
        txMem5Up.Text = stName(262)
        txMem5Down.Text = stName(263)
        txMem6Up.Text = stName(264)
        txMem6Down.Text = stName(265)
        txMem7Up.Text = stName(266)
        txMem7Down.Text = stName(267)
        txMem8Up.Text = stName(268)
        txMem8Down.Text = stName(269)
        ' Command pairs sit between the channel and cursor blocks, so Cmd1 through Cmd9 span
        ' indices 21 to 38.
        txCmd1Up.Text = stName(21)
        txCmd1Down.Text = stName(22)
        txCmd2Up.Text = stName(23)
        txCmd2Down.Text = stName(24)
        txCmd3Up.Text = stName(25)
        txCmd3Down.Text = stName(26)
        txCmd4Up.Text = stName(27)
        txCmd4Down.Text = stName(28)
        txCmd5Up.Text = stName(29)
        txCmd5Down.Text = stName(30)
        txCmd6Up.Text = stName(31)
        txCmd6Down.Text = stName(32)
        txCmd7Up.Text = stName(33)
        txCmd7Down.Text = stName(34)
        txCmd8Up.Text = stName(35)
        txCmd8Down.Text = stName(36)
        txCmd9Up.Text = stName(37)
        txCmd9Down.Text = stName(38)
        ' Video output pairs use 237 to 244, and the audio output pairs that follow use 245 to
        ' 252.
        txVOut1Up.Text = stName(237)
        txVOut1Down.Text = stName(238)
        txVOut2Up.Text = stName(239)
        txVOut2Down.Text = stName(240)
        txVOut3Up.Text = stName(241)
        txVOut3Down.Text = stName(242)
        txVOut4Up.Text = stName(243)
        txVOut4Down.Text = stName(244)
        txAOut1Up.Text = stName(245)
        txAOut1Down.Text = stName(246)
        txAOut2Up.Text = stName(247)
        txAOut2Down.Text = stName(248)
        txAOut3Up.Text = stName(249)
        txAOut3Down.Text = stName(250)
        txAOut4Up.Text = stName(251)
        txAOut4Down.Text = stName(252)

        ' Check flags use a separate index space in stCheck: 0–9 are channels, with index 9 going
        ' to chk0, 10–18 are cursors, 19–27 commands, 28–31 video outputs, 32–35 audio outputs and
        ' 36–43 memories. The blocks below are grouped by control type, not by index order.
        a = stCheck(0)
        If a = True Then chk1.Checked = True Else : chk1.Checked = False

        a = stCheck(1)
        If a = True Then chk2.Checked = True Else : chk2.Checked = False

        a = stCheck(2)
        If a = True Then chk3.Checked = True Else : chk3.Checked = False

        a = stCheck(3)
        If a = True Then chk4.Checked = True Else : chk4.Checked = False

        a = stCheck(4)
        If a = True Then chk5.Checked = True Else : chk5.Checked = False

        a = stCheck(5)
        If a = True Then chk6.Checked = True Else : chk6.Checked = False

        a = stCheck(6)
        If a = True Then chk7.Checked = True Else : chk7.Checked = False

        a = stCheck(7)
        If a = True Then chk8.Checked = True Else : chk8.Checked = False

        a = stCheck(8)
        If a = True Then chk9.Checked = True Else : chk9.Checked = False

        a = stCheck(9)
        If a = True Then chk0.Checked = True Else : chk0.Checked = False

        ' Video and audio check boxes are loaded here, but Load may disable some of them
        ' afterwards depending on the machine type. Their Checked state stays as loaded either
        ' way.
        a = stCheck(28)
        If a = True Then chkVideo1.Checked = True Else : chkVideo1.Checked = False

        a = stCheck(29)
        If a = True Then chkVideo2.Checked = True Else : chkVideo2.Checked = False

        a = stCheck(30)
        If a = True Then chkVideo3.Checked = True Else : chkVideo3.Checked = False

        a = stCheck(31)
        If a = True Then chkVideo4.Checked = True Else : chkVideo4.Checked = False

        a = stCheck(32)
        If a = True Then chkAudio1.Checked = True Else : chkAudio1.Checked = False

        a = stCheck(33)
        If a = True Then chkAudio2.Checked = True Else : chkAudio2.Checked = False

        a = stCheck(34)
        If a = True Then chkAudio3.Checked = True Else : chkAudio3.Checked = False

        a = stCheck(35)
        If a = True Then chkAudio4.Checked = True Else : chkAudio4.Checked = False

        ' Cursor flags come from stCheck(10) to (18), after the ten channel flags.
        a = stCheck(10)
        If a = True Then chkCrs1.Checked = True Else : chkCrs1.Checked = False

        a = stCheck(11)
        If a = True Then chkCrs2.Checked = True Else : chkCrs2.Checked = False

        a = stCheck(12)
        If a = True Then chkCrs3.Checked = True Else : chkCrs3.Checked = False

        a = stCheck(13)
        If a = True Then chkCrs4.Checked = True Else : chkCrs4.Checked = False

        a = stCheck(14)
        If a = True Then chkCrs5.Checked = True Else : chkCrs5.Checked = False

        a = stCheck(15)
        If a = True Then chkCrs6.Checked = True Else : chkCrs6.Checked = False

        a = stCheck(16)
        If a = True Then chkCrs7.Checked = True Else : chkCrs7.Checked = False

        a = stCheck(17)
        If a = True Then chkCrs8.Checked = True Else : chkCrs8.Checked = False

        a = stCheck(18)
        If a = True Then chkCrs9.Checked = True Else : chkCrs9.Checked = False

        ' Memory flags use stCheck(36) to (43), the highest indices read here.
        a = stCheck(36)
        If a = True Then chkMem1.Checked = True Else : chkMem1.Checked = False

        a = stCheck(37)
        If a = True Then chkMem2.Checked = True Else : chkMem2.Checked = False

        a = stCheck(38)
        If a = True Then chkMem3.Checked = True Else : chkMem3.Checked = False

        a = stCheck(39)
        If a = True Then chkMem4.Checked = True Else : chkMem4.Checked = False

        a = stCheck(40)
        If a = True Then chkMem5.Checked = True Else : chkMem5.Checked = False

        a = stCheck(41)
        If a = True Then chkMem6.Checked = True Else : chkMem6.Checked = False

        a = stCheck(42)
        If a = True Then chkMem7.Checked = True Else : chkMem7.Checked = False

        a = stCheck(43)
        If a = True Then chkMem8.Checked = True Else : chkMem8.Checked = False

        ' Command flags use stCheck(19) to (27), sitting between the cursor and video blocks.
        a = stCheck(19)
        If a = True Then chkCmd1.Checked = True Else : chkCmd1.Checked = False

        a = stCheck(20)
        If a = True Then chkCmd2.Checked = True Else : chkCmd2.Checked = False

        a = stCheck(21)
        If a = True Then chkCmd3.Checked = True Else : chkCmd3.Checked = False

        a = stCheck(22)
        If a = True Then chkCmd4.Checked = True Else : chkCmd4.Checked = False

        a = stCheck(23)
        If a = True Then chkCmd5.Checked = True Else : chkCmd5.Checked = False

        a = stCheck(24)
        If a = True Then chkCmd6.Checked = True Else : chkCmd6.Checked = False

        a = stCheck(25)
        If a = True Then chkCmd7.Checked = True Else : chkCmd7.Checked = False

        a = stCheck(26)
        If a = True Then chkCmd8.Checked = True Else : chkCmd8.Checked = False

        a = stCheck(27)
        If a = True Then chkCmd9.Checked = True Else : chkCmd9.Checked = False

        ' The second equals sign is a comparison, so a is True only when gToggle(0) holds exactly
        ' 1. Any other value disables the pair. When enabled, command slot 11+i reads
        ' stName(67+2i) and the next index. For example, gToggle(2) = 1 fills txCmd13 from
        ' stName(71) and (72). When disabled, the text boxes are not written and keep whatever
        ' text they already had.
        a = gToggle(0) = 1
        If a = True Then
            txCmd11Up.Text = stName(67) : txCmd11Down.Text = stName(68) : txCmd11Up.Enabled = True : txCmd11Down.Enabled = True
        Else : txCmd11Up.Enabled = False : txCmd11Down.Enabled = False

        End If
        a = gToggle(1) = 1
        If a = True Then
            txCmd12Up.Text = stName(69) : txCmd12Down.Text = stName(70) : txCmd12Up.Enabled = True : txCmd12Down.Enabled = True
        Else : txCmd12Up.Enabled = False : txCmd12Down.Enabled = False

        End If
        a = gToggle(2) = 1
        If a = True Then
            txCmd13Up.Text = stName(71) : txCmd13Down.Text = stName(72) : txCmd13Up.Enabled = True : txCmd13Down.Enabled = True
        Else : txCmd13Up.Enabled = False : txCmd13Down.Enabled = False

        End If
        a = gToggle(3) = 1
        If a = True Then
            txCmd14Up.Text = stName(73) : txCmd14Down.Text = stName(74) : txCmd14Up.Enabled = True : txCmd14Down.Enabled = True
        Else : txCmd14Up.Enabled = False : txCmd14Down.Enabled = False

        End If
        a = gToggle(4) = 1
        If a = True Then
            txCmd15Up.Text = stName(75) : txCmd15Down.Text = stName(76) : txCmd15Up.Enabled = True : txCmd15Down.Enabled = True
        Else : txCmd15Up.Enabled = False : txCmd15Down.Enabled = False

        End If
        a = gToggle(5) = 1
        If a = True Then
            txCmd16Up.Text = stName(77) : txCmd16Down.Text = stName(78) : txCmd16Up.Enabled = True : txCmd16Down.Enabled = True
        Else : txCmd16Up.Enabled = False : txCmd16Down.Enabled = False

        End If
        a = gToggle(6) = 1
        If a = True Then
            txCmd17Up.Text = stName(79) : txCmd17Down.Text = stName(80) : txCmd17Up.Enabled = True : txCmd17Down.Enabled = True
        Else : txCmd17Up.Enabled = False : txCmd17Down.Enabled = False

        End If
        a = gToggle(7) = 1
        If a = True Then
            txCmd18Up.Text = stName(81) : txCmd18Down.Text = stName(82) : txCmd18Up.Enabled = True : txCmd18Down.Enabled = True
        Else : txCmd18Up.Enabled = False : txCmd18Down.Enabled = False

        End If
        a = gToggle(8) = 1
        If a = True Then
            txCmd19Up.Text = stName(83) : txCmd19Down.Text = stName(84) : txCmd19Up.Enabled = True : txCmd19Down.Enabled = True
        Else : txCmd19Up.Enabled = False : txCmd19Down.Enabled = False

        End If


    End Sub
    ''' <summary>
    ''' Loads the data before applying the enable rules, because LoadMe does not touch these output
    ''' controls. The Enabled settings made here therefore decide which fields the user can edit.
    ''' </summary>
    Private Sub frmName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Four flags, indices 0 to 3, one per video and audio output group.
        Dim aVideo(3) As Boolean
        LoadMe()

        ' Maps the machine type to a number of usable outputs. Types 4 and 5 give one output, 6
        ' and 7 give two, 8 gives three, and 10 gives all four.
        Select Case stMachineType
            Case 4, 5
                aVideo(0) = True : aVideo(1) = False : aVideo(2) = False
                aVideo(3) = False
            Case 6, 7
                aVideo(0) = True : aVideo(1) = True
                aVideo(2) = False : aVideo(3) = False
            Case 8
                aVideo(0) = True : aVideo(1) = True
                aVideo(2) = True : aVideo(3) = False
            Case 10
                aVideo(0) = True : aVideo(1) = True
                aVideo(2) = True : aVideo(3) = True
            ' Any unlisted type, including 9 or 0, falls through to all four outputs enabled, the
            ' same as type 10.
            Case Else
                aVideo(0) = True : aVideo(1) = True
                aVideo(2) = True : aVideo(3) = True
        End Select
        ' Each flag enables or disables six controls as a group: the video check box, the audio
        ' check box and both Up/Down boxes for that video and audio output. For example, type 6
        ' leaves outputs 1 and 2 editable and greys out 3 and 4.
        If aVideo(0) = True Then
            chkVideo1.Enabled = True : chkAudio1.Enabled = True : txVOut1Up.Enabled = True : txVOut1Down.Enabled = True
            txAOut1Up.Enabled = True : txAOut1Down.Enabled = True
        Else : chkVideo1.Enabled = False : chkAudio1.Enabled = False : txVOut1Up.Enabled = False : txVOut1Down.Enabled = False
            txAOut1Up.Enabled = False : txAOut1Down.Enabled = False

        End If
        If aVideo(1) = True Then
            chkVideo2.Enabled = True : chkAudio2.Enabled = True : txVOut2Up.Enabled = True : txVOut2Down.Enabled = True
            txAOut2Up.Enabled = True : txAOut2Down.Enabled = True
        Else : chkVideo2.Enabled = False : chkAudio2.Enabled = False : txVOut2Up.Enabled = False : txVOut2Down.Enabled = False
            txAOut2Up.Enabled = False : txAOut2Down.Enabled = False

        End If
        If aVideo(2) = True Then
            chkVideo3.Enabled = True : chkAudio3.Enabled = True : txVOut3Up.Enabled = True : txVOut3Down.Enabled = True
            txAOut3Up.Enabled = True : txAOut3Down.Enabled = True
        Else : chkVideo3.Enabled = False : chkAudio3.Enabled = False : txVOut3Up.Enabled = False : txVOut3Down.Enabled = False
            txAOut3Up.Enabled = False : txAOut3Down.Enabled = False

        End If
        If aVideo(3) = True Then
            chkVideo4.Enabled = True : chkAudio4.Enabled = True : txVOut4Up.Enabled = True : txVOut4Down.Enabled = True
            txAOut4Up.Enabled = True : txAOut4Down.Enabled = True
        Else : chkVideo4.Enabled = False : chkAudio4.Enabled = False : txVOut4Up.Enabled = False : txVOut4Down.Enabled = False
            txAOut4Up.Enabled = False : txAOut4Down.Enabled = False

        End If
        ' Type 10 disables the channel 9 and cursor 9 controls. For every other type, the else
        ' branch enables chk9 and the channel 9 and cursor 9 text boxes.
        If stMachineType = 10 Then
            chk9.Enabled = False : txCh9Up.Enabled = False : txCh9Down.Enabled = False
            chkCrs9.Enabled = False : txCrs9Up.Enabled = False : txCrs9Down.Enabled = False
        Else : chk9.Enabled = True : txCh9Up.Enabled = True : txCh9Down.Enabled = True
            txCrs9Up.Enabled = True : txCrs9Down.Enabled = True

        End If
        ' Puts the cursor in the title box once setup is done.
        txTitle.Select()
    End Sub


    ''' <summary>
    ''' SaveMe runs before mSaveMe, and both finish before the flag is set. If either raises an
    ''' exception, stNameSetFlag stays unchanged and Close is not reached.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        SaveMe()
        mSaveMe()
        ' Tells other code that names were saved through this form.
        stNameSetFlag = True
        Close()
    End Sub


End Class
End Namespace
