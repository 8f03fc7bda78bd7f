' Handles the main panel's clicks for routing to output 4, recalling presets, renaming audio
' outputs and memories, connecting, and opening the settings windows. Routing and recall buttons
' share one guard chain (LoadFlag equal to 2, no demo mode, no timeout, ChkExc False) before a
' command string goes to mSendMessage. Rename items pass text to frmSetName through the shared
' fields stNameTitle, stNameString1 and stNameString2, and accept the result only when the dialog
' leaves stNameSetFlag True. Menu items open their window only in demo mode or when gGIVFlag is
' set, and never after a timeout.
Namespace TELVATO
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Private Sub btnOut4Ch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut4Ch1.Click

        Dim stReceiveString As String
        Dim m As Integer

        ' Each guard exits before anything is displayed or sent. LoadFlag must be exactly 2, demo
        ' mode and a recorded timeout block hardware commands, and ChkExc returning True stops the
        ' click as well.
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        ' A stSwitchingMode outside 1 to 3 matches no Case, so nothing is shown or sent, but the
        ' timer below is still enabled.
        Select Case stSwitchingMode
            Case 1
                ' The panel is updated before the command is sent. The reply is not checked here,
                ' so the display shows the new routing whatever the device answers.
                DisplayChannel(0, 4, 1)
                stReceiveString = mSendMessage("@SSW,1,4", False, 3, False)
            Case 2
                DisplayChannel(1, 4, 1)
                stReceiveString = mSendMessage("@SSV,1,4", False, 3, False)
            Case 3
                DisplayChannel(2, 4, 1)
                stReceiveString = mSendMessage("@SSA,1,4", False, 3, False)
        End Select

        ' tmExec is re-enabled after every click that passes the guards, whichever branch ran.
        tmExec.Enabled = True
    End Sub


    Private Sub btnOut4Ch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut4Ch2.Click

        Dim stReceiveString As String
        Dim m As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 4, 2)
                stReceiveString = mSendMessage("@SSW,2,4", False, 3, False)
            Case 2
                DisplayChannel(1, 4, 2)
                stReceiveString = mSendMessage("@SSV,2,4", False, 3, False)
            Case 3
                DisplayChannel(2, 4, 2)
                stReceiveString = mSendMessage("@SSA,2,4", False, 3, False)
        End Select

        tmExec.Enabled = True

    End Sub

    Private Sub btnOut4Ch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut4Ch3.Click

        Dim stReceiveString As String
        Dim m As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 4, 3)
                stReceiveString = mSendMessage("@SSW,3,4", False, 3, False)
            Case 2
                DisplayChannel(1, 4, 3)
                stReceiveString = mSendMessage("@SSV,3,4", False, 3, False)
            Case 3
                DisplayChannel(2, 4, 3)
                stReceiveString = mSendMessage("@SSA,3,4", False, 3, False)
        End Select

        tmExec.Enabled = True

    End Sub

    Private Sub btnOut4Ch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut4Ch4.Click

        Dim stReceiveString As String
        Dim m As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 4, 4)
                stReceiveString = mSendMessage("@SSW,4,4", False, 3, False)
            Case 2
                DisplayChannel(1, 4, 4)
                stReceiveString = mSendMessage("@SSV,4,4", False, 3, False)
            Case 3
                DisplayChannel(2, 4, 4)
                stReceiveString = mSendMessage("@SSA,4,4", False, 3, False)
        End Select

        tmExec.Enabled = True

    End Sub

    ''' <summary>
    ''' Same pattern for channel 5. Only the channel field and DisplayChannel's third argument
    ''' change between these handlers.
    ''' </summary>
    Private Sub btnOut4Ch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut4Ch5.Click

        Dim stReceiveString As String
        Dim m As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 4, 5)
                stReceiveString = mSendMessage("@SSW,5,4", False, 3, False)
            Case 2
                DisplayChannel(1, 4, 5)
                stReceiveString = mSendMessage("@SSV,5,4", False, 3, False)
            Case 3
                DisplayChannel(2, 4, 5)
                stReceiveString = mSendMessage("@SSA,5,4", False, 3, False)
        End Select

        tmExec.Enabled = True

    End Sub

    ''' <summary>
    ''' Same pattern for channel 6.
    ''' </summary>
    Private Sub btnOut4Ch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut4Ch6.Click

        Dim stReceiveString As String
        Dim m As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 4, 6)
                stReceiveString = mSendMessage("@SSW,6,4", False, 3, False)
            Case 2
                DisplayChannel(1, 4, 6)
                stReceiveString = mSendMessage("@SSV,6,4", False, 3, False)
            Case 3
                DisplayChannel(2, 4, 6)
                stReceiveString = mSendMessage("@SSA,6,4", False, 3, False)
        End Select

        tmExec.Enabled = True
    End Sub

    ''' <summary>
    ''' Same pattern for channel 7.
    ''' </summary>
    Private Sub btnOut4Ch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut4Ch7.Click

        Dim stReceiveString As String
        Dim m As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 4, 7)
                stReceiveString = mSendMessage("@SSW,7,4", False, 3, False)
            Case 2
                DisplayChannel(1, 4, 7)
                stReceiveString = mSendMessage("@SSV,7,4", False, 3, False)
            Case 3
                DisplayChannel(2, 4, 7)
                stReceiveString = mSendMessage("@SSA,7,4", False, 3, False)
        End Select

        tmExec.Enabled = True
    End Sub

    ''' <summary>
    ''' Same pattern for channel 8.
    ''' </summary>
    Private Sub btnOut4Ch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut4Ch8.Click

        Dim stReceiveString As String
        Dim m As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 4, 8)
                stReceiveString = mSendMessage("@SSW,8,4", False, 3, False)
            Case 2
                DisplayChannel(1, 4, 8)
                stReceiveString = mSendMessage("@SSV,8,4", False, 3, False)
            Case 3
                DisplayChannel(2, 4, 8)
                stReceiveString = mSendMessage("@SSA,8,4", False, 3, False)
        End Select

        tmExec.Enabled = True
    End Sub

    ''' <summary>
    ''' Same pattern for channel 9, which matches the nine inputs set up for demo mode in the
    ''' connect handler.
    ''' </summary>
    Private Sub btnOut4Ch9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut4Ch9.Click

        Dim stReceiveString As String
        Dim m As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 4, 9)
                stReceiveString = mSendMessage("@SSW,9,4", False, 3, False)
            Case 2
                DisplayChannel(1, 4, 9)
                stReceiveString = mSendMessage("@SSV,9,4", False, 3, False)
            Case 3
                DisplayChannel(2, 4, 9)
                stReceiveString = mSendMessage("@SSA,9,4", False, 3, False)
        End Select

        tmExec.Enabled = True

    End Sub

    Private Sub btnOut4OFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut4OFF.Click

        Dim stReceiveString As String
        Dim m As Integer

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        Select Case stSwitchingMode
            Case 1
                DisplayChannel(0, 4, 0)
                stReceiveString = mSendMessage("@SSW,0,4", False, 3, False)
            Case 2
                DisplayChannel(1, 4, 0)
                stReceiveString = mSendMessage("@SSV,0,4", False, 3, False)
            Case 3
                DisplayChannel(2, 4, 0)
                stReceiveString = mSendMessage("@SSA,0,4", False, 3, False)
        End Select

        tmExec.Enabled = True
    End Sub


    Private Sub btnMem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem1.Click
        Dim stReceiveString As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        stReceiveString = mSendMessage("@RPM,1", True, 3, False)
    End Sub
    Private Sub btnMem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem2.Click


        Dim stReceiveString As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        stReceiveString = mSendMessage("@RPM,2", True, 3, False)
    End Sub

    ''' <summary>
    ''' Recalls preset 3.
    ''' </summary>
    Private Sub btnMem3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem3.Click

        Dim stReceiveString As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        stReceiveString = mSendMessage("@RPM,3", True, 3, False)
    End Sub

    ''' <summary>
    ''' Recalls preset 4.
    ''' </summary>
    Private Sub btnMem4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem4.Click

        Dim stReceiveString As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        stReceiveString = mSendMessage("@RPM,4", True, 3, False)

    End Sub

    ''' <summary>
    ''' Recalls preset 5.
    ''' </summary>
    Private Sub btnMem5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem5.Click

        Dim stReceiveString As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        stReceiveString = mSendMessage("@RPM,5", True, 3, False)

    End Sub

    ''' <summary>
    ''' Recalls preset 6.
    ''' </summary>
    Private Sub btnMem6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem6.Click

        Dim stReceiveString As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        stReceiveString = mSendMessage("@RPM,6", True, 3, False)
    End Sub

    ''' <summary>
    ''' Recalls preset 7.
    ''' </summary>
    Private Sub btnMem7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem7.Click

        Dim stReceiveString As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        stReceiveString = mSendMessage("@RPM,7", True, 3, False)
    End Sub

    ''' <summary>
    ''' Recalls preset 8, the last of the eight presets set up for demo mode.
    ''' </summary>
    Private Sub btnMem8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem8.Click
        Dim stReceiveString As String

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub

        stReceiveString = mSendMessage("@RPM,8", True, 3, False)
    End Sub

    ''' <summary>
    ''' Renames audio output 1. Audio output n keeps its two name lines in stName(243 + 2n) and
    ''' stName(244 + 2n), so n = 1 uses 245 and 246 and n = 3 uses 249 and 250.
    ''' </summary>
    Private Sub ToolStripMenuItem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem37.Click

        ' The flag is cleared before the dialog opens, so if it is closed without confirming, the
        ' name stays unchanged and nothing is saved.
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_AUDIO & " 1"
        stNameString1 = stName(245)
        stNameString2 = stName(246)

        ' frmSetName is the form's default instance. Disposing it after the modal dialog closes
        ' makes the next access create a fresh one.
        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        ' The edited lines come back through the same shared fields, so they are read only after
        ' the dialog has closed.
        If stNameSetFlag Then
            stName(245) = stNameString1
            stName(246) = stNameString2
            ' The label text for output 1 is built by VideoAudioSetName from both lines. The
            ' trailing 1 selects the output label, matching the lblNameOut number.
            lblNameOut1.Text = VideoAudioSetName(stNameString1, stNameString2, 1, 1)
            ' mSaveMe runs only on a confirmed change, after stName has been updated.
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Audio output 2 uses stName(247) and stName(248) and updates lblNameOut2.
    ''' </summary>
    Private Sub ToolStripMenuItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem38.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_AUDIO & " 2"
        stNameString1 = stName(247)
        stNameString2 = stName(248)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(247) = stNameString1
            stName(248) = stNameString2
            lblNameOut2.Text = VideoAudioSetName(stNameString1, stNameString2, 1, 2)
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Audio output 3 uses stName(249) and stName(250) and updates lblNameOut3.
    ''' </summary>
    Private Sub ToolStripMenuItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem39.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_AUDIO & " 3"
        stNameString1 = stName(249)
        stNameString2 = stName(250)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(249) = stNameString1
            stName(250) = stNameString2
            lblNameOut3.Text = VideoAudioSetName(stNameString1, stNameString2, 1, 3)
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Audio output 4 uses stName(251) and stName(252), the last audio pair before the memory
    ''' names.
    ''' </summary>
    Private Sub ToolStripMenuItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem40.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_AUDIO & " 4"
        stNameString1 = stName(251)
        stNameString2 = stName(252)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(251) = stNameString1
            stName(252) = stNameString2
            lblNameOut4.Text = VideoAudioSetName(stNameString1, stNameString2, 1, 4)
            Call mSaveMe()
        End If

    End Sub


    ''' <summary>
    ''' Renames memory 1. The menu item numbers do not follow memory order: the Handles clause
    ''' decides which memory each item edits (34 is memory 1, 41 is 2, 44 is 3, 42 is 4, 35 is 5, 33
    ''' is 6, 36 is 7, 43 is 8).
    ''' </summary>
    Private Sub ToolStripMenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem34.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM & " 1"
        stNameString1 = stName(253)
        stNameString2 = stName(254)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(253) = stNameString1
            stName(254) = stNameString2
            ' The recall button shows both name lines, split by vbCrLf, read back from stName
            ' after it is updated.
            btnMem1.Text = stName(253) & vbCrLf & stName(254)
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Memory 2 reads and writes stName(256) and stName(257). Memories 2 to 8 use 252 + 2n and 253
    ''' + 2n, e.g. memory 5 uses 262 and 263.
    ''' </summary>
    Private Sub ToolStripMenuItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem41.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM & " 2"
        stNameString1 = stName(256)
        stNameString2 = stName(257)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(256) = stNameString1
            stName(257) = stNameString2
            btnMem2.Text = stName(256) & vbCrLf & stName(257)
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Memory 3 uses stName(258) and stName(259) and relabels btnMem3.
    ''' </summary>
    Private Sub ToolStripMenuItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem44.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM & " 3"
        stNameString1 = stName(258)
        stNameString2 = stName(259)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(258) = stNameString1
            stName(259) = stNameString2
            btnMem3.Text = stName(258) & vbCrLf & stName(259)
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Memory 4 uses stName(260) and stName(261) and relabels btnMem4.
    ''' </summary>
    Private Sub ToolStripMenuItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem42.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM & " 4"
        stNameString1 = stName(260)
        stNameString2 = stName(261)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(260) = stNameString1
            stName(261) = stNameString2
            btnMem4.Text = stName(260) & vbCrLf & stName(261)
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Memory 5 uses stName(262) and stName(263) and relabels btnMem5.
    ''' </summary>
    Private Sub ToolStripMenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem35.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM & " 5"
        stNameString1 = stName(262)
        stNameString2 = stName(263)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(262) = stNameString1
            stName(263) = stNameString2
            btnMem5.Text = stName(262) & vbCrLf & stName(263)
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Memory 6 uses stName(264) and stName(265) and relabels btnMem6.
    ''' </summary>
    Private Sub ToolStripMenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem33.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM & " 6"
        stNameString1 = stName(264)
        stNameString2 = stName(265)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(264) = stNameString1
            stName(265) = stNameString2
            btnMem6.Text = stName(264) & vbCrLf & stName(265)
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Memory 7 uses stName(266) and stName(267) and relabels btnMem7.
    ''' </summary>
    Private Sub ToolStripMenuItem36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem36.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM & " 7"
        stNameString1 = stName(266)
        stNameString2 = stName(267)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(266) = stNameString1
            stName(267) = stNameString2
            btnMem7.Text = stName(266) & vbCrLf & stName(267)
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Memory 8 uses stName(268) and stName(269) and relabels btnMem8.
    ''' </summary>
    Private Sub ToolStripMenuItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem43.Click

        stNameSetFlag = False
        stNameTitle = My.Resources.STR_MEM & " 8"
        stNameString1 = stName(268)
        stNameString2 = stName(269)

        Call frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(268) = stNameString1
            stName(269) = stNameString2
            btnMem8.Text = stName(268) & vbCrLf & stName(269)
            Call mSaveMe()
        End If

    End Sub

    ''' <summary>
    ''' Opens the connection dialog and then either enters demo mode or reconnects to the device.
    ''' gTaskFlag(5) stays True for the whole call and is cleared at the end on every path, since
    ''' the method has no early exit.
    ''' </summary>
    Private Sub ToolStripMenuConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuConnect.Click

        Dim blnConnectResult As Boolean

        gTaskFlag(5) = True
        ' Cleared first so that only a confirmed dialog leads to any reconnect or demo setup.
        frmConnectFlag = False

        frmConnect.ShowDialog()
        frmConnect.Dispose()

        If frmConnectFlag Then
            ' Clears the status strip with an empty message in blue before the new connection
            ' state is applied.
            Call ToolStripStatusMsg(Color.Blue, "", 9999)

            'デモモード
            If stConnectFlag And stComPort = 0 Then
                ' Demo mode is chosen when stConnectFlag is set and stComPort is 0. The comparison
                ' binds tighter than And, and And evaluates both operands. The fixed limits below
                ' stand in for a device reply. Because gTimeOutFlag is also set True, the menu
                ' handlers below exit at their timeout check while these values hold.
                stDemoFlag = True
                gTimeOutFlag = True
                stMachineType = 9 '7307
                stMachineName = "IXMETOR-5404" '機種名
                stMachineVersion = "1.00" 'バージョン情報
                stOutputMax = 4 '出力数
                stInputMax = 9
                stCrossPointMax = 9 '最大入出力端子数（小さい方）
                stPresetMax = 8 'プリセット数 1〜8
            Else
                ' The timer is stopped and the connection flags are cleared before mClose and
                ' MyConnect, so the old connection is closed before a new one opens.
                tmExec.Enabled = False
                gGIVFlag = False
                stDemoFlag = False
                gReadFlag = False
                Call mClose()
                blnConnectResult = MyConnect()
            End If
        End If

        gTaskFlag(5) = False

    End Sub

    ''' <summary>
    ''' Shows the switching-mode dialog. The panel is refreshed only if the dialog sets
    ''' stSetFlagSwitchingMode, and stSwitchingMode then decides which command prefix the output 4
    ''' buttons send.
    ''' </summary>
    Private Sub ToolStripMenuSwitchingMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuSwitchingMode.Click
        'メニュー　切り替え動作
        stSetFlagSwitchingMode = False
        frmSwitchingMode.ShowDialog()
        frmSwitchingMode.Dispose()

        If stSetFlagSwitchingMode Then DisplaySwitchingMode(stSwitchingMode)
    End Sub

    Private Sub ToolStripMenuVideoOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuVideoOutput.Click
        'メニュー　映像出力
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        ' The default instance is shown modally and disposed, so each opening starts from a new
        ' instance.
        With frmVideoOutput
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same gate and modal show/dispose as the video output window.
    ''' </summary>
    Private Sub ToolStripMenuVideoInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuVideoInput.Click
        'メニュー　映像入力
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmVideoInput
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same gate for the EDID window.
    ''' </summary>
    Private Sub ToolStripMenuVideoEDID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuVideoEDID.Click
        'メニュー　EDID
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmVideoEdid
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same gate for the video status window.
    ''' </summary>
    Private Sub ToolStripMenuVideoStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuVideoStatus.Click
        'メニュー　ビデオ情報
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmVideoStatus
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same gate for the audio output window.
    ''' </summary>
    Private Sub ToolStripMenuAudioOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuAudioOutput.Click
        'メニュー　音声出力
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmAudioOutput
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same gate for the audio input window.
    ''' </summary>
    Private Sub ToolStripMenuAudioInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuAudioInput.Click
        'メニュー　音声入力
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmAudioInput
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same gate for the window that stores a crosspoint under a name.
    ''' </summary>
    Private Sub ToolStripMenuCRSSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuCRSSave.Click
        'メニュー　クロスポイント登録
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmCRSSaveName
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' After the crosspoint list closes, DisplayMe redraws the main panel. The call sits inside the
    ''' With block but is a method of this form, not of frmCRSList.
    ''' </summary>
    Private Sub ToolStripMenuCRSEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuCRSEdit.Click
        'メニュー　クロスポイント編集
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmCRSList
            .ShowDialog()
            .Dispose()
            Call DisplayMe()
        End With
    End Sub

    ''' <summary>
    ''' Same gate for the window that stores all settings under a name.
    ''' </summary>
    Private Sub ToolStripMenuAllSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuAllSettings.Click
        'メニュー　全設定登録
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmSaveAllSettingsName
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' After the power dialog closes, the first status label is cleared so no message from the
    ''' dialog stays on the main panel.
    ''' </summary>
    Private Sub ToolStripMenuPower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuPower.Click
        'メニュー　パワー
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        frmStartup.ShowDialog()
        frmStartup.Dispose()
        ToolStripStatusLabel1.Text = ""
    End Sub

    ''' <summary>
    ''' The macro window is modeless and is not disposed here. When gTaskFlag(2) is already True,
    ''' the open window is selected rather than shown a second time.
    ''' </summary>
    Private Sub ToolStripMenuCmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuCmdEdit.Click
        'メニュー　マクロ
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmCmdList
            If gTaskFlag(2) = False Then
                .Show()
            Else
                .Select()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same single-window handling for the link window, keyed on gTaskFlag(1).
    ''' </summary>
    Private Sub ToolStripMenuCmdLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuCmdLink.Click
        'メニュー　リンク
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmCmdLink
            If gTaskFlag(1) = False Then
                .Show()
            Else
                .Select()
            End If
        End With
    End Sub

    ''' <summary>
    ''' The button window is modal and disposed after closing, unlike the macro and link windows.
    ''' </summary>
    Private Sub ToolStripMenuCmdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuCmdButton.Click
        'メニュー　ボタン
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmCmdTally
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same gate and modal handling for the bitmap settings window.
    ''' </summary>
    Private Sub ToolStripMenuBmpSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuBmpSet.Click
        'メニュー　ビーエムピーセット
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmBmp
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Modal bitmap capture window, after which the status label is cleared, as after the power
    ''' dialog.
    ''' </summary>
    Private Sub ToolStripMenuBmpCap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuBmpCap.Click
        'メニュー　ビットマップキャップチャー
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmBmpCap
            .ShowDialog()
            .Dispose()
        End With
        ToolStripStatusLabel1.Text = ""
    End Sub

    ''' <summary>
    ''' Same gate and modal handling for the Ethernet settings window.
    ''' </summary>
    Private Sub ToolStripMenuIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuIP.Click
        'メニュー　イーサネット
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmIP
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same gate and modal handling for the key lock window.
    ''' </summary>
    Private Sub ToolStripMenuKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuKey.Click
        'メニュー　キーロック
        If stDemoFlag = False And gGIVFlag = False Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        With frmKeyLock
            .ShowDialog()
            .Dispose()
        End With
    End Sub

End Class
End Namespace
