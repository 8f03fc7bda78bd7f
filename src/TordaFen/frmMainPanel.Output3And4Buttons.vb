' Routes channels 1 to 9, or 0 for the OFF buttons, onto outputs 3 and 4, recalls eight stored
' memories, and edits display names for four audio outputs and those eight memories. Every
' switching and recall handler first checks LoadFlag, stDemoFlag and gTimeOutFlag before sending
' anything. Switching handlers then either call the crosspoint routine for machine types
' IXMETOR_6203 to IXMETOR_6208 or build a text command from stSwitchingMode, and on every path
' they finish with an "@GSW" send. The naming handlers share stNameTitle, stNameString1,
' stNameString2 and stNameSetFlag with frmSetName, copy a pair of stName entries in and back out,
' update the matching label or button, and call mSaveMe.
Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each output button handler follows one template with two numbers fixed in the code: the
    ''' channel (1 to 9, or 0 for OFF) and the output (3 or 4). The channel always comes first. Here
    ''' channel 1 goes to output 3, so the crosspoint call gets (1, 3) and the text commands end in
    ''' ",1,3".
    ''' </summary>
    Private Sub btnOut3Ch1_Click(sender As Object, e As EventArgs) Handles btnOut3Ch1.Click
        ' These three guards run before anything is sent. The handler does nothing unless LoadFlag
        ' is exactly 2 and neither the demo flag nor the timeout flag is set, so a click while any
        ' of these holds is dropped without feedback.
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        ' Machine types from IXMETOR_6203 to IXMETOR_6208 inclusive use the crosspoint routine
        ' instead of the text switch commands. Any other type falls through the empty Case Else to
        ' the mode-based commands below.
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(1, 3)
                ' The Exit Sub after this query keeps the mode-based commands and the second @GSW
                ' below from also being sent. On this path exactly one crosspoint request and one
                ' @GSW go out.
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        ' The command prefix depends on the switching mode: @SSW for VIDEO_AUDIO_SW, @SSV for
        ' VIDEO_SW and @SSA for AUDIO_SW, each followed by channel then output. If stSwitchingMode
        ' holds none of these three values, no switch command is sent, but the @GSW below still
        ' goes out.
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,1,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,1,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,1,3", True, 3, False, True)
        End Select
        ' @GSW is sent after the switch command on every path past the guards, so the order is
        ' always switch first, then @GSW. Unlike the memory buttons, this handler does not call
        ' RefreshMainPanel afterwards.
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut3Ch2_Click(sender As Object, e As EventArgs) Handles btnOut3Ch2.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(2, 3)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,2,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,2,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,2,3", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut3Ch3_Click(sender As Object, e As EventArgs) Handles btnOut3Ch3.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(3, 3)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,3,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,3,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,3,3", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut3Ch4_Click(sender As Object, e As EventArgs) Handles btnOut3Ch4.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(4, 3)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,4,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,4,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,4,3", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut3Ch5_Click(sender As Object, e As EventArgs) Handles btnOut3Ch5.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(5, 3)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,5,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,5,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,5,3", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    ''' <summary>
    ''' Channel 6 to output 3, with the channel value 6 placed first in both the crosspoint
    ''' arguments and the text command.
    ''' </summary>
    Private Sub btnOut3Ch6_Click(sender As Object, e As EventArgs) Handles btnOut3Ch6.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(6, 3)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,6,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,6,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,6,3", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut3Ch7_Click(sender As Object, e As EventArgs) Handles btnOut3Ch7.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(7, 3)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,7,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,7,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,7,3", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    ''' <summary>
    ''' Channel 8 to output 3. A change to the command format has to be repeated in every one of
    ''' these handlers, because each builds its own literal strings.
    ''' </summary>
    Private Sub btnOut3Ch8_Click(sender As Object, e As EventArgs) Handles btnOut3Ch8.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(8, 3)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,8,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,8,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,8,3", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut3Ch9_Click(sender As Object, e As EventArgs) Handles btnOut3Ch9.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(9, 3)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,9,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,9,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,9,3", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut3OFF_Click(sender As Object, e As EventArgs) Handles btnOut3OFF.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(0, 3)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,0,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,0,3", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,0,3", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut4Ch1_Click(sender As Object, e As EventArgs) Handles btnOut4Ch1.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(1, 4)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,1,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,1,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,1,4", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut4Ch2_Click(sender As Object, e As EventArgs) Handles btnOut4Ch2.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(2, 4)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,2,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,2,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,2,4", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    ''' <summary>
    ''' Channel 3 to output 4. The values are channel 3 and output 4, not the reverse, matching the
    ''' channel-first order used throughout.
    ''' </summary>
    Private Sub btnOut4Ch3_Click(sender As Object, e As EventArgs) Handles btnOut4Ch3.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(3, 4)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,3,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,3,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,3,4", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut4Ch4_Click(sender As Object, e As EventArgs) Handles btnOut4Ch4.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(4, 4)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,4,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,4,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,4,4", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    ''' <summary>
    ''' Channel 5 to output 4. For IXMETOR_6203 to IXMETOR_6208 the text commands are skipped
    ''' entirely through the Exit Sub in the first Select.
    ''' </summary>
    Private Sub btnOut4Ch5_Click(sender As Object, e As EventArgs) Handles btnOut4Ch5.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(5, 4)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,5,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,5,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,5,4", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut4Ch6_Click(sender As Object, e As EventArgs) Handles btnOut4Ch6.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(6, 4)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,6,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,6,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,6,4", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut4Ch7_Click(sender As Object, e As EventArgs) Handles btnOut4Ch7.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(7, 4)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,7,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,7,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,7,4", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut4Ch8_Click(sender As Object, e As EventArgs) Handles btnOut4Ch8.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(8, 4)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,8,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,8,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,8,4", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    ''' <summary>
    ''' Channel 9 to output 4. This is the last numbered channel button for this output.
    ''' </summary>
    Private Sub btnOut4Ch9_Click(sender As Object, e As EventArgs) Handles btnOut4Ch9.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(9, 4)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,9,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,9,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,9,4", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnOut4OFF_Click(sender As Object, e As EventArgs) Handles btnOut4OFF.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(0, 4)
                mSendMessage("@GSW", True, 3, False, True)
                Exit Sub
            Case Else
        End Select
        Select Case stSwitchingMode
            Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                mSendMessage("@SSW,0,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.VIDEO_SW
                mSendMessage("@SSV,0,4", True, 3, False, True)
            Case STATE_SWITCH_MODE.AUDIO_SW
                mSendMessage("@SSA,0,4", True, 3, False, True)
        End Select
        mSendMessage("@GSW", True, 3, False, True)
    End Sub

    Private Sub btnMem1_Click(sender As Object, e As EventArgs) Handles btnMem1.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        ' The order matters. The recall goes out first, and IfNeedWaitMainPanel runs before the
        ' @GSW query, so whatever it does happens between the two sends. RefreshMainPanel runs
        ' last, after the query has been sent.
        mSendMessage("@RPM,1", True, 3, False, True)
        IfNeedWaitMainPanel()
        mSendMessage("@GSW", True, 3, False, True)
        RefreshMainPanel()
    End Sub

    Private Sub btnMem2_Click(sender As Object, e As EventArgs) Handles btnMem2.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        mSendMessage("@RPM,2", True, 3, False, True)
        IfNeedWaitMainPanel()
        mSendMessage("@GSW", True, 3, False, True)
        RefreshMainPanel()
    End Sub

    Private Sub btnMem3_Click(sender As Object, e As EventArgs) Handles btnMem3.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        mSendMessage("@RPM,3", True, 3, False, True)
        IfNeedWaitMainPanel()
        mSendMessage("@GSW", True, 3, False, True)
        RefreshMainPanel()
    End Sub

    Private Sub btnMem4_Click(sender As Object, e As EventArgs) Handles btnMem4.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        mSendMessage("@RPM,4", True, 3, False, True)
        IfNeedWaitMainPanel()
        mSendMessage("@GSW", True, 3, False, True)
        RefreshMainPanel()
    End Sub

    Private Sub btnMem5_Click(sender As Object, e As EventArgs) Handles btnMem5.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        mSendMessage("@RPM,5", True, 3, False, True)
        IfNeedWaitMainPanel()
        mSendMessage("@GSW", True, 3, False, True)
        RefreshMainPanel()
    End Sub

    Private Sub btnMem6_Click(sender As Object, e As EventArgs) Handles btnMem6.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        mSendMessage("@RPM,6", True, 3, False, True)
        IfNeedWaitMainPanel()
        mSendMessage("@GSW", True, 3, False, True)
        RefreshMainPanel()
    End Sub

    Private Sub btnMem7_Click(sender As Object, e As EventArgs) Handles btnMem7.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        mSendMessage("@RPM,7", True, 3, False, True)
        IfNeedWaitMainPanel()
        mSendMessage("@GSW", True, 3, False, True)
        RefreshMainPanel()
    End Sub

    Private Sub btnMem8_Click(sender As Object, e As EventArgs) Handles btnMem8.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        mSendMessage("@RPM,8", True, 3, False, True)
        IfNeedWaitMainPanel()
        mSendMessage("@GSW", True, 3, False, True)
        RefreshMainPanel()
    End Sub

    ''' <summary>
    ''' Edits the two-line name of audio output 1, stored in stName entries 245 and 246. Audio
    ''' output n uses entries 243 + 2n and 244 + 2n, so n = 1 gives 245 and 246 and n = 4 gives 251
    ''' and 252. The naming handlers have no LoadFlag, demo or timeout guard, so names can be edited
    ''' in any of those states.
    ''' </summary>
    Private Sub ToolStripMenuItem37_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem37.Click
        ' stNameSetFlag is cleared before the dialog opens. The edits are kept only if the flag is
        ' True once ShowDialog returns; otherwise stName, the label and the saved data are left
        ' unchanged.
        stNameSetFlag = False
        ' The title is the STR_AUDIO resource text plus a space and the output number. It and the
        ' two current strings are the shared values set before the dialog is shown.
        stNameTitle = My.Resources.STR_AUDIO + " 1"
        stNameString1 = stName(245)
        stNameString2 = stName(246)
        ' ShowDialog blocks until the dialog closes. Dispose then releases the VB default
        ' instance, so the next use of frmSetName creates a fresh form.
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        ' The edited strings are copied back into the same two stName slots they were read from,
        ' keeping each output's pair in place.
        If stNameSetFlag Then
            stName(245) = stNameString1
            stName(246) = stNameString2

            ' The label text is built by VideoAudioSetName from the two strings, a fixed 1 and the
            ' audio output number. The memory handlers below build their button text directly
            ' instead.
            lblNameOut1.Text = VideoAudioSetName(stNameString1, stNameString2, 1, 1)

            ' mSaveMe runs only after a confirmed edit, once both stName entries and the label
            ' have been updated.
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Audio output 2 name uses stName 247 and 248 and updates lblNameOut2. The last argument to
    ''' VideoAudioSetName is 2.
    ''' </summary>
    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_AUDIO + " 2"
        stNameString1 = stName(247)
        stNameString2 = stName(248)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(247) = stNameString1
            stName(248) = stNameString2
            lblNameOut2.Text = VideoAudioSetName(stNameString1, stNameString2, 1, 2)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Audio output 3 name: 243 + 2×3 = 249 and 250 hold its two lines. It passes 3 as the output
    ''' number and updates lblNameOut3.
    ''' </summary>
    Private Sub ToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem39.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_AUDIO + " 3"
        stNameString1 = stName(249)
        stNameString2 = stName(250)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(249) = stNameString1
            stName(250) = stNameString2
            lblNameOut3.Text = VideoAudioSetName(stNameString1, stNameString2, 1, 3)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Audio output 4 name uses entries 251 and 252, the last pair in the audio range, just below
    ''' the memory names that start at 253.
    ''' </summary>
    Private Sub ToolStripMenuItem40_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem40.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_AUDIO + " 4"
        stNameString1 = stName(251)
        stNameString2 = stName(252)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(251) = stNameString1
            stName(252) = stNameString2
            lblNameOut4.Text = VideoAudioSetName(stNameString1, stNameString2, 1, 4)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Memory 1 name, wired to ToolStripMenuItem34. The menu item numbers do not follow memory
    ''' order: 33 is memory 6, 35 is 5, 36 is 7, and 41 to 44 are memories 2, 4, 8 and 3. Match
    ''' handlers by the Handles clause and the title. Memory n uses stName entries 251 + 2n and 252
    ''' + 2n, so n = 1 gives 253 and 254.
    ''' </summary>
    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem34.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM + " 1"
        stNameString1 = stName(253)
        stNameString2 = stName(254)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(253) = stNameString1
            stName(254) = stNameString2
            ' The button text is the two stored lines joined by vbCrLf, read back from stName
            ' after the update, so the button shows the name on two lines.
            btnMem1.Text = stName(253) & vbCrLf & stName(254)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Memory 2 name, on ToolStripMenuItem41, uses entries 255 and 256 and relabels btnMem2.
    ''' </summary>
    Private Sub ToolStripMenuItem41_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem41.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM + " 2"
        stNameString1 = stName(255)
        stNameString2 = stName(256)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(255) = stNameString1
            stName(256) = stNameString2
            btnMem2.Text = stName(255) & vbCrLf & stName(256)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Memory 3 name, on ToolStripMenuItem44, uses entries 257 and 258 and relabels btnMem3.
    ''' </summary>
    Private Sub ToolStripMenuItem44_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem44.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM + " 3"
        stNameString1 = stName(257)
        stNameString2 = stName(258)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(257) = stNameString1
            stName(258) = stNameString2
            btnMem3.Text = stName(257) & vbCrLf & stName(258)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Memory 4 name, on ToolStripMenuItem42, uses entries 259 and 260 and relabels btnMem4.
    ''' </summary>
    Private Sub ToolStripMenuItem42_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem42.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM + " 4"
        stNameString1 = stName(259)
        stNameString2 = stName(260)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(259) = stNameString1
            stName(260) = stNameString2
            btnMem4.Text = stName(259) & vbCrLf & stName(260)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Memory 5 name, on ToolStripMenuItem35: 251 + 2×5 = 261 and 262 hold its lines, shown on
    ''' btnMem5.
    ''' </summary>
    Private Sub ToolStripMenuItem35_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem35.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM + " 5"
        stNameString1 = stName(261)
        stNameString2 = stName(262)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(261) = stNameString1
            stName(262) = stNameString2
            btnMem5.Text = stName(261) & vbCrLf & stName(262)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Memory 6 name, on ToolStripMenuItem33, uses entries 263 and 264 and relabels btnMem6.
    ''' </summary>
    Private Sub ToolStripMenuItem33_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem33.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM + " 6"
        stNameString1 = stName(263)
        stNameString2 = stName(264)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(263) = stNameString1
            stName(264) = stNameString2
            btnMem6.Text = stName(263) & vbCrLf & stName(264)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Memory 7 name, on ToolStripMenuItem36, uses entries 265 and 266 and relabels btnMem7.
    ''' </summary>
    Private Sub ToolStripMenuItem36_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem36.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM + " 7"
        stNameString1 = stName(265)
        stNameString2 = stName(266)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(265) = stNameString1
            stName(266) = stNameString2
            btnMem7.Text = stName(265) & vbCrLf & stName(266)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Memory 8 name, on ToolStripMenuItem43, uses entries 267 and 268, the highest stName indices
    ''' touched here. It relabels btnMem8 and saves only when the dialog set stNameSetFlag.
    ''' </summary>
    Private Sub ToolStripMenuItem43_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem43.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM + " 8"
        stNameString1 = stName(267)
        stNameString2 = stName(268)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag Then
            stName(267) = stNameString1
            stName(268) = stNameString2
            btnMem8.Text = stName(267) & vbCrLf & stName(268)
            mSaveMe()
        End If
    End Sub

End Class
End Namespace
