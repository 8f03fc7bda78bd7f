' Adapts the shared main panel form to the IXMETOR_SSeries; most public methods call
' IsIXMETOR_SSeries first and return early for any other series. LoadName lays out the form for a
' load: it creates the FN command buttons and FN on/off groups, then sets visibility, sizes and
' label text from stCheck, stOutputMax, stInputMax and stName, while RunDisplayMenuBar does the
' same for the menus and toolbar. Click and track bar handlers turn user input into @-prefixed
' device commands through mSendMessage, and DisplayMute, DisplayAudioMain and RunRefreshAudioMain
' write device state back into the controls. Non-public form members are read and written by
' reflection, and the form's LoadFlag field acts as a gate: handlers send only when it is 2, and
' refresh code holds it at 1 while it moves controls.
Imports System.Text.RegularExpressions
Imports TordaFen
Namespace TordaFen
''' <summary>
''' Series-specific hooks for the main panel. Most public entry points first check IsIXMETOR_SSeries and
''' do nothing for other series.
''' </summary>
Class IXMETOR_SSeriesMainFormLoader

    ''' <summary>
    ''' Returns False for other series so the caller can tell that nothing was done. For this series
    ''' it queries the device and then redraws the audio level controls from the values already
    ''' stored in stAudioLevel.
    ''' </summary>
    Public Shared Function RunRefreshMainPanel() As Boolean
        If IsIXMETOR_SSeries() = False Then
            Return False

        Else
            'フレームバッファをカレント状態に戻す
            mSendMessage("@GSW", True, 10, False, False)
            ' These four queries go out in this order after the frame buffer reset; each one uses
            ' the same send options as @GSW.
            mSendMessage("@GAM", True, 10, False, False) ' A.Mute Status Get
            mSendMessage("@GAV", True, 10, False, False) ' A.Volume Status Get
            mSendMessage("@GDS", True, 10, False, False) '@GDS
            mSendMessage("@GTS,0", True, 10, False, False) '@GTS,0

            ' Redraws from stored levels only. RunRefreshAudioMain does not wait for replies to
            ' the queries above.
            RunRefreshAudioMain()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Sets menu and toolbar visibility from stCheck permission flags. A parent menu is shown when
    ''' at least one of its children is shown. Any exception inside the Try is written to the
    ''' console and the rest of the settings are skipped, but the function still returns True.
    ''' </summary>
    Public Shared Function RunDisplayMenuBar() As Boolean
        If IsIXMETOR_SSeries() = False Then
            Return False

        End If
        ' One entry for each child group under the Memory menu: 0 for CRS, 1 for All Settings, 2
        ' for Power. The Memory parent is hidden only when all three are False.
        Dim chk(2) As Boolean
        Try

            '-- Comm -------------------------------------------------------------(start)
            frmMainPanel.ToolStripMenuConnect.Visible = (stCheck(52) = True)
            ' Index 53 controls the Name item only. It has no toolbar counterpart further down,
            ' unlike 52 and 54.
            frmMainPanel.ToolStripMenuName.Visible = (stCheck(53) = True)
            frmMainPanel.ToolStripMenuSwitchingMode.Visible = (stCheck(54) = True) 'ﾊﾟﾗﾚﾙ入力設定
            ' The Comm items have no parent menu of their own, so the shared separator stands in
            ' for one: it is hidden only when all three items are hidden.
            If (stCheck(52) = False) And _
                (stCheck(53) = False) And _
                (stCheck(54) = False) Then
                'ParentのSeparator非表示
                frmMainPanel.ToolStripSeparator1.Visible = False
            Else
                'ParentのSeparator表示
                frmMainPanel.ToolStripSeparator1.Visible = True
            End If
            '-- Comm -------------------------------------------------------------(end)   

            '-- Vdeo -------------------------------------------------------------(start)
            frmMainPanel.ToolStripMenuVideoOutput.Visible = (stCheck(55) = True)
            ' Indexes 55 to 58 also drive the matching toolbar buttons further down, so the menu
            ' and toolbar stay in step.
            frmMainPanel.ToolStripMenuVideoInput.Visible = (stCheck(56) = True)
            frmMainPanel.ToolStripMenuVideoEDID.Visible = (stCheck(57) = True)
            frmMainPanel.ToolStripMenuVideoStatus.Visible = (stCheck(58) = True)
            ' When all four video children are hidden, the Video parent can still stay visible
            ' through flag 225. That flag also shows the PinP item set further down.
            If (stCheck(55) = False) And _
                (stCheck(56) = False) And _
                (stCheck(57) = False) And _
                (stCheck(58) = False) Then
                'ParentのVdeo非表示
                If stCheck(225) = False Then
                    ' Hidden only when flags 55 to 58 and flag 225 are all False.
                    frmMainPanel.ToolStripMenuVideo.Visible = False
                Else
                    ' Kept visible for flag 225 even though no child item is shown.
                    frmMainPanel.ToolStripMenuVideo.Visible = True
                End If
            Else
                'ParentのVdeo表示
                frmMainPanel.ToolStripMenuVideo.Visible = True
            End If
            '-- Vdeo -------------------------------------------------------------(end)

            '-- Audio -------------------------------------------------------------(start)
            frmMainPanel.ToolStripMenuAudioOutput.Visible = (stCheck(60) = True)
            ' Audio has exactly two children, so the parent check below covers both flags.
            frmMainPanel.ToolStripMenuAudioInput.Visible = (stCheck(61) = True)
            '-- Audio

            If (stCheck(60) = False) And _
                 (stCheck(61) = False) Then
                'ParentのAudio非表示
                frmMainPanel.ToolStripMenuAudio.Visible = False
            Else
                'ParentのAudio表示
                frmMainPanel.ToolStripMenuAudio.Visible = True
            End If
            '-- Audio -------------------------------------------------------------(end)

            '-- CRS-Set -------------------------------------------------------------(start)
            frmMainPanel.ToolStripMenuCRSSave.Visible = (stCheck(62) = True)
            ' The CRS parent is decided from the Visible state just assigned, not from the flags
            ' again. Both give the same result here.
            frmMainPanel.ToolStripMenuCRSEdit.Visible = (stCheck(63) = True)
            ' Example: flags 62 False and 63 True leave Save hidden and Edit shown, so the Crs
            ' parent becomes visible.
            If (frmMainPanel.ToolStripMenuCRSSave.Visible = False) And _
                (frmMainPanel.ToolStripMenuCRSEdit.Visible = False) Then
                'ParentのCRS-Set非表示
                frmMainPanel.ToolStripMenuCrs.Visible = False
            Else
                'ParentのCRS-Set表示
                frmMainPanel.ToolStripMenuCrs.Visible = True
            End If
            '-- CRS-Set -------------------------------------------------------------(end)
            '-- Memory -------------------------------------------------------------(start)

            '-- CRS
            If (stCheck(62) = False) And _
                (stCheck(63) = False) And _
                (frmMainPanel.ToolStripMenuCrs.Visible = False) Then
                ' Reached only when both CRS items and their parent are hidden, so the Memory
                ' check below treats the CRS group as empty.
                chk(0) = False
            Else
                'ParentのCRS-Set表示
                frmMainPanel.ToolStripMenuCrs.Visible = True
                ' Records that the CRS group has something shown, which by itself keeps the Memory
                ' parent visible.
                chk(0) = True
            End If

            '-- All
            frmMainPanel.ToolStripMenuAllSettings.Visible = (stCheck(46) = True)
            ' All Settings counts as the second Memory group. The same flag 46 also drives its
            ' toolbar button below.
            chk(1) = (stCheck(46) = True)

            '-- Power
            frmMainPanel.ToolStripMenuPower.Visible = (stCheck(64) = True)
            ' Power counts as the third Memory group. Example: flags 46 and 64 both False with CRS
            ' hidden leave every chk entry False, so Memory is hidden.
            chk(2) = (stCheck(64) = True)

            ' Memory is hidden only when all three groups are False.
            If (chk(0) = False) And _
                    (chk(1) = False) And _
                    (chk(2) = False) Then
                'ParentのMemory非表示
                frmMainPanel.ToolStripMenuMemory.Visible = False
            Else
                'ParentのMemory表示
                frmMainPanel.ToolStripMenuMemory.Visible = True
            End If

            '-- Memory -------------------------------------------------------------(end)
            '-- Cmd ----------------------------------------------------------------(start)
            '-- Cmd
            frmMainPanel.ToolStripMenuCmdEdit.Visible = (stCheck(65) = True)
            ' Each Cmd item has a toolbar twin set later from the same flag: 65 Edit, 66 Recv, 67
            ' Link, 68 Button, 231 Function Assign.
            frmMainPanel.ToolStripMenuCmdRecv2.Visible = (stCheck(66) = True)
            ' Link item, flag 67. Its toolbar twin is ToolStripTCmdLink below.
            frmMainPanel.ToolStripMenuCmdLink.Visible = (stCheck(67) = True)
            ' Button item, flag 68. Its toolbar twin is ToolStripTCmdButton below.
            frmMainPanel.ToolStripMenuCmdButton.Visible = (stCheck(68) = True)
            ' Flag 231 counts toward the Cmd parent below just like 65 to 68.
            frmMainPanel.FunctionAssignToolStripMenuItem.Visible = (stCheck(231) = True)
            ' The Cmd parent is hidden only when all five flags are False.
            If (stCheck(65) = False) And _
                  (stCheck(66) = False) And _
                  (stCheck(67) = False) And _
                  (stCheck(68) = False) And _
                  (stCheck(231) = False) Then
                'ParentのCmd非表示
                frmMainPanel.ToolStripMenuCmd.Visible = False
            Else
                'ParentのCmd表示
                frmMainPanel.ToolStripMenuCmd.Visible = True
            End If
            '-- Cmd
            frmMainPanel.映像機能ToolStripMenuItem.Visible = (stCheck(225) = True)
            ' The menu and toolbar video function entries are relabelled PinP here at run time,
            ' whatever text the form designer gave them.
            frmMainPanel.映像機能ToolStripMenuItem.Text = "PinP"
            ' Uses the same flag 225 that can keep the Video parent visible above.
            frmMainPanel.ToolStripTVideoFunction.Visible = (stCheck(225) = True)
            ' Sets the tooltip to match the menu text.
            frmMainPanel.ToolStripTVideoFunction.ToolTipText = "PinP"


            '-- Tally
            frmMainPanel.ToolStripManuTally2.Visible = False
            '-- Cmd ----------------------------------------------------------------(end)
            frmMainPanel.ToolStripTFunctionAssign.Visible = False
            ' This item and the two on either side are always hidden for this series, whatever the
            ' stCheck flags hold.
            frmMainPanel.ToolStripTFunctionAssignInit.Visible = False
            ' Parallel input is always hidden on the toolbar, while the Comm menu item for it
            ' (flag 54) can still be shown.
            frmMainPanel.ToolStripTParallelInput.Visible = False

            '-- Bmp ----------------------------------------------------------------(start)
            frmMainPanel.ToolStripMenuBmpDisp2.Visible = (stCheck(76) = True)
            ' The Bmp flags are not in item order: 76 Disp2, 75 Set, 77 Cap, 230 Overlay.
            frmMainPanel.ToolStripMenuBmpSet.Visible = (stCheck(75) = True)
            ' Capture item, flag 77. Its toolbar twin is ToolStripTBmpCap below.
            frmMainPanel.ToolStripMenuBmpCap.Visible = (stCheck(77) = True)
            ' The overlay item uses flag 230, outside the 75 to 77 range of the other Bmp items.
            frmMainPanel.ToolStripMenuOverlayBitmap.Visible = (stCheck(230) = True)
            ' The Bmp parent is hidden only when all four flags are False.
            If (stCheck(76) = False) And _
                    (stCheck(75) = False) And _
                    (stCheck(77) = False) And _
                    (stCheck(230) = False) Then
                'ParentのBmp非表示
                frmMainPanel.ToolStripMenuBmp.Visible = False
            Else
                'ParentのBmp表示
                frmMainPanel.ToolStripMenuBmp.Visible = True
            End If
            '-- Bmp ----------------------------------------------------------------(end)

            '-- Ip Set Add 2022.3.11 From---%-Start-----
            frmMainPanel.ToolStripMenuIP.Visible = (stCheck(69) = True)
            ' Flags 69 and 71 are the only children that decide the Set parent below.
            frmMainPanel.ToolStripMenuKey.Visible = (stCheck(71) = True)
            ' The Set parent is hidden only when both IP and Key are hidden.
            If (stCheck(69) = False And _
                    stCheck(71) = False) Then
                'ParentのSet非表示
                frmMainPanel.ToolStripMenuSet.Visible = False
            Else
                'ParentのSet表示
                frmMainPanel.ToolStripMenuSet.Visible = True
            End If
            '-- Ip Set Add 2022.3.11 From---%-End-----

            '-- Data ----------------------------------------------------------------(start)
            frmMainPanel.ToolStripMenuBackup.Visible = (stCheck(78) = True)
            ' Restore item, flag 79. Together with Backup it decides the Data parent below.
            frmMainPanel.ToolStripMenuRestore.Visible = (stCheck(79) = True)
            ' Only Backup and Restore decide the Data parent. User Init and User Common are set
            ' after this check and do not keep Data visible.
            If stCheck(78) = False And _
                        stCheck(79) = False Then
                'ParentのData非表示
                frmMainPanel.ToolStripMenuData.Visible = False
            Else
                'ParentのData表示
                frmMainPanel.ToolStripMenuData.Visible = True
            End If
            ' Set after the Data parent is chosen, so this item's flag has no effect on the
            ' parent.
            frmMainPanel.ToolStripMenuUserInit.Visible = (stCheck(80) = True)
            ' Like User Init, flag 81 is not part of the Data parent check.
            frmMainPanel.ToolStripMenuUserCommon.Visible = (stCheck(81) = True)
            '-- Data ----------------------------------------------------------------(end)

            '-- Tool Bar
            frmMainPanel.ToolStripTConnect.Visible = (stCheck(52) = True)
            ' Shares flag 54 with ToolStripMenuSwitchingMode.
            frmMainPanel.ToolStripVA.Visible = (stCheck(54) = True) 'ﾊﾟﾗﾚﾙ入力設定

            ' Video toolbar buttons, flags 55 to 58. They have no parent, so no group check is
            ' needed.
            frmMainPanel.ToolStripTVideoOutput.Visible = (stCheck(55) = True)
            ' Video input button, flag 56.
            frmMainPanel.ToolStripTVideoInput.Visible = (stCheck(56) = True)
            ' EDID button, flag 57.
            frmMainPanel.ToolStripTVideoEdid.Visible = (stCheck(57) = True)
            ' Video status button, flag 58.
            frmMainPanel.ToolStripTVideoStatus.Visible = (stCheck(58) = True)

            ' Audio toolbar buttons, flags 60 and 61.
            frmMainPanel.ToolStripTAudioOutput.Visible = (stCheck(60) = True)
            ' Audio input button, flag 61.
            frmMainPanel.ToolStripTAudioInput.Visible = (stCheck(61) = True)

            ' CRS toolbar buttons, flags 62 and 63.
            frmMainPanel.ToolStripTCrsSave.Visible = (stCheck(62) = True)
            ' CRS edit button, flag 63.
            frmMainPanel.ToolStripTCrsEdit.Visible = (stCheck(63) = True)


            '-----

            frmMainPanel.ToolStripTAllSettings.Visible = (stCheck(46) = True)

            '-----

            '-- Power
            frmMainPanel.ToolStripTPower.Visible = (stCheck(64) = True)

            ' Cmd toolbar buttons use the same flags as the Cmd menu items above.
            frmMainPanel.ToolStripTCmdEdit.Visible = (stCheck(65) = True)
            ' Receive button, flag 66. The menu twin is ToolStripMenuCmdRecv2.
            frmMainPanel.ToolStripTCmdRecv.Visible = (stCheck(66) = True)
            ' Link button, flag 67.
            frmMainPanel.ToolStripTCmdLink.Visible = (stCheck(67) = True)
            ' Button-edit button, flag 68.
            frmMainPanel.ToolStripTCmdButton.Visible = (stCheck(68) = True)
            ' Function Assign command button, flag 231. It shares the flag with
            ' FunctionAssignToolStripMenuItem.
            frmMainPanel.ToolStripTFunctionAssignCommand.Visible = (stCheck(231) = True)

            ' The Bmp edit button follows the Set menu item's flag 75.
            frmMainPanel.ToolStripTBmpEdit.Visible = (stCheck(75) = True)

            ' Capture button, flag 77.
            frmMainPanel.ToolStripTBmpCap.Visible = (stCheck(77) = True)
            ' Disp2 button, flag 76.
            frmMainPanel.ToolStripTBmpDisp2.Visible = (stCheck(76) = True)

            frmMainPanel.ToolStripTBmpDisp2.Visible = (stCheck(76) = True)
            ' Overlay button, flag 230.
            frmMainPanel.ToolStripTOverlayBitmap.Visible = (stCheck(230) = True)

            ' These three menu items use flags 72 to 74. They are not counted toward any parent
            ' menu's visibility.
            frmMainPanel.ToolStripMenuFunctionAssign.Visible = (stCheck(72) = True)
            ' Function initialise item, flag 74.
            frmMainPanel.ToolStripMenuFunctionInitalize.Visible = (stCheck(74) = True)
            ' Parallel settings item, flag 73.
            frmMainPanel.ToolStripMenuParallelSettings.Visible = (stCheck(73) = True)
        Catch ex As Exception
            ' Only the message is logged; the menu can be left partly updated.
            Console.WriteLine("DisplayMenuBar Error = " & ex.Message)
        End Try
        ' True tells the caller that the series-specific layout was applied, even if an exception
        ' cut it short.
        Return True
    End Function

    Public Shared Sub btnDisplayON_Click(fnNumber As Integer)
        If (IsIXMETOR_SSeries() = False) Then
            Return
        End If
        ' LoadFlag is 2 only after a load or refresh has finished, so clicks made while controls
        ' are being filled send nothing.
        If GetPrivateField("LoadFlag") <> 2 Then Exit Sub
        ' Nothing is sent in demo mode or after a timeout has been flagged.
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub '2023.1.24

        ' The trailing 1 is the ON state; btnDisplayOFF_Click sends the same command with 0.
        mSendMessage("@SSK," & fnNumber & ",1", True, 3, False, True)
    End Sub

    ''' <summary>
    ''' Mirror of btnDisplayON_Click with the same guards, sending state 0 instead of 1.
    ''' </summary>
    Public Shared Sub btnDisplayOFF_Click(fnNumber As Integer)
        If (IsIXMETOR_SSeries() = False) Then
            Return
        End If
        If GetPrivateField("LoadFlag") <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub '2023.1.24

        '@SSK,1,0 - '1:Displayを消灯する
        mSendMessage("@SSK," & fnNumber & ",0", True, 3, False, True)
    End Sub


    Public Shared Function trkBarOut_ValueChanged(outTrackBar As TrackBar, outLabel As Label)
        If (IsIXMETOR_SSeries() = False) Then
            Return False
        End If
        If GetPrivateField("LoadFlag") <> 2 Then Return False
        If stDemoFlag = True Then Return False
        If gTimeOutFlag = True Then Return False '2023.1.24
        ' ChkExc blocks level changes, as it does in the mute and command execution handlers.
        If frmMainPanel.ChkExc = True Then Return False

        ' While gSendFlag is set, the move is dropped and no command is sent.
        If gSendFlag = True Then Return False

        ' Bar positions are dB plus 100. With Maximum set to 110 by SetMaximumToOutputAudioLevel,
        ' the top of the bar is +10 dB.
        Dim iZoom, iZoomReg As Integer, iAudioOutput As Integer = 100

        iZoom = outTrackBar.Value
        ' Example: a bar at 85 gives -15 dB.
        iZoomReg = iZoom - iAudioOutput
        ' Takes the first run of digits in the control name as the output number, so trkBarOut3
        ' gives 3.
        Dim n As Integer = CInt(Regex.Match(outTrackBar.Name, "[0-9]+").Value)
        Dim m As Integer = 1
        Dim c As Integer = 1
        ' Pairs of output numbers map to one m: 1 and 2 give 1, 3 and 4 give 2.
        m = CInt(Math.Floor((n - 1) / 2) + 1)
        ' The channel within the pair alternates: odd n gives 1, even n gives 2. Example:
        ' trkBarOut4 at 90 sends "@SAV,2,2,-10".
        c = CInt(Math.Floor((n - 1) Mod 2) + 1)
        mSendMessage("@SAV," & m & "," & c & "," & iZoomReg, True, 3, False, True)
        ' The label is updated right away from the sent value, without waiting for the device to
        ' reply.
        outLabel.Text = iZoomReg & "dB"

        Return True
    End Function


    ''' <summary>
    ''' Toggles mute for the output pair that the clicked button belongs to. m comes from the digits
    ''' in the button name and is computed before the load guards below.
    ''' </summary>
    Public Shared Function btnMute1_Click(sender As Object, e As EventArgs)
        If (IsIXMETOR_SSeries() = False) Then
            Return False
        End If
        Dim numberRegex = New Regex("[0-9]+")
        Dim m As Integer
        ' Uses floating-point division, then CInt, which rounds halves to even. btnMute1 gives 1
        ' and btnMute3 gives 2; btnMute2 and btnMute4 are hidden for this series by
        ' ChangeVisibleToAudioOutputPanel.
        m = CInt(((CInt(numberRegex.Match(CType(sender, Button).Name).Value) - _
            1) / 2 + 1))
        If GetPrivateField("LoadFlag") <> 2 Then Return False
        If stDemoFlag = True Then Return False
        If gTimeOutFlag = True Then Return False '2023.1.24

        If frmMainPanel.ChkExc = True Then Return False

        ' stMute is 0-based. Example: m=2 with stMute(1)=1 sends "@SAM,2,0" to unmute; any other
        ' stored value sends 1.
        If (stMute(m - 1) = 1) Then
            mSendMessage("@SAM," & m & "," & 0, True, 3, False, True)
        Else
            mSendMessage("@SAM," & m & "," & 1, True, 3, False, True)
        End If
        Return True

    End Function


    ''' <summary>
    ''' Maps mute channel pMode to the odd-numbered indicator: pMode 1 gives picMute1, pMode 2 gives
    ''' picMute3. First throws if no control with that name exists in the form.
    ''' </summary>
    Public Shared Sub DisplayMute(pMode As Integer, pMute As Integer)
        Dim n = (pMode - 1) * 2 + 1
        Dim pic As PictureBox = DirectCast(frmMainPanel.GetInnerControllAll().First(Function(s) s.Name = "picMute" & n), PictureBox)

        ' Any pMute other than 1 is drawn as unmuted.
        If pMute = 1 Then
            ' Assigns the colour only when it differs from the current one.
            If pic.BackColor <> Color.Red Then
                pic.BackColor = Color.Red
            End If
        Else
            If pic.BackColor <> Color.Gray Then
                pic.BackColor = Color.Gray
            End If

        End If
        ' Refresh runs on every call, even when the colour was left unchanged.
        pic.Refresh()
    End Sub


    ''' <summary>
    ''' Builds the series layout for the main panel. The order matters: the FN buttons and groups
    ''' must exist before handlers are attached and before their displays are loaded, and each
    ''' resize step reads sizes written by the step before it.
    ''' </summary>
    Public Shared Sub LoadName()
        If (IsIXMETOR_SSeries() = False) Then
            Return
        End If
        ' Shows output rows by output count first. ChangeVisibleToChannelSelectPanel later narrows
        ' that by the stCheck flags.
        VisibleToChannelSelectPanel()
        ' Creates the FN buttons only on the first call; later calls reuse the same instances.
        AddCommandExecutionButton()
        ' Replaces both FN on/off groups with new instances on every call.
        CatcheFNOnOffButtonGroup()
        ' Must run after both creation steps, since it subscribes to events on all four objects.
        SetEventHandler()
        ' TabControl1 height feeds the pnlBG height computed next.
        ResizeToTabControl1()
        ResizeToFunctionPanel()
        ResizeToForm()
        ' Moves pnlBG below the last visible output row.
        RelocateToFunctionPanel()
        ChangeVisibleToChannelSelectPanel()
        ChangeVisibleToInputButton()
        ChangeVisibleToAudioOutputPanel()
        ChangeVisibleToDislayPowerPanel()
        ChangeTextToOutputNameLabel()
        ChangeTextToAudioOutputNameLabel()
        ChangeTextToDislayPowerLabel()
        ChangeTextToCommandLabel()
        ' These two Load steps need the objects created above; they would fail if run before
        ' AddCommandExecutionButton and CatcheFNOnOffButtonGroup.
        LoadCommandExecutionButton()
        LoadFNOnOffButton()
        ' Enables or disables command buttons from gFunctionAssign after the displays are loaded.
        ChangeVisibleToFunctionPanel()
        ChangeVisibleToCommandExecutionButton()
    End Sub
    ''' <summary>
    ''' Writes the stored level for one output (pMode 1 to 4) into its track bar and label. Example:
    ''' stAudioLevel(2) = -20 sets trkBarOut3 to 80 and lblOut3 to "-20dB".
    ''' </summary>
    Public Shared Sub DisplayAudioMain(pMode As Integer)

        If (IsIXMETOR_SSeries() = False) Then
            Return
        End If

        Dim iAudioOutput As Integer = 100

        With frmMainPanel

            ' With LoadFlag at 1, trkBarOut_ValueChanged returns before sending, so a ValueChanged
            ' raised by the assignments below does not echo an @SAV command.
            SetPrivateField("LoadFlag", 1) 'Load中

            ' A pMode outside 1 to 4 changes no control but still cycles LoadFlag back to 2.
            Select Case pMode

                Case 1 'Out 1

                    .trkBarOut1.Value = stAudioLevel(pMode - 1) + iAudioOutput
                    .trkBarOut1.Refresh()
                    .lblOut1.Text = stAudioLevel(pMode - 1) & "dB"

                Case 2 'Out 2

                    .trkBarOut2.Value = stAudioLevel(pMode - 1) + iAudioOutput
                    .trkBarOut2.Refresh()
                    .lblOut2.Text = stAudioLevel(pMode - 1) & "dB"

                Case 3 'Out 3

                    .trkBarOut3.Value = stAudioLevel(pMode - 1) + iAudioOutput
                    .trkBarOut3.Refresh()
                    .lblOut3.Text = stAudioLevel(pMode - 1) & "dB"

                Case 4 'Out 4

                    .trkBarOut4.Value = stAudioLevel(pMode - 1) + iAudioOutput
                    .trkBarOut4.Refresh()
                    .lblOut4.Text = stAudioLevel(pMode - 1) & "dB"

            End Select


            ' Restores the ready state that the click and track bar handlers require.
            SetPrivateField("LoadFlag", 2) 'Load完了

        End With

    End Sub

    ''' <summary>
    ''' Redraws all four level bars and labels from stAudioLevel. It does nothing unless flag 50 is
    ''' set and the series matches, and returns True after redrawing.
    ''' </summary>
    Public Shared Function RunRefreshAudioMain()

        ' Arrays keep bar and label i paired with stAudioLevel index i, or i + 4 in the second
        ' branch below.
        Dim trkOut() As TrackBar = {frmMainPanel.trkBarOut1, frmMainPanel.trkBarOut2, _
                                         frmMainPanel.trkBarOut3, frmMainPanel.trkBarOut4}
        Dim lblOut() As Label = {frmMainPanel.lblOut1, frmMainPanel.lblOut2, _
                                       frmMainPanel.lblOut3, frmMainPanel.lblOut4}

        If (stCheck(50) = False) Then
            Return False
        End If

        If (IsIXMETOR_SSeries() = False) Then
            Return False
        End If

        ' Holds handlers off while bar values change; set back to 2 at the end.
        SetPrivateField("LoadFlag", 1) 'Load中

        Dim iAudioOutput As Integer = 100


        ' Status 0 shows levels 0 to 3. Any other status shows levels 4 to 7, so bar 2 (i = 1)
        ' then shows stAudioLevel(5).
        If GetPrivateProperty("AudioOutputSwitchingStatus") = 0 Then  'Analogチェック
            For i As Integer = 0 To trkOut.Count - 1
                ' Writes only changed values, so unchanged bars are not redrawn or made to raise
                ' events.
                If trkOut(i).Value <> (stAudioLevel(i) + iAudioOutput) Then
                    trkOut(i).Value = stAudioLevel(i) + iAudioOutput
                    trkOut(i).Refresh()
                End If
            Next
            For i As Integer = 0 To lblOut.Count - 1
                ' The label compares the full "…dB" text, so a level of 0 shows "0dB".
                If lblOut(i).Text <> (stAudioLevel(i) & "dB") Then
                    lblOut(i).Text = stAudioLevel(i) & "dB"
                End If
            Next

        Else
            For i As Integer = 0 To trkOut.Count - 1
                If trkOut(i).Value <> (stAudioLevel(i + 4) + iAudioOutput) Then
                    trkOut(i).Value = stAudioLevel(i + 4) + iAudioOutput
                    trkOut(i).Refresh()
                End If
            Next
            For i As Integer = 0 To lblOut.Count - 1
                If lblOut(i).Text <> (stAudioLevel(i + 4) & "dB") Then
                    lblOut(i).Text = stAudioLevel(i + 4) & "dB"
                End If
            Next

        End If

        SetPrivateField("LoadFlag", 2) 'Load完了

        Return True

    End Function

    ''' <summary>
    ''' With the +100 offset used by the level handlers, a maximum of 110 allows up to +10 dB.
    ''' </summary>
    Public Shared Sub SetMaximumToOutputAudioLevel()
        If (IsIXMETOR_SSeries() = False) Then
            Return
        End If
        frmMainPanel.trkBarOut1.Maximum = 110
        frmMainPanel.trkBarOut2.Maximum = 110
        frmMainPanel.trkBarOut3.Maximum = 110
        frmMainPanel.trkBarOut4.Maximum = 110

    End Sub

    ''' <summary>
    ''' Marks the output channels at indexes 0, 1, 4 and 5 as displayed, leaving the other entries
    ''' as they are. The caller's array needs at least six elements.
    ''' </summary>
    Public Shared Sub mGetOutputChannelFlag(ByRef pDisplayFlag As Boolean())
        If (IsIXMETOR_SSeries() = False) Then
            Return
        End If

        pDisplayFlag(0) = True
        pDisplayFlag(1) = True
        pDisplayFlag(4) = True
        pDisplayFlag(5) = True

    End Sub


    ''' <summary>
    ''' An instance method, unlike the rest of the class. For this series it delegates parsing to
    ''' mGetParamCommand701AMP; for others it returns 0.
    ''' </summary>
    Public Function mGetParamCommand(pMsg As String) As Integer
        If (IsIXMETOR_SSeries() = False) Then
            Return 0
        End If

        Return mGetParamCommand701AMP(pMsg)

    End Function


    ''' <summary>
    ''' Rows 1 and 2 always start visible; rows 3 and 4 need at least two outputs. These are
    ''' starting values that ChangeVisibleToChannelSelectPanel refines.
    ''' </summary>
    Private Shared Sub VisibleToChannelSelectPanel()
        With frmMainPanel

            .lblOut1Name.Visible = True
            .pnlOut1BG.Visible = True

            .lblOut2Name.Visible = True
            .pnlOut2BG.Visible = True

            .lblOut3Name.Visible = (stOutputMax >= 2)
            .pnlOut3BG.Visible = (stOutputMax >= 2)


            .lblOut4Name.Visible = (stOutputMax >= 2)
            .pnlOut4BG.Visible = (stOutputMax >= 2)

        End With
    End Sub

    Private Shared Sub ResizeToTabControl1()
        ' The tab is sized to end 245 pixels below the top of lblCmd4.
        frmMainPanel.TabControl1.Height = 245 + frmMainPanel.lblCmd4.Top

    End Sub

    Private Shared Sub ResizeToFunctionPanel()
        ' pnlBG ends where TabControl1 ends, so TabControl1 must be sized first.
        frmMainPanel.pnlBG.Height = frmMainPanel.TabControl1.Top + frmMainPanel.TabControl1.Height

    End Sub

    Private Shared Sub RelocateToFunctionPanel()
        ' Places pnlBG 6 pixels below the bottom of output row 4 when there are two or more
        ' outputs, otherwise below row 2, measured from the top of pnlCrossPoint. IIf evaluates
        ' both branches, so both panels must exist.
        frmMainPanel.pnlBG.Top = frmMainPanel.pnlCrossPoint.Top + 6 + IIf(stOutputMax >= 2, frmMainPanel.pnlOut4BG.Top + frmMainPanel.pnlOut4BG.Height, _
                                                                    frmMainPanel.pnlOut2BG.Top + frmMainPanel.pnlOut2BG.Height)
    End Sub

    Private Shared Sub ResizeToForm()
        ' Form height is pnlBG's bottom plus a 6-pixel gap, the status and menu strip heights, and
        ' 30 more pixels. It uses whatever pnlBG.Top holds when it runs.
        frmMainPanel.Height = frmMainPanel.pnlBG.Top + frmMainPanel.pnlBG.Height + 6 + frmMainPanel.StatusStrip1.Height + _
            frmMainPanel.MenuStrip1.Height + 30
    End Sub

    Private Shared Sub ChangeVisibleToChannelSelectPanel()
        ' wDisplayOutputFlag is a non-public form field read by reflection. Every row below is
        ' gated by its element 0 only.
        Dim displayOutputFlag = DirectCast(GetPrivateField("wDisplayOutputFlag"), Boolean())

        With frmMainPanel

            ' IIf evaluates both arguments, so stCheck(28) is read even when the row ends up
            ' hidden.
            .lblOut1Name.Visible = IIf(displayOutputFlag(0), stCheck(28) = True, False)
            .pnlOut1BG.Visible = IIf(displayOutputFlag(0), stCheck(28) = True, False)

            .lblOut2Name.Visible = IIf(displayOutputFlag(0), stCheck(29) = True, False)
            .pnlOut2BG.Visible = IIf(displayOutputFlag(0), stCheck(29) = True, False)

            ' With fewer than two outputs, rows 3 and 4 are forced hidden no matter what the flags
            ' hold.
            If (stOutputMax >= 2) Then
                .lblOut3Name.Visible = IIf(displayOutputFlag(0), stCheck(30) = True, False)
                .pnlOut3BG.Visible = IIf(displayOutputFlag(0), stCheck(30) = True, False)

                .lblOut4Name.Visible = IIf(displayOutputFlag(0), stCheck(31) = True, False)
                .pnlOut4BG.Visible = IIf(displayOutputFlag(0), stCheck(31) = True, False)

            Else
                .lblOut3Name.Visible = False
                .pnlOut3BG.Visible = False

                .lblOut4Name.Visible = False
                .pnlOut4BG.Visible = False

            End If

        End With
    End Sub

    ''' <summary>
    ''' Input channels 8 and 9 are always hidden for every output. Channels 6 and 7 are also hidden
    ''' when stInputMax is below 7. Nothing here makes any of them visible again.
    ''' </summary>
    Private Shared Sub ChangeVisibleToInputButton()
        With frmMainPanel

            .picVCh19Out1.Visible = False
            .picACh19Out1.Visible = False
            .lblCH9Out1.Visible = False
            .btnOut1Ch9.Visible = False

            .picVCh19Out2.Visible = False
            .picACh19Out2.Visible = False
            .lblCH9Out2.Visible = False
            .btnOut2Ch9.Visible = False

            .picVCh19Out3.Visible = False
            .picACh19Out3.Visible = False
            .lblCH9Out3.Visible = False
            .btnOut3Ch9.Visible = False

            .picVCh19Out4.Visible = False
            .picACh19Out4.Visible = False
            .lblCH9Out4.Visible = False
            .btnOut4Ch9.Visible = False

            .picVCh18Out1.Visible = False
            .picACh18Out1.Visible = False
            .lblCH8Out1.Visible = False
            .btnOut1Ch8.Visible = False

            .picVCh18Out2.Visible = False
            .picACh18Out2.Visible = False
            .lblCH8Out2.Visible = False
            .btnOut2Ch8.Visible = False

            .picVCh18Out3.Visible = False
            .picACh18Out3.Visible = False
            .lblCH8Out3.Visible = False
            .btnOut3Ch8.Visible = False

            .picVCh18Out4.Visible = False
            .picACh18Out4.Visible = False
            .lblCH8Out4.Visible = False
            .btnOut4Ch8.Visible = False

            ' Example: stInputMax 6 hides channels 6 and 7 as well, leaving channels 1 to 5.
            If stInputMax < 7 Then

                .picVCh17Out1.Visible = False
                .picACh17Out1.Visible = False
                .lblCH7Out1.Visible = False
                .btnOut1Ch7.Visible = False

                .picVCh17Out2.Visible = False
                .picACh17Out2.Visible = False
                .lblCH7Out2.Visible = False
                .btnOut2Ch7.Visible = False

                .picVCh17Out3.Visible = False
                .picACh17Out3.Visible = False
                .lblCH7Out3.Visible = False
                .btnOut3Ch7.Visible = False

                .picVCh17Out4.Visible = False
                .picACh17Out4.Visible = False
                .lblCH7Out4.Visible = False
                .btnOut4Ch7.Visible = False

                .picVCh16Out1.Visible = False
                .picACh16Out1.Visible = False
                .lblCH6Out1.Visible = False
                .btnOut1Ch6.Visible = False

                .picVCh16Out2.Visible = False
                .picACh16Out2.Visible = False
                .lblCH6Out2.Visible = False
                .btnOut2Ch6.Visible = False

                .picVCh16Out3.Visible = False
                .picACh16Out3.Visible = False
                .lblCH6Out3.Visible = False
                .btnOut3Ch6.Visible = False

                .picVCh16Out4.Visible = False
                .picACh16Out4.Visible = False
                .lblCH6Out4.Visible = False
                .btnOut4Ch6.Visible = False

            End If
        End With
    End Sub


    Private Shared Sub ChangeVisibleToAudioOutputPanel()

        ' Gated by element 0 of wDisplayOutputFlag, as in ChangeVisibleToChannelSelectPanel.
        Dim displayOutputFlag = DirectCast(GetPrivateField("wDisplayOutputFlag"), Boolean())

        With frmMainPanel

            .PnlAudio1.Visible = IIf(displayOutputFlag(0), stCheck(32) = True, False)
            .pnlAudio2.Visible = IIf(displayOutputFlag(0), stCheck(33) = True, False)

            ' With fewer than two outputs, panels 3 and 4 are not touched and keep their earlier
            ' visibility.
            If (stOutputMax >= 2) Then

                .pnlAudio3.Visible = IIf(displayOutputFlag(0), stCheck(34) = True, False)

                .pnlAudio4.Visible = IIf(displayOutputFlag(0), stCheck(35) = True, False)

            End If

            ' Only the odd mute controls stay available, which matches btnMute1_Click and
            ' DisplayMute mapping each pair to mute 1 or mute 3.
            .btnMute2.Visible = False
            .picMute2.Visible = False

            .btnMute4.Visible = False
            .picMute4.Visible = False

        End With
    End Sub

    Private Shared Sub ChangeVisibleToDislayPowerPanel()
        Dim displayOutputFlag = DirectCast(GetPrivateField("wDisplayOutputFlag"), Boolean())

        ' Display 1 depends on flag 84; display 2 also needs at least two outputs and flag 85.
        frmMainPanel.pnlDisplay1.Visible = IIf(displayOutputFlag(0), stCheck(84) = True, False)
        frmMainPanel.pnlDisplay2.Visible = IIf(displayOutputFlag(0) And stOutputMax >= 2, stCheck(85) = True, False)

        ' Displays 3 and 4 are always hidden for this series.
        frmMainPanel.pnlDisplay3.Visible = False
        frmMainPanel.pnlDisplay4.Visible = False

    End Sub

    Private Shared Sub ChangeVisibleToFunctionPanel()
        ' Each pair's Value is a 1-based index into gFunctionAssign. A button is enabled only when
        ' its entry is 0. Entries 0 to 3 belong to btnCmd1 to 4, entry 4 to FN1 and entry 5 to
        ' FN2.
        Dim reta1btnF As List(Of KeyValuePair(Of String, Integer)) = MSDSSeriesFunctionAssign.GetButtonPairList
        frmMainPanel.btnCmd1.Enabled = gFunctionAssign(reta1btnF(0).Value - 1) = 0
        frmMainPanel.btnCmd2.Enabled = gFunctionAssign(reta1btnF(1).Value - 1) = 0
        frmMainPanel.btnCmd3.Enabled = gFunctionAssign(reta1btnF(2).Value - 1) = 0
        frmMainPanel.btnCmd4.Enabled = gFunctionAssign(reta1btnF(3).Value - 1) = 0

        ' Example: if entry 4 has Value 10 and gFunctionAssign(9) is 0, both the FN1 button and
        ' its on/off group are enabled.
        FunctionNButton1.Button.Enabled = gFunctionAssign(reta1btnF(4).Value - 1) = 0
        FN1OnOffButtonGroup.Enabled = (gFunctionAssign(reta1btnF(4).Value - 1) = 0)

        '--------------------------------------------------------------------------------------------------------
        If stOutputMax >= 2 Then
            ' FN2 is updated only with two or more outputs, which matches it being added to the
            ' tab only in that case.
            FunctionNButton2.Button.Enabled = gFunctionAssign(reta1btnF(5).Value - 1) = 0
        End If
        '--------------------------------------------------------------------------------------------------------
        If stOutputMax >= 2 Then
            FN2OnOffButtonGroup.Enabled = (gFunctionAssign(reta1btnF(5).Value - 1) = 0)
        End If

    End Sub

    ''' <summary>
    ''' Shows in the status strip which F and FN slots are assigned to commands, using the same
    ''' gFunctionAssign test as ChangeVisibleToFunctionPanel. Example: only F1 and FN1 at 0 gives
    ''' "…COMMAND :F1,FN1".
    ''' </summary>
    Public Shared Sub DisplayTextToFunctionPanel()
        Dim fns As New List(Of String)

        Dim reta1btnF As List(Of KeyValuePair(Of String, Integer)) = MSDSSeriesFunctionAssign.GetButtonPairList
        If gFunctionAssign(reta1btnF(0).Value - 1) = 0 Then
            fns.Add("F1")
        End If
        If gFunctionAssign(reta1btnF(1).Value - 1) = 0 Then
            fns.Add("F2")
        End If
        If gFunctionAssign(reta1btnF(2).Value - 1) = 0 Then
            fns.Add("F3")
        End If
        If gFunctionAssign(reta1btnF(3).Value - 1) = 0 Then
            fns.Add("F4")
        End If

        If gFunctionAssign(reta1btnF(4).Value - 1) = 0 Then
            fns.Add("FN1")
        End If

        ' FN2 is listed only when two or more outputs exist.
        If stOutputMax >= 2 Then
            If gFunctionAssign(reta1btnF(5).Value - 1) = 0 Then
                fns.Add("FN2")
            End If
        End If

        Dim msg As String = "FUNCTION ASSINGN = COMMAND :"
        ' With an empty list the message ends in "NONE".
        msg = msg + IIf(0 < fns.Count, String.Join(",", fns.ToArray), "NONE")
        frmMainPanel.ToolStripStatusMsg(Color.Blue, msg, 3000)
    End Sub

    Private Shared Sub ChangeTextToOutputNameLabel()
        ' Uses the custom name built from the stName pair when the stored name is not the default,
        ' otherwise the resource default. IIf evaluates both arguments, so VideoAudioSetName is
        ' always called.
        frmMainPanel.lblOut1Name.Text = IIf(Not IsDefaultOutputNameText(1), frmMainPanel.VideoAudioSetName(stName(237), stName(238), 1, 1), _
                                            My.Resources.Main)
        ' Output 2 defaults to the PinP resource text, output 3 to Main plus "2" and output 4 to
        ' PinP plus "2".
        frmMainPanel.lblOut2Name.Text = IIf(Not IsDefaultOutputNameText(2), frmMainPanel.VideoAudioSetName(stName(239), stName(240), 1, 2), _
                                            My.Resources.PinP)
        frmMainPanel.lblOut3Name.Text = IIf(Not IsDefaultOutputNameText(3), frmMainPanel.VideoAudioSetName(stName(241), stName(242), 1, 3), _
                                            My.Resources.Main & "2")
        frmMainPanel.lblOut4Name.Text = IIf(Not IsDefaultOutputNameText(4), frmMainPanel.VideoAudioSetName(stName(243), stName(244), 1, 4), _
                                            My.Resources.PinP & "2")
    End Sub

    Private Shared Sub ChangeTextToAudioOutputNameLabel()
        ' Audio outputs use stName pairs from 245. Odd-numbered labels default to digital and
        ' even-numbered ones to analog, for outputs 1 and 2.
        frmMainPanel.lblNameOut1.Text = IIf(Not IsDefaultAudioOutputNameText(1), frmMainPanel.VideoAudioSetName(stName(245), stName(246), 1, 1), _
                                            My.Resources.STR_OUT & "1" & vbCrLf & "(" & My.Resources.STR_DIGITAL & ")")
        frmMainPanel.lblNameOut2.Text = IIf(Not IsDefaultAudioOutputNameText(2), frmMainPanel.VideoAudioSetName(stName(247), stName(248), 1, 2), _
                                            My.Resources.STR_OUT & "1" & vbCrLf & "(" & My.Resources.STR_ANALOG & ")")
        frmMainPanel.lblNameOut3.Text = IIf(Not IsDefaultAudioOutputNameText(3), frmMainPanel.VideoAudioSetName(stName(249), stName(250), 1, 3), _
                                            My.Resources.STR_OUT & "2" & vbCrLf & "(" & My.Resources.STR_DIGITAL & ")")
        frmMainPanel.lblNameOut4.Text = IIf(Not IsDefaultAudioOutputNameText(4), frmMainPanel.VideoAudioSetName(stName(251), stName(252), 1, 4), _
                                            My.Resources.STR_OUT & "2" & vbCrLf & "(" & My.Resources.STR_ANALOG & ")")
    End Sub

    Private Shared Sub ChangeTextToDislayPowerLabel()
        Dim displayOutputFlag = DirectCast(GetPrivateField("wDisplayOutputFlag"), Boolean())

        ' lblDisplay uses pair 269/270, while the FN1 and FN2 labels use pairs 534/535 and
        ' 562/563, the same entries the FN buttons' text indexes start with.
        frmMainPanel.lblDisplay.Text = IIf(Not IsDefaultDisplayPowerText(0), frmMainPanel.VideoAudioSetName(stName(269), stName(270), 0, 1), _
                                           "FN")
        frmMainPanel.lblDisplay1.Text = IIf(Not IsDefaultDisplayPowerText(1), frmMainPanel.VideoAudioSetName(stName(534), stName(535), 0, 1), _
                                           "FN1")
        frmMainPanel.lblDisplay2.Text = IIf(Not IsDefaultDisplayPowerText(2), frmMainPanel.VideoAudioSetName(stName(562), stName(563), 0, 1), _
                                           "FN2")
    End Sub

    ''' <summary>
    ''' Builds new groups on every call. The index tuples match those given to FunctionNButton1 and
    ''' FunctionNButton2, so each FN button and its on/off group read the same stName entries.
    ''' </summary>
    Private Shared Sub CatcheFNOnOffButtonGroup()
        Dim fn1TextIndexes As New CommandExecutionButtonTextIndexes(534, 535, 536, 537)
        Dim fn2TextIndexes As New CommandExecutionButtonTextIndexes(562, 563, 564, 565)
        ' The trailing 1 and 2 are the FN numbers that the groups carry, matching the fnNumber
        ' taken by the display ON/OFF handlers.
        FN1OnOffButtonGroup = New FNOnOffButtonGroup(frmMainPanel.lblDisplay1, frmMainPanel.btnDisplay1ON, frmMainPanel.btnDisplay1OFF, fn1TextIndexes, 1)
        FN2OnOffButtonGroup = New FNOnOffButtonGroup(frmMainPanel.lblDisplay2, frmMainPanel.btnDisplay2ON, frmMainPanel.btnDisplay2OFF, fn2TextIndexes, 2)
    End Sub

    Private Shared Sub SetEventHandler()
        ' Removing first keeps repeated LoadName calls from attaching UpdateFNName twice to the FN
        ' buttons, which persist across calls. RemoveHandler on a handler that is not attached
        ' does nothing.
        RemoveEventHandler()
        AddHandler FunctionNButton1.ClickButton, AddressOf UpdateFNName
        AddHandler FunctionNButton2.ClickButton, AddressOf UpdateFNName
        AddHandler FN1OnOffButtonGroup.ClickButton, AddressOf UpdateFNName
        AddHandler FN2OnOffButtonGroup.ClickButton, AddressOf UpdateFNName
    End Sub

    Private Shared Sub RemoveEventHandler()
        RemoveHandler FunctionNButton1.ClickButton, AddressOf UpdateFNName
        RemoveHandler FunctionNButton2.ClickButton, AddressOf UpdateFNName
        RemoveHandler FN1OnOffButtonGroup.ClickButton, AddressOf UpdateFNName
        RemoveHandler FN2OnOffButtonGroup.ClickButton, AddressOf UpdateFNName
    End Sub

    ''' <summary>
    ''' Any click on one FN control refreshes all four, so a name shared through the same stName
    ''' indexes shows the same text everywhere.
    ''' </summary>
    Private Shared Sub UpdateFNName(sender As Object, e As EventArgs)
        FunctionNButton1.UpdateDisplay()
        FunctionNButton2.UpdateDisplay()
        FN1OnOffButtonGroup.UpdateDisplay()
        FN2OnOffButtonGroup.UpdateDisplay()
    End Sub

    Private Shared Function IsDefaultOutputNameText(number As Integer)
        ' Names are stored in pairs from 237. Example: number 3 gives index 241, which is compared
        ' with STR_OUT followed by "3".
        Dim index As Integer = 237 + (number - 1) * 2
        Return stName(index) = My.Resources.STR_OUT & number
    End Function

    Private Shared Function IsDefaultAudioOutputNameText(number As Integer)
        ' Same layout as IsDefaultOutputNameText, starting at 245. Number 2 gives index 247.
        Dim index As Integer = 245 + (number - 1) * 2
        Return stName(index) = My.Resources.STR_OUT & number
    End Function

    Private Shared Function IsDefaultDisplayPowerText(number As Integer)
        ' number 0 gives the pair 269/270 and number 1 gives 271/272. The joined name is compared
        ' with STR_DISPLAYPOWER, with no suffix for 0 and the number appended otherwise.
        Dim memoryIndex1 As Integer = 271 + (number - 1) * 2
        Dim memoryIndex2 As Integer = 272 + (number - 1) * 2
        Return frmMainPanel.VideoAudioSetName(stName(memoryIndex1), stName(memoryIndex2), 0, 1) = My.Resources.STR_DISPLAYPOWER & IIf(number = 0, "", number.ToString())
    End Function

    Private Shared Sub ChangeTextToCommandLabel()
        ' Fixed labels F1 to F9, set before the function panel state is loaded.
        frmMainPanel.lblCmd1.Text = "F1"
        frmMainPanel.lblCmd2.Text = "F2"
        frmMainPanel.lblCmd3.Text = "F3"
        frmMainPanel.lblCmd4.Text = "F4"
        frmMainPanel.lblCmd5.Text = "F5"
        frmMainPanel.lblCmd6.Text = "F6"
        frmMainPanel.lblCmd7.Text = "F7"
        frmMainPanel.lblCmd8.Text = "F8"
        frmMainPanel.lblCmd9.Text = "F9"
    End Sub

    ''' <summary>
    ''' Shared and created once, so these buttons and their Click subscriptions last across LoadName
    ''' calls.
    ''' </summary>
    Public Shared Property FunctionNButton1 As CommandExecutionButton

    Public Shared Property FunctionNButton2 As CommandExecutionButton

    ''' <summary>
    ''' Replaced on each LoadName by CatcheFNOnOffButtonGroup.
    ''' </summary>
    Public Shared Property FN1OnOffButtonGroup As FNOnOffButtonGroup

    Public Shared Property FN2OnOffButtonGroup As FNOnOffButtonGroup

    ''' <summary>
    ''' Creates and places both FN buttons only on the first call. FN2 is always created, so later
    ''' code can use it, but it is added to Tab0 only when stOutputMax is at least 2 at that first
    ''' call.
    ''' </summary>
    Private Shared Sub AddCommandExecutionButton()
        If FunctionNButton1 Is Nothing Then
            FunctionNButton1 = New CommandExecutionButton
            Dim FN1TextIndexes As New CommandExecutionButtonTextIndexes(534, 535, 536, 537)
            ' FN1 sits directly under btnCmd7 at the left edge of the tab.
            FunctionNButton1.Top = frmMainPanel.btnCmd7.Bottom
            FunctionNButton1.Left = 0
            FunctionNButton1.NameText = "FN" & 1
            ' The Alphabet letter is what SendCommandExecutionCommmand sends after "@EXC,". J is
            ' FN1 and K is FN2.
            FunctionNButton1.Alphabet = "J"
            FunctionNButton1.ButtonTextIndexes = FN1TextIndexes
            FunctionNButton1.ButtonDisplayIndex = 224
            AddHandler FunctionNButton1.ClickButton, AddressOf SendCommandExecutionCommmand
            frmMainPanel.Tab0.Controls.Add(FunctionNButton1)
            FunctionNButton2 = New CommandExecutionButton
            Dim FN2TextIndexes As New CommandExecutionButtonTextIndexes(562, 563, 564, 565)
            FunctionNButton2.ButtonDisplayIndex = 232
            FunctionNButton2.Top = frmMainPanel.btnCmd8.Bottom
            ' FN2 sits under btnCmd8 and overlaps FN1's right edge by 7 pixels.
            FunctionNButton2.Left = FunctionNButton1.Right - 7
            FunctionNButton2.NameText = "FN" & 2
            FunctionNButton2.Alphabet = "K"
            FunctionNButton2.ButtonTextIndexes = FN2TextIndexes
            AddHandler FunctionNButton2.ClickButton, AddressOf SendCommandExecutionCommmand
            ' Whether FN2 joins the tab is decided here once;
            ' ChangeVisibleToCommandExecutionButton later sets its Visible flag from the same
            ' test.
            If stOutputMax >= 2 Then
                frmMainPanel.Tab0.Controls.Add(FunctionNButton2)
            End If

        End If

    End Sub

    Private Shared Sub LoadCommandExecutionButton()
        ' Both buttons are updated, including FN2 when it is not on the tab.
        FunctionNButton1.UpdateDisplay()
        FunctionNButton2.UpdateDisplay()
    End Sub

    Private Shared Sub LoadFNOnOffButton()
        FN1OnOffButtonGroup.UpdateDisplay()
        FN2OnOffButtonGroup.UpdateDisplay()
    End Sub

    Private Shared Sub ChangeVisibleToCommandExecutionButton()
        ' Called only from LoadName after the series check, so FN1 ends up visible and FN2 is
        ' visible only with two or more outputs.
        FunctionNButton1.Visible = IsIXMETOR_SSeries()
        '----------------------------------------------------------------------------------------------------------- 
        FunctionNButton2.Visible = IsIXMETOR_SSeries() And stOutputMax >= 2
        '-----------------------------------------------------------------------------------------------------------

    End Sub
    Private Shared Sub SendCommandExecutionCommmand(sender As Object, e As EventArgs)
        If GetPrivateField("LoadFlag") <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub '2023.1.24

        If frmMainPanel.ChkExc = True Then Exit Sub

        Dim alphabet As String = DirectCast(sender, CommandExecutionButton).Alphabet
        ' toggleIndex is a 0-based index into gToggle and gToggleStatus for that letter.
        Dim toggleIndex = ConvertAlphabetToInteger(alphabet) - 1
        Dim planeTextStr As String

        ' Only when gToggle is 1 is the current plane (status 0 for A, anything else for B) shown
        ' after the letter.
        If gToggle(toggleIndex) <> 1 Then
            planeTextStr = ""
        Else
            If gToggleStatus(toggleIndex) = 0 Then
                planeTextStr = My.Resources.STR_PLANE_A
            Else
                planeTextStr = My.Resources.STR_PLANE_B
            End If
        End If
        If Len(planeTextStr) <> 0 Then
            planeTextStr = "(" & planeTextStr & ")"
        End If
        mSendMessage("@EXC," & alphabet, False, 3, False, True)
        ' The status text has the form "<CMD_SHORT> J(<plane>) <STR186>", which
        ' ConvertCommandExecutionMessage later recognises.
        frmMainPanel.ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT & " " & alphabet & planeTextStr & " " & My.Resources.STR186, 3000)
        ' The send above passes False as its second argument, unlike the other senders, and the
        ' timer is enabled only after that send.
        frmMainPanel.tmExec.Enabled = True

        mRecvMessage()
    End Sub

    ''' <summary>
    ''' Rewrites a command execution status message so the letter shows as its F or FN slot.
    ''' Messages that do not match are returned unchanged.
    ''' </summary>
    Public Shared Function ConvertCommandExecutionMessage(message As String) As String

        Dim cmdTriggerPlaneTextPatternA As String = String.Empty
        Dim cmdTriggerPlaneTextPatternB As String = "\(" & My.Resources.STR_PLANE_A & "\)"
        Dim cmdTriggerPlaneTextPatternC As String = "\(" & My.Resources.STR_PLANE_B & "\)"
        ' The empty first option lets the plane be left out. The B and C options match the
        ' bracketed plane A and plane B texts.
        Dim cmdTriggerPlaneTextPattern As String = "(" & cmdTriggerPlaneTextPatternA & "|" & cmdTriggerPlaneTextPatternB & "|" & cmdTriggerPlaneTextPatternC & ")"
        Dim cmdTriggerReg = New Regex(My.Resources.STR_CMD_SHORT & " [A-Z][\s]*" & cmdTriggerPlaneTextPattern & "[\s]+" & My.Resources.STR186)
        If Not cmdTriggerReg.IsMatch(message) Then
            Return message
        End If
        ' Takes the single character right after "<CMD_SHORT> ", so the match must be at the very
        ' start of the message.
        Dim alphabet As Integer = ConvertAlphabetToInteger(message.Substring(My.Resources.STR_CMD_SHORT.Length + 1, 1).Chars(0))
        ' Numbers 10 and above become FN slots: 10 gives "N1", shown as FN1, and 11 gives "N2".
        ' Lower numbers stay as digits, for example 3 gives F3.
        Dim fnText As String = IIf(10 <= alphabet, "N" & (alphabet - 9), alphabet)

        ' IndexOf returns -1 when there is no "(", so index1 of 0 means no plane text is present.
        Dim index1 As Integer = message.IndexOf("(") + 1
        Dim planeCodeInString As String = String.Empty
        If (Not index1 = 0) Then
            Dim length As Integer = message.IndexOf(")") - index1
            ' Copies the text between the first "(" and the first ")". Example: "…K(B) …" keeps
            ' "(B)".
            Dim planeCodeText As String = message.Substring(index1, length)
            planeCodeInString = "(" & planeCodeText & ")"
        End If

        ' Replaces the whole match, letter and plane alike, with for example "FN2(B) <STR186>".
        Return cmdTriggerReg.Replace(message, "F" & fnText & planeCodeInString & " " & My.Resources.STR186)
    End Function
    ''' <summary>
    ''' Writes a non-public instance property of the form's default instance. The name must match
    ''' such a property, otherwise the lookup gives Nothing and SetValue throws.
    ''' </summary>
    Private Shared Sub SetPrivateProperty(name As String, value As Object)
        Dim formType As Type = GetType(frmMainPanel)
        Dim myFieldInfo = formType.GetProperty(name, Reflection.BindingFlags.[Instance] Or Reflection.BindingFlags.NonPublic)
        myFieldInfo.SetValue(frmMainPanel, value, Nothing)
    End Sub

    ''' <summary>
    ''' Reads a non-public instance property by name, for example AudioOutputSwitchingStatus in
    ''' RunRefreshAudioMain. index is passed through for indexed properties.
    ''' </summary>
    Private Shared Function GetPrivateProperty(name As String, Optional index As Object() = Nothing)
        Dim formType As Type = GetType(frmMainPanel)
        Dim myFieldInfo = formType.GetProperty(name, Reflection.BindingFlags.[Instance] Or Reflection.BindingFlags.NonPublic)
        Return myFieldInfo.GetValue(frmMainPanel, index)
    End Function

    ''' <summary>
    ''' Invokes a non-public instance method on the form. parameters must match its signature in
    ''' count and type.
    ''' </summary>
    Private Shared Function InvokePrivateMethod(name As String, Optional parameters As Object() = Nothing)
        Dim formType As Type = GetType(frmMainPanel)
        Dim myMethodInfo = formType.GetMethod(name, Reflection.BindingFlags.[Instance] Or Reflection.BindingFlags.NonPublic)
        Return myMethodInfo.Invoke(frmMainPanel, parameters)
    End Function

    ''' <summary>
    ''' Reads a non-public instance field such as LoadFlag or wDisplayOutputFlag. The result is
    ''' Object, and callers compare or cast it.
    ''' </summary>
    Private Shared Function GetPrivateField(name As String, Optional index As Object() = Nothing)
        Dim formType As Type = GetType(frmMainPanel)
        Dim myFieldInfo = formType.GetField(name, Reflection.BindingFlags.[Instance] Or Reflection.BindingFlags.NonPublic)
        Return myFieldInfo.GetValue(frmMainPanel)
    End Function

    ''' <summary>
    ''' Writes a non-public field. LoadFlag is set to 1 while controls are filled and back to 2 when
    ''' done.
    ''' </summary>
    Private Shared Sub SetPrivateField(name As String, value As Object)
        Dim formType As Type = GetType(frmMainPanel)
        Dim myFieldInfo = formType.GetField(name, Reflection.BindingFlags.[Instance] Or Reflection.BindingFlags.NonPublic)
        myFieldInfo.SetValue(frmMainPanel, value)
    End Sub


End Class
End Namespace
