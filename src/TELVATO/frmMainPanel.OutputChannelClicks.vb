Imports Microsoft.VisualBasic
Imports System

Namespace TELVATO
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form


#Region "Button Control"

    ''' <summary>
    ''' Recalls preset 5 with the same four guards as the routing buttons. This handler neither
    ''' enables tmExec nor changes stVideoCh or stAudioCh, so it starts no busy period and leaves
    ''' the shown routing as it was.
    ''' </summary>
    Private Sub btnMem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrs5.Click
        Dim strTempRcv As String

        ' ChkExc is checked last here too, so the busy message shows only when the other guards
        ' pass.
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub
        ' @RCM carries only the preset number. The routing handlers pass False as the second and
        ' fourth arguments of mSendMessage, while the preset handlers pass True; the 3 is the same
        ' in both kinds of call, so keep these pairs as they are when copying a handler between
        ' the two groups.
        strTempRcv = mSendMessage("@RCM,5", True, 3, True)
    End Sub
    ''' <summary>
    ''' Recalls preset 6; same guards and behavior as btnMem5_Click.
    ''' </summary>
    Private Sub btnMem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrs6.Click
        Dim strTempRcv As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        ' Since no preset handler enables tmExec, presets can be recalled one after another
        ' without waiting; ChkExc blocks a preset only while a routing click's busy period is
        ' running.
        If ChkExc() = True Then Exit Sub
        ' Only the digit after @RCM separates this handler from the other preset handlers, so
        ' another preset button needs its own handler with its own Handles control and digit.
        strTempRcv = mSendMessage("@RCM,6", True, 3, True)
    End Sub
    ''' <summary>
    ''' Recalls preset 7; same guards and behavior as btnMem5_Click.
    ''' </summary>
    Private Sub btnMem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrs7.Click
        Dim strTempRcv As String

        ' LoadFlag must equal exactly 2; any other value ends the click silently, before the busy
        ' check, the display update and the command.
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub
        ' Because recalls leave stVideoCh and stAudioCh untouched, the next routing click passes
        ' the inputs stored before the recall as the previous channels to DisplayVideo and
        ' DisplayAudio.
        strTempRcv = mSendMessage("@RCM,7", True, 3, True)
    End Sub
    ''' <summary>
    ''' Recalls preset 8; same guards and behavior as btnMem5_Click.
    ''' </summary>
    Private Sub btnMem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrs8.Click
        Dim strTempRcv As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        ' This file only reads gTimeOutFlag; while it is True no handler in this region sends a
        ' command, and only btnOut3OFF_Click can still show the busy message before returning.
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub
        strTempRcv = mSendMessage("@RCM,8", True, 3, True)
    End Sub
    ''' <summary>
    ''' Recalls preset 9; same guards and behavior as btnMem5_Click.
    ''' </summary>
    Private Sub btnMem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrs9.Click
        Dim strTempRcv As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub
        ' The presets here run from 5 to 9, each number matching the digit of the btnCrs control
        ' in its Handles clause and the digit sent after @RCM.
        strTempRcv = mSendMessage("@RCM,9", True, 3, True)
    End Sub

    ''' <summary>
    ''' Returns True while a switching command is still in progress, meaning tmExec is enabled, and
    ''' in that case also shows STR180 in the status strip for 1500. Because of that side effect,
    ''' the handlers call it after the silent guards, so the message appears only when nothing else
    ''' would have stopped the command.
    ''' </summary>
    Private Function ChkExc() As Boolean
        Dim bRet As Boolean

        ' Defaults to not busy, so with tmExec disabled the function returns False and shows
        ' nothing.
        bRet = False

        ' Only tmExec.Enabled decides the result; load state, demo mode and timeout are checked by
        ' the callers, not here.
        If tmExec.Enabled = True Then
            ' Every rejected click reaches this line, so clicking repeatedly during one busy
            ' period calls ToolStripStatusMsg again on each click.
            ToolStripStatusMsg(Color.Blue, My.Resources.STR180, 1500)
            bRet = True
        End If

        Return bRet
    End Function

    ''' <summary>
    ''' pMode is stSwitchingMode minus one: 0 updates video and audio, 1 video only, 2 audio only.
    ''' pOutCh is 1 to 3 and indexes stVideoCh and stAudioCh at pOutCh - 1. pInCh is 1 to 9, or 0
    ''' for off. For example, DisplayChannel(0, 2, 5) sets stVideoCh(1) and stAudioCh(1) to 5.
    ''' </summary>
    Private Sub DisplayChannel(ByVal pMode As Integer, ByVal pOutCh As Integer, ByVal pInCh As Integer)

        ' Or evaluates both comparisons here, which does no harm since neither has side effects.
        ' pMode 0 passes this test and the one below; a pMode below 0 or above 2 passes neither,
        ' and the call then changes nothing.
        If pMode = 0 Or pMode = 1 Then
            ' The previous input is read from stVideoCh before the next line overwrites it.
            ' Swapping the two lines would pass the new input as both the old and the new channel.
            DisplayVideo(pOutCh, stVideoCh(pOutCh - 1), pInCh)
            ' Example: if stVideoCh(1) holds 4, DisplayChannel(1, 2, 7) calls DisplayVideo(2, 4,
            ' 7) and then sets stVideoCh(1) to 7, leaving stAudioCh(1) at its old value.
            stVideoCh(pOutCh - 1) = pInCh
        End If
        ' A separate If rather than ElseIf, so that pMode 0 runs both blocks, video first and then
        ' audio.
        If pMode = 0 Or pMode = 2 Then
            ' Same order as for video: the old audio input is passed first, then replaced.
            DisplayAudio(pOutCh, stAudioCh(pOutCh - 1), pInCh)
            ' DisplayVideo and DisplayAudio get the 1-based output number, the arrays the 0-based
            ' index; a pOutCh of 0 would index -1 and throw, and the handlers below pass only 1, 2
            ' or 3.
            stAudioCh(pOutCh - 1) = pInCh
        End If
    End Sub

    Private Sub btnOut1Ch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut1Ch1.Click
        Dim strTempRcv As String
        Dim i As Integer

        ' The silent guards come first and ChkExc last, because only ChkExc shows a message.
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        ' Mode 1 switches video and audio together (@SSW), 2 video only (@SSV), 3 audio only
        ' (@SSA). Any other value shows and sends nothing, yet tmExec is still enabled below.
        Select Case stSwitchingMode
            Case 1
                ' The shown routing and stVideoCh/stAudioCh change before the command goes out, so
                ' the display follows the click whatever the device answers.
                DisplayChannel(0, 1, 1)
                ' If mSendMessage throws, the handler leaves before tmExec is enabled, yet
                ' stVideoCh(0) and stAudioCh(0) already hold input 1, so no busy period starts for
                ' that click.
                strTempRcv = mSendMessage("@SSW,1,1", False, 3, False)
            Case 2
                ' Video only: stAudioCh(0) keeps its earlier input, so afterwards the stored video
                ' and audio inputs for output 1 can differ.
                DisplayChannel(1, 1, 1)
                strTempRcv = mSendMessage("@SSV,1,1", False, 3, False)
            Case 3
                ' Audio-only mirror of Case 2: DisplayAudio runs and stAudioCh(0) is set, while
                ' stVideoCh(0) is left as it was.
                DisplayChannel(2, 1, 1)
                strTempRcv = mSendMessage("@SSA,1,1", False, 3, False)
        End Select

        ' Starts the busy period in which ChkExc rejects further switching and preset clicks.
        Me.tmExec.Enabled = True

    End Sub

    ''' <summary>
    ''' Input 2 to output 1; the command carries ",2,1" and DisplayChannel gets (…, 1, 2).
    ''' </summary>
    Private Sub btnOut1Ch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut1Ch2.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        ' Clicking the input already stored still passes every guard: DisplayChannel then gets the
        ' same value as old and new channel, the command goes out again and a fresh busy period
        ' starts.
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                ' Mixed modes example: after a mode 2 click sets stVideoCh(0) to 7 while
                ' stAudioCh(0) stays 3, this mode 1 click passes 7 to DisplayVideo and 3 to
                ' DisplayAudio as the previous inputs, then stores 2 in both.
                DisplayChannel(0, 1, 2)
                strTempRcv = mSendMessage("@SSW,2,1", False, 3, False)
            Case 2
                DisplayChannel(1, 1, 2)
                strTempRcv = mSendMessage("@SSV,2,1", False, 3, False)
            Case 3
                DisplayChannel(2, 1, 2)
                strTempRcv = mSendMessage("@SSA,2,1", False, 3, False)
        End Select

        ' ChkExc above returned False only with tmExec disabled, so this line always switches it
        ' from off to on rather than touching a running period.
        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut1Ch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut1Ch3.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        ' Each Case pairs a command letter with a DisplayChannel mode: W with 0, V with 1, A with
        ' 2. Changing one without the other makes the stored channels disagree with what was sent.
        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 1, 3)
                strTempRcv = mSendMessage("@SSW,3,1", False, 3, False)
            Case 2
                DisplayChannel(1, 1, 3)
                strTempRcv = mSendMessage("@SSV,3,1", False, 3, False)
            Case 3
                DisplayChannel(2, 1, 3)
                strTempRcv = mSendMessage("@SSA,3,1", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut1Ch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut1Ch4.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 1, 4)
                ' The input number appears twice, in the DisplayChannel call and in the command
                ' string; both must change together when this handler is copied for another input.
                strTempRcv = mSendMessage("@SSW,4,1", False, 3, False)
            Case 2
                DisplayChannel(1, 1, 4)
                strTempRcv = mSendMessage("@SSV,4,1", False, 3, False)
            Case 3
                DisplayChannel(2, 1, 4)
                strTempRcv = mSendMessage("@SSA,4,1", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut1Ch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut1Ch5.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        ' Demo mode is tested before ChkExc, so in demo mode a click returns without the busy
        ' message even when tmExec is running.
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 1, 5)
                strTempRcv = mSendMessage("@SSW,5,1", False, 3, False)
            Case 2
                DisplayChannel(1, 1, 5)
                strTempRcv = mSendMessage("@SSV,5,1", False, 3, False)
            Case 3
                DisplayChannel(2, 1, 5)
                strTempRcv = mSendMessage("@SSA,5,1", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut1Ch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut1Ch6.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                ' Worked case: with output 1 holding input 4 in both arrays, this calls
                ' DisplayVideo(1, 4, 6) and DisplayAudio(1, 4, 6), then leaves 6 in stVideoCh(0)
                ' and stAudioCh(0).
                DisplayChannel(0, 1, 6)
                strTempRcv = mSendMessage("@SSW,6,1", False, 3, False)
            Case 2
                DisplayChannel(1, 1, 6)
                strTempRcv = mSendMessage("@SSV,6,1", False, 3, False)
            Case 3
                DisplayChannel(2, 1, 6)
                strTempRcv = mSendMessage("@SSA,6,1", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut1Ch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut1Ch7.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 1, 7)
                strTempRcv = mSendMessage("@SSW,7,1", False, 3, False)
            Case 2
                DisplayChannel(1, 1, 7)
                ' In mode 2 only stVideoCh(0) becomes 7, and the @SSV command likewise names just
                ' the input and the output, with no audio part.
                strTempRcv = mSendMessage("@SSV,7,1", False, 3, False)
            Case 3
                DisplayChannel(2, 1, 7)
                strTempRcv = mSendMessage("@SSA,7,1", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut1Ch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut1Ch8.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 1, 8)
                strTempRcv = mSendMessage("@SSW,8,1", False, 3, False)
            Case 2
                DisplayChannel(1, 1, 8)
                strTempRcv = mSendMessage("@SSV,8,1", False, 3, False)
            Case 3
                DisplayChannel(2, 1, 8)
                ' Only stAudioCh(0) becomes 8 here; DisplayVideo is not called, so the video shown
                ' for output 1 stays as before.
                strTempRcv = mSendMessage("@SSA,8,1", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut1Ch9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut1Ch9.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 1, 9)
                strTempRcv = mSendMessage("@SSW,9,1", False, 3, False)
            Case 2
                DisplayChannel(1, 1, 9)
                ' Input 9 is the highest input any routing button sends; DisplayChannel stores it
                ' as given, with no range check of its own.
                strTempRcv = mSendMessage("@SSV,9,1", False, 3, False)
            Case 3
                DisplayChannel(2, 1, 9)
                strTempRcv = mSendMessage("@SSA,9,1", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    ''' <summary>
    ''' Input 0 means no input: output 1 is switched off in the chosen mode, and 0 is stored as its
    ''' shown channel.
    ''' </summary>
    Private Sub btnOut1OFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut1OFF.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                ' Passing 0 as pInCh stores 0 in stVideoCh(0) and/or stAudioCh(0), which the later
                ' calls then read as the previous input.
                DisplayChannel(0, 1, 0)
                strTempRcv = mSendMessage("@SSW,0,1", False, 3, False)
            Case 2
                ' Video-only off: stVideoCh(0) becomes 0 while stAudioCh(0) keeps its input, and
                ' the command sent is @SSV,0,1.
                DisplayChannel(1, 1, 0)
                strTempRcv = mSendMessage("@SSV,0,1", False, 3, False)
            Case 3
                DisplayChannel(2, 1, 0)
                strTempRcv = mSendMessage("@SSA,0,1", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    ''' <summary>
    ''' First handler for output 2: every command here ends in ",2" and DisplayChannel gets output
    ''' 2, which indexes element 1 of the arrays.
    ''' </summary>
    Private Sub btnOut2Ch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut2Ch1.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                ' Output 2 is index 1: if both arrays hold 3 there, this calls DisplayVideo(2, 3,
                ' 1) and DisplayAudio(2, 3, 1) and then stores 1 in stVideoCh(1) and stAudioCh(1).
                DisplayChannel(0, 2, 1)
                strTempRcv = mSendMessage("@SSW,1,2", False, 3, False)
            Case 2
                DisplayChannel(1, 2, 1)
                strTempRcv = mSendMessage("@SSV,1,2", False, 3, False)
            Case 3
                DisplayChannel(2, 2, 1)
                strTempRcv = mSendMessage("@SSA,1,2", False, 3, False)
        End Select

        Me.tmExec.Enabled = True

    End Sub

    Private Sub btnOut2Ch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut2Ch2.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 2, 2)
                ' Here input and output are both 2, so a swapped order in the string would go
                ' unnoticed; in handlers such as btnOut2Ch3 the input-first order decides which
                ' output is switched.
                strTempRcv = mSendMessage("@SSW,2,2", False, 3, False)
            Case 2
                DisplayChannel(1, 2, 2)
                strTempRcv = mSendMessage("@SSV,2,2", False, 3, False)
            Case 3
                DisplayChannel(2, 2, 2)
                strTempRcv = mSendMessage("@SSA,2,2", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut2Ch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut2Ch3.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 2, 3)
                strTempRcv = mSendMessage("@SSW,3,2", False, 3, False)
            Case 2
                DisplayChannel(1, 2, 3)
                strTempRcv = mSendMessage("@SSV,3,2", False, 3, False)
            Case 3
                DisplayChannel(2, 2, 3)
                strTempRcv = mSendMessage("@SSA,3,2", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut2Ch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut2Ch4.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 2, 4)
                ' Routing to output 2 leaves stVideoCh(0) and stAudioCh(0), the output 1 entries,
                ' untouched; each click writes at most one element of each array.
                strTempRcv = mSendMessage("@SSW,4,2", False, 3, False)
            Case 2
                DisplayChannel(1, 2, 4)
                strTempRcv = mSendMessage("@SSV,4,2", False, 3, False)
            Case 3
                DisplayChannel(2, 2, 4)
                strTempRcv = mSendMessage("@SSA,4,2", False, 3, False)
        End Select

        Me.tmExec.Enabled = True

    End Sub

    Private Sub btnOut2Ch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut2Ch5.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 2, 5)
                strTempRcv = mSendMessage("@SSW,5,2", False, 3, False)
            Case 2
                DisplayChannel(1, 2, 5)
                strTempRcv = mSendMessage("@SSV,5,2", False, 3, False)
            Case 3
                DisplayChannel(2, 2, 5)
                strTempRcv = mSendMessage("@SSA,5,2", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut2Ch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut2Ch6.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 2, 6)
                strTempRcv = mSendMessage("@SSW,6,2", False, 3, False)
            Case 2
                DisplayChannel(1, 2, 6)
                strTempRcv = mSendMessage("@SSV,6,2", False, 3, False)
            Case 3
                DisplayChannel(2, 2, 6)
                strTempRcv = mSendMessage("@SSA,6,2", False, 3, False)
        End Select

        ' The busy period starts in every mode, so a video-only or audio-only click blocks further
        ' routing and preset clicks just as a combined switch does.
        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut2Ch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut2Ch7.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 2, 7)
                strTempRcv = mSendMessage("@SSW,7,2", False, 3, False)
            Case 2
                DisplayChannel(1, 2, 7)
                strTempRcv = mSendMessage("@SSV,7,2", False, 3, False)
            Case 3
                DisplayChannel(2, 2, 7)
                strTempRcv = mSendMessage("@SSA,7,2", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut2Ch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut2Ch8.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 2, 8)
                strTempRcv = mSendMessage("@SSW,8,2", False, 3, False)
            Case 2
                DisplayChannel(1, 2, 8)
                strTempRcv = mSendMessage("@SSV,8,2", False, 3, False)
            Case 3
                DisplayChannel(2, 2, 8)
                strTempRcv = mSendMessage("@SSA,8,2", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut2Ch9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut2Ch9.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 2, 9)
                strTempRcv = mSendMessage("@SSW,9,2", False, 3, False)
            Case 2
                DisplayChannel(1, 2, 9)
                strTempRcv = mSendMessage("@SSV,9,2", False, 3, False)
            Case 3
                DisplayChannel(2, 2, 9)
                strTempRcv = mSendMessage("@SSA,9,2", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    ''' <summary>
    ''' Switches output 2 off in the chosen mode; 0 is stored as its shown channel.
    ''' </summary>
    Private Sub btnOut2ChOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut2OFF.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                ' In mode 1 both stVideoCh(1) and stAudioCh(1) become 0; in mode 2 or 3 only one
                ' does, so the stored video and audio values for output 2 can then be 0 and
                ' nonzero.
                DisplayChannel(0, 2, 0)
                strTempRcv = mSendMessage("@SSW,0,2", False, 3, False)
            Case 2
                DisplayChannel(1, 2, 0)
                strTempRcv = mSendMessage("@SSV,0,2", False, 3, False)
            Case 3
                DisplayChannel(2, 2, 0)
                strTempRcv = mSendMessage("@SSA,0,2", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    ''' <summary>
    ''' First handler for output 3: every command here ends in ",3" and DisplayChannel gets output
    ''' 3, which indexes element 2 of the arrays.
    ''' </summary>
    Private Sub btnOut3Ch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut3Ch1.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 3, 1)
                strTempRcv = mSendMessage("@SSW,1,3", False, 3, False)
            Case 2
                ' Output 3 is index 2, the last element the handlers use; with stVideoCh(2) at 5,
                ' this call runs DisplayVideo(3, 5, 1) and then stores 1 there.
                DisplayChannel(1, 3, 1)
                strTempRcv = mSendMessage("@SSV,1,3", False, 3, False)
            Case 3
                DisplayChannel(2, 3, 1)
                strTempRcv = mSendMessage("@SSA,1,3", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut3Ch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut3Ch2.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 3, 2)
                strTempRcv = mSendMessage("@SSW,2,3", False, 3, False)
            Case 2
                DisplayChannel(1, 3, 2)
                strTempRcv = mSendMessage("@SSV,2,3", False, 3, False)
            Case 3
                DisplayChannel(2, 3, 2)
                strTempRcv = mSendMessage("@SSA,2,3", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut3Ch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut3Ch3.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 3, 3)
                ' Input 3 to output 3 gives @SSW,3,3; as with @SSW,2,2, equal numbers hide the
                ' input-first order used by every routing command in this region.
                strTempRcv = mSendMessage("@SSW,3,3", False, 3, False)
            Case 2
                DisplayChannel(1, 3, 3)
                strTempRcv = mSendMessage("@SSV,3,3", False, 3, False)
            Case 3
                DisplayChannel(2, 3, 3)
                strTempRcv = mSendMessage("@SSA,3,3", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut3Ch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut3Ch4.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 3, 4)
                strTempRcv = mSendMessage("@SSW,4,3", False, 3, False)
            Case 2
                DisplayChannel(1, 3, 4)
                strTempRcv = mSendMessage("@SSV,4,3", False, 3, False)
            Case 3
                DisplayChannel(2, 3, 4)
                strTempRcv = mSendMessage("@SSA,4,3", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut3Ch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut3Ch5.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 3, 5)
                strTempRcv = mSendMessage("@SSW,5,3", False, 3, False)
            Case 2
                DisplayChannel(1, 3, 5)
                strTempRcv = mSendMessage("@SSV,5,3", False, 3, False)
            Case 3
                DisplayChannel(2, 3, 5)
                strTempRcv = mSendMessage("@SSA,5,3", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut3Ch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut3Ch6.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 3, 6)
                strTempRcv = mSendMessage("@SSW,6,3", False, 3, False)
            Case 2
                DisplayChannel(1, 3, 6)
                strTempRcv = mSendMessage("@SSV,6,3", False, 3, False)
            Case 3
                DisplayChannel(2, 3, 6)
                strTempRcv = mSendMessage("@SSA,6,3", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut3Ch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut3Ch7.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 3, 7)
                strTempRcv = mSendMessage("@SSW,7,3", False, 3, False)
            Case 2
                DisplayChannel(1, 3, 7)
                strTempRcv = mSendMessage("@SSV,7,3", False, 3, False)
            Case 3
                DisplayChannel(2, 3, 7)
                strTempRcv = mSendMessage("@SSA,7,3", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut3Ch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut3Ch8.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 3, 8)
                strTempRcv = mSendMessage("@SSW,8,3", False, 3, False)
            Case 2
                DisplayChannel(1, 3, 8)
                strTempRcv = mSendMessage("@SSV,8,3", False, 3, False)
            Case 3
                DisplayChannel(2, 3, 8)
                ' Audio-only routing of input 8 to output 3: stAudioCh(2) becomes 8, and
                ' DisplayAudio receives the previous audio input of output 3 as the old channel.
                strTempRcv = mSendMessage("@SSA,8,3", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    Private Sub btnOut3Ch9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut3Ch9.Click
        Dim strTempRcv As String
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If ChkExc() = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 3, 9)
                strTempRcv = mSendMessage("@SSW,9,3", False, 3, False)
            Case 2
                DisplayChannel(1, 3, 9)
                strTempRcv = mSendMessage("@SSV,9,3", False, 3, False)
            Case 3
                DisplayChannel(2, 3, 9)
                strTempRcv = mSendMessage("@SSA,9,3", False, 3, False)
        End Select

        Me.tmExec.Enabled = True
    End Sub

    ''' <summary>
    ''' Switches output 3 off in the chosen mode; note the different guard order below.
    ''' </summary>
    Private Sub btnOut3OFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut3OFF.Click
        Dim strTempRcv As String
        Dim i As Integer

        ' As in every other handler, the load check comes first, so before loading finishes this
        ' button shows nothing.
        If LoadFlag <> 2 Then Exit Sub
        ' In this handler ChkExc runs before the demo and timeout checks, so the busy message can
        ' appear in demo mode or after a timeout, where every other handler returns without a
        ' message.
        If ChkExc() = True Then Exit Sub
        ' ChkExc having passed means tmExec was off, so returning here on the demo or timeout flag
        ' leaves it off and sends nothing.
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                ' After this, stVideoCh(2) and stAudioCh(2) hold 0, which the next routing click
                ' on output 3 passes to DisplayVideo and DisplayAudio as the previous input.
                DisplayChannel(0, 3, 0)
                strTempRcv = mSendMessage("@SSW,0,3", False, 3, False)
            Case 2
                DisplayChannel(1, 3, 0)
                strTempRcv = mSendMessage("@SSV,0,3", False, 3, False)
            Case 3
                DisplayChannel(2, 3, 0)
                strTempRcv = mSendMessage("@SSA,0,3", False, 3, False)
        End Select

        ' Enabled only after DisplayChannel and mSendMessage have returned; until then ChkExc
        ' would still report not busy.
        Me.tmExec.Enabled = True
    End Sub

#End Region


End Class
End Namespace
