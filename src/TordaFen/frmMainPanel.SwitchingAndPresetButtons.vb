' Switches the main panel between two banks of four output rows (outputs 1–4 and outputs 5 up to
' stOutputMax) by relabelling and re-showing the same four label and panel controls.
' AudioOutputSwitchingStatus records which bank is on screen. ChangeDisplayInAudioOutputSwitching
' flips it and redraws, while DisplayInAudioOutputSwitching redraws the current bank unchanged.
' Preset buttons 9–12 send a recall message, wait for certain machine types, send a second message
' and then refresh the panel. The file also holds a debug-only F1 demo setup, greying of shared
' picture boxes in YPbPr50 mode, audio level slider limits and menu handlers that open modal
' forms.
Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The four display panels are reused for outputs 5–8. A panel shows only when its output
    ''' exists (stOutputMax reaches that number), its slot flag in wDisplayOutputFlag is set, and
    ''' the matching stCheck entry (226–229) is true. For example, with stOutputMax = 6, panels 3
    ''' and 4 are always hidden and panels 1 and 2 depend on the flags.
    ''' </summary>
    Private Sub ChangeVisibleFiveToEightDisplayPower()
        If stOutputMax >= 5 Then
            ' IIf evaluates both arguments before choosing, so stCheck(226) is read even when the
            ' slot flag is False. Its Object result is converted to Boolean for Visible.
            pnlDisplay1.Visible = IIf(wDisplayOutputFlag(0), stCheck(226), False)
        Else
            pnlDisplay1.Visible = False
        End If

        If stOutputMax >= 6 Then
            pnlDisplay2.Visible = IIf(wDisplayOutputFlag(1), stCheck(227), False)
        Else
            pnlDisplay2.Visible = False
        End If

        If stOutputMax >= 7 Then
            pnlDisplay3.Visible = IIf(wDisplayOutputFlag(2), stCheck(228), False)
        Else
            pnlDisplay3.Visible = False
        End If

        If stOutputMax >= 8 Then
            pnlDisplay4.Visible = IIf(wDisplayOutputFlag(3), stCheck(229), False)
        Else
            pnlDisplay4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles between the two banks. The new bank is drawn first and the status is written
    ''' afterwards. A status value other than the two listed leaves both the screen and the status
    ''' unchanged.
    ''' </summary>
    Private Sub ChangeDisplayInAudioOutputSwitching()
        Select Case AudioOutputSwitchingStatus
            Case AudioOutputSwitchingStatusEnum.displayOneToFourAudioOutput
                DisplayFiveToEightAudioOutput()
                ' Storing the new bank here means a later DisplayInAudioOutputSwitching redraws
                ' the bank that is now visible rather than flipping back.
                AudioOutputSwitchingStatus = AudioOutputSwitchingStatusEnum.displayFiveToEightAudioOutput
            Case AudioOutputSwitchingStatusEnum.displayFiveToEightAudioOutput
                DisplayOneToFourAudioOutput()
                AudioOutputSwitchingStatus = AudioOutputSwitchingStatusEnum.displayOneToFourAudioOutput
        End Select
    End Sub

    ''' <summary>
    ''' Redraws whichever bank the status already names without toggling it, so a refresh keeps the
    ''' user on the same page.
    ''' </summary>
    Private Sub DisplayInAudioOutputSwitching()
        Select Case AudioOutputSwitchingStatus
            Case AudioOutputSwitchingStatusEnum.displayOneToFourAudioOutput
                DisplayOneToFourAudioOutput()
            Case AudioOutputSwitchingStatusEnum.displayFiveToEightAudioOutput
                DisplayFiveToEightAudioOutput()
        End Select
    End Sub

    ''' <summary>
    ''' Names for outputs 1–4 come from stName pairs (245/246 for output 1 through 251/252 for
    ''' output 4). Names for outputs 5–8 come from AudioOutputTable instead. Each pair is passed to
    ''' VideoAudioSetName with 0 and the output number.
    ''' </summary>
    Private Sub DisplayOneToFourAudioOutput()
        btnAudioOutputSwitching.Text = My.Resources.STR_OUT & " 1 - 4"
        lblNameOut1.Text = VideoAudioSetName(stName(245), stName(246), 0, 1)
        lblNameOut2.Text = VideoAudioSetName(stName(247), stName(248), 0, 2)
        lblNameOut3.Text = VideoAudioSetName(stName(249), stName(250), 0, 3)
        lblNameOut4.Text = VideoAudioSetName(stName(251), stName(252), 0, 4)
        ChangeVisibleOneToFourAudioOutput()
    End Sub

    Private Sub DisplayFiveToEightAudioOutput()
        ' The caption's upper bound is stOutputMax, so a six-output unit reads "5 - 6". The labels
        ' for outputs 7 and 8 are still filled, but their panels are hidden by
        ' ChangeVisibleFiveToEightAudioOutput.
        btnAudioOutputSwitching.Text = My.Resources.STR_OUT & " 5 - " & CStr(stOutputMax)
        lblNameOut1.Text = VideoAudioSetName(AudioOutputTable.GetNameUp(5), AudioOutputTable.GetNameDown(5), 0, 5)
        lblNameOut2.Text = VideoAudioSetName(AudioOutputTable.GetNameUp(6), AudioOutputTable.GetNameDown(6), 0, 6)
        lblNameOut3.Text = VideoAudioSetName(AudioOutputTable.GetNameUp(7), AudioOutputTable.GetNameDown(7), 0, 7)
        lblNameOut4.Text = VideoAudioSetName(AudioOutputTable.GetNameUp(8), AudioOutputTable.GetNameDown(8), 0, 8)
        ChangeVisibleFiveToEightAudioOutput()
    End Sub

    ''' <summary>
    ''' A panel is visible only if the output exists, the slot flag is set and AudioOutputTable
    ''' reports its name display flag. wDisplayOutputFlag is indexed by panel position 0–3, not by
    ''' output number.
    ''' </summary>
    Private Sub ChangeVisibleOneToFourAudioOutput()
        If stOutputMax >= 1 Then
            PnlAudio1.Visible = IIf(wDisplayOutputFlag(0), AudioOutputTable.GetNameDisplayFlag(1), False)
        Else
            PnlAudio1.Visible = False
        End If

        If stOutputMax >= 2 Then
            pnlAudio2.Visible = IIf(wDisplayOutputFlag(1), AudioOutputTable.GetNameDisplayFlag(2), False)
        Else
            pnlAudio2.Visible = False
        End If

        If stOutputMax >= 3 Then
            pnlAudio3.Visible = IIf(wDisplayOutputFlag(2), AudioOutputTable.GetNameDisplayFlag(3), False)
        Else
            pnlAudio3.Visible = False
        End If

        If stOutputMax >= 4 Then
            pnlAudio4.Visible = IIf(wDisplayOutputFlag(3), AudioOutputTable.GetNameDisplayFlag(4), False)
        Else
            pnlAudio4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same four panels as the 1–4 bank, but the name display flags are for outputs 5–8. The slot
    ''' flags stay at positions 0–3, so output 5 shares wDisplayOutputFlag(0) with output 1.
    ''' </summary>
    Private Sub ChangeVisibleFiveToEightAudioOutput()
        If stOutputMax >= 5 Then
            PnlAudio1.Visible = IIf(wDisplayOutputFlag(0), AudioOutputTable.GetNameDisplayFlag(5), False)
        Else
            PnlAudio1.Visible = False
        End If

        If stOutputMax >= 6 Then
            pnlAudio2.Visible = IIf(wDisplayOutputFlag(1), AudioOutputTable.GetNameDisplayFlag(6), False)
        Else
            pnlAudio2.Visible = False
        End If

        If stOutputMax >= 7 Then
            pnlAudio3.Visible = IIf(wDisplayOutputFlag(2), AudioOutputTable.GetNameDisplayFlag(7), False)
        Else
            pnlAudio3.Visible = False
        End If

        If stOutputMax >= 8 Then
            pnlAudio4.Visible = IIf(wDisplayOutputFlag(3), AudioOutputTable.GetNameDisplayFlag(8), False)
        Else
            pnlAudio4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Because of Conditional("DEBUG"), calls to this method are dropped from builds without the
    ''' DEBUG symbol, so the KeyDown handler below does nothing in those builds.
    ''' </summary>
    <Conditional("DEBUG")>
    Private Sub StartDebugMode(e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F1
                ' F1 fills in a one-input, one-output machine with eight presets and no cross
                ' points, then redraws the whole form through DisplayMe.
                stMachineType = DFS_UHD01
                Timer1.Enabled = True
                ' With gTimeOutFlag and stDemoFlag both set, the preset buttons in this file send
                ' nothing while the demo state is active.
                gTimeOutFlag = True
                stMachineName = "DFS-01UHD"
                stMachineVersion = "1.00"
                stOutputMax = 1
                stInputMax = 1
                stCrossPointMax = 0
                stPresetMax = 8
                stCommandFlag = False
                ToolStripStatusMsg(Color.Blue, "", 0)
                stDemoFlag = True
                DisplayMe()
        End Select
    End Sub

    Private Sub frmMainPanel_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        StartDebugMode(e)
    End Sub

    ''' <summary>
    ''' Reports whether a channel number falls in the output bank now shown. In YPbPr50 mode the
    ''' even channels of the bank count as not shown. Example: on the 5–8 bank in YPbPr50, channel 6
    ''' gives False, 7 gives True and 3 gives False.
    ''' </summary>
    Private Function IsDisplayedChannelInIXMETOR6203(channelNumber As Integer) As Boolean
        Select Case OutputChannelSwitchingStatus
            Case OutputChannelSwitchingStatusEnum.displayOneToFourOutputChannel
                ' Uses non-short-circuit And and Or, so both comparisons are always evaluated;
                ' this has no side effects here.
                If gVideoFunction.ModeSelect = VideoMode.YPbPr50 And (channelNumber = 2 Or channelNumber = 4) Then
                    Return False
                ElseIf 1 <= channelNumber And channelNumber <= 4 Then
                    Return True
                End If
            Case OutputChannelSwitchingStatusEnum.displayFiveToEightOutputChannel
                If gVideoFunction.ModeSelect = VideoMode.YPbPr50 And (channelNumber = 6 Or channelNumber = 8) Then
                    Return False
                ElseIf 5 <= channelNumber And channelNumber <= 8 Then
                    Return True
                End If
        End Select

        ' Reached for channels outside the shown bank, or when the status matches neither bank.
        Return False
    End Function

    Private Sub lblMem10_Click(sender As Object, e As EventArgs) Handles lblMem10.Click

    End Sub

    Private Sub btnMem9_Click(sender As Object, e As EventArgs) Handles btnMem9.Click
        If LoadFlag = 2 AndAlso Not stDemoFlag AndAlso Not gTimeOutFlag Then
            mSendMessage("@RPM,9", True, 3, False, True)
            IfNeedWaitMainPanel()
            mSendMessage("@GSW", True, 3, False, True)
            RefreshMainPanel()
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as btnMem9, with preset number 10 in the recall message.
    ''' </summary>
    Private Sub btnMem10_Click(sender As Object, e As EventArgs) Handles btnMem10.Click
        If LoadFlag = 2 AndAlso Not stDemoFlag AndAlso Not gTimeOutFlag Then
            mSendMessage("@RPM,10", True, 3, False, True)
            IfNeedWaitMainPanel()
            mSendMessage("@GSW", True, 3, False, True)
            RefreshMainPanel()
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as btnMem9, with preset number 11 in the recall message.
    ''' </summary>
    Private Sub btnMem11_Click(sender As Object, e As EventArgs) Handles btnMem11.Click
        If LoadFlag = 2 AndAlso Not stDemoFlag AndAlso Not gTimeOutFlag Then
            mSendMessage("@RPM,11", True, 3, False, True)
            IfNeedWaitMainPanel()
            mSendMessage("@GSW", True, 3, False, True)
            RefreshMainPanel()
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as btnMem9, with preset number 12 in the recall message.
    ''' </summary>
    Private Sub btnMem12_Click(sender As Object, e As EventArgs) Handles btnMem12.Click
        If LoadFlag = 2 AndAlso Not stDemoFlag AndAlso Not gTimeOutFlag Then
            mSendMessage("@RPM,12", True, 3, False, True)
            IfNeedWaitMainPanel()
            mSendMessage("@GSW", True, 3, False, True)
            RefreshMainPanel()
        End If
    End Sub

    ''' <summary>
    ''' This only acts in YPbPr50 mode. Outputs 2 and 6 share the Out2 picture boxes, and outputs 4
    ''' and 8 share the Out4 boxes, matching the even channels hidden by
    ''' IsDisplayedChannelInIXMETOR6203. Any other out value changes nothing.
    ''' </summary>
    Private Sub IfNeedClearBackColor(out As Integer)
        If gVideoFunction.ModeSelect = VideoMode.YPbPr50 Then
            Select Case out
                ' Each case greys the OFF box and the 11–19 boxes for both video and audio of the
                ' shared row. Refresh forces an immediate repaint rather than waiting for the
                ' message loop.
                Case 2
                    picVChOFFOut2.BackColor = Color.Gray
                    picVChOFFOut2.Refresh()
                    picVCh11Out2.BackColor = Color.Gray
                    picVCh11Out2.Refresh()
                    picVCh12Out2.BackColor = Color.Gray
                    picVCh12Out2.Refresh()
                    picVCh13Out2.BackColor = Color.Gray
                    picVCh13Out2.Refresh()
                    picVCh14Out2.BackColor = Color.Gray
                    picVCh14Out2.Refresh()
                    picVCh15Out2.BackColor = Color.Gray
                    picVCh15Out2.Refresh()
                    picVCh16Out2.BackColor = Color.Gray
                    picVCh16Out2.Refresh()
                    picVCh17Out2.BackColor = Color.Gray
                    picVCh17Out2.Refresh()
                    picVCh18Out2.BackColor = Color.Gray
                    picVCh18Out2.Refresh()
                    picVCh19Out2.BackColor = Color.Gray
                    ' The audio boxes of the same row are greyed too, so both selections for the
                    ' output are cleared together.
                    picAChOFFOut2.BackColor = Color.Gray
                    picAChOFFOut2.Refresh()
                    picACh11Out2.BackColor = Color.Gray
                    picACh11Out2.Refresh()
                    picACh12Out2.BackColor = Color.Gray
                    picACh12Out2.Refresh()
                    picACh13Out2.BackColor = Color.Gray
                    picACh13Out2.Refresh()
                    picACh14Out2.BackColor = Color.Gray
                    picACh14Out2.Refresh()
                    picACh15Out2.BackColor = Color.Gray
                    picACh15Out2.Refresh()
                    picACh16Out2.BackColor = Color.Gray
                    picACh16Out2.Refresh()
                    picACh17Out2.BackColor = Color.Gray
                    picACh17Out2.Refresh()
                    picACh18Out2.BackColor = Color.Gray
                    picACh18Out2.Refresh()
                    picACh19Out2.BackColor = Color.Gray
                Case 4
                    picVChOFFOut4.BackColor = Color.Gray
                    picVChOFFOut4.Refresh()
                    picVCh11Out4.BackColor = Color.Gray
                    picVCh11Out4.Refresh()
                    picVCh12Out4.BackColor = Color.Gray
                    picVCh12Out4.Refresh()
                    picVCh13Out4.BackColor = Color.Gray
                    picVCh13Out4.Refresh()
                    picVCh14Out4.BackColor = Color.Gray
                    picVCh14Out4.Refresh()
                    picVCh15Out4.BackColor = Color.Gray
                    picVCh15Out4.Refresh()
                    picVCh16Out4.BackColor = Color.Gray
                    picVCh16Out4.Refresh()
                    picVCh17Out4.BackColor = Color.Gray
                    picVCh17Out4.Refresh()
                    picVCh18Out4.BackColor = Color.Gray
                    picVCh18Out4.Refresh()
                    picVCh19Out4.BackColor = Color.Gray
                    picAChOFFOut4.BackColor = Color.Gray
                    picAChOFFOut4.Refresh()
                    picACh11Out4.BackColor = Color.Gray
                    picACh11Out4.Refresh()
                    picACh12Out4.BackColor = Color.Gray
                    picACh12Out4.Refresh()
                    picACh13Out4.BackColor = Color.Gray
                    picACh13Out4.Refresh()
                    picACh14Out4.BackColor = Color.Gray
                    picACh14Out4.Refresh()
                    picACh15Out4.BackColor = Color.Gray
                    picACh15Out4.Refresh()
                    picACh16Out4.BackColor = Color.Gray
                    picACh16Out4.Refresh()
                    picACh17Out4.BackColor = Color.Gray
                    picACh17Out4.Refresh()
                    picACh18Out4.BackColor = Color.Gray
                    picACh18Out4.Refresh()
                    picACh19Out4.BackColor = Color.Gray
                Case 6
                    picVChOFFOut2.BackColor = Color.Gray
                    picVChOFFOut2.Refresh()
                    picVCh11Out2.BackColor = Color.Gray
                    picVCh11Out2.Refresh()
                    picVCh12Out2.BackColor = Color.Gray
                    picVCh12Out2.Refresh()
                    picVCh13Out2.BackColor = Color.Gray
                    picVCh13Out2.Refresh()
                    picVCh14Out2.BackColor = Color.Gray
                    picVCh14Out2.Refresh()
                    picVCh15Out2.BackColor = Color.Gray
                    picVCh15Out2.Refresh()
                    picVCh16Out2.BackColor = Color.Gray
                    picVCh16Out2.Refresh()
                    picVCh17Out2.BackColor = Color.Gray
                    picVCh17Out2.Refresh()
                    picVCh18Out2.BackColor = Color.Gray
                    picVCh18Out2.Refresh()
                    picVCh19Out2.BackColor = Color.Gray
                    picAChOFFOut2.BackColor = Color.Gray
                    picAChOFFOut2.Refresh()
                    picACh11Out2.BackColor = Color.Gray
                    picACh11Out2.Refresh()
                    picACh12Out2.BackColor = Color.Gray
                    picACh12Out2.Refresh()
                    picACh13Out2.BackColor = Color.Gray
                    picACh13Out2.Refresh()
                    picACh14Out2.BackColor = Color.Gray
                    picACh14Out2.Refresh()
                    picACh15Out2.BackColor = Color.Gray
                    picACh15Out2.Refresh()
                    picACh16Out2.BackColor = Color.Gray
                    picACh16Out2.Refresh()
                    picACh17Out2.BackColor = Color.Gray
                    picACh17Out2.Refresh()
                    picACh18Out2.BackColor = Color.Gray
                    picACh18Out2.Refresh()
                    picACh19Out2.BackColor = Color.Gray
                Case 8
                    picVChOFFOut4.BackColor = Color.Gray
                    picVChOFFOut4.Refresh()
                    picVCh11Out4.BackColor = Color.Gray
                    picVCh11Out4.Refresh()
                    picVCh12Out4.BackColor = Color.Gray
                    picVCh12Out4.Refresh()
                    picVCh13Out4.BackColor = Color.Gray
                    picVCh13Out4.Refresh()
                    picVCh14Out4.BackColor = Color.Gray
                    picVCh14Out4.Refresh()
                    picVCh15Out4.BackColor = Color.Gray
                    picVCh15Out4.Refresh()
                    picVCh16Out4.BackColor = Color.Gray
                    picVCh16Out4.Refresh()
                    picVCh17Out4.BackColor = Color.Gray
                    picVCh17Out4.Refresh()
                    picVCh18Out4.BackColor = Color.Gray
                    picVCh18Out4.Refresh()
                    picVCh19Out4.BackColor = Color.Gray
                    picAChOFFOut4.BackColor = Color.Gray
                    picAChOFFOut4.Refresh()
                    picACh11Out4.BackColor = Color.Gray
                    picACh11Out4.Refresh()
                    picACh12Out4.BackColor = Color.Gray
                    picACh12Out4.Refresh()
                    picACh13Out4.BackColor = Color.Gray
                    picACh13Out4.Refresh()
                    picACh14Out4.BackColor = Color.Gray
                    picACh14Out4.Refresh()
                    picACh15Out4.BackColor = Color.Gray
                    picACh15Out4.Refresh()
                    picACh16Out4.BackColor = Color.Gray
                    picACh16Out4.Refresh()
                    picACh17Out4.BackColor = Color.Gray
                    picACh17Out4.Refresh()
                    picACh18Out4.BackColor = Color.Gray
                    picACh18Out4.Refresh()
                    picACh19Out4.BackColor = Color.Gray
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The Finally block starts the poll (Timer1) again, for every machine type, whether or not the
    ''' wait dialog was shown.
    ''' </summary>
    Private Sub IfNeedWaitMainPanel()
        Try
            Select Case stMachineType
                ' The range case matches any machine type whose value lies between IXMETOR_6203
                ' and IXMETOR_6208 inclusive. Timer1 is stopped before the modal wait so it does
                ' not tick while the dialog is open.
                Case IXMETOR_6203 To IXMETOR_6208
                    Timer1.Enabled = False
                    frmWait.ShowDialog(15)
            End Select
        Finally
            Timer1.Enabled = True
        End Try
    End Sub

    Private Sub ToolStripMenuCrs_Click(sender As Object, e As EventArgs) Handles ToolStripMenuCrs.Click

    End Sub

    ''' <summary>
    ''' Output level sliders 1–4 get a maximum of 110 on IXMETOR_701AMP and 70 on every other type.
    ''' The loader's own SetMaximumToOutputAudioLevel runs afterwards, so anything it sets is
    ''' applied after these values.
    ''' </summary>
    Private Sub SetMaximumToOutputAudioLevel()
        Select Case stMachineType
            Case IXMETOR_701AMP
                trkBarOut1.Maximum = 110
                trkBarOut2.Maximum = 110
                trkBarOut3.Maximum = 110
                trkBarOut4.Maximum = 110
            Case Else
                trkBarOut1.Maximum = 70
                trkBarOut2.Maximum = 70
                trkBarOut3.Maximum = 70
                trkBarOut4.Maximum = 70
        End Select
        IXMETOR_SSeriesMainFormLoader.SetMaximumToOutputAudioLevel()
    End Sub

    ''' <summary>
    ''' Toolbar button forwards to the menu handler with the same sender and arguments, so both
    ''' entry points behave the same.
    ''' </summary>
    Private Sub ToolStripTVideoFunction_Click(sender As Object, e As EventArgs) Handles ToolStripTVideoFunction.Click
        映像機能ToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' When gGIVFlag is False, an error message box is shown and nothing else happens.
    ''' </summary>
    Private Sub ToolStripMenuOverlayBitmap_Click(sender As Object, e As EventArgs) Handles ToolStripMenuOverlayBitmap.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Past the gGIVFlag check, Not gGIVFlag is False, so this condition always holds. Whether
        ' the dialog opens then depends only on gTimeOutFlag.
        If Not (Not stDemoFlag And Not gGIVFlag) Then
            If Not gTimeOutFlag Then
                With OverlayBitmapForm
                    ' The form is disposed right after its modal dialog returns.
                    OverlayBitmapForm.ShowDialogResult()
                    .Dispose()
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Forwards to the overlay menu handler, so the flag checks and messages are shared.
    ''' </summary>
    Private Sub ToolStripTOverlayBitmap_Click(sender As Object, e As EventArgs) Handles ToolStripTOverlayBitmap.Click
        ToolStripMenuOverlayBitmap_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Same gating as the overlay handler: an error box when gGIVFlag is False, otherwise the
    ''' dialog opens unless timed out.
    ''' </summary>
    Private Sub FunctionAssignToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FunctionAssignToolStripMenuItem.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Not (Not stDemoFlag And Not gGIVFlag) Then
            If Not gTimeOutFlag Then
                With FunctionAssignForm
                    .ShowDialog()
                    .Dispose()
                End With
                ' Names are reloaded through the loader only after the dialog has closed. This is
                ' skipped when the dialog was not shown because of a timeout.
                IXMETOR_SSeriesMainFormLoader.LoadName()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Forwards to the function-assign menu handler, so the gating and the name reload are shared.
    ''' </summary>
    Private Sub ToolStripTFunctionAssignCommand_Click(sender As Object, e As EventArgs) Handles ToolStripTFunctionAssignCommand.Click
        FunctionAssignToolStripMenuItem_Click(sender, e)
    End Sub

End Class
End Namespace
