' Runs the main panel's paging between output channels 1–4 and 5–8 for three independent groups:
' the crosspoint and output names, display power, and audio output. Each group keeps its own page
' state, and the panel always shows four slots. The page buttons flip that state, redraw the
' labels and the crosspoint marks, and re-query the device. The Send… helpers turn a displayed
' slot number into a real output number by adding 4 on the 5–8 page before calling mSendMessage.
' RefreshMainPanel and the menu handlers read device state first and then redraw using the current
' pages.
Imports System.IO.Ports
Imports System.Threading

Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each enum has only two values: the 1–4 page and the 5–8 page. This is because every group
    ''' shows four slots at a time.
    ''' </summary>
    Enum OutputChannelSwitchingStatusEnum
        displayOneToFourOutputChannel
        displayFiveToEightOutputChannel
    End Enum
    Enum DisplayPowerSwitchingStatusEnum
        displayOneToFourDisplayPower
        displayFiveToEightDisplayPower
    End Enum
    Enum AudioOutputSwitchingStatusEnum
        displayOneToFourAudioOutput
        displayFiveToEightAudioOutput
    End Enum
    ''' <summary>
    ''' These are three separate page states, so the output, display power and audio pages can
    ''' differ from one another. Each starts at its enum's first member, the 1–4 page, because an
    ''' enum property defaults to zero.
    ''' </summary>
    Private Property OutputChannelSwitchingStatus As OutputChannelSwitchingStatusEnum
    Private Property DisplayPowerSwitchingStatus As DisplayPowerSwitchingStatusEnum
    Private Property AudioOutputSwitchingStatus As AudioOutputSwitchingStatusEnum

    ''' <summary>
    ''' Before opening the name dialog, this polls gSendFlag up to 32768 times with no delay and
    ''' leaves early once it is False. If the flag stays True, the dialog opens anyway after the
    ''' loop ends.
    ''' </summary>
    Private Sub ToolStripMenuName_Click(sender As Object, e As EventArgs) Handles ToolStripMenuName.Click
        Dim wCnt As Integer
        For wCnt = 0 To 32767
            If gSendFlag = False Then
                Exit For
            End If
        Next
        ' Cleared before the dialog opens so that a refresh happens only if the dialog itself sets
        ' the flag again.
        stNameSetFlag = False
        ' Only the IXMETOR_701 model uses the direct-input name form; every other model uses
        ' frmName.
        If stMachineType = MACHINE_TYPE.IXMETOR_701 Then
            '直接入力
            frmNameEX32.ShowDialog()
            frmNameEX32.Dispose()
        Else
            frmName.ShowDialog()
            frmName.Dispose()
        End If
        ' Labels are redrawn only when names were actually set. The link grid is redrawn only
        ' while gTaskFlag(1) is set.
        If stNameSetFlag = True Then
            '更新処理
            DisplayMe()
            If gTaskFlag(1) = True Then
                frmCmdLink.GridLinkDraw()
            End If
            ' Only these four models use the paged output labels, so only they need the paged
            ' names rebuilt.
            If Module1.stMachineType = Module1.MACHINE_TYPE.IXMETOR_801 Or Module1.stMachineType = Module1.MACHINE_TYPE.IXMETOR_801A Or Module1.stMachineType = Module1.MACHINE_TYPE.MGP_72_40 Or Module1.stMachineType = Module1.MACHINE_TYPE.MGP_72_41 Then
                RefreshDisplayName()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The timer keeps ticking until LoadFlag reaches 2. It then posts the ready message once for
    ''' 3000 and turns itself off, so the message is not repeated.
    ''' </summary>
    Private Sub tmExec_Tick(sender As Object, e As EventArgs) Handles tmExec.Tick
        If LoadFlag = 2 Then
            ToolStripStatusMsg(Color.Blue, My.Resources.STR028, 3000)
            tmExec.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shares the switching-mode menu's handler, so both entry points behave the same.
    ''' </summary>
    Private Sub ToolStripVA_Click(sender As Object, e As EventArgs) Handles ToolStripVA.Click
        ToolStripMenuSwitchingMode_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Ignored until LoadFlag is 2. Each press cycles VIDEO_AUDIO_SW to VIDEO_SW to AUDIO_SW and
    ''' back to VIDEO_AUDIO_SW. Any other mode value is left unchanged and not redrawn.
    ''' </summary>
    Private Sub btnSwitchingMode_Click(sender As Object, e As EventArgs) Handles btnSwitchingMode.Click
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW

                stSwitchingMode = STATE_SWITCH_MODE.VIDEO_SW
                DisplaySwitchingMode(stSwitchingMode)

            Case STATE_SWITCH_MODE.VIDEO_SW

                stSwitchingMode = STATE_SWITCH_MODE.AUDIO_SW
                DisplaySwitchingMode(stSwitchingMode)

            Case STATE_SWITCH_MODE.AUDIO_SW

                stSwitchingMode = STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                DisplaySwitchingMode(stSwitchingMode)

        End Select
    End Sub

    ''' <summary>
    ''' When the S-series loader reports that it handled the refresh, nothing else runs. Otherwise
    ''' the query set depends on the model, and only the paged models redraw their labels and
    ''' crosspoint here.
    ''' </summary>
    Private Sub RefreshMainPanel()
        If IXMETOR_SSeriesMainFormLoader.RunRefreshMainPanel() = True Then
            Exit Sub
        End If


        If stMachineType = MACHINE_TYPE.IXMETOR_801 OrElse
            stMachineType = MACHINE_TYPE.IXMETOR_801A OrElse
            stMachineType = MACHINE_TYPE.MGP_72_40 OrElse
            stMachineType = MACHINE_TYPE.MGP_72_41 Then
            ' One-second polling is paused while the six queries are sent and resumed straight
            ' after them. The audio refresh and the redraw then run with polling active again.
            Timer1.Enabled = False  '１秒ポーリングストップ
            mSendMessage("@GOR", True, 10, False, False)
            mSendMessage("@GSW", True, 10, False, False)
            mSendMessage("@GAM", True, 10, False, False)
            mSendMessage("@GSL", True, 10, False, False)
            mSendMessage("@GDS", True, 10, False, False)
            mSendMessage("@GTS,0", True, 10, False, False)
            Timer1.Enabled = True   '１秒ポーリングスタート
            RefreshAudioMain()
            '表示を更新する。
            DisplayInOutputChannelSwitching()
            DisplayCrossPointPanelInOutputChannelSwitching()
        ElseIf stMachineType = MACHINE_TYPE.IXMETOR_701A Then
            mSendMessage("@GSW", True, 10, False, False)
            mSendMessage("@GAM", True, 10, False, False)
            mSendMessage("@GAV", True, 10, False, False)
            mSendMessage("@GDS", True, 10, False, False)
            mSendMessage("@GTS,0", True, 10, False, False)
            RefreshAudioMain()
        Else
            mSendMessage("@GSW", True, 10, False, False)
            mSendMessage("@GAM", True, 10, False, False)
            mSendMessage("@GSL", True, 10, False, False)
            mSendMessage("@GDS", True, 10, False, False)
            mSendMessage("@GTS,0", True, 10, False, False)
            RefreshAudioMain()
        End If
    End Sub

    Private Sub StatusStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

    Private Sub lblCmd8_Click(sender As Object, e As EventArgs) Handles lblCmd8.Click

    End Sub

    Private Sub ToolStripM_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStripM.ItemClicked

    End Sub

    Private Sub trkBarOut1_Scroll(sender As Object, e As EventArgs) Handles trkBarOut1.Scroll

    End Sub

    Private Sub trkBarOut2_Scroll(sender As Object, e As EventArgs) Handles trkBarOut2.Scroll

    End Sub

    Private Sub trkBarOut3_Scroll(sender As Object, e As EventArgs) Handles trkBarOut3.Scroll

    End Sub

    Private Sub trkBarOut4_Scroll(sender As Object, e As EventArgs) Handles trkBarOut4.Scroll

    End Sub

    Private Sub trkBarOut3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles trkBarOut3.KeyPress

    End Sub

    Private Sub 設定SToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 設定SToolStripMenuItem1.Click

    End Sub

    Private Sub picMute1_Click(sender As Object, e As EventArgs) Handles picMute1.Click

    End Sub

    Private Sub lblNameOut1_Click(sender As Object, e As EventArgs) Handles lblNameOut1.Click

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub lblCrs1_Click(sender As Object, e As EventArgs) Handles lblCrs1.Click

    End Sub

    Private Sub ToolStripMenuData_Click(sender As Object, e As EventArgs) Handles ToolStripMenuData.Click

    End Sub

    Private Sub ToolStripMenuBmp_Click(sender As Object, e As EventArgs) Handles ToolStripMenuBmp.Click

    End Sub
    ''' <summary>
    ''' When gGIVFlag is False, an error box is shown and nothing opens. When gTaskFlag(40) is set,
    ''' the open status window is raised instead of opening another. Setting TopMost True and then
    ''' False brings it to the front without leaving it pinned there.
    ''' </summary>
    Private Sub 映像機能ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 映像機能ToolStripMenuItem.Click
        If gGIVFlag = False Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If gTaskFlag(40) = True Then
            frmVideoStatus.TopMost = True
            frmVideoStatus.TopMost = False
            frmVideoStatus.Select()
            Exit Sub
        End If
        ' The child form is chosen by model. Models not listed open nothing in this Select.
        Select Case stMachineType

            Case MACHINE_TYPE.IXMETOR_801,
             MACHINE_TYPE.IXMETOR_801A,
             MACHINE_TYPE.MGP_72_40,
             MACHINE_TYPE.MGP_72_41
                CombinationVideoForm.ShowChildForm(Me)
                Exit Select
            Case MACHINE_TYPE.IXMETOR_701A

                IXMETOR701AMPPinPForm.ShowChildForm(Me)
                Exit Select
            Case Else

                Exit Select
        End Select
        ' This check sits outside the Select, so S-series models open the 701A form whatever the
        ' Select did.
        If IsIXMETOR_SSeries() = True Then
            IXMETOR701AMPPinPForm.ShowChildForm(Me)
        End If

        ' For the paged models, old crosspoint marks are cleared and redrawn for the current page,
        ' and every label is rebuilt after the child form is shown.
        If stMachineType = MACHINE_TYPE.IXMETOR_801 OrElse
           stMachineType = MACHINE_TYPE.IXMETOR_801A OrElse
           stMachineType = MACHINE_TYPE.MGP_72_40 OrElse
           stMachineType = MACHINE_TYPE.MGP_72_41 Then
            'Use output channel switching in case IXMETOR-801
            DisplayVideoClear()
            DisplayAudioClear()
            DisplayCrossPointPanelInOutputChannelSwitching()
            RefreshDisplayName()
        End If

    End Sub

    Private Sub btnOutputChannelSwitching_Click(sender As Object, e As EventArgs) Handles btnOutputChannelSwitching.Click
        'Display next status
        ChangeDisplayInOutputChannelSwitching()
        'Clear crossPoint panel
        DisplayVideoClear()
        DisplayAudioClear()
        DisplayCrossPointPanelInOutputChannelSwitching()
        mSendMessage("@GSW", True, 3, False, True)
    End Sub
    ''' <summary>
    ''' Draws the crosspoint for whichever output page is current, without changing the page.
    ''' </summary>
    Private Sub DisplayCrossPointPanelInOutputChannelSwitching()
        Select Case OutputChannelSwitchingStatus
            Case OutputChannelSwitchingStatusEnum.displayOneToFourOutputChannel
                DisplayCrossPointPanelOneToFour()
            Case OutputChannelSwitchingStatusEnum.displayFiveToEightOutputChannel
                DisplayCrossPointPanelFiveToEight()
        End Select
    End Sub
    ''' <summary>
    ''' Slot n receives stVideoCh(n-1) as its third argument and stVideoCh(n+3) as its second. For
    ''' example, slot 1 calls DisplayVideo(1, stVideoCh(4), stVideoCh(0)). The audio call follows
    ''' the same pattern with stAudioCh.
    ''' </summary>
    Private Sub DisplayCrossPointPanelOneToFour()
        Dim wCnt As Integer
        For wCnt = 0 To 4 - 1
            Call DisplayVideo(wCnt + 1, stVideoCh(wCnt + 4), stVideoCh(wCnt))
            Call DisplayAudio(wCnt + 1, stAudioCh(wCnt + 4), stAudioCh(wCnt))
        Next
    End Sub

    ''' <summary>
    ''' The row count is 4 in ModeSelect 1. Otherwise it is stOutputMax - 4; for example,
    ''' stOutputMax 6 gives 2 rows, for outputs 5 and 6. At 4 or fewer outputs the loop does not
    ''' run.
    ''' </summary>
    Private Sub DisplayCrossPointPanelFiveToEight()
        Dim wCnt As Integer
        Dim outputChannelDisplayed As Integer
        'case 2 input & 2 output
        If gVideoFunction.ModeSelect = 1 Then
            outputChannelDisplayed = 4
        Else
            'case 1 input 1 output
            outputChannelDisplayed = stOutputMax - 4
        End If

        For wCnt = 0 To outputChannelDisplayed - 1
            ' Here the first argument is the real output, 5 to 8, and the array elements are in
            ' the opposite order from the 1–4 page. So the third argument is again the element for
            ' the shown output: output 5 gets stVideoCh(4) third and stVideoCh(0) second.
            Call DisplayVideo(wCnt + 1 + 4, stVideoCh(wCnt), stVideoCh(wCnt + 4))
            Call DisplayAudio(wCnt + 1 + 4, stAudioCh(wCnt), stAudioCh(wCnt + 4))
        Next
    End Sub
    Private Sub btnDisplayPowerSwitching_Click(sender As Object, e As EventArgs) Handles btnDisplayPowerSwitching.Click
        ChangeDisplayInDisplayPowerSwitching()
        mSendMessage("@GDS", True, 3, False, True)
    End Sub

    Private Sub btnAudioOutputSwitching_Click(sender As Object, e As EventArgs) Handles btnAudioOutputSwitching.Click
        ChangeDisplayInAudioOutputSwitching()
        mSendMessage("@GSL", True, 3, False, True)
        mSendMessage("@GAM", True, 10, False, False)
        RefreshAudioMain()
    End Sub
    Private Sub SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(inputChannelNumber As Integer, InDisplayedOutputChannelNumber As Integer)
        Dim outputChannelNumber As Integer
        Select Case OutputChannelSwitchingStatus
            Case OutputChannelSwitchingStatusEnum.displayOneToFourOutputChannel
                outputChannelNumber = InDisplayedOutputChannelNumber

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Both Video&Audio
                        mSendMessage("@SSW," + inputChannelNumber.ToString() + "," + InDisplayedOutputChannelNumber.ToString(), True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video only
                        mSendMessage("@SSV," + inputChannelNumber.ToString() + "," + InDisplayedOutputChannelNumber.ToString(), True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW

                        'Audio only
                        mSendMessage("@SSA," + inputChannelNumber.ToString() + "," + InDisplayedOutputChannelNumber.ToString(), True, 3, False, True)
                End Select
            Case OutputChannelSwitchingStatusEnum.displayFiveToEightOutputChannel
                outputChannelNumber = InDisplayedOutputChannelNumber + 4
                'Display case output channel 5 - 8
                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Both Video&Audio
                        mSendMessage("@SSW," + inputChannelNumber.ToString() + "," + outputChannelNumber.ToString(), True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video only
                        mSendMessage("@SSV," + inputChannelNumber.ToString() + "," + outputChannelNumber.ToString(), True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio only
                        mSendMessage("@SSA," + inputChannelNumber.ToString() + "," + outputChannelNumber.ToString(), True, 3, False, True)
                End Select
        End Select
    End Sub
    Private Sub SendBRIVIRIOCommandDisplayPowerSwitchingInNeedOutputChannelSwitchingUnit(InDisplayedOutputChannelNumber As Integer, onOff As Integer)
        Dim outputChannelNumber As Integer
        Select Case DisplayPowerSwitchingStatus
            Case DisplayPowerSwitchingStatusEnum.displayOneToFourDisplayPower
                'Display case output channel 1 - 4
                mSendMessage("@SDS," + InDisplayedOutputChannelNumber.ToString() + "," + onOff.ToString(), True, 3, False, True)
            Case DisplayPowerSwitchingStatusEnum.displayFiveToEightDisplayPower
                outputChannelNumber = InDisplayedOutputChannelNumber + 4
                'Display case output channel 5 - 8
                mSendMessage("@SDS," + outputChannelNumber.ToString() + "," + onOff.ToString(), True, 3, False, True)
        End Select
    End Sub
    Private Sub SendBRIVIRIOCommandOutputAudioLevelSwitchingInNeedOutputChannelSwitchingUnit(InDisplayedOutputChannelNumber As Integer, outputAudioLevel As Integer)
        Dim outputChannelNumber As Integer
        Select Case AudioOutputSwitchingStatus
            Case AudioOutputSwitchingStatusEnum.displayOneToFourAudioOutput
                'Display case output channel 1 - 4
                mSendMessage("@SSL," + InDisplayedOutputChannelNumber.ToString() + "," + outputAudioLevel.ToString(), True, 3, False, True)
            Case AudioOutputSwitchingStatusEnum.displayFiveToEightAudioOutput
                outputChannelNumber = InDisplayedOutputChannelNumber + 4
                'Display case output channel 5 - 8
                mSendMessage("@SSL," + outputChannelNumber.ToString() + "," + outputAudioLevel.ToString(), True, 3, False, True)
        End Select
    End Sub
    Private Sub SendBRIVIRIOCommandOutputAudioMuteSwitchingInNeedOutputChannelSwitchingUnit(InDisplayedOutputChannelNumber As Integer)
        Dim outputChannelNumber As Integer
        Select Case AudioOutputSwitchingStatus
            Case AudioOutputSwitchingStatusEnum.displayOneToFourAudioOutput
                Dim muteFlag As Integer
                If stMute((InDisplayedOutputChannelNumber - 1)) = 1 Then
                    muteFlag = 0
                Else
                    muteFlag = 1
                End If
                'Display case output channel 1 - 4
                mSendMessage("@SAM," + InDisplayedOutputChannelNumber.ToString() + "," + muteFlag.ToString(), True, 3, False, True)
            Case AudioOutputSwitchingStatusEnum.displayFiveToEightAudioOutput
                outputChannelNumber = InDisplayedOutputChannelNumber + 4
                'Display case output channel 5 - 8
                Dim muteFlag As Integer
                If stMute((outputChannelNumber - 1)) = 1 Then
                    muteFlag = 0
                Else
                    muteFlag = 1
                End If
                mSendMessage("@SAM," + outputChannelNumber.ToString() + "," + muteFlag.ToString(), True, 3, False, True)
        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds labels for all three groups from their current pages and leaves every page state as
    ''' it is.
    ''' </summary>
    Private Sub RefreshDisplayName()
        Call DisplayInOutputChannelSwitching()
        Call DisplayInDisplayPowerSwitching()
        Call DisplayInAudioOutputSwitching()
    End Sub
    ''' <summary>
    ''' Draws the other page and then stores it as current. The drawing helpers it calls do not read
    ''' OutputChannelSwitchingStatus, so the new labels do not depend on that order.
    ''' </summary>
    Private Sub ChangeDisplayInOutputChannelSwitching()
        Select Case OutputChannelSwitchingStatus
            Case OutputChannelSwitchingStatusEnum.displayOneToFourOutputChannel
                DisplayFiveToEightOutputChannel()
                OutputChannelSwitchingStatus = OutputChannelSwitchingStatusEnum.displayFiveToEightOutputChannel
            Case OutputChannelSwitchingStatusEnum.displayFiveToEightOutputChannel
                DisplayOneToFourOutputChannel()
                OutputChannelSwitchingStatus = OutputChannelSwitchingStatusEnum.displayOneToFourOutputChannel
        End Select
    End Sub
    ''' <summary>
    ''' Redraws the current output page without toggling it. RefreshMainPanel and RefreshDisplayName
    ''' rely on this.
    ''' </summary>
    Private Sub DisplayInOutputChannelSwitching()

        Select Case OutputChannelSwitchingStatus
            Case OutputChannelSwitchingStatusEnum.displayOneToFourOutputChannel
                DisplayOneToFourOutputChannel()
            Case OutputChannelSwitchingStatusEnum.displayFiveToEightOutputChannel
                DisplayFiveToEightOutputChannel()
        End Select
    End Sub

    ''' <summary>
    ''' Each output's label is built from a pair of stName entries, 237/238 for output 1 through
    ''' 243/244 for output 4. The last argument is the output number. Visibility and enabled state
    ''' are applied after the text.
    ''' </summary>
    Private Sub DisplayOneToFourOutputChannel()
        btnOutputChannelSwitching.Text = My.Resources.STR_OUT + " 1 - 4"
        lblOut1Name.Text = VideoAudioSetName(stName(237), stName(238), 0, 0 + 1)
        lblOut2Name.Text = VideoAudioSetName(stName(239), stName(240), 0, 1 + 1)
        lblOut3Name.Text = VideoAudioSetName(stName(241), stName(242), 0, 2 + 1)
        lblOut4Name.Text = VideoAudioSetName(stName(243), stName(244), 0, 3 + 1)

        ' Change visible property name output
        ChangeVisibleOneToFourOutputChannel()
        ChangeEnableOneToFourOutputChannel()
    End Sub
    ''' <summary>
    ''' A slot is visible only when the output exists (stOutputMax &gt;= n), wDisplayOutputFlag(n-1)
    ''' is True, and GetNameDisplayFlag(n) is True. IIf evaluates both branches, so
    ''' GetNameDisplayFlag is called even when the first flag is False.
    ''' </summary>
    Private Sub ChangeVisibleOneToFourOutputChannel()
        If (stOutputMax >= 1) Then
            lblOut1Name.Visible = CType(IIf(wDisplayOutputFlag(0) = True, VideoOutputTable.GetNameDisplayFlag(1), False), Boolean)
            pnlOut1BG.Visible = CType(IIf(wDisplayOutputFlag(0) = True, VideoOutputTable.GetNameDisplayFlag(1), False), Boolean)
        Else
            lblOut1Name.Visible = False
            pnlOut1BG.Visible = False
        End If

        If (stOutputMax >= 2) Then
            lblOut2Name.Visible = CType(IIf(wDisplayOutputFlag(1) = True, VideoOutputTable.GetNameDisplayFlag(2), False), Boolean)
            pnlOut2BG.Visible = CType(IIf(wDisplayOutputFlag(1) = True, VideoOutputTable.GetNameDisplayFlag(2), False), Boolean)
        Else
            lblOut2Name.Visible = False
            pnlOut2BG.Visible = False
        End If

        If (stOutputMax >= 3) Then
            lblOut3Name.Visible = CType(IIf(wDisplayOutputFlag(2) = True, VideoOutputTable.GetNameDisplayFlag(3), False), Boolean)
            pnlOut3BG.Visible = CType(IIf(wDisplayOutputFlag(2) = True, VideoOutputTable.GetNameDisplayFlag(3), False), Boolean)
        Else
            lblOut3Name.Visible = False
            pnlOut3BG.Visible = False
        End If
        ' In ModeSelect 1, slot 4's visibility ignores stOutputMax and depends only on the two
        ' flags.
        If (gVideoFunction.ModeSelect = 1) Then
            lblOut4Name.Visible = CType(IIf(wDisplayOutputFlag(3) = True, VideoOutputTable.GetNameDisplayFlag(4), False), Boolean)
            pnlOut4BG.Visible = CType(IIf(wDisplayOutputFlag(3) = True, VideoOutputTable.GetNameDisplayFlag(4), False), Boolean)

            ' The bottom panel is placed 6 pixels below slot 4's panel, and the form height grows
            ' to hold it plus both strips and a 30-pixel margin. For example, crosspoint top 40,
            ' slot 4 top 100 and height 30 give pnlBG.Top = 176.
            pnlBG.Top = pnlCrossPoint.Top + CType(IIf(gVideoFunction.ModeSelect = 1, pnlOut4BG.Top + pnlOut4BG.Height, pnlOut3BG.Top + pnlOut3BG.Height), Integer) + 6
            Me.Height = pnlBG.Top + pnlBG.Height + 6 + StatusStrip1.Height + MenuStrip1.Height + 30
        Else
            If stOutputMax >= 4 Then

                lblOut4Name.Visible = CType(IIf(wDisplayOutputFlag(3) = True, VideoOutputTable.GetNameDisplayFlag(4), False), Boolean)
                pnlOut4BG.Visible = CType(IIf(wDisplayOutputFlag(3) = True, VideoOutputTable.GetNameDisplayFlag(4), False), Boolean)
            Else
                lblOut4Name.Visible = False
                pnlOut4BG.Visible = False
            End If


            ' The layout uses slot 4's panel position even when that slot is hidden, so the form
            ' height is the same in both branches.
            pnlBG.Top = pnlCrossPoint.Top + pnlOut4BG.Top + pnlOut4BG.Height + 6
            Me.Height = pnlBG.Top + pnlBG.Height + 6 + StatusStrip1.Height + MenuStrip1.Height + 30
        End If
    End Sub
    ''' <summary>
    ''' In ModeSelect 2, slots 2 and 4 are disabled and IfNeedClearBackColor gets their real
    ''' outputs, 2 and 4. In other modes they are enabled again. Slots 1 and 3 are not touched, and
    ''' a slot beyond stOutputMax keeps its previous Enabled value.
    ''' </summary>
    Private Sub ChangeEnableOneToFourOutputChannel()
        If stOutputMax >= 2 Then
            If gVideoFunction.ModeSelect = 2 Then
                ' Audio Only - Video & Audio
                lblOut2Name.Enabled = False
                pnlOut2BG.Enabled = False
                IfNeedClearBackColor(2)
            Else
                lblOut2Name.Enabled = True
                pnlOut2BG.Enabled = True
            End If
        End If
        If stOutputMax >= 4 Then
            If gVideoFunction.ModeSelect = 2 Then
                ' Audio Only - Video & Audio
                lblOut4Name.Enabled = False
                pnlOut4BG.Enabled = False
                IfNeedClearBackColor(4)
            Else
                lblOut4Name.Enabled = True
                pnlOut4BG.Enabled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' The button reads "5 - 8" in ModeSelect 1 and "5 - " plus stOutputMax otherwise. On this
    ''' page, names come from VideoOutputTable instead of stName, and the last argument is the real
    ''' output, 5 to 8.
    ''' </summary>
    Private Sub DisplayFiveToEightOutputChannel()
        btnOutputChannelSwitching.Text = My.Resources.STR_OUT + " 5 - " + CType(IIf(gVideoFunction.ModeSelect = 1, "8", stOutputMax.ToString()), String)

        lblOut1Name.Text = VideoAudioSetName(VideoOutputTable.GetNameUp(5), VideoOutputTable.GetNameDown(5), 0, 4 + 1)
        lblOut2Name.Text = VideoAudioSetName(VideoOutputTable.GetNameUp(6), VideoOutputTable.GetNameDown(6), 0, 5 + 1)
        lblOut3Name.Text = VideoAudioSetName(VideoOutputTable.GetNameUp(7), VideoOutputTable.GetNameDown(7), 0, 6 + 1)
        lblOut4Name.Text = VideoAudioSetName(VideoOutputTable.GetNameUp(8), VideoOutputTable.GetNameDown(8), 0, 7 + 1)

        ChangeVisibleFiveToEightOutputChannel()
        ChangeEnableFiveToEightOutputChannel()
    End Sub
    ''' <summary>
    ''' In ModeSelect 1, all four slots use only the two flags for outputs 5 to 8 and skip the
    ''' stOutputMax checks. In other modes, slot n is shown only when stOutputMax &gt;= n + 4.
    ''' </summary>
    Private Sub ChangeVisibleFiveToEightOutputChannel()

        If gVideoFunction.ModeSelect = 1 Then
            'case 2 input 2 output
            lblOut1Name.Visible = CType(IIf(wDisplayOutputFlag(0) = True, VideoOutputTable.GetNameDisplayFlag(5), False), Boolean)
            pnlOut1BG.Visible = CType(IIf(wDisplayOutputFlag(0) = True, VideoOutputTable.GetNameDisplayFlag(5), False), Boolean)
            lblOut2Name.Visible = CType(IIf(wDisplayOutputFlag(1) = True, VideoOutputTable.GetNameDisplayFlag(6), False), Boolean)
            pnlOut2BG.Visible = CType(IIf(wDisplayOutputFlag(1) = True, VideoOutputTable.GetNameDisplayFlag(6), False), Boolean)
            lblOut3Name.Visible = CType(IIf(wDisplayOutputFlag(2) = True, VideoOutputTable.GetNameDisplayFlag(7), False), Boolean)
            pnlOut3BG.Visible = CType(IIf(wDisplayOutputFlag(2) = True, VideoOutputTable.GetNameDisplayFlag(7), False), Boolean)
            lblOut4Name.Visible = CType(IIf(wDisplayOutputFlag(3) = True, VideoOutputTable.GetNameDisplayFlag(8), False), Boolean)
            pnlOut4BG.Visible = CType(IIf(wDisplayOutputFlag(3) = True, VideoOutputTable.GetNameDisplayFlag(8), False), Boolean)
            Return
        End If
        'Case 1 input 1 output
        If stOutputMax >= 5 Then
            lblOut1Name.Visible = CType(IIf(wDisplayOutputFlag(0) = True, VideoOutputTable.GetNameDisplayFlag(5), False), Boolean)
            pnlOut1BG.Visible = CType(IIf(wDisplayOutputFlag(0) = True, VideoOutputTable.GetNameDisplayFlag(5), False), Boolean)
        Else
            lblOut1Name.Visible = False
            pnlOut1BG.Visible = False
        End If

        If stOutputMax >= 6 Then
            lblOut2Name.Visible = CType(IIf(wDisplayOutputFlag(1) = True, VideoOutputTable.GetNameDisplayFlag(6), False), Boolean)
            pnlOut2BG.Visible = CType(IIf(wDisplayOutputFlag(1) = True, VideoOutputTable.GetNameDisplayFlag(6), False), Boolean)
        Else
            lblOut2Name.Visible = False
            pnlOut2BG.Visible = False
        End If

        If stOutputMax >= 7 Then
            lblOut3Name.Visible = CType(IIf(wDisplayOutputFlag(2) = True, VideoOutputTable.GetNameDisplayFlag(7), False), Boolean)
            pnlOut3BG.Visible = CType(IIf(wDisplayOutputFlag(2) = True, VideoOutputTable.GetNameDisplayFlag(7), False), Boolean)
        Else
            lblOut3Name.Visible = False
            pnlOut3BG.Visible = False
        End If

        If stOutputMax >= 8 Then
            lblOut4Name.Visible = CType(IIf(wDisplayOutputFlag(3) = True, VideoOutputTable.GetNameDisplayFlag(8), False), Boolean)
            pnlOut4BG.Visible = CType(IIf(wDisplayOutputFlag(3) = True, VideoOutputTable.GetNameDisplayFlag(8), False), Boolean)
        Else
            lblOut4Name.Visible = False
            pnlOut4BG.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' This mirrors the 1–4 rule, but IfNeedClearBackColor receives the real outputs 6 and 8 rather
    ''' than slot numbers. Each check uses that real output against stOutputMax.
    ''' </summary>
    Private Sub ChangeEnableFiveToEightOutputChannel()
        If stOutputMax >= 6 Then
            If gVideoFunction.ModeSelect = 2 Then
                ' Audio Only - Video & Audio
                lblOut2Name.Enabled = False
                pnlOut2BG.Enabled = False
                IfNeedClearBackColor(6)
            Else
                lblOut2Name.Enabled = True
                pnlOut2BG.Enabled = True
            End If
        End If

        If stOutputMax >= 8 Then
            If gVideoFunction.ModeSelect = 2 Then
                ' Audio Only - Video & Audio
                lblOut4Name.Enabled = False
                pnlOut4BG.Enabled = False
                IfNeedClearBackColor(8)
            Else
                lblOut4Name.Enabled = True
                pnlOut4BG.Enabled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Toggles the display power page in the same way as the output page: draw the other page, then
    ''' store it.
    ''' </summary>
    Private Sub ChangeDisplayInDisplayPowerSwitching()
        Select Case DisplayPowerSwitchingStatus
            Case DisplayPowerSwitchingStatusEnum.displayOneToFourDisplayPower
                DisplayFiveToEightDisplayPower()
                DisplayPowerSwitchingStatus = DisplayPowerSwitchingStatusEnum.displayFiveToEightDisplayPower
            Case DisplayPowerSwitchingStatusEnum.displayFiveToEightDisplayPower
                DisplayOneToFourDisplayPower()
                DisplayPowerSwitchingStatus = DisplayPowerSwitchingStatusEnum.displayOneToFourDisplayPower
        End Select
    End Sub
    ''' <summary>
    ''' Redraws the current display power page without changing it.
    ''' </summary>
    Private Sub DisplayInDisplayPowerSwitching()
        Select Case DisplayPowerSwitchingStatus
            Case DisplayPowerSwitchingStatusEnum.displayOneToFourDisplayPower
                DisplayOneToFourDisplayPower()
            Case DisplayPowerSwitchingStatusEnum.displayFiveToEightDisplayPower
                DisplayFiveToEightDisplayPower()
        End Select
    End Sub

    ''' <summary>
    ''' lblDisplay's header comes from stName(269/270) on both pages. Slot labels for outputs 1 to 4
    ''' come from the pairs 271/272 through 277/278.
    ''' </summary>
    Private Sub DisplayOneToFourDisplayPower()
        btnDisplayPowerSwitching.Text = My.Resources.STR_OUT + " 1 - 4"
        lblDisplay.Text = VideoAudioSetName(stName(269), stName(270), 0, 1)
        lblDisplay1.Text = VideoAudioSetName(stName(271), stName(272), 0, 1)
        lblDisplay2.Text = VideoAudioSetName(stName(273), stName(274), 0, 2)
        lblDisplay3.Text = VideoAudioSetName(stName(275), stName(276), 0, 3)
        lblDisplay4.Text = VideoAudioSetName(stName(277), stName(278), 0, 4)
        ChangeVisibleOneToFourDisplayPower()
    End Sub
    ''' <summary>
    ''' Unlike the output page, this caption always uses stOutputMax, whatever ModeSelect is. Slot
    ''' names come from the pairs 554/555 through 560/561, with output numbers 5 to 8.
    ''' </summary>
    Private Sub DisplayFiveToEightDisplayPower()
        btnDisplayPowerSwitching.Text = My.Resources.STR_OUT + " 5 - " & stOutputMax
        lblDisplay.Text = VideoAudioSetName(stName(269), stName(270), 0, 1)
        lblDisplay1.Text = VideoAudioSetName(stName(554), stName(555), 0, 5)
        lblDisplay2.Text = VideoAudioSetName(stName(556), stName(557), 0, 6)
        lblDisplay3.Text = VideoAudioSetName(stName(558), stName(559), 0, 7)
        lblDisplay4.Text = VideoAudioSetName(stName(560), stName(561), 0, 8)
        ChangeVisibleFiveToEightDisplayPower()
    End Sub
    ''' <summary>
    ''' A display power slot is shown only when output n exists, wDisplayOutputFlag(n-1) is True,
    ''' and the matching stCheck entry, 84 to 87, is True.
    ''' </summary>
    Private Sub ChangeVisibleOneToFourDisplayPower()
        If stOutputMax >= 1 Then
            pnlDisplay1.Visible = CType(IIf(wDisplayOutputFlag(0) = True, stCheck(84), False), Boolean)
        Else
            pnlDisplay1.Visible = False
        End If

        If stOutputMax >= 2 Then
            pnlDisplay2.Visible = CType(IIf(wDisplayOutputFlag(1) = True, stCheck(85), False), Boolean)
        Else
            pnlDisplay2.Visible = False
        End If

        If stOutputMax >= 3 Then
            pnlDisplay3.Visible = CType(IIf(wDisplayOutputFlag(2) = True, stCheck(86), False), Boolean)
        Else

            pnlDisplay3.Visible = False
        End If

        If stOutputMax >= 4 Then
            pnlDisplay4.Visible = CType(IIf(wDisplayOutputFlag(3) = True, stCheck(87), False), Boolean)
        Else
            pnlDisplay4.Visible = False
        End If
    End Sub

End Class
End Namespace
