' Loads a naming dialog from the shared arrays stName (label strings) and stCheck (flags), then
' enables or disables its controls from the connected machine's input, output and cross-point
' counts. LoadMe copies the strings and flags into fixed text boxes and check boxes. For four
' machine types it hides the fixed group boxes and shows list panels that load their own data. The
' Load handler calls LoadMe first and only then applies the count-based enabling, so text is
' filled even into boxes that end up disabled. The OK button calls SaveMe, then mSaveMe, sets
' stNameSetFlag and closes the form.
Namespace TordaFen
Partial Public Class frmName
    Inherits System.Windows.Forms.Form
#Region "MSDSFormFunctions"

    ''' <summary>
    ''' Fills every control from stName and stCheck by fixed index. Each control reads its own slot
    ''' and nothing reads back from the form here, so the order of the assignment blocks does not
    ''' matter. Only the gToggle block decides whether a box gets text at all.
    ''' </summary>
    Private Sub LoadMe()

        txTitle.Text = stName(0)

        ' The four listed machine types switch the layout from the fixed group boxes to the
        ' resizable list panels. Any other type, including a value matching none of these
        ' constants, takes the Case Else layout.
        Select Case stMachineType

            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                GroupBox3.Visible = False
                GroupBox5.Visible = False
                GroupBox7.Visible = False
                GroupBox8.Visible = False

                PanelNamePresetMemory1.Visible = True
                PanelDisplayPowerName1.Visible = True
                PanelAudioOutputNameIXMETOR6208.Visible = True
                PanelVideoOutputName1.Visible = True
                ' The display-power panel gets one more row than there are outputs, the audio
                ' panel exactly one per output. For example, stOutputMax = 4 gives 5 display-power
                ' rows and 4 audio rows.
                PanelDisplayPowerName1.Count = stOutputMax + 1
                PanelAudioOutputNameIXMETOR6208.Count = stOutputMax

                ' IIf returns Object, so CInt is needed to assign Count. With ModeSelect = 1 the
                ' video panel is sized by stWindowMax, for any other value by stOutputMax. Both
                ' arguments are plain variables, so IIf evaluating both sides has no side effect
                ' here.
                PanelVideoOutputName1.Count = CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax))

                ' Each Count is assigned before the matching Initiarize call, and all Initiarize
                ' calls come before any DataLoad call. The preset-memory panel gets no Count or
                ' Initiarize call, only DataLoad.
                PanelDisplayPowerName1.Initiarize()
                PanelAudioOutputNameIXMETOR6208.Initiarize()
                PanelVideoOutputName1.Initiarize()

                PanelNamePresetMemory1.DataLoad()
                PanelDisplayPowerName1.DataLoad()
                PanelAudioOutputNameIXMETOR6208.DataLoad()
                PanelVideoOutputName1.DataLoad()

            ' The mirror of the branch above: the fixed group boxes come back and all four list
            ' panels are hidden, so only one layout is visible at a time.
            Case Else
                GroupBox3.Visible = True
                GroupBox5.Visible = True
                GroupBox7.Visible = True
                GroupBox8.Visible = True

                PanelNamePresetMemory1.Visible = False
                PanelDisplayPowerName1.Visible = False
                PanelAudioOutputNameIXMETOR6208.Visible = False
                PanelVideoOutputName1.Visible = False
        End Select

        ' Channel names sit in up/down pairs from index 1: channel n reads 2n-1 for Up and 2n for
        ' Down. For example, channel 3 uses 5 and 6, and the channel 0 pair follows channel 9 at
        ' 19 and 20.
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

        ' Cross-point pairs run from 39 to 56: cross point n reads 37+2n and 38+2n. For example,
        ' cross point 4 uses 45 and 46.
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

        ' Memory pairs run from 253 to 268: memory n reads 251+2n and 252+2n. For example, memory
        ' 8 uses 267 and 268.
        txMem1Up.Text = stName(253)
        txMem1Down.Text = stName(254)
        txMem2Up.Text = stName(255)
        txMem2Down.Text = stName(256)
        txMem3Up.Text = stName(257)
        txMem3Down.Text = stName(258)
        txMem4Up.Text = stName(259)
        txMem4Down.Text = stName(260)
        txMem5Up.Text = stName(261)
        txMem5Down.Text = stName(262)
        txMem6Up.Text = stName(263)
        txMem6Down.Text = stName(264)
        txMem7Up.Text = stName(265)
        txMem7Down.Text = stName(266)
        txMem8Up.Text = stName(267)
        txMem8Down.Text = stName(268)

        ' Command pairs sit between the channel and cross-point blocks, 21 to 38: command n reads
        ' 19+2n and 20+2n. For example, command 9 uses 37 and 38.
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

        ' Each video output reads only the odd slot of its pair (237, 239, 241, 243), and the
        ' digital-output boxes likewise step by two from 269 to 277. The audio outputs use full
        ' up/down pairs from 245 to 252, directly below the memory block at 253.
        txVOut1Up.Text = stName(237)
        txVOut2Up.Text = stName(239)
        txVOut3Up.Text = stName(241)
        txVOut4Up.Text = stName(243)
        txDOut.Text = stName(269)
        txDOut1.Text = stName(271)
        txDOut2.Text = stName(273)
        txDOut3.Text = stName(275)
        txDOut4.Text = stName(277)
        txAOut1Up.Text = stName(245)
        txAOut1Down.Text = stName(246)
        txAOut2Up.Text = stName(247)
        txAOut2Down.Text = stName(248)
        txAOut3Up.Text = stName(249)
        txAOut3Down.Text = stName(250)
        txAOut4Up.Text = stName(251)
        txAOut4Down.Text = stName(252)

        ' Each If/Else copies the flag unchanged into Checked. chk0 reads stCheck(9), while chk1
        ' to chk9 read stCheck(0) to stCheck(8), so check box N uses index N-1 and channel 0 comes
        ' last in the array.
        If stCheck(9) = True Then
            chk0.Checked = True
        Else
            chk0.Checked = False
        End If
        If stCheck(0) = True Then
            chk1.Checked = True
        Else
            chk1.Checked = False
        End If
        If stCheck(1) = True Then
            chk2.Checked = True
        Else
            chk2.Checked = False
        End If
        If stCheck(2) = True Then
            chk3.Checked = True
        Else
            chk3.Checked = False
        End If
        If stCheck(3) = True Then
            chk4.Checked = True
        Else
            chk4.Checked = False
        End If
        If stCheck(4) = True Then
            chk5.Checked = True
        Else
            chk5.Checked = False
        End If
        If stCheck(5) = True Then
            chk6.Checked = True
        Else
            chk6.Checked = False
        End If
        If stCheck(6) = True Then
            chk7.Checked = True
        Else
            chk7.Checked = False
        End If
        If stCheck(7) = True Then
            chk8.Checked = True
        Else
            chk8.Checked = False
        End If
        If stCheck(8) = True Then
            chk9.Checked = True
        Else
            chk9.Checked = False
        End If

        ' Video output check boxes read stCheck(28) to stCheck(31), and audio output boxes read
        ' stCheck(32) to stCheck(35), one flag per output in order.
        If stCheck(28) = True Then
            chkVideo1.Checked = True
        Else
            chkVideo1.Checked = False
        End If
        If stCheck(29) = True Then
            chkVideo2.Checked = True
        Else
            chkVideo2.Checked = False
        End If
        If stCheck(30) = True Then
            chkVideo3.Checked = True
        Else
            chkVideo3.Checked = False
        End If
        If stCheck(31) = True Then
            chkVideo4.Checked = True
        Else
            chkVideo4.Checked = False
        End If
        If stCheck(32) = True Then
            chkAudio1.Checked = True
        Else
            chkAudio1.Checked = False
        End If
        If stCheck(33) = True Then
            chkAudio2.Checked = True
        Else
            chkAudio2.Checked = False
        End If
        If stCheck(34) = True Then
            chkAudio3.Checked = True
        Else
            chkAudio3.Checked = False
        End If
        If stCheck(35) = True Then
            chkAudio4.Checked = True
        Else
            chkAudio4.Checked = False
        End If

        ' The display flags are at 83 to 87: chkDisplay reads 83, and chkDisplayN reads 83+N. For
        ' example, chkDisplay2 uses 85.
        If stCheck(83) = True Then
            chkDisplay.Checked = True
        Else
            chkDisplay.Checked = False
        End If
        If stCheck(84) = True Then
            chkDisplay1.Checked = True
        Else
            chkDisplay1.Checked = False
        End If
        If stCheck(85) = True Then
            chkDisplay2.Checked = True
        Else
            chkDisplay2.Checked = False
        End If
        If stCheck(86) = True Then
            chkDisplay3.Checked = True
        Else
            chkDisplay3.Checked = False
        End If
        If stCheck(87) = True Then
            chkDisplay4.Checked = True
        Else
            chkDisplay4.Checked = False
        End If
        ' Cross-point flags: chkCrsN reads stCheck(9+N), covering 10 to 18, right after the ten
        ' channel flags.
        If stCheck(10) = True Then
            chkCrs1.Checked = True
        Else
            chkCrs1.Checked = False
        End If
        If stCheck(11) = True Then
            chkCrs2.Checked = True
        Else
            chkCrs2.Checked = False
        End If
        If stCheck(12) = True Then
            chkCrs3.Checked = True
        Else
            chkCrs3.Checked = False
        End If
        If stCheck(13) = True Then
            chkCrs4.Checked = True
        Else
            chkCrs4.Checked = False
        End If
        If stCheck(14) = True Then
            chkCrs5.Checked = True
        Else
            chkCrs5.Checked = False
        End If
        If stCheck(15) = True Then
            chkCrs6.Checked = True
        Else
            chkCrs6.Checked = False
        End If
        If stCheck(16) = True Then
            chkCrs7.Checked = True
        Else
            chkCrs7.Checked = False
        End If
        If stCheck(17) = True Then
            chkCrs8.Checked = True
        Else
            chkCrs8.Checked = False
        End If
        If stCheck(18) = True Then
            chkCrs9.Checked = True
        Else
            chkCrs9.Checked = False
        End If
        ' Memory flags: chkMemN reads stCheck(35+N), covering 36 to 43, after the audio flags end
        ' at 35.
        If stCheck(36) = True Then
            chkMem1.Checked = True
        Else
            chkMem1.Checked = False
        End If
        If stCheck(37) = True Then
            chkMem2.Checked = True
        Else
            chkMem2.Checked = False
        End If
        If stCheck(38) = True Then
            chkMem3.Checked = True
        Else
            chkMem3.Checked = False
        End If
        If stCheck(39) = True Then
            chkMem4.Checked = True
        Else
            chkMem4.Checked = False
        End If
        If stCheck(40) = True Then
            chkMem5.Checked = True
        Else
            chkMem5.Checked = False
        End If
        If stCheck(41) = True Then
            chkMem6.Checked = True
        Else
            chkMem6.Checked = False
        End If
        If stCheck(42) = True Then
            chkMem7.Checked = True
        Else
            chkMem7.Checked = False
        End If
        If stCheck(43) = True Then
            chkMem8.Checked = True
        Else
            chkMem8.Checked = False
        End If
        ' Command flags: chkCmdN reads stCheck(18+N), covering 19 to 27, between the cross-point
        ' and video flags.
        If stCheck(19) = True Then
            chkCmd1.Checked = True
        Else
            chkCmd1.Checked = False
        End If
        If stCheck(20) = True Then
            chkCmd2.Checked = True
        Else
            chkCmd2.Checked = False
        End If
        If stCheck(21) = True Then
            chkCmd3.Checked = True
        Else
            chkCmd3.Checked = False
        End If
        If stCheck(22) = True Then
            chkCmd4.Checked = True
        Else
            chkCmd4.Checked = False
        End If
        If stCheck(23) = True Then
            chkCmd5.Checked = True
        Else
            chkCmd5.Checked = False
        End If
        If stCheck(24) = True Then
            chkCmd6.Checked = True
        Else
            chkCmd6.Checked = False
        End If
        If stCheck(25) = True Then
            chkCmd7.Checked = True
        Else
            chkCmd7.Checked = False
        End If
        If stCheck(26) = True Then
            chkCmd8.Checked = True
        Else
            chkCmd8.Checked = False
        End If
        If stCheck(27) = True Then
            chkCmd9.Checked = True
        Else
            chkCmd9.Checked = False
        End If


        ' gToggle(k) = 1 enables the txCmd(11+k) pair and fills it from stName(67+2k) and
        ' stName(68+2k). For example, k = 3 loads txCmd14 from 73 and 74. Any other value disables
        ' the pair without touching its text, so a disabled box keeps whatever text it already
        ' held.
        If gToggle(0) = 1 Then
            txCmd11Up.Text = stName(67)
            txCmd11Down.Text = stName(68)
            txCmd11Up.Enabled = True
            txCmd11Down.Enabled = True
        Else
            txCmd11Up.Enabled = False
            txCmd11Down.Enabled = False
        End If
        If gToggle(1) = 1 Then
            txCmd12Up.Text = stName(69)
            txCmd12Down.Text = stName(70)
            txCmd12Up.Enabled = True
            txCmd12Down.Enabled = True
        Else
            txCmd12Up.Enabled = False
            txCmd12Down.Enabled = False
        End If
        If gToggle(2) = 1 Then
            txCmd13Up.Text = stName(71)
            txCmd13Down.Text = stName(72)
            txCmd13Up.Enabled = True
            txCmd13Down.Enabled = True
        Else
            txCmd13Up.Enabled = False
            txCmd13Down.Enabled = False
        End If
        If gToggle(3) = 1 Then
            txCmd14Up.Text = stName(73)
            txCmd14Down.Text = stName(74)
            txCmd14Up.Enabled = True
            txCmd14Down.Enabled = True
        Else
            txCmd14Up.Enabled = False
            txCmd14Down.Enabled = False
        End If
        If gToggle(4) = 1 Then
            txCmd15Up.Text = stName(75)
            txCmd15Down.Text = stName(76)
            txCmd15Up.Enabled = True
            txCmd15Down.Enabled = True
        Else
            txCmd15Up.Enabled = False
            txCmd15Down.Enabled = False
        End If
        If gToggle(5) = 1 Then
            txCmd16Up.Text = stName(77)
            txCmd16Down.Text = stName(78)
            txCmd16Up.Enabled = True
            txCmd16Down.Enabled = True
        Else
            txCmd16Up.Enabled = False
            txCmd16Down.Enabled = False
        End If
        If gToggle(6) = 1 Then
            txCmd17Up.Text = stName(79)
            txCmd17Down.Text = stName(80)
            txCmd17Up.Enabled = True
            txCmd17Down.Enabled = True
        Else
            txCmd17Up.Enabled = False
            txCmd17Down.Enabled = False
        End If
        If gToggle(7) = 1 Then
            txCmd18Up.Text = stName(81)
            txCmd18Down.Text = stName(82)
            txCmd18Up.Enabled = True
            txCmd18Down.Enabled = True
        Else
            txCmd18Up.Enabled = False
            txCmd18Down.Enabled = False
        End If
        If gToggle(8) = 1 Then
            txCmd19Up.Text = stName(83)
            txCmd19Down.Text = stName(84)
            txCmd19Up.Enabled = True
            txCmd19Down.Enabled = True
        Else
            txCmd19Up.Enabled = False
            txCmd19Down.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs once when the form is shown. It fills the controls via LoadMe, then applies the enable
    ''' rules, then hands the form to the S-series loader when that check passes.
    ''' </summary>
    Private Sub frmName_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Must run before the enable rules below, because LoadMe itself disables command boxes by
        ' gToggle and those states are not revisited here.
        LoadMe()
        chkDisplay.Enabled = True

        ' Output 1 has three cases. Normal machines with at least one output get everything
        ' enabled. IXMETOR_701AMP keeps only the display controls enabled, whatever stOutputMax
        ' is. Anything else, such as stOutputMax = 0, disables the whole row. `And` evaluates both
        ' comparisons, which is harmless here.
        If stOutputMax >= 1 And stMachineType <> IXMETOR_701AMP Then
            chkVideo1.Enabled = True
            chkAudio1.Enabled = True
            chkDisplay1.Enabled = True
            txVOut1Up.Enabled = True
            txDOut1.Enabled = True
            txAOut1Up.Enabled = True
            txAOut1Down.Enabled = True
        ElseIf stMachineType = IXMETOR_701AMP Then
            chkVideo1.Enabled = False
            chkAudio1.Enabled = False
            chkDisplay1.Enabled = True
            txVOut1Up.Enabled = False
            txDOut1.Enabled = True
            txAOut1Up.Enabled = False
            txAOut1Down.Enabled = False
        Else
            chkVideo1.Enabled = False
            chkAudio1.Enabled = False
            chkDisplay1.Enabled = False
            txVOut1Up.Enabled = False
            txDOut1.Enabled = False
            txAOut1Up.Enabled = False
            txAOut1Down.Enabled = False
        End If

        ' Outputs 2 to 4 follow only stOutputMax, with no machine-type exception. For example,
        ' stOutputMax = 2 enables rows 1 and 2 and disables rows 3 and 4.
        If stOutputMax >= 2 Then
            chkVideo2.Enabled = True
            chkAudio2.Enabled = True
            chkDisplay2.Enabled = True
            txVOut2Up.Enabled = True
            txDOut2.Enabled = True
            txAOut2Up.Enabled = True
            txAOut2Down.Enabled = True

        Else
            chkVideo2.Enabled = False
            chkAudio2.Enabled = False
            chkDisplay2.Enabled = False
            txVOut2Up.Enabled = False
            txDOut2.Enabled = False
            txAOut2Up.Enabled = False
            txAOut2Down.Enabled = False
        End If
        If stOutputMax >= 3 Then
            chkVideo3.Enabled = True
            chkAudio3.Enabled = True
            chkDisplay3.Enabled = True
            txVOut3Up.Enabled = True
            txDOut3.Enabled = True
            txAOut3Up.Enabled = True
            txAOut3Down.Enabled = True
        Else
            chkVideo3.Enabled = False
            chkAudio3.Enabled = False
            chkDisplay3.Enabled = False
            txVOut3Up.Enabled = False
            txDOut3.Enabled = False
            txAOut3Up.Enabled = False
            txAOut3Down.Enabled = False
        End If
        If stOutputMax >= 4 Then

            chkVideo4.Enabled = True
            chkAudio4.Enabled = True
            chkDisplay4.Enabled = True
            txVOut4Up.Enabled = True
            txDOut4.Enabled = True
            txAOut4Up.Enabled = True
            txAOut4Down.Enabled = True

        Else
            chkVideo4.Enabled = False
            chkAudio4.Enabled = False
            chkDisplay4.Enabled = False
            txVOut4Up.Enabled = False
            txDOut4.Enabled = False
            txAOut4Up.Enabled = False
            txAOut4Down.Enabled = False
        End If
        ' There is no Else here: with exactly one input, channels 2 to 5 are disabled, and with
        ' any other count their Enabled state is left as it already was. Channel 1 and channel 0
        ' are never changed by this handler.
        If stInputMax = 1 Then
            chk2.Enabled = False
            txCh2Up.Enabled = False
            txCh2Down.Enabled = False
            chk3.Enabled = False
            txCh3Up.Enabled = False
            txCh3Down.Enabled = False
            chk4.Enabled = False
            txCh4Up.Enabled = False
            txCh4Down.Enabled = False
            chk5.Enabled = False
            txCh5Up.Enabled = False
            txCh5Down.Enabled = False
        End If
        ' Channels 6 to 9 each switch on a threshold of stInputMax, interleaved with the
        ' cross-point checks. For example, stInputMax = 7 enables channels 6 and 7 and disables 8
        ' and 9.
        If stInputMax >= 6 Then
            chk6.Enabled = True
            txCh6Up.Enabled = True
            txCh6Down.Enabled = True
        Else
            chk6.Enabled = False
            txCh6Up.Enabled = False
            txCh6Down.Enabled = False
        End If
        ' Cross points 6 to 9 use stCrossPointMax the same way, and cross points 1 to 5 are not
        ' touched. For example, stCrossPointMax = 8 enables cross points 6 to 8 and disables 9.
        If stCrossPointMax >= 6 Then
            chkCrs6.Enabled = True
            txCrs6Up.Enabled = True
            txCrs6Down.Enabled = True
        Else
            chkCrs6.Enabled = False
            txCrs6Up.Enabled = False
            txCrs6Down.Enabled = False
        End If
        If stInputMax >= 7 Then
            chk7.Enabled = True
            txCh7Up.Enabled = True
            txCh7Down.Enabled = True
        Else
            chk7.Enabled = False
            txCh7Up.Enabled = False
            txCh7Down.Enabled = False
        End If
        If stCrossPointMax >= 7 Then
            chkCrs7.Enabled = True
            txCrs7Up.Enabled = True
            txCrs7Down.Enabled = True
        Else
            chkCrs7.Enabled = False
            txCrs7Up.Enabled = False
            txCrs7Down.Enabled = False
        End If
        If stInputMax >= 8 Then
            chk8.Enabled = True
            txCh8Up.Enabled = True
            txCh8Down.Enabled = True
        Else
            chk8.Enabled = False
            txCh8Up.Enabled = False
            txCh8Down.Enabled = False
        End If
        If stCrossPointMax >= 8 Then
            chkCrs8.Enabled = True
            txCrs8Up.Enabled = True
            txCrs8Down.Enabled = True
        Else
            chkCrs8.Enabled = False
            txCrs8Up.Enabled = False
            txCrs8Down.Enabled = False
        End If
        If stInputMax >= 9 Then
            chk9.Enabled = True
            txCh9Up.Enabled = True
            txCh9Down.Enabled = True
        Else
            chk9.Enabled = False
            txCh9Up.Enabled = False
            txCh9Down.Enabled = False
        End If
        If stCrossPointMax >= 9 Then
            chkCrs9.Enabled = True
            txCrs9Up.Enabled = True
            txCrs9Down.Enabled = True
        Else
            chkCrs9.Enabled = False
            txCrs9Up.Enabled = False
            txCrs9Down.Enabled = False
        End If
        ' For DFS_UHD01, GroupBox1 is disabled and TabPage1 is removed from the tab control, not
        ' just hidden, and the tab control is redrawn immediately.
        If stMachineType = DFS_UHD01 Then
            GroupBox1.Enabled = False
            TabControl1.TabPages.Remove(TabPage1)
            TabControl1.Refresh()
        End If
        ' This is applied after the per-box settings. In Windows Forms, a disabled container makes
        ' all of its children unusable, so stCommandFlag = False overrides any command box enabled
        ' above.
        grpCmd.Enabled = stCommandFlag

        ' Puts the initial focus on the title box once all enabling is finished.
        txTitle.Select()

        ' Runs last, so any control changes made by MSDSNameFormLoader are not overwritten by the
        ' steps above.
        If IsIXMETOR_SSeries() Then MSDSNameFormLoader.Load(Me)
    End Sub
#End Region


    ''' <summary>
    ''' Calls SaveMe and then mSaveMe in that order, and sets stNameSetFlag before closing, so the
    ''' flag is already set when the form closes. Closing any other way leaves the flag unchanged by
    ''' this form.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        SaveMe()
        mSaveMe()
        stNameSetFlag = True
        Me.Close()
    End Sub

    Private Sub txVOut1Up_TextChanged(sender As Object, e As EventArgs) Handles txVOut1Up.TextChanged

    End Sub

    Private Sub txCrs1Up_TextChanged(sender As Object, e As EventArgs) Handles txCrs1Up.TextChanged

    End Sub

    Private Sub chkCrs1_CheckedChanged(sender As Object, e As EventArgs) Handles chkCrs1.CheckedChanged

    End Sub

    Private Sub PanelDisplayPowerName1_Load(sender As Object, e As EventArgs) Handles PanelDisplayPowerName1.Load

    End Sub
End Class
End Namespace
