' Keeps the main window's link to the device and its menus in step with the options. MyConnect
' resets the shared state flags, opens the port and asks @GIV. Timer1_Tick then polls the device
' each tick while gGIVFlag is set, retries MyConnect after a run of timed-out ticks, and reruns
' DisplayMenuBar so menu and toolbar visibility follows stCheck. Toolbar buttons forward to the
' menu handlers, and the handlers that open device forms first check stDemoFlag, gGIVFlag and
' gTimeOutFlag.
Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows pMsg in the status bar in pColor. Any error is written to the console and swallowed,
    ''' so a caller never sees a failure from here.
    ''' </summary>
    Public Sub ToolStripStatusMsg(ByVal pColor As Color, ByVal pMsg As String, ByVal pTime As Integer)
        Try
            If ToolStripStatusLabel1.ForeColor <> pColor Then
                ToolStripStatusLabel1.ForeColor = pColor
            End If 'Colorはオブジェクトです
            tmMsg.Enabled = False 'タイマーは前もって止める必要が有る
            ToolStripStatusLabel1.Text = pMsg 'メッセージをセットする
            ' Refresh repaints the strip at once rather than waiting for the message loop to paint
            ' it.
            StatusStrip1.Refresh()
            ' A pTime above zero becomes the tmMsg interval. Setting Enabled to True after the
            ' False above restarts the countdown, so each message gets its full time even if an
            ' older one was still timing. Zero or less leaves tmMsg stopped, so the text stays
            ' until the next call.
            If pTime > 0 Then
                tmMsg.Interval = pTime
                tmMsg.Enabled = True 'タイマーは時間を数え始める
            End If
        Catch ex As Exception
            Console.WriteLine("mfrmmainpanel.ToolStripStatusMsg " & ex.Message)
            Exit Sub
        End Try
        Exit Sub

    End Sub

    ''' <summary>
    ''' Periodic poll of the device. It does nothing in demo mode, while gSendFlag is set, or while
    ''' any gTaskFlag from index 1 up is True; index 0 is not checked here. Otherwise it refreshes
    ''' the menus and handles reconnection. When gGIVFlag is set it either queries the device state
    ''' or, while tmExec runs, only reads incoming data.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        Dim reply As String
        Dim connected As Boolean
        Dim i As Integer

        If stDemoFlag = True Then
            Exit Sub
        End If

        If gSendFlag = True Then
            Exit Sub
        End If

        For i = 1 To gTaskFlag.Count - 1
            If gTaskFlag(i) Then
                Exit Sub
            End If
        Next
        DisplayMenuBar()

        ' While timed out, RetryCount counts ticks. Starting from 0 it takes ten ticks to reach
        ' 10, and the eleventh tick tries MyConnect again, so a reconnect is attempted every
        ' eleventh tick. Any tick that is not timed out sets the count back to 0.
        If gTimeOutFlag = True Then '通信不能状態
            If RetryCount >= 10 Then
                gTimeOutFlag = False
                ' MyConnect clears gGIVFlag and gReadFlag before it tries. After a good reconnect,
                ' the query block below therefore runs in this same tick and mCommandRead loads
                ' the data again.
                connected = MyConnect(True) '通信再チェック
                RetryCount = 0
                If connected = False Then
                    gTimeOutFlag = True
                    Exit Sub
                End If
                ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)
            Else
                RetryCount += 1
            End If
        Else
            RetryCount = 0
        End If

        If gGIVFlag Then 'MyConnectの後のフラグがセットされている場合のみ動作する
            ' While tmExec is enabled, no query is sent on this tick; only mRecvMessage is called.
            If tmExec.Enabled = False Then

                reply = mSendMessage("@GSW", True, 10) 'チェック
                ' An empty reply marks the link as lost. Queries stop until MyConnect sets
                ' gGIVFlag again, and the tick-counting retry above takes over.
                If reply = "" Then '返事なし
                    gTimeOutFlag = True '通信不能とする
                    gGIVFlag = False

                    ' stMsgFlag limits the critical message box to one showing per loss; it
                    ' returns to 0 only when a later reply contains @GTG,0. The box is also
                    ' skipped when the status bar text already contains STR003.
                    If stMsgFlag = 0 Then
                        stMsgFlag = 1
                        If InStr(ToolStripStatusLabel1.Text, My.Resources.STR003) = 0 Then
                            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                        End If

                        gGIVFlag = False '更新　ー＞　次PULS動作にてget
                    End If
                    Exit Sub
                End If

                ' InStr returns a position, and any non-zero position counts as True. A reply
                ' containing @ERR,6 anywhere therefore ends the tick before the remaining queries
                ' and before the status bar is updated; the next tick asks again.
                If InStr(reply, "@ERR,6") Then 'エラーなら以後更新なし
                    Exit Sub
                End If
                If InStr(reply, "@GSW") > 0 OrElse InStr(reply, "@GPW") > 0 Then ' @GPW: the S-series reply
                    ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)
                    gTimeOutFlag = False
                End If
                ' The replies to these four commands are not inspected here, and reply is overwritten
                ' each time.
                reply = mSendMessage("@GAM", True, 10) 'チェック
                ' The output levels as RefreshMainPanel reads them: @GAV on type 26 and the S-series.
                reply = mSendMessage(If(stMachineType = MACHINE_TYPE.IXMETOR_701A OrElse IsIXMETOR_SSeries(), "@GAV", "@GSL"), True, 10) 'チェック
                reply = mSendMessage("@GTS,0", True, 10) 'チェック
                reply = mSendMessage("@GDS", True, 10) 'チェック

                reply = mSendMessage("@GTG,0", True, 10) 'チェック
                If InStr(reply, "@GTG,0") Then
                    stMsgFlag = 0
                End If

            Else
                mRecvMessage()
            End If
            ' MyConnect clears gReadFlag, so mCommandRead runs on the first polled tick after
            ' every successful connect, not only once per session. The form is disabled during the
            ' read so the user cannot start other actions meanwhile.
            If gReadFlag = False Then
                Me.Enabled = False
                mCommandRead() '初回のみの読み込み
                Me.Enabled = True
                If gReadFlag = False Then Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the port and asks @GIV. pMsgFlag is handed to mSendMessage, so it decides whether
    ''' a reply error is shown in the status bar.
    ''' </summary>
    Private Function MyConnect(ByVal pMsgFlag As Boolean) As Boolean
        ' Every state flag is reset first. A failed attempt therefore leaves gGIVFlag and
        ' gReadFlag False and gTimeOutFlag True, which is the state the retry count in Timer1_Tick
        ' keys on.
        MyConnect = False
        gTimeOutFlag = False
        gGIVFlag = False
        gReadFlag = False
        tmExec.Enabled = False
        SendFlag = False

        If stDemoFlag = False Then
            Dim opened As Boolean
            opened = mOpen()
            If opened = False Then
                gTimeOutFlag = True
                Exit Function
            End If
            ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)
            If opened = True Then
                Dim reply As String
                reply = mSendMessage("@GIV", True, 10, True, pMsgFlag)
                ' Success depends on gGIVFlag, which is cleared above and can only be set while
                ' the @GIV reply is handled, not on the text returned in reply.
                If gGIVFlag = True Then
                    ' Timer1 is started here, after @GIV has been answered, so polling follows a
                    ' confirmed connection.
                    Timer1.Enabled = True
                    gTimeOutFlag = False
                    ' Type 804FD also asks @OPT before DisplayMe draws the panel.
                    If stMachineType = IXMETOR_804FD Then
                        reply = mSendMessage("@OPT", True, 10, True, pMsgFlag)
                    End If
                Else
                    gTimeOutFlag = True
                    Exit Function
                End If
            Else
                gGIVFlag = False
                gTimeOutFlag = True
                Exit Function
            End If
            If gGIVFlag = True Then
                DisplayMe()
            End If
        Else
            ' Demo mode opens no port. It fills in a fixed machine (type TELVATO, 4 outputs, 9
            ' inputs, 9 cross points, 8 presets) and marks both the @GIV and the initial read as
            ' done.
            stMachineType = TELVATO
            stMachineName = "IXMETOR-5404"
            stMachineVersion = "1.00"
            stOutputMax = 4
            stInputMax = 9
            stCrossPointMax = 9
            stPresetMax = 8
            gGIVFlag = True
            gReadFlag = True
        End If
        MyConnect = True
    End Function
    ''' <summary>
    ''' Shows each menu item and toolbar button according to its stCheck option index, and hides a
    ''' parent menu or separator when none of its items is enabled. It runs on every Timer1_Tick and
    ''' again after the options dialog.
    ''' </summary>
    Private Sub DisplayMenuBar()
        ' The S-series sets its menus in its loader.
        If IXMETOR_SSeriesMainFormLoader.RunDisplayMenuBar() = True Then
            Exit Sub
        End If
        Try

            ToolStripMenuConnect.Visible = stCheck(52)
            ToolStripMenuName.Visible = stCheck(53)
            ToolStripMenuSwitchingMode.Visible = stCheck(54)
            If stCheck(52) = False And _
            stCheck(53) = False And _
            stCheck(54) = False Then
                ToolStripSeparator1.Visible = False
            Else
                ToolStripSeparator1.Visible = True
            End If
            ToolStripMenuVideoOutput.Visible = stCheck(55)
            ToolStripMenuVideoInput.Visible = stCheck(56)
            ToolStripMenuVideoEDID.Visible = stCheck(57)
            ToolStripMenuVideoStatus.Visible = stCheck(58)

            If stCheck(55) = False And stCheck(56) = False And stCheck(57) = False And _
               stCheck(58) = False Then
                ToolStripMenuVideo.Visible = False
            Else
                ToolStripMenuVideo.Visible = True
            End If

            ToolStripMenuAudioOutput.Visible = stCheck(TRACKBAR_OFFSET)
            ToolStripMenuAudioInput.Visible = stCheck(61)

            If stCheck(59) = False And stCheck(TRACKBAR_OFFSET) = False And stCheck(61) = False Then
                ToolStripMenuAudio.Visible = False
            Else
                ToolStripMenuAudio.Visible = True
            End If

            ' memoryItemShown holds one flag per Memory submenu: cross-point, all settings and
            ' power. Memory is hidden only when all three are False.
            Dim memoryItemShown(2) As Boolean
            ToolStripMenuCRSSave.Visible = stCheck(62)
            ToolStripMenuCRSEdit.Visible = stCheck(63)
            If stCheck(62) = False And stCheck(63) = False And ToolStripMenuCrs.Visible = False Then
                memoryItemShown(0) = False
            Else
                ToolStripMenuCrs.Visible = True
                memoryItemShown(0) = True
            End If
            ToolStripMenuAllSettings.Visible = stCheck(46)
            memoryItemShown(1) = stCheck(46)
            ToolStripMenuPower.Visible = stCheck(64)
            memoryItemShown(2) = stCheck(64)
            If memoryItemShown(0) = False And memoryItemShown(1) = False And memoryItemShown(2) = False Then
                ToolStripMenuMemory.Visible = False
            Else
                ToolStripMenuMemory.Visible = True
            End If
            ToolStripMenuCmdEdit.Visible = stCheck(65)
            ToolStripMenuCmdRecv2.Visible = stCheck(66)
            ToolStripMenuCmdLink.Visible = stCheck(67)
            ToolStripMenuCmdButton.Visible = stCheck(68)
            If stCheck(65) = False And stCheck(66) = False And stCheck(67) = False And stCheck(68) = False Then
                ToolStripMenuCmd.Visible = False
            Else
                ToolStripMenuCmd.Visible = True
            End If
            ToolStripMenuFunctionAssign.Visible = stCheck(72)
            ToolStripMenuFunctionInitalize.Visible = stCheck(74)
            ToolStripMenuParallelSettings.Visible = stCheck(73)
            ToolStripTFunctionAssign.Visible = stCheck(72)
            ToolStripTFunctionAssignInit.Visible = stCheck(74)
            ToolStripTParallelInput.Visible = stCheck(73)
            If stCheck(72) = False And stCheck(74) = False And stCheck(73) = True Then
                ToolStripManuTally2.Visible = False
            Else
                ToolStripManuTally2.Visible = True
            End If
            ToolStripMenuBmpDisp2.Visible = stCheck(76)
            ToolStripMenuBmpSet.Visible = stCheck(75)
            ToolStripMenuBmpCap.Visible = stCheck(77)
            If stCheck(76) = False And stCheck(75) = False And stCheck(77) = False Then
                ToolStripMenuBmp.Visible = False
            Else
                ToolStripMenuBmp.Visible = True
            End If
            ToolStripMenuIP.Visible = stCheck(69)
            ' Option 70 decides the tally menu for every machine type except 804FD, which always
            ' hides it.
            If stMachineType = IXMETOR_804FD Then
                ToolStripManuTally2.Visible = False
            Else
                ToolStripManuTally2.Visible = stCheck(70)
            End If
            ToolStripMenuKey.Visible = stCheck(71)
            If stCheck(69) = False And stCheck(71) = False Then
                ToolStripMenuSet.Visible = False
            Else
                ToolStripMenuSet.Visible = True
            End If
            ToolStripMenuBackup.Visible = stCheck(78)
            ToolStripMenuRestore.Visible = stCheck(79)
            If stCheck(78) = False And stCheck(79) = False Then
                ToolStripMenuData.Visible = False
            Else
                ToolStripMenuData.Visible = True
            End If
            ToolStripMenuUserInit.Visible = stCheck(80)
            ToolStripMenuUserCommon.Visible = stCheck(81)
            ' The toolbar buttons use the same option indexes as their menu items, so one option
            ' shows or hides both.
            ToolStripTConnect.Visible = stCheck(52)
            ToolStripVA.Visible = stCheck(54)
            ToolStripTVideoOutput.Visible = stCheck(55)
            ToolStripTVideoInput.Visible = stCheck(56)
            ToolStripTVideoEdid.Visible = stCheck(57)
            ToolStripTVideoStatus.Visible = stCheck(58)
            ToolStripTAudioOutput.Visible = stCheck(TRACKBAR_OFFSET)
            ToolStripTAudioInput.Visible = stCheck(61)
            ToolStripTCrsSave.Visible = stCheck(62)
            ToolStripTCrsEdit.Visible = stCheck(63)
            ToolStripTAllSettings.Visible = stCheck(46)
            ToolStripTPower.Visible = stCheck(64)
            ToolStripTCmdEdit.Visible = stCheck(65)
            ToolStripTCmdRecv.Visible = stCheck(66)
            ToolStripTCmdLink.Visible = stCheck(67)
            ToolStripTCmdButton.Visible = stCheck(68)
            ToolStripTBmpEdit.Visible = stCheck(75)
            ToolStripTBmpCap.Visible = stCheck(77)
            ToolStripTBmpDisp2.Visible = stCheck(76)
            ToolStripMenuFunctionAssign.Visible = stCheck(72)
            ToolStripMenuFunctionInitalize.Visible = stCheck(74)
            ToolStripMenuParallelSettings.Visible = stCheck(73)

            ' Runs last so that machine types 10 and 16 hide these items whatever the options say.
            Select Case stMachineType
                Case IXMETOR_804FD 'IXMETOR-0004-V2
                    ToolStripManuTally2.Visible = False
                    ToolStripTFunctionAssign.Visible = False
                    ToolStripTFunctionAssignInit.Visible = False
                    ToolStripTParallelInput.Visible = False
                Case IXMETOR_EX32 'IXMETOR-EX32: no bitmap functions (frmOptions disables their boxes)
                    ToolStripMenuBmp.Visible = False
                    ToolStripTBmpDisp2.Visible = False
                    ToolStripTBmpEdit.Visible = False
                    ToolStripTBmpCap.Visible = False
            End Select
        Catch ex As Exception
            Console.WriteLine("DisplayMenuBar Error = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each toolbar button forwards to its menu item's handler with the same sender and arguments.
    ''' The connection checks and dialog handling therefore live only in the menu handlers.
    ''' </summary>
    Private Sub ToolStripTConnect_Click(sender As Object, e As System.EventArgs) Handles ToolStripTConnect.Click
        ToolStripMenuConnect_Click(sender, e)
    End Sub

    Private Sub 終了ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles 終了ToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the options dialog only after the password check passes. Disposing the default
    ''' instance makes the next use of frmOptions create a fresh one. When gSetDisplayFlag is True
    ''' after the dialog, the menus are reapplied at once, and DisplayMe redraws the panel if
    ''' gTaskFlag(0) is set.
    ''' </summary>
    Private Sub ToolStripMenuOption_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuOption.Click
        If CheckPasswardConf() = False Then Exit Sub
        Dim frmop As frmOptions
        frmop = frmOptions
        frmop.ShowDialog()
        frmop.Dispose()
        If gSetDisplayFlag = True Then
            DisplayMenuBar()
            If gTaskFlag(0) Then
                DisplayMe()
            End If
        End If
        frmop = Nothing
    End Sub

    Private Sub ToolStripTFunctionAssign_Click(sender As Object, e As System.EventArgs) Handles ToolStripTFunctionAssign.Click
        ToolStripMenuFunctionAssign_Click(sender, e)
    End Sub

    Private Sub ToolStripTFunctionAssignInit_Click(sender As Object, e As System.EventArgs) Handles ToolStripTFunctionAssignInit.Click
        ToolStripMenuFunctionInitalize_Click(sender, e)
    End Sub

    Private Sub ToolStripTParallelInput_Click(sender As Object, e As System.EventArgs) Handles ToolStripTParallelInput.Click
        ToolStripMenuParallelSettings_Click(sender, e)
    End Sub

    Private Sub ToolStripTVideoOutput_Click(sender As Object, e As System.EventArgs) Handles ToolStripTVideoOutput.Click
        ToolStripMenuVideoOutput_Click(sender, e)
    End Sub

    Private Sub ToolStripTVideoInput_Click(sender As Object, e As System.EventArgs) Handles ToolStripTVideoInput.Click
        ToolStripMenuVideoInput_Click(sender, e)
    End Sub

    Private Sub ToolStripTVideoEdid_Click(sender As Object, e As System.EventArgs) Handles ToolStripTVideoEdid.Click
        ToolStripMenuVideoEDID_Click(sender, e)
    End Sub

    Private Sub ToolStripTVideoStatus_Click(sender As Object, e As System.EventArgs) Handles ToolStripTVideoStatus.Click
        ToolStripMenuVideoStatus_Click(sender, e)
    End Sub

    Private Sub ToolStripTAudioOutput_Click(sender As Object, e As System.EventArgs) Handles ToolStripTAudioOutput.Click
        ToolStripMenuAudioOutput_Click(sender, e)
    End Sub

    Private Sub ToolStripTAudioInput_Click(sender As Object, e As System.EventArgs) Handles ToolStripTAudioInput.Click
        ToolStripMenuAudioInput_Click(sender, e)
    End Sub

    Private Sub ToolStripTCrsSave_Click(sender As Object, e As System.EventArgs) Handles ToolStripTCrsSave.Click
        ToolStripMenuCRSSave_Click(sender, e)
    End Sub

    Private Sub ToolStripTCrsEdit_Click(sender As Object, e As System.EventArgs) Handles ToolStripTCrsEdit.Click
        ToolStripMenuCRSEdit_Click(sender, e)
    End Sub

    Private Sub ToolStripTAllSettings_Click(sender As Object, e As System.EventArgs) Handles ToolStripTAllSettings.Click
        ToolStripMenuAllSettings_Click(sender, e)
    End Sub

    Private Sub ToolStripTPower_Click(sender As Object, e As System.EventArgs) Handles ToolStripTPower.Click
        ToolStripMenuPower_Click(sender, e)
    End Sub

    Private Sub ToolStripTCmdEdit_Click(sender As Object, e As System.EventArgs) Handles ToolStripTCmdEdit.Click
        ToolStripMenuCmdEdit_Click(sender, e)
    End Sub

    Private Sub ToolStripTCmdRecv_Click(sender As Object, e As System.EventArgs) Handles ToolStripTCmdRecv.Click
        ToolStripMenuCmdRecv2_Click(sender, e)
    End Sub

    Private Sub ToolStripTCmdLink_Click(sender As Object, e As System.EventArgs) Handles ToolStripTCmdLink.Click
        ToolStripMenuCmdLink_Click(sender, e)
    End Sub

    Private Sub ToolStripTCmdButton_Click(sender As Object, e As System.EventArgs) Handles ToolStripTCmdButton.Click
        ToolStripMenuCmdButton_Click(sender, e)
    End Sub

    Private Sub ToolStripTBmpEdit_Click(sender As Object, e As System.EventArgs) Handles ToolStripTBmpEdit.Click
        ToolStripMenuBmpSet_Click(sender, e)
    End Sub

    Private Sub ToolStripTBmpCap_Click(sender As Object, e As System.EventArgs) Handles ToolStripTBmpCap.Click
        ToolStripMenuBmpCap_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Opens the received-command list without a modal wait. Like the other device forms here, it
    ''' needs gGIVFlag outside demo mode and no timeout; a timeout blocks it even in demo mode.
    ''' </summary>
    Private Sub ToolStripMenuCmdRecv2_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuCmdRecv2.Click
        If stDemoFlag = False And gGIVFlag = False Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        Dim frmP As frmCmdRecvList
        frmP = frmCmdRecvList
        ' When gTaskFlag(4) is True, the form is only brought forward with Select rather than
        ' shown again. While that flag stays True, Timer1_Tick also skips its poll.
        If gTaskFlag(4) = False Then
            frmP.Show()
        Else
            frmP.Select()
        End If
        frmP = Nothing
    End Sub
    Private Sub ToolStripTBmpDisp2_Click(sender As Object, e As System.EventArgs) Handles ToolStripTBmpDisp2.Click
        ToolStripMenuBmpDisp2_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The three handlers below work the same way as this one. The form is shown with ShowDialog
    ''' and disposed when it closes, so each opening starts from a new default instance.
    ''' </summary>
    Private Sub ToolStripMenuBmpDisp2_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuBmpDisp2.Click
        If stDemoFlag = False And gGIVFlag = False Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        Dim frmP As frmBmpOutput
        frmP = frmBmpOutput
        frmP.ShowDialog()
        frmP.Dispose()
        frmP = Nothing
    End Sub
    Private Sub ToolStripMenuFunctionAssign_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuFunctionAssign.Click
        If stDemoFlag = False And gGIVFlag = False Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        Dim frmtly As frmTally
        frmtly = frmTally
        frmtly.ShowDialog()
        frmtly.Dispose()
        frmtly = Nothing
    End Sub

    Private Sub ToolStripMenuFunctionInitalize_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuFunctionInitalize.Click
        If stDemoFlag = False And gGIVFlag = False Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        Dim frmp As frmParallelInitialize
        frmp = frmParallelInitialize
        frmp.ShowDialog()
        frmp.Dispose()
        frmp = Nothing
    End Sub

    Private Sub ToolStripMenuParallelSettings_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuParallelSettings.Click
        If stDemoFlag = False And gGIVFlag = False Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        Dim frmp As frmParallelSettings
        frmp = frmParallelSettings
        frmp.ShowDialog()
        frmp.Dispose()
        frmp = Nothing
    End Sub

    ''' <summary>
    ''' Builds the status text of each output from gGSS, as DisplayGSSInput does for an input.
    ''' Output n is read as channel 10 + n (@GSS,11,0 is output 1), so its row is 9 + n.
    ''' </summary>
    Private Sub DisplayGSSOutput()
        Dim pWork As String

        ' With the demo's stOutputMax of 4, i runs from 0 to 3 and reads gGSS rows 10 to 13. An
        ' stOutputMax of 0 or less skips the loop.
        For i As Integer = 0 To stOutputMax - 1
            pWork = My.Resources.STR_OUT & (i + 1)
            pWork = pWork & vbCrLf & My.Resources.STR_VideoFormat & ":" & gGSS(10 + i, 0)
        Next i
    End Sub

End Class
End Namespace
