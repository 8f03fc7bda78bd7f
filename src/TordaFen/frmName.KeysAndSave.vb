' Two behaviours of the form live here. ProcessDialogKey turns a plain Enter into a Tab move, and
' Shift+Enter into a backward Tab move, unless a Button has focus. SaveMe copies the form's text
' boxes and check boxes into the shared arrays stName and stCheck at fixed indices. stMachineType
' decides whether the output-name slots are written directly or handed to panel objects through
' their DataSave calls. The gToggle entries decide whether each extra command slot takes its text
' or is blanked. The panel and loader saves run only after every array write.
Imports System.Security.Permissions

Namespace TordaFen
Partial Public Class frmName
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declarative security demand: where code access security is enforced, every caller on the
    ''' stack must hold UIPermission for all windows, or a SecurityException is raised before the
    ''' body runs.
    ''' </summary>
    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Starts as False, so if the Catch below swallows an exception, the method reports the key
        ' as not handled.
        Dim bRet As Boolean
        ' ActiveControl can be Nothing, for example when no child control has focus, so the branch
        ' below tests for it before using Name.
        Dim currentControl As Control = Me.ActiveControl
        Try
            If Not currentControl Is Nothing Then
                ' Trace output only; it writes the focused control's name to the console on every
                ' dialog key.
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", currentControl.Name)
                ' This is an exact type comparison, so a control derived from Button does not
                ' match and still gets the Enter-to-Tab handling below.
                If currentControl.GetType Is GetType(Button) Then
                    ' With a plain Button focused, the key goes to the base handling unchanged, so
                    ' Enter keeps its normal button behaviour.
                    bRet = MyBase.ProcessDialogKey(keyData)
                    ' Leaves the Try block with bRet already set, skipping the Enter conversion.
                    Exit Try
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ' The KeyCode mask strips modifiers before the Enter test, and the second test rejects
            ' Ctrl and Alt but allows Shift. For Shift+Enter, keyData is Enter Or Shift: the
            ' masked code is Enter and neither Ctrl nor Alt is set, so the branch is taken.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso
               (keyData And (Keys.Control Or Keys.Alt)) = Keys.None Then
                ' The argument is True when Shift is absent, so Enter moves focus forward and
                ' Shift+Enter moves it back, following the tab order.
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                ' Returning True marks the key as consumed, so no further dialog processing
                ' happens for this Enter.
                bRet = True
            Else
                ' Every other key, including Ctrl+Enter and Alt+Enter, gets the default dialog-key
                ' handling.
                bRet = MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception
        End Try
        Return bRet

    End Function

    ''' <summary>
    ''' Writes the whole form state into stName and stCheck in place. Slots a branch does not reach
    ''' keep whatever value they held before the call.
    ''' </summary>
    Private Sub SaveMe()

        ' Index 0 holds the title. Channels 1 to 9 take pairs at 2n-1 and 2n, so Ch1 goes to 1 and
        ' 2 and Ch9 to 17 and 18. Channel 0 comes after them at 19 and 20.
        stName(0) = txTitle.Text
        stName(1) = txCh1Up.Text
        stName(2) = txCh1Down.Text
        stName(3) = txCh2Up.Text
        stName(4) = txCh2Down.Text
        stName(5) = txCh3Up.Text
        stName(6) = txCh3Down.Text
        stName(7) = txCh4Up.Text
        stName(8) = txCh4Down.Text
        stName(9) = txCh5Up.Text
        stName(10) = txCh5Down.Text
        stName(11) = txCh6Up.Text
        stName(12) = txCh6Down.Text
        stName(13) = txCh7Up.Text
        stName(14) = txCh7Down.Text
        stName(15) = txCh8Up.Text
        stName(16) = txCh8Down.Text
        stName(17) = txCh9Up.Text
        stName(18) = txCh9Down.Text
        stName(19) = txCH0Up.Text
        stName(20) = txCH0Down.Text
        stName(19) = txCH0Up.Text
        stName(20) = txCH0Down.Text
        stName(19) = txCH0Up.Text
        stName(20) = txCH0Down.Text
        stName(19) = txCH0Up.Text
        stName(20) = txCH0Down.Text
        stName(19) = txCH0Up.Text
        stName(20) = txCH0Down.Text
        stName(19) = txCH0Up.Text
        stName(20) = txCH0Down.Text
        stName(19) = txCH0Up.Text
        stName(20) = txCH0Down.Text
        '--------------------
        '2020/02/19
        '--------------------

        Select Case stMachineType
            ' The range is inclusive at both ends. For these machine types, the output names are
            ' saved by the three panels rather than written into stName here.
            Case IXMETOR_6203 To IXMETOR_6208

                PanelDisplayPowerName1.DataSave()
                PanelAudioOutputNameIXMETOR6208.DataSave()
                PanelVideoOutputName1.DataSave()

            ' All other types write the output-name slots directly from the form's boxes.
            Case Else
                '--------------------
                'マルチ以外はすべて書き込み
                '--------------------

                stName(237) = txVOut1Up.Text
                stName(239) = txVOut2Up.Text
                stName(241) = txVOut3Up.Text
                stName(243) = txVOut4Up.Text

                ' Display names also go only to odd slots, from 269 to 277.
                stName(269) = txDOut.Text
                stName(271) = txDOut1.Text
                stName(273) = txDOut2.Text
                stName(275) = txDOut3.Text
                stName(277) = txDOut4.Text

                ' Audio outputs fill the pairs 245 to 252 without gaps, Up before Down.
                stName(245) = txAOut1Up.Text
                stName(246) = txAOut1Down.Text
                stName(247) = txAOut2Up.Text
                stName(248) = txAOut2Down.Text
                stName(249) = txAOut3Up.Text
                stName(250) = txAOut3Down.Text
                stName(251) = txAOut4Up.Text
                stName(252) = txAOut4Down.Text

        End Select


        ' Crs n takes slots 37+2n and 38+2n. Crs1 goes to 39 and 40, and Crs9 to 55 and 56, right
        ' after the Cmd block.
        stName(39) = txCrs1Up.Text
        stName(40) = txCrs1Down.Text
        stName(41) = txCrs2Up.Text
        stName(42) = txCrs2Down.Text
        stName(43) = txCrs3Up.Text
        stName(44) = txCrs3Down.Text
        stName(45) = txCrs4Up.Text
        stName(46) = txCrs4Down.Text
        stName(47) = txCrs5Up.Text
        stName(48) = txCrs5Down.Text
        stName(49) = txCrs6Up.Text
        stName(50) = txCrs6Down.Text
        stName(51) = txCrs7Up.Text
        stName(52) = txCrs7Down.Text
        stName(53) = txCrs8Up.Text
        stName(54) = txCrs8Down.Text
        stName(55) = txCrs9Up.Text
        stName(56) = txCrs9Down.Text

        ' Mem n takes slots 251+2n and 252+2n, so Mem1 goes to 253 and 254, and Mem8 to 267 and
        ' 268.
        stName(253) = txMem1Up.Text
        stName(254) = txMem1Down.Text
        stName(255) = txMem2Up.Text
        stName(256) = txMem2Down.Text
        stName(257) = txMem3Up.Text
        stName(258) = txMem3Down.Text
        stName(259) = txMem4Up.Text
        stName(260) = txMem4Down.Text
        stName(261) = txMem5Up.Text
        stName(262) = txMem5Down.Text
        stName(263) = txMem6Up.Text
        stName(264) = txMem6Down.Text
        stName(265) = txMem7Up.Text
        stName(266) = txMem7Down.Text
        stName(267) = txMem8Up.Text
        stName(268) = txMem8Down.Text


        ' Cmd n takes slots 19+2n and 20+2n. Cmd1 goes to 21 and 22, and Cmd9 to 37 and 38, so Cmd
        ' and Crs together cover 21 to 56.
        stName(21) = txCmd1Up.Text
        stName(22) = txCmd1Down.Text
        stName(23) = txCmd2Up.Text
        stName(24) = txCmd2Down.Text
        stName(25) = txCmd3Up.Text
        stName(26) = txCmd3Down.Text
        stName(27) = txCmd4Up.Text
        stName(28) = txCmd4Down.Text
        stName(29) = txCmd5Up.Text
        stName(30) = txCmd5Down.Text
        stName(31) = txCmd6Up.Text
        stName(32) = txCmd6Down.Text
        stName(33) = txCmd7Up.Text
        stName(34) = txCmd7Down.Text
        stName(35) = txCmd8Up.Text
        stName(36) = txCmd8Down.Text
        stName(37) = txCmd9Up.Text
        stName(38) = txCmd9Down.Text

        ' Each If/Else pair stores the box's Checked value. chk0 goes to index 9 while chk1 to
        ' chk9 go to 0 to 8, so channel 0 sits last, matching its name slots at 19 and 20.
        If chk0.Checked Then
            stCheck(9) = True
        Else
            stCheck(9) = False
        End If
        If chk1.Checked Then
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

        ' Video check boxes 1 to 4 go to stCheck 28 to 31 for every machine type.
        If chkVideo1.Checked Then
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


        ' The range test repeats the first Select. In the first branch, stCheck 32 to 35 and 83 to
        ' 87 keep their earlier values.
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208

                '--------------------
                'マルチ用のスイッチャーの場合
                '--------------------

            Case Else
                '--------------------
                'マルチ以外はすべて書き込み
                '--------------------

                If chkAudio1.Checked Then
                    ' Audio check boxes 1 to 4 go to stCheck 32 to 35.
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

                ' chkDisplay and chkDisplay1 to chkDisplay4 go to the consecutive indices 83 to
                ' 87.
                If chkDisplay.Checked Then
                    stCheck(83) = True
                Else
                    stCheck(83) = False
                End If
                If chkDisplay1.Checked Then
                    stCheck(84) = True
                Else
                    stCheck(84) = False
                End If
                If chkDisplay2.Checked Then
                    stCheck(85) = True
                Else
                    stCheck(85) = False
                End If
                If chkDisplay3.Checked Then
                    stCheck(86) = True
                Else
                    stCheck(86) = False
                End If
                If chkDisplay4.Checked Then
                    stCheck(87) = True
                Else
                    stCheck(87) = False
                End If


        End Select

        ' Crs n goes to stCheck 9+n, giving indices 10 to 18.
        If chkCrs1.Checked Then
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

        ' Mem n goes to stCheck 35+n, giving indices 36 to 43.
        If chkMem1.Checked Then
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

        ' Cmd n goes to stCheck 18+n, giving indices 19 to 27.
        If chkCmd1.Checked Then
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


        ' gToggle(k) gates command 11+k, whose pair sits at 67+2k and 68+2k. For k=8, Cmd19 goes
        ' to 83 and 84. A zero toggle writes empty strings, so a switched-off slot keeps no text
        ' from its box.
        If gToggle(0) <> 0 Then
            stName(67) = txCmd11Up.Text
            stName(68) = txCmd11Down.Text
        Else
            stName(67) = ""
            stName(68) = ""
        End If

        ' gToggle(1) gates Cmd12 at 69 and 70, following the same rule.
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


        ' gToggle(4) gates Cmd15 at 75 and 76.
        If gToggle(4) <> 0 Then
            stName(75) = txCmd15Up.Text
            stName(76) = txCmd15Down.Text
        Else
            stName(75) = ""
            stName(76) = ""
        End If


        If gToggle(5) <> 0 Then
            stName(77) = txCmd16Up.Text
            stName(78) = txCmd16Down.Text
        Else
            stName(77) = ""
            stName(78) = ""
        End If


        ' gToggle(6) gates Cmd17 at 79 and 80.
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

        ' Last toggle: gToggle(8) gates Cmd19 at 83 and 84. These are stName slots, separate from
        ' the stCheck indices 83 and 84 used above.
        If gToggle(8) <> 0 Then
            stName(83) = txCmd19Up.Text
            stName(84) = txCmd19Down.Text
        Else
            stName(83) = ""
            stName(84) = ""
        End If

        ' The preset panel saves after the memory boxes above, which models 21 to 24 hide.
        If stMachineType >= IXMETOR_6203 AndAlso stMachineType <= IXMETOR_6208 Then
            ' Same machine-type range as the two Select blocks. The preset-memory panel saves
            ' after the Mem slots 253 to 268 have been written.
            PanelNamePresetMemory1.DataSave()
        End If

        ' When IsIXMETOR_SSeries returns True, the loader's Save runs as the final step, after all
        ' array and panel writes.
        If IsIXMETOR_SSeries() Then
            MSDSNameFormLoader.Save()
        End If

    End Sub

End Class
End Namespace
