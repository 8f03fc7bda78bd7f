' Handles the output panel's volume track bars, mute buttons and right-click rename menus. Each
' volume handler first passes a shared chain of guards: LoadFlag must be 2, demo mode off, no
' communication timeout, ChkExc False and no send in progress. It then either hands off to the
' S-series loader, or turns the bar position into a signed dB level, sends a command chosen by
' stMachineType and shows the level on the matching label. The mute handlers use a similar guard
' chain and send a toggle chosen from stMute. Every rename handler copies a pair of strings from
' stName into shared fields, shows frmSetName modally and, only when stNameSetFlag is True
' afterwards, writes the pair back, refreshes button captions and calls mSaveMe.
Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------------------------
    '　音量調整バーのon change
    '--------------------------------------------------------------------------------
    Private Sub trkBarOut1_ValueChanged(ByVal eventSender As System.Object, e As EventArgs) Handles trkBarOut1.ValueChanged
        ' vol_level holds the signed dB value that is sent and displayed. vol_offset is the bar
        ' position that maps to 0 dB, because the level is the bar value minus this offset.
        Dim vol_level As Integer
        Dim vol_offset As Integer

        'ロード完了状態ではない時は以下の処理はパスする。
        If LoadFlag <> 2 Then Exit Sub
        ' When any guard in this chain exits, nothing is sent and lblOut1 keeps its old text. The
        ' bar still shows its new position.
        If stDemoFlag = True Then Exit Sub      'DEMO モード時
        If gTimeOutFlag = True Then Exit Sub    '通信タイムアウトエラー発生
        If ChkExc() = True Then Exit Sub        '排他制御
        If gSendFlag = True Then Exit Sub       'メッセージ送信中

        'IXMETOR-SシリーズはMSD-Sシリーズの処理に任せる
        If IsIXMETOR_SSeries() Then
            ' S-series models pass both the bar and its label to the loader. The offset math, the
            ' command choice and the label update below never run for them.
            IXMETOR_SSeriesMainFormLoader.trkBarOut_ValueChanged(trkBarOut1, lblOut1)
            Exit Sub
        End If

        ' On IXMETOR_701AMP the offset is 100. For example, a bar value of 90 gives 90 - 100 =
        ' -10, which is sent as -10 and shown as "-10dB".
        If stMachineType = IXMETOR_701AMP Then
            vol_offset = 100
            vol_level = trkBarOut1.Value - vol_offset

        Else
            ' Every other model uses TRACKBAR_OFFSET, so a bar value equal to that constant means
            ' 0 dB and lower positions give negative levels.
            vol_offset = TRACKBAR_OFFSET
            vol_level = trkBarOut1.Value - vol_offset
        End If

        Select Case stMachineType

            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208   'IXMETOR-8/4/16/32Mk2

                ' The Mk2 group gives the output number 1 and the computed level to a helper
                ' instead of building a text command here. The helper decides what goes on the
                ' wire.
                Call SendBRIVIRIOCommandOutputAudioLevelSwitchingInNeedOutputChannelSwitchingUnit(1, vol_level)


            Case IXMETOR_701AMP 'IXMETOR-4K

                ' Builds "@SAV,1,<output>,<level>". The first field is 1 in all four volume
                ' handlers and the second is the output number. With the earlier example, output 1
                ' at -10 dB sends "@SAV,1,1,-10".
                mSendMessage("@SAV,1,1" & "," & vol_level, True, 3, False, True)

            Case Else

                ' Models outside both named groups take the shorter form "@SSL,<output>,<level>",
                ' for example "@SSL,1,-10".
                mSendMessage("@SSL,1" & "," & vol_level, True, 3, False, True)


        End Select

        ' The label is set right after the send call, and the send result is not checked. The
        ' label therefore reflects the bar, not a confirmed device state.
        lblOut1.Text = vol_level & "dB"
    End Sub


    ''' <summary>
    ''' Marks Up and Down arrow presses as handled so the track bar ignores them. Left, Right and
    ''' the other keys still move the bar and raise ValueChanged.
    ''' </summary>
    Private Sub trkBarOut2_KeyDown(ByVal eventSender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles trkBarOut2.KeyDown
        'カーソルキーの無効化
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then e.Handled = True
    End Sub

    '--------------------------------------------------------------------------------
    '　音量調整バーのon change
    '--------------------------------------------------------------------------------
    Private Sub trkBarOut2_ValueChanged(ByVal eventSender As System.Object, e As EventArgs) Handles trkBarOut2.ValueChanged
        ' Same layout as the output 1 handler: the level is the bar value minus the model's
        ' offset, and the output number is 2 in every command below.
        Dim vol_level As Integer
        Dim vol_offset As Integer

        'ロード完了状態ではない時は以下の処理はパスする。
        If LoadFlag <> 2 Then Exit Sub
        ' The guard order matches output 1. Load state, demo mode, timeout, exclusive check and
        ' in-progress send are all tested before the S-series hand-off.
        If stDemoFlag = True Then Exit Sub      'DEMO モード時
        If gTimeOutFlag = True Then Exit Sub    '通信タイムアウトエラー発生
        If ChkExc() = True Then Exit Sub        '排他制御
        If gSendFlag = True Then Exit Sub       'メッセージ送信中

        'IXMETOR-SシリーズはMSD-Sシリーズの処理に任せる
        If IsIXMETOR_SSeries() Then
            ' The S-series loader gets trkBarOut2 and lblOut2, so one shared loader routine serves
            ' all four outputs by receiving its controls as arguments.
            IXMETOR_SSeriesMainFormLoader.trkBarOut_ValueChanged(trkBarOut2, lblOut2)
            Exit Sub
        End If

        ' For IXMETOR_701AMP a bar value of 100 gives 0 dB and 120 gives +20. The other models
        ' measure from TRACKBAR_OFFSET instead.
        If stMachineType = IXMETOR_701AMP Then
            vol_offset = 100
            vol_level = trkBarOut2.Value - vol_offset

        Else
            vol_offset = TRACKBAR_OFFSET
            vol_level = trkBarOut2.Value - vol_offset
        End If

        Select Case stMachineType

            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208   'IXMETOR-8/4/16/32Mk2

                ' The channel argument 2 selects output 2 in the Mk2 helper.
                Call SendBRIVIRIOCommandOutputAudioLevelSwitchingInNeedOutputChannelSwitchingUnit(2, vol_level)

            Case IXMETOR_701AMP 'IXMETOR-4K

                ' Output 2 on this model gives, for example, "@SAV,1,2,-5" when the bar sits at
                ' 95.
                mSendMessage("@SAV,1,2" & "," & vol_level, True, 3, False, True)

            Case Else
                ' The generic command carries the output number 2 as its first field.
                mSendMessage("@SSL,2" & "," & vol_level, True, 3, False, True)


        End Select

        ' lblOut2 shows the computed level followed by "dB", for example "-5dB".
        lblOut2.Text = vol_level & "dB"
    End Sub


    ''' <summary>
    ''' Output 3 gets the same arrow-key suppression as output 2.
    ''' </summary>
    Private Sub trkBarOut3_KeyDown(ByVal eventSender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles trkBarOut3.KeyDown
        'カーソルキーの無効化
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then e.Handled = True
    End Sub

    '--------------------------------------------------------------------------------
    '　音量調整バーのon change
    '--------------------------------------------------------------------------------
    Private Sub trkBarOut3_ValueChanged(ByVal eventSender As System.Object, e As EventArgs) Handles trkBarOut3.ValueChanged
        ' Output 3 version of the volume handler. Only the controls and the number 3 in the
        ' commands differ.
        Dim vol_level As Integer
        Dim vol_offset As Integer

        'ロード完了状態ではない時は以下の処理はパスする。
        If LoadFlag <> 2 Then Exit Sub
        ' Any guard that fails leaves trkBarOut3 moved but unsent, and lblOut3 stale.
        If stDemoFlag = True Then Exit Sub      'DEMO モード時
        If gTimeOutFlag = True Then Exit Sub    '通信タイムアウトエラー発生
        If ChkExc() = True Then Exit Sub        '排他制御
        If gSendFlag = True Then Exit Sub       'メッセージ送信中

        'IXMETOR-SシリーズはMSD-Sシリーズの処理に任せる
        If IsIXMETOR_SSeries() Then
            ' S-series models pass output 3's bar and label to the shared loader routine and stop
            ' here.
            IXMETOR_SSeriesMainFormLoader.trkBarOut_ValueChanged(trkBarOut3, lblOut3)
            Exit Sub
        End If
        ' The 701AMP zero point is 100, so bar value 100 sends level 0.
        If stMachineType = IXMETOR_701AMP Then
            vol_offset = 100
            vol_level = trkBarOut3.Value - vol_offset

        Else
            ' The other models zero at TRACKBAR_OFFSET.
            vol_offset = TRACKBAR_OFFSET
            vol_level = trkBarOut3.Value - vol_offset
        End If

        Select Case stMachineType

            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208   'IXMETOR-8/4/16/32Mk2

                ' The Mk2 helper receives output number 3 and the dB level.
                Call SendBRIVIRIOCommandOutputAudioLevelSwitchingInNeedOutputChannelSwitchingUnit(3, vol_level)


            Case IXMETOR_701AMP 'IXMETOR-4K

                ' For example, a bar value of 80 on this model sends "@SAV,1,3,-20".
                mSendMessage("@SAV,1,3" & "," & vol_level, True, 3, False, True)

            Case Else

                ' The generic form for output 3 is "@SSL,3,<level>".
                mSendMessage("@SSL,3" & "," & vol_level, True, 3, False, True)


        End Select

        ' Shows the same value that was passed to the command.
        lblOut3.Text = vol_level & "dB"
    End Sub


    ''' <summary>
    ''' Up and Down are swallowed for output 4 too, so only the remaining keys and the mouse change
    ''' its level.
    ''' </summary>
    Private Sub trkBarOut4_KeyDown(ByVal eventSender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles trkBarOut4.KeyDown
        'カーソルキーの無効化
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then e.Handled = True
    End Sub

    '--------------------------------------------------------------------------------
    '　音量調整バーのon change
    '--------------------------------------------------------------------------------
    Private Sub trkBarOut4_ValueChanged(ByVal eventSender As System.Object, e As EventArgs) Handles trkBarOut4.ValueChanged
        ' Output 4 version of the volume handler, with 4 as the output number in every command.
        Dim vol_level As Integer
        Dim vol_offset As Integer

        'ロード完了状態ではない時は以下の処理はパスする。
        If LoadFlag <> 2 Then Exit Sub
        ' The guard chain is identical to the other three outputs, so changes to it must be made
        ' in all four handlers to keep them consistent.
        If stDemoFlag = True Then Exit Sub      'DEMO モード時
        If gTimeOutFlag = True Then Exit Sub    '通信タイムアウトエラー発生
        If ChkExc() = True Then Exit Sub        '排他制御
        If gSendFlag = True Then Exit Sub       'メッセージ送信中

        'IXMETOR-SシリーズはMSD-Sシリーズの処理に任せる
        If IsIXMETOR_SSeries() Then
            ' S-series models pass output 4's controls to the loader and return.
            IXMETOR_SSeriesMainFormLoader.trkBarOut_ValueChanged(trkBarOut4, lblOut4)
            Exit Sub
        End If
        ' The level is derived the same way as on the other outputs: bar value minus 100 on
        ' 701AMP, minus TRACKBAR_OFFSET otherwise.
        If stMachineType = IXMETOR_701AMP Then
            vol_offset = 100
            vol_level = trkBarOut4.Value - vol_offset

        Else
            vol_offset = TRACKBAR_OFFSET
            vol_level = trkBarOut4.Value - vol_offset
        End If
        Select Case stMachineType

            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208   'IXMETOR-8/4/16/32Mk2

                ' The Mk2 helper receives output number 4.
                Call SendBRIVIRIOCommandOutputAudioLevelSwitchingInNeedOutputChannelSwitchingUnit(4, vol_level)


            Case IXMETOR_701AMP 'IXMETOR-4K

                ' For example, a bar value of 106 on this model sends "@SAV,1,4,6".
                mSendMessage("@SAV,1,4" & "," & vol_level, True, 3, False, True)

            Case Else

                ' The generic form for output 4 is "@SSL,4,<level>".
                mSendMessage("@SSL,4" & "," & vol_level, True, 3, False, True)


        End Select

        ' The label text is built by string concatenation, so a level of 6 shows as "6dB" with no
        ' plus sign.
        lblOut4.Text = vol_level & "dB"
    End Sub

    '--------------------------------------------------------------------------------
    '　ミュートボタン１のon click
    '--------------------------------------------------------------------------------
    Private Sub btnMute1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnMute1.Click

        ' This S-series check runs before the load, demo, timeout and exclusive guards. Those
        ' models reach the loader even before loading completes or in demo mode.
        If IsIXMETOR_SSeries Then
            IXMETOR_SSeriesMainFormLoader.btnMute1_Click(eventSender, eventArgs)
            Exit Sub
        End If

        'ロード完了状態ではない時は以下の処理はパスする。
        If LoadFlag <> 2 Then Exit Sub
        ' Unlike the volume handlers, this chain does not test gSendFlag.
        If stDemoFlag = True Then Exit Sub  'DEMO モード時
        If gTimeOutFlag = True Then Exit Sub    '通信タイムアウトエラー発生
        If ChkExc() = True Then Exit Sub    '排他制御

        Select Case stMachineType
            'RS-232C コマンド送信
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208 'IXMETOR-8/4/16/32Mk2

                ' The Mk2 helper receives only the output number and decides the mute direction
                ' itself. stMute is not read on this path.
                Call SendBRIVIRIOCommandOutputAudioMuteSwitchingInNeedOutputChannelSwitchingUnit(1)
            Case Else
                ' stMute is zero-based, so index 0 is output 1. A stored 1 sends "@SAM,1,0" and
                ' any other value sends "@SAM,1,1", so the command asks for the opposite of the
                ' stored state. stMute is not changed here, so two clicks before it is updated
                ' elsewhere send the same command twice.
                If stMute(0) = 1 Then
                    mSendMessage("@SAM,1,0", True, 3, False, True)
                Else
                    mSendMessage("@SAM,1,1", True, 3, False, True)
                End If
        End Select
    End Sub

    '--------------------------------------------------------------------------------
    '　ミュートボタン２のon click
    '--------------------------------------------------------------------------------
    Private Sub btnMute2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnMute2.Click

        'ロード完了状態ではない時は以下の処理はパスする。
        If LoadFlag <> 2 Then Exit Sub
        ' btnMute2 has no S-series branch. Those models go through these guards and then to the
        ' Mk2 helper or the generic "@SAM" command.
        If stDemoFlag = True Then Exit Sub  'DEMO モード時
        If gTimeOutFlag = True Then Exit Sub    '通信タイムアウトエラー発生
        If ChkExc() = True Then Exit Sub    '排他制御

        Select Case stMachineType
            'RS-232C コマンド送信
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208 'IXMETOR-8/4/16/32Mk2
                ' The Mk2 helper receives output 2.
                Call SendBRIVIRIOCommandOutputAudioMuteSwitchingInNeedOutputChannelSwitchingUnit(2)
            Case Else
                ' stMute(1) holds output 2's state. A value of 1 sends "@SAM,2,0" and anything
                ' else sends "@SAM,2,1".
                If stMute(1) = 1 Then
                    mSendMessage("@SAM,2,0", True, 3, False, True)
                Else
                    mSendMessage("@SAM,2,1", True, 3, False, True)
                End If
        End Select
    End Sub

    '--------------------------------------------------------------------------------
    '　ミュートボタン３のon click
    '--------------------------------------------------------------------------------
    Private Sub btnMute3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnMute3.Click


        ' On S-series models the click is handed to the loader's btnMute1_Click with this button's
        ' sender and args, before any guard runs.
        If IsIXMETOR_SSeries Then
            IXMETOR_SSeriesMainFormLoader.btnMute1_Click(eventSender, eventArgs)
            Exit Sub
        End If

        'ロード完了状態ではない時は以下の処理はパスする。
        If LoadFlag <> 2 Then Exit Sub
        ' This guard chain matches btnMute1 and also omits the gSendFlag test.
        If stDemoFlag = True Then Exit Sub  'DEMO モード時
        If gTimeOutFlag = True Then Exit Sub    '通信タイムアウトエラー発生
        If ChkExc() = True Then Exit Sub    '排他制御

        Select Case stMachineType
            'RS-232C コマンド送信
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208 'IXMETOR-8/4/16/32Mk2
                ' The Mk2 helper receives output 3.
                Call SendBRIVIRIOCommandOutputAudioMuteSwitchingInNeedOutputChannelSwitchingUnit(3)
            Case Else
                ' stMute(2) holds output 3's state and selects between "@SAM,3,0" and "@SAM,3,1".
                If stMute(2) = 1 Then
                    mSendMessage("@SAM,3,0", True, 3, False, True)
                Else
                    mSendMessage("@SAM,3,1", True, 3, False, True)
                End If
        End Select
    End Sub

    '--------------------------------------------------------------------------------
    '　ミュートボタン４のon click
    '--------------------------------------------------------------------------------
    Private Sub btnMute4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnMute4.Click

        'ロード完了状態ではない時は以下の処理はパスする。
        If LoadFlag <> 2 Then Exit Sub
        ' Like btnMute2, this handler has no S-series branch and starts directly with the guards.
        If stDemoFlag = True Then Exit Sub  'DEMO モード時
        If gTimeOutFlag = True Then Exit Sub    '通信タイムアウトエラー発生
        If ChkExc() = True Then Exit Sub    '排他制御

        Select Case stMachineType
            'RS-232C コマンド送信
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208 'IXMETOR-8/4/16/32Mk2

                ' The Mk2 helper receives output 4.
                Call SendBRIVIRIOCommandOutputAudioMuteSwitchingInNeedOutputChannelSwitchingUnit(4)
            Case Else
                ' stMute(3) holds output 4's state. A value of 1 sends "@SAM,4,0" and any other
                ' value sends "@SAM,4,1".
                If stMute(3) = 1 Then
                    mSendMessage("@SAM,4,0", True, 3, False, True)
                Else
                    mSendMessage("@SAM,4,1", True, 3, False, True)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Renames input 1. Its two caption lines live in stName(1) and stName(2), and the name appears
    ''' on output 1 through 4's input-1 buttons.
    ''' </summary>
    Private Sub 名前を付けるToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 名前を付けるToolStripMenuItem.Click
        Dim index As Integer

        ' Clearing the flag before the dialog opens keeps a True left over from an earlier rename
        ' from committing a cancelled edit.
        stNameSetFlag = False   'Name Set キャンセル

        ' The dialog title is the localized input label followed by the input number.
        stNameTitle = My.Resources.STR_IN & " " & "1"
        ' Input n keeps its name pair at stName(2n - 1) and stName(2n). For input 1 that is
        ' indices 1 and 2.
        index = 1       'IN-1 CH1
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        ' ShowDialog blocks until the dialog closes. Disposing the default instance means the next
        ' menu click gets a newly created dialog.
        frmSetName.ShowDialog()
        frmSetName.Dispose()

        ' stNameString1 and stNameString2 are written back only when the flag is True after the
        ' dialog closes. Otherwise the stored names stay untouched.
        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            ' Each output row has its own button for input 1, so all four captions are rebuilt as
            ' two lines joined by vbCrLf.
            btnOut1Ch1.Text = stName(1) & vbCrLf & stName(2)
            btnOut2Ch1.Text = stName(1) & vbCrLf & stName(2)
            btnOut3Ch1.Text = stName(1) & vbCrLf & stName(2)
            btnOut4Ch1.Text = stName(1) & vbCrLf & stName(2)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames input 2. Its pair is stName(3) and stName(4), shown on the Ch2 button of every
    ''' output row.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_IN & " " & "2"
        ' 2 × 2 - 1 = 3, so the pair starts at index 3.
        index = 3       'IN-2 CH1
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            ' The captions use literal indices 3 and 4, which must stay in step with the index set
            ' above.
            btnOut1Ch2.Text = stName(3) & vbCrLf & stName(4)
            btnOut2Ch2.Text = stName(3) & vbCrLf & stName(4)
            btnOut3Ch2.Text = stName(3) & vbCrLf & stName(4)
            btnOut4Ch2.Text = stName(3) & vbCrLf & stName(4)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames input 3, using stName(5) and stName(6).
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_IN & " " & "3"
        index = 5       'IN-3 CH1
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        ' The dialog is shown modally and then disposed, as in the other rename handlers.
        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            ' The Ch3 button on each of the four outputs shows input 3's pair.
            btnOut1Ch3.Text = stName(5) & vbCrLf & stName(6)
            btnOut2Ch3.Text = stName(5) & vbCrLf & stName(6)
            btnOut3Ch3.Text = stName(5) & vbCrLf & stName(6)
            btnOut4Ch3.Text = stName(5) & vbCrLf & stName(6)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames input 4, using stName(7) and stName(8).
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_IN & " " & "4"
        index = 7       'IN-4 CH1
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        ' Only an accepted dialog updates the array and triggers a save.
        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            btnOut1Ch4.Text = stName(7) & vbCrLf & stName(8)
            btnOut2Ch4.Text = stName(7) & vbCrLf & stName(8)
            btnOut3Ch4.Text = stName(7) & vbCrLf & stName(8)
            btnOut4Ch4.Text = stName(7) & vbCrLf & stName(8)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames input 5, using stName(9) and stName(10).
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_IN & " " & "5"
        index = 9       'IN-5 CH1
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            ' The Ch5 buttons on all four outputs are refreshed.
            btnOut1Ch5.Text = stName(9) & vbCrLf & stName(10)
            btnOut2Ch5.Text = stName(9) & vbCrLf & stName(10)
            btnOut3Ch5.Text = stName(9) & vbCrLf & stName(10)
            btnOut4Ch5.Text = stName(9) & vbCrLf & stName(10)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames input 6, using stName(11) and stName(12).
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_IN & " " & "6"
        index = 11      'IN-6 CH1
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            ' All four Ch6 captions show the new pair.
            btnOut1Ch6.Text = stName(11) & vbCrLf & stName(12)
            btnOut2Ch6.Text = stName(11) & vbCrLf & stName(12)
            btnOut3Ch6.Text = stName(11) & vbCrLf & stName(12)
            btnOut4Ch6.Text = stName(11) & vbCrLf & stName(12)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames input 7, using stName(13) and stName(14).
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_IN & " " & "7"
        index = 13      'IN-7 CH1
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            ' All four Ch7 captions are rebuilt from indices 13 and 14.
            btnOut1Ch7.Text = stName(13) & vbCrLf & stName(14)
            btnOut2Ch7.Text = stName(13) & vbCrLf & stName(14)
            btnOut3Ch7.Text = stName(13) & vbCrLf & stName(14)
            btnOut4Ch7.Text = stName(13) & vbCrLf & stName(14)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames input 8, using stName(15) and stName(16).
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_IN & " " & "8"
        index = 15      'IN-8 CH1
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            ' All four Ch8 captions are rebuilt from indices 15 and 16.
            btnOut1Ch8.Text = stName(15) & vbCrLf & stName(16)
            btnOut2Ch8.Text = stName(15) & vbCrLf & stName(16)
            btnOut3Ch8.Text = stName(15) & vbCrLf & stName(16)
            btnOut4Ch8.Text = stName(15) & vbCrLf & stName(16)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames input 9, using stName(17) and stName(18) by the same 2n - 1 rule.
    ''' </summary>
    Private Sub ToolStripMenuItem32_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem32.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_IN & " " & "9"
        index = 17      'IN-9 CH1
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            ' The Ch9 buttons of all four outputs share input 9's name.
            btnOut1Ch9.Text = stName(17) & vbCrLf & stName(18)
            btnOut2Ch9.Text = stName(17) & vbCrLf & stName(18)
            btnOut3Ch9.Text = stName(17) & vbCrLf & stName(18)
            btnOut4Ch9.Text = stName(17) & vbCrLf & stName(18)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames the OFF button, whose pair sits at stName(19) and stName(20), right after the nine
    ''' input pairs. The title is the plain OFF label with no number.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_OFF
        index = 19       'OUTPUT.TOGGLE OFF
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            ' Every output row has its own OFF button, and all four show the same pair.
            btnOut1OFF.Text = stName(19) & vbCrLf & stName(20)
            btnOut2OFF.Text = stName(19) & vbCrLf & stName(20)
            btnOut3OFF.Text = stName(19) & vbCrLf & stName(20)
            btnOut4OFF.Text = stName(19) & vbCrLf & stName(20)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames cross point 1. Cross point n uses stName(37 + 2n) and stName(38 + 2n), so point 1 is
    ''' indices 39 and 40 and point 9 is 55 and 56.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CRS_PNT & " " & "1"
        index = 39       'CROSS POINT 1
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            ' Each cross point has a single button, so only one caption is refreshed.
            btnCrs1.Text = stName(39) & vbCrLf & stName(40)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames cross point 2, using indices 41 and 42.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CRS_PNT & " " & "2"
        index = 41       'CROSS POINT 2
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            btnCrs2.Text = stName(41) & vbCrLf & stName(42)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames cross point 3, using indices 43 and 44.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CRS_PNT & " " & "3"
        index = 43       'CROSS POINT 3
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            btnCrs3.Text = stName(43) & vbCrLf & stName(44)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames cross point 4, using indices 45 and 46.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CRS_PNT & " " & "4"
        index = 45       'CROSS POINT 4
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            btnCrs4.Text = stName(45) & vbCrLf & stName(46)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames cross point 5, using indices 47 and 48.
    ''' </summary>
    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CRS_PNT & " " & "5"
        index = 47       'CROSS POINT 5
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            btnCrs5.Text = stName(47) & vbCrLf & stName(48)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames cross point 6, using indices 49 and 50.
    ''' </summary>
    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル
        stNameTitle = My.Resources.STR_CRS_PNT & " " & "6"

        index = 49       'CROSS POINT 6
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            btnCrs6.Text = stName(49) & vbCrLf & stName(50)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames cross point 7, using indices 51 and 52.
    ''' </summary>
    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CRS_PNT & " " & "7"
        index = 51       'CROSS POINT 7
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            btnCrs7.Text = stName(51) & vbCrLf & stName(52)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames cross point 8, using indices 53 and 54.
    ''' </summary>
    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CRS_PNT & " " & "8"
        index = 53       'CROSS POINT 8
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            btnCrs8.Text = stName(53) & vbCrLf & stName(54)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames cross point 9, using indices 55 and 56.
    ''' </summary>
    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem30.Click
        Dim index As Integer

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CRS_PNT & " " & "9"
        index = 55       'CROSS POINT 9
        stNameString1 = stName(index)
        stNameString2 = stName(index + 1)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index) = stNameString1
            stName(index + 1) = stNameString2

            btnCrs9.Text = stName(55) & vbCrLf & stName(56)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Renames command button A. The pair edited depends on the toggle state, so it is kept in two
    ''' index variables rather than a single starting index.
    ''' </summary>
    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        Dim index1, index2 As Integer

        'トグル使用の有無
        If gToggle(1 - 1) <> 1 Then
            index1 = 21
            index2 = 22
        Else
            ' With the toggle enabled, a status of 1 edits the primary pair 21/22. Any other
            ' status edits the alternate pair 67/68, so each toggle side keeps its own caption.
            Select Case gToggleStatus(1 - 1)
                'TOGGLE A ON時
                Case 1
                    index1 = 21
                    index2 = 22
                Case Else
                    index1 = 67
                    index2 = 68
            End Select
        End If

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CMD_SHORT & " " & "A"
        ' The dialog starts from whichever pair was chosen above.
        stNameString1 = stName(index1)
        stNameString2 = stName(index2)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then

            ' On IXMETOR_EX32 an accepted name for command A is not stored, not shown and not
            ' saved.
            If stMachineType <> IXMETOR_EX32 Then
                stName(index1) = stNameString1
                stName(index2) = stNameString2

                ' The caption is rebuilt from the same pair that was edited, so it matches the
                ' current toggle side.
                btnCmd1.Text = stName(index1) & vbCrLf & stName(index2)

                'Setting Save
                Call mSaveMe()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Command B follows the same rule with gToggle(1) and gToggleStatus(1): primary pair 23/24,
    ''' alternate pair 69/70 when the toggle is enabled and its status is not 1.
    ''' </summary>
    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        Dim index1, index2 As Integer

        'トグル使用の有無
        If gToggle(2 - 1) <> 1 Then
            index1 = 23
            index2 = 24
        Else
            Select Case gToggleStatus(2 - 1)
                'TOGGLE B ON時
                Case 1
                    index1 = 23
                    index2 = 24
                Case Else
                    index1 = 69
                    index2 = 70
            End Select
        End If

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CMD_SHORT & " " & "B"
        stNameString1 = stName(index1)
        stNameString2 = stName(index2)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        ' Unlike command A, an accepted name is stored and saved on every machine type.
        If stNameSetFlag = True Then
            stName(index1) = stNameString1
            stName(index2) = stNameString2

            btnCmd2.Text = stName(index1) & vbCrLf & stName(index2)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' Command C uses index 2 of the toggle arrays: primary pair 25/26, alternate pair 71/72.
    ''' </summary>
    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        Dim index1, index2 As Integer

        'トグル使用の有無
        If gToggle(3 - 1) <> 1 Then
            index1 = 25
            index2 = 26
        Else
            Select Case gToggleStatus(3 - 1)
                'TOGGLE C ON時
                Case 1
                    index1 = 25
                    index2 = 26
                Case Else
                    index1 = 71
                    index2 = 72
            End Select
        End If

        stNameSetFlag = False   'Name Set キャンセル

        stNameTitle = My.Resources.STR_CMD_SHORT & " " & "C"
        stNameString1 = stName(index1)
        stNameString2 = stName(index2)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag = True Then
            stName(index1) = stNameString1
            stName(index2) = stNameString2

            ' btnCmd3 shows the pair for the current toggle side after the edit.
            btnCmd3.Text = stName(index1) & vbCrLf & stName(index2)

            'Setting Save
            Call mSaveMe()
        End If
    End Sub
End Class
End Namespace
