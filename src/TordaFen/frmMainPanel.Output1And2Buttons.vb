' Lets the operator rename command buttons and video outputs, and sends switching commands for
' outputs 1 and 2 and cross-point recalls to the connected unit. The renaming handlers pass data
' to and from a modal name dialog through shared fields. Each one clears stNameSetFlag, loads
' stNameTitle and stNameString1/2, and shows the dialog. Only if the flag comes back True does it
' copy the strings into stName, refresh the caption and call mSaveMe. Each switching handler first
' requires LoadFlag = 2, with demo mode and the timeout flag both off, then sends one command
' chosen by stMachineType and stSwitchingMode, and ends by sending "@GSW". DisplayChannel keeps
' the stVideoCh and stAudioCh caches in step with the display.
Imports System.Windows.Forms
Imports System.Threading
Imports System.IO.Ports

Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    '################################################################################
    'Menu Item Setting
    '################################################################################
    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click
        'Enter New Name
        Dim lIdx1 As Integer
        Dim lIdx2 As Integer

        ' Picks the pair of stName slots that holds the two caption lines for button D. The
        ' alternate pair 73/74 is used only when gToggle(3) is 1 and gToggleStatus(3) is anything
        ' but 1. Every other combination uses 27/28. For example, gToggle(3)=1 with
        ' gToggleStatus(3)=0 edits 73/74, while gToggle(3)=0 edits 27/28 whatever the status is.
        If gToggle(3) <> 1 Then
            lIdx1 = 27
            lIdx2 = 28
        Else
            If gToggleStatus(3) = 1 Then
                lIdx1 = 27
                lIdx2 = 28
            Else
                lIdx1 = 73
                lIdx2 = 74
            End If
        End If

        ' Cleared before the dialog opens, so closing it without setting the flag leaves stName,
        ' the button caption and the saved data unchanged.
        stNameSetFlag = False

        ' The title reaches the dialog through a shared field; the trailing letter tells the user
        ' which command button is being renamed.
        stNameTitle = My.Resources.STR_CMD_SHORT & " D"

        ' The current names are preloaded so the dialog starts from the existing text; the
        ' dialog's edits come back through these same two fields.
        stNameString1 = stName(lIdx1)
        stNameString2 = stName(lIdx2)
        ' ShowDialog blocks until the dialog closes, so the flag and strings read below already
        ' hold the dialog's outcome.
        frmSetName.ShowDialog()
        ' After the default form instance is disposed, the next use of frmSetName gets a new
        ' default instance instead of one carrying state from this use.
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            ' The strings go back into the same slots they were read from, so the toggle test
            ' above also decides which set of names this edit changes.
            stName(lIdx1) = stNameString1
            stName(lIdx2) = stNameString2
            ' The two names become the two lines of the button caption, joined with a carriage
            ' return and line feed.
            btnCmd4.Text = stName(lIdx1) & vbCrLf & stName(lIdx2)

            ' Saving happens only after a confirmed edit, so cancelling the dialog never writes
            ' anything.
            mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the button D handler, for button E: toggle index 4, primary slots 29/30,
    ''' alternate slots 75/76, caption on btnCmd5.
    ''' </summary>
    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        'Enter New Name
        Dim lIdx1 As Integer
        Dim lIdx2 As Integer

        ' Across these handlers, toggle index k uses 27 + 2*(k - 3) and the next slot as its
        ' primary pair. The alternate pair sits 46 slots higher. Here k = 4 gives 29/30 and 75/76.
        If gToggle(4) <> 1 Then
            lIdx1 = 29
            lIdx2 = 30
        Else
            If gToggleStatus(4) = 1 Then
                lIdx1 = 29
                lIdx2 = 30
            Else
                lIdx1 = 75
                lIdx2 = 76
            End If
        End If

        stNameSetFlag = False

        stNameTitle = My.Resources.STR_CMD_SHORT & " E"

        stNameString1 = stName(lIdx1)
        stNameString2 = stName(lIdx2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        ' Only a confirmed dialog updates the slots and btnCmd5 and triggers the save.
        If stNameSetFlag = True Then
            stName(lIdx1) = stNameString1
            stName(lIdx2) = stNameString2
            btnCmd5.Text = stName(lIdx1) & vbCrLf & stName(lIdx2)

            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Button F variant: toggle index 5, slots 31/32 or 77/78, caption on btnCmd6.
    ''' </summary>
    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click
        'Enter New Name
        Dim lIdx1 As Integer
        Dim lIdx2 As Integer

        ' Worked through the pattern: 27 + 2*(5 - 3) = 31, and 31 + 46 = 77. The alternate pair
        ' applies only when gToggle(5) is 1 and gToggleStatus(5) is not 1.
        If gToggle(5) <> 1 Then
            lIdx1 = 31
            lIdx2 = 32
        Else
            If gToggleStatus(5) = 1 Then
                lIdx1 = 31
                lIdx2 = 32
            Else
                lIdx1 = 77
                lIdx2 = 78
            End If
        End If

        stNameSetFlag = False

        stNameTitle = My.Resources.STR_CMD_SHORT & " F"

        stNameString1 = stName(lIdx1)
        stNameString2 = stName(lIdx2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(lIdx1) = stNameString1
            stName(lIdx2) = stNameString2
            ' btnCmd6 shows the first name on its top line and the second name below it.
            btnCmd6.Text = stName(lIdx1) & vbCrLf & stName(lIdx2)

            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Button G variant: toggle index 6, slots 33/34 or 79/80, caption on btnCmd7.
    ''' </summary>
    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem24.Click
        'Enter New Name
        Dim lIdx1 As Integer
        Dim lIdx2 As Integer

        ' For example, gToggle(6)=1 with gToggleStatus(6)=2 selects 79/80, because any status
        ' other than 1 picks the alternate pair.
        If gToggle(6) <> 1 Then
            lIdx1 = 33
            lIdx2 = 34
        Else
            If gToggleStatus(6) = 1 Then
                lIdx1 = 33
                lIdx2 = 34
            Else
                lIdx1 = 79
                lIdx2 = 80
            End If
        End If

        stNameSetFlag = False

        stNameTitle = My.Resources.STR_CMD_SHORT & " G"

        stNameString1 = stName(lIdx1)
        stNameString2 = stName(lIdx2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(lIdx1) = stNameString1
            stName(lIdx2) = stNameString2
            btnCmd7.Text = stName(lIdx1) & vbCrLf & stName(lIdx2)

            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Button H variant: toggle index 7, slots 35/36 or 81/82, caption on btnCmd8.
    ''' </summary>
    Private Sub ToolStripMenuItem25_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        'Enter New Name
        Dim lIdx1 As Integer
        Dim lIdx2 As Integer

        ' A gToggle(7) value other than 1, including 0 or 2, skips the status test and always
        ' edits 35/36.
        If gToggle(7) <> 1 Then
            lIdx1 = 35
            lIdx2 = 36
        Else
            If gToggleStatus(7) = 1 Then
                lIdx1 = 35
                lIdx2 = 36
            Else
                lIdx1 = 81
                lIdx2 = 82
            End If
        End If

        stNameSetFlag = False

        stNameTitle = My.Resources.STR_CMD_SHORT & " H"

        stNameString1 = stName(lIdx1)
        stNameString2 = stName(lIdx2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(lIdx1) = stNameString1
            stName(lIdx2) = stNameString2
            btnCmd8.Text = stName(lIdx1) & vbCrLf & stName(lIdx2)

            mSaveMe()
        End If
    End Sub

    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        'Enter New Name
        Dim lIdx1 As Integer
        Dim lIdx2 As Integer

        ' k = 8 gives 27 + 10 = 37 and 37 + 46 = 83, so 84 is the highest slot these
        ' command-button handlers touch.
        If gToggle(8) <> 1 Then
            lIdx1 = 37
            lIdx2 = 38
        Else
            If gToggleStatus(8) = 1 Then
                lIdx1 = 37
                lIdx2 = 38
            Else
                lIdx1 = 83
                lIdx2 = 84
            End If
        End If

        stNameSetFlag = False

        stNameTitle = My.Resources.STR_CMD_SHORT & " I"

        stNameString1 = stName(lIdx1)
        stNameString2 = stName(lIdx2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(lIdx1) = stNameString1
            stName(lIdx2) = stNameString2
            btnCmd9.Text = stName(lIdx1) & vbCrLf & stName(lIdx2)

            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames video output 1 with frmSetName1 rather than frmSetName. Output names have no
    ''' toggle-dependent alternate, so the slots are fixed. Output n uses slots 237 + 2*(n - 1) and
    ''' the slot after it: 1 uses 237/238, 2 uses 239/240, 3 uses 241/242 and 4 uses 243/244.
    ''' </summary>
    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click
        'Enter New Name

        stNameSetFlag = False

        stNameTitle = My.Resources.STR_VIDEO & " 1"

        stNameString1 = stName(237 + 0)
        stNameString2 = stName(237 + 1)
        ' The same block-then-dispose sequence as the command-button handlers, so the flag and
        ' strings are final when ShowDialog returns.
        frmSetName1.ShowDialog()
        frmSetName1.Dispose()
        If stNameSetFlag = True Then
            stName(237 + 0) = stNameString1
            stName(237 + 1) = stNameString2

            ' The label text is built by VideoAudioSetName from both edited strings, 0 and the
            ' output number, rather than by joining the strings directly as the command buttons
            ' do.
            lblOut1Name.Text = VideoAudioSetName(stNameString1, stNameString2, 0, 1)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Output 2 variant: slots 239/240, label lblOut2Name, output number 2 passed to
    ''' VideoAudioSetName.
    ''' </summary>
    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        'Enter New Name

        stNameSetFlag = False

        stNameTitle = My.Resources.STR_VIDEO & " 2"

        stNameString1 = stName(239 + 0)
        stNameString2 = stName(239 + 1)
        frmSetName1.ShowDialog()
        frmSetName1.Dispose()
        If stNameSetFlag = True Then
            stName(239 + 0) = stNameString1
            stName(239 + 1) = stNameString2

            lblOut2Name.Text = VideoAudioSetName(stNameString1, stNameString2, 0, 2)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Output 3 variant: slots 241/242, label lblOut3Name, output number 3.
    ''' </summary>
    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        'Enter New Name

        stNameSetFlag = False

        stNameTitle = My.Resources.STR_VIDEO & " 3"

        stNameString1 = stName(241 + 0)
        stNameString2 = stName(241 + 1)
        frmSetName1.ShowDialog()
        frmSetName1.Dispose()
        If stNameSetFlag = True Then
            stName(241 + 0) = stNameString1
            stName(241 + 1) = stNameString2

            lblOut3Name.Text = VideoAudioSetName(stNameString1, stNameString2, 0, 3)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Output 4 variant, on ToolStripMenuItem31: slots 243/244, label lblOut4Name, output number 4.
    ''' </summary>
    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem31.Click
        'Enter New Name

        stNameSetFlag = False

        stNameTitle = My.Resources.STR_VIDEO & " 4"

        stNameString1 = stName(243 + 0)
        stNameString2 = stName(243 + 1)
        frmSetName1.ShowDialog()
        frmSetName1.Dispose()
        If stNameSetFlag = True Then
            stName(243 + 0) = stNameString1
            stName(243 + 1) = stNameString2

            lblOut4Name.Text = VideoAudioSetName(stNameString1, stNameString2, 0, 4)
            mSaveMe()
        End If
    End Sub
    '################################################################################
    'Cross Point
    '################################################################################
    Private Sub btnCrs1_Click(sender As Object, e As EventArgs) Handles btnCrs1.Click
        ' Every switching handler does nothing unless LoadFlag is exactly 2. It also does nothing
        ' when demo mode is on or the timeout flag is set. In those cases no message at all is
        ' sent.
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        ' Recalls cross point 1 by number. Buttons 2 to 9 differ only in the number after the
        ' comma.
        mSendMessage("@RCM,1", True, 3, False, True)
        ' Sent after the recall command. Every switching handler in this file ends with this
        ' message once its change command has gone out.
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnCrs2_Click(sender As Object, e As EventArgs) Handles btnCrs2.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        ' Cross point 2 uses the same guards and the same two-message order as button 1.
        mSendMessage("@RCM,2", True, 3, False, True)
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnCrs3_Click(sender As Object, e As EventArgs) Handles btnCrs3.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        mSendMessage("@RCM,3", True, 3, False, True)
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnCrs4_Click(sender As Object, e As EventArgs) Handles btnCrs4.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        mSendMessage("@RCM,4", True, 3, False, True)
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnCrs5_Click(sender As Object, e As EventArgs) Handles btnCrs5.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        ' Cross point 5: "@RCM,5", followed by "@GSW".
        mSendMessage("@RCM,5", True, 3, False, True)
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnCrs6_Click(sender As Object, e As EventArgs) Handles btnCrs6.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        mSendMessage("@RCM,6", True, 3, False, True)
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnCrs7_Click(sender As Object, e As EventArgs) Handles btnCrs7.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        mSendMessage("@RCM,7", True, 3, False, True)
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnCrs8_Click(sender As Object, e As EventArgs) Handles btnCrs8.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        mSendMessage("@RCM,8", True, 3, False, True)
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnCrs9_Click(sender As Object, e As EventArgs) Handles btnCrs9.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        ' Cross point 9: "@RCM,9" is the highest recall number these buttons send.
        mSendMessage("@RCM,9", True, 3, False, True)
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns True only while the tmExec timer is enabled, and in that case first posts STR180 in
    ''' blue to the status strip with 1500 as the last argument. Otherwise it returns False and
    ''' leaves the status strip alone.
    ''' </summary>
    Public Function ChkExc() As Boolean
        Dim ret As Boolean
        ret = False
        If tmExec.Enabled = True Then
            ToolStripStatusMsg(Color.Blue, My.Resources.STR180, 1500)
            ret = True
        End If

        Return ret
    End Function

    ''' <summary>
    ''' pMode chooses what is updated: 0 updates video and audio, 1 updates video only, 2 updates
    ''' audio only, and any other value does nothing. pOutCh is 1-based, so output 2 maps to element
    ''' 1 of stVideoCh and stAudioCh.
    ''' </summary>
    Private Sub DisplayChannel(pMode As Integer, pOutCh As Integer, pInCh As Integer)
        'Display Video
        If pMode = 0 Or pMode = 1 Then
            ' The previous input is read from the cache before the cache is overwritten, so
            ' DisplayVideo receives both the old and the new input; swapping these two lines would
            ' pass the new value as the old one. Example: output 2 is showing input 3 and the call
            ' passes pInCh 5. This gives DisplayVideo(2, 3, 5), after which stVideoCh(1) becomes
            ' 5.
            DisplayVideo(pOutCh, stVideoCh(pOutCh - 1), pInCh)
            stVideoCh(pOutCh - 1) = pInCh
        End If

        'Display Audio
        If pMode = 0 Or pMode = 2 Then
            ' Audio follows the same read-then-store order, so DisplayAudio also sees the previous
            ' input before stAudioCh is updated.
            DisplayAudio(pOutCh, stAudioCh(pOutCh - 1), pInCh)
            stAudioCh(pOutCh - 1) = pInCh
        End If
    End Sub

    ''' <summary>
    ''' Routes input 1 to output 1. For the four listed machine types, a helper call replaces the
    ''' text command. All other units get a command chosen by the switching mode.
    ''' </summary>
    Private Sub btnOut1Ch1_Click(sender As Object, e As EventArgs) Handles btnOut1Ch1.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                ' Arguments go as (input, output), the same order the text commands use after
                ' their prefix. So input 1 to output 1 sends (1, 1) here or "@SSW,1,1" below.
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(1, 1)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    ' VIDEO_AUDIO_SW sends "@SSW", VIDEO_SW sends "@SSV" and AUDIO_SW sends
                    ' "@SSA", each followed by the input and the output. If stSwitchingMode
                    ' matches none of the three, no switching command goes out, but "@GSW" below
                    ' is still sent.
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,1,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,1,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,1,1", True, 3, False, True)
                End Select

        End Select


        ' Reached on both the machine-type path and the text-command path, so "@GSW" follows every
        ' switch attempt that passes the guards.
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnOut1Ch2_Click(sender As Object, e As EventArgs) Handles btnOut1Ch2.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(2, 1)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,2,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,2,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,2,1", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnOut1Ch3_Click(sender As Object, e As EventArgs) Handles btnOut1Ch3.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(3, 1)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,3,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,3,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,3,1", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 4 to output 1, built the same way as the input 1 handler.
    ''' </summary>
    Private Sub btnOut1Ch4_Click(sender As Object, e As EventArgs) Handles btnOut1Ch4.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(4, 1)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,4,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,4,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,4,1", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnOut1Ch5_Click(sender As Object, e As EventArgs) Handles btnOut1Ch5.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(5, 1)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,5,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,5,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,5,1", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 6 to output 1, with helper arguments (6, 1) on the listed machine types.
    ''' </summary>
    Private Sub btnOut1Ch6_Click(sender As Object, e As EventArgs) Handles btnOut1Ch6.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(6, 1)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,6,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,6,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,6,1", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 7 to output 1.
    ''' </summary>
    Private Sub btnOut1Ch7_Click(sender As Object, e As EventArgs) Handles btnOut1Ch7.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(7, 1)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,7,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,7,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,7,1", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 8 to output 1.
    ''' </summary>
    Private Sub btnOut1Ch8_Click(sender As Object, e As EventArgs) Handles btnOut1Ch8.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(8, 1)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,8,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,8,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,8,1", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 9 to output 1, the highest input these buttons send.
    ''' </summary>
    Private Sub btnOut1Ch9_Click(sender As Object, e As EventArgs) Handles btnOut1Ch9.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(9, 1)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,9,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,9,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,9,1", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnOut1OFF_Click(sender As Object, e As EventArgs) Handles btnOut1OFF.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(0, 1)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,0,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,0,1", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,0,1", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnOut2Ch1_Click(sender As Object, e As EventArgs) Handles btnOut2Ch1.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(1, 2)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,1,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,1,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,1,2", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnOut2Ch2_Click(sender As Object, e As EventArgs) Handles btnOut2Ch2.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(2, 2)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,2,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,2,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,2,2", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 3 to output 2.
    ''' </summary>
    Private Sub btnOut2Ch3_Click(sender As Object, e As EventArgs) Handles btnOut2Ch3.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(3, 2)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,3,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,3,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,3,2", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 4 to output 2.
    ''' </summary>
    Private Sub btnOut2Ch4_Click(sender As Object, e As EventArgs) Handles btnOut2Ch4.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(4, 2)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,4,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,4,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,4,2", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 5 to output 2, with helper arguments (5, 2) on the listed machine types.
    ''' </summary>
    Private Sub btnOut2Ch5_Click(sender As Object, e As EventArgs) Handles btnOut2Ch5.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(5, 2)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    ' In this handler, the display and the stVideoCh/stAudioCh caches are updated
                    ' before the command is sent. The mode number matches the branch: 0 for
                    ' combined, 1 for video, 2 for audio. Output 2 and input 5 are passed, so the
                    ' cached element is index 1.
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        DisplayChannel(0, 2, 5)
                        mSendMessage("@SSW,5,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        DisplayChannel(1, 2, 5)
                        mSendMessage("@SSV,5,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        DisplayChannel(2, 2, 5)
                        mSendMessage("@SSA,5,2", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 6 to output 2.
    ''' </summary>
    Private Sub btnOut2Ch6_Click(sender As Object, e As EventArgs) Handles btnOut2Ch6.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(6, 2)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,6,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,6,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,6,2", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 7 to output 2.
    ''' </summary>
    Private Sub btnOut2Ch7_Click(sender As Object, e As EventArgs) Handles btnOut2Ch7.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(7, 2)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,7,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,7,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,7,2", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Input 8 to output 2.
    ''' </summary>
    Private Sub btnOut2Ch8_Click(sender As Object, e As EventArgs) Handles btnOut2Ch8.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(8, 2)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,8,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,8,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,8,2", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnOut2Ch9_Click(sender As Object, e As EventArgs) Handles btnOut2Ch9.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(9, 2)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,9,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,9,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,9,2", True, 3, False, True)
                End Select
        End Select

        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub

    Private Sub btnOut2OFF_Click(sender As Object, e As EventArgs) Handles btnOut2OFF.Click
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                SendBRIVIRIOCommandCrossPointSwitchingInNeedOutputChannelSwitchingUnit(0, 2)
            Case Else
                'Not BRIVIRIO Code

                Select Case stSwitchingMode
                    Case STATE_SWITCH_MODE.VIDEO_AUDIO_SW
                        'Video
                        mSendMessage("@SSW,0,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.VIDEO_SW
                        'Video
                        mSendMessage("@SSV,0,2", True, 3, False, True)
                    Case STATE_SWITCH_MODE.AUDIO_SW
                        'Audio
                        mSendMessage("@SSA,0,2", True, 3, False, True)
                End Select
        End Select

        ' As in every switching handler, "@GSW" goes out after the change command, whichever path
        ' sent it.
        mSendMessage("@GSW", True, 3, False, True)
        Exit Sub
    End Sub


End Class
End Namespace
