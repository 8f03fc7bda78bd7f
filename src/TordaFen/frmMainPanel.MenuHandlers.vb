' Runs the main panel's menu commands. Most handlers first check the shared connection flags. They
' then open the dialog that fits the current stMachineType and redraw the panel when that dialog
' reports a change through a global flag. The connect, user-common and restore handlers are the
' ones that reset those flags: they close the port with mClose and probe or reopen it through
' MyConnect, mOpen or mSendMessage. Modal dialogs are mostly My.Forms default instances that are
' shown and then disposed, so the next access gets a fresh instance; the command list and command
' link windows are modeless and leave this form disabled after they open.
Option Explicit On
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic


Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

#Region "ToolStripMenu"
    Private Sub ToolStripMenuConnect_Click(sender As Object, e As EventArgs) Handles ToolStripMenuConnect.Click
        ' gTaskFlag(5) stays True for the whole handler. It is cleared at the end whether or not a
        ' connection was chosen in the dialog.
        gTaskFlag(5) = True
        ' Cleared before the dialog so that only a confirmation made inside frmConnect leaves it
        ' True. A stale True from an earlier use cannot trigger a reconnect.
        frmConnectFlag = False
        frmConnect.ShowDialog()
        frmConnect.Dispose()
        If frmConnectFlag = True Then
            ' When gTaskFlag(28) is set, frmVideoStatus is closed before the connection changes,
            ' so it does not keep showing the previous device.
            If gTaskFlag(28) = True Then
                frmVideoStatus.Close()
            End If
            Call ToolStripStatusMsg(Color.Blue, "", 9999)
            ' A connection with stComPort 0 selects demo mode. No port is opened, and fixed model
            ' values are loaded instead: 4 outputs, 9 inputs, 9 cross points and 8 presets.
            If stConnectFlag = True And stComPort = 0 Then
                'DEMOの場合
                stDemoFlag = True
                ' Every handler below that tests gTimeOutFlag exits early, so in demo mode those
                ' dialogs stay closed.
                gTimeOutFlag = True
                stMachineType = TELVATO
                stMachineName = "IXMETOR-5404"
                stMachineVersion = "1.00"
                stOutputMax = 4
                stInputMax = 9
                stCrossPointMax = 9
                stPresetMax = 8


            Else
                'COMポートに接続できるか確認
                tmExec.Enabled = False
                ' The exec timer is stopped, the flags are cleared and the port is closed before
                ' MyConnect runs, so the reconnect starts from a closed port with no leftover
                ' state from the previous device.
                gGIVFlag = False
                stDemoFlag = False
                gReadFlag = False
                mClose()


                ' On a False result this handler only shows the red STR003 message. Nothing here
                ' restores the previous connection.
                If MyConnect(True) = False Then
                    ToolStripStatusMsg(Color.Red, My.Resources.STR003, 0)
                End If

            End If
        End If

        gTaskFlag(5) = False
    End Sub

    Private Sub ToolStripMenuSwitchingMode_Click(sender As Object, e As EventArgs) Handles ToolStripMenuSwitchingMode.Click
        ' Cleared first so that only a dialog that sets it causes the mode to be redrawn.
        stSetFlagSwitchingMode = False
        frmSwitchingMode.ShowDialog()
        frmSwitchingMode.Dispose()

        If stSetFlagSwitchingMode = True Then
            ' Type 16 shows its mode inside PanelIXMETOR_EX32 controls. Only direct children of the
            ' form are searched, so a panel inside another container is not reached.
            If stMachineType = IXMETOR_EX32 Then
                For Each obj As Object In Me.Controls
                    If TypeOf obj Is PanelIXMETOR_EX32 Then
                        CType(obj, PanelIXMETOR_EX32).DisplaySwitchingMode()
                    End If
                Next
            Else
                ' Every other model shows the mode through this form's own DisplaySwitchingMode,
                ' which is passed the current stSwitchingMode.
                Call DisplaySwitchingMode(stSwitchingMode)
            End If
        End If
    End Sub

    Private Sub ToolStripMenuVideoOutput_Click(sender As Object, e As EventArgs) Handles ToolStripMenuVideoOutput.Click
        Try
            ' Passes when in demo mode or when gGIVFlag is set, and then gTimeOutFlag must be
            ' clear. Example: right after a demo connect, stDemoFlag is True and gTimeOutFlag is
            ' True, so the handler exits at the next check. A live device with gGIVFlag True and
            ' gTimeOutFlag False gets the dialog.
            If Not stDemoFlag And Not gGIVFlag Then
                Exit Sub
            End If
            If gTimeOutFlag = True Then Exit Sub

            If stMachineType = IXMETOR_EX32 Then
                With frmVideoOutputEX32
                    .ShowDialog()
                    .Dispose()
                End With

            ElseIf stMachineType = IXMETOR_701AMP Or IsIXMETOR_SSeries() Then
                With IXMETOR701AMPVideoOutputForm
                    ' The 701AMP and S-series models share one form. ShowDialogResult is called on
                    ' its default instance, and the With block serves only the Dispose that
                    ' follows.
                    IXMETOR701AMPVideoOutputForm.ShowDialogResult()
                    .Dispose()
                End With
            Else
                With frmVideoOutput
                    .ShowDialog()
                    .Dispose()
                End With
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuVideoInput_Click(sender As Object, e As EventArgs) Handles ToolStripMenuVideoInput.Click
        ' Unlike the video output handler, demo mode alone does not get past this check. Without
        ' gGIVFlag the user sees STR005 and nothing opens, so the combined check below only runs
        ' with gGIVFlag True.
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If


        Try
            If Not stDemoFlag And Not gGIVFlag Then
                Exit Sub
            End If
            If gTimeOutFlag = True Then
                Exit Sub
            End If

            ' Each model family gets its own input dialog. The 500 and 700 pairs and EX32 use
            ' default instances, and the UHD, 620x and 701AMP models share frmVideoInput2.
            Select Case stMachineType
                Case IXMETOR_502, IXMETOR_501
                    With frmVideoInput500
                        .ShowDialog()
                        .Dispose()
                    End With
                Case IXMETOR_702, IXMETOR_701
                    With frmVideoInput700
                        .ShowDialog()
                        .Dispose()
                    End With
                Case IXMETOR_EX32
                    With frmVideoInputEX32
                        .ShowDialog()
                        .Dispose()
                    End With
                Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD, IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208, IXMETOR_701AMP
                    ' frmVideoInput2 is created with New for each call instead of being taken from
                    ' My.Forms. It is disposed when the dialog closes.
                    With New frmVideoInput2
                        .ShowDialog()
                        .Dispose()
                    End With
                Case Else
                    ' Types that no Case names still reach frmVideoInput2 when IsIXMETOR_SSeries
                    ' is True; all remaining types use frmVideoInput.
                    If (IsIXMETOR_SSeries()) Then
                        With New frmVideoInput2
                            .ShowDialog()
                            .Dispose()
                        End With
                    Else
                        With frmVideoInput
                            .ShowDialog()
                            .Dispose()
                        End With
                    End If
            End Select

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuVideoEDID_Click(sender As Object, e As EventArgs) Handles ToolStripMenuVideoEDID.Click
        Try
            If Not gGIVFlag Then
                MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Not stDemoFlag And Not gGIVFlag Then
                Exit Sub
            End If
            If gTimeOutFlag = True Then
                Exit Sub
            End If

            ' The EDID dialog follows the same split as the input dialog. Here, however, the
            ' 701AMP and S-series models share IXMETOR701AMPEDIDForm, while the UHD and 620x
            ' models fall to frmVideoEdid.
            Select Case stMachineType
                Case IXMETOR_502, IXMETOR_501
                    With frmVideoEdid500
                        .ShowDialog()
                        .Dispose()
                    End With
                Case IXMETOR_702, IXMETOR_701
                    With frmVideoEdid700
                        .ShowDialog()
                        .Dispose()
                    End With
                Case IXMETOR_EX32
                    With frmVideoEdidEX32
                        .ShowDialog()
                        .Dispose()
                    End With
                Case IXMETOR_701AMP
                    ' My.Forms.IXMETOR701AMPEDIDForm is the same default instance used on the line
                    ' above.
                    IXMETOR701AMPEDIDForm.ShowDialogResult()
                    My.Forms.IXMETOR701AMPEDIDForm.Dispose()
                Case Else
                    ' S-series models reuse the 701AMP EDID form, shown and disposed in the same
                    ' way as in the case above.
                    If (IsIXMETOR_SSeries()) Then
                        IXMETOR701AMPEDIDForm.ShowDialogResult()
                        My.Forms.IXMETOR701AMPEDIDForm.Dispose()
                    Else
                        With frmVideoEdid
                            .ShowDialog()
                            .Dispose()
                        End With
                    End If
            End Select

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuVideoStatus_Click(sender As Object, e As EventArgs) Handles ToolStripMenuVideoStatus.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If

        If gTaskFlag(28) = True Then
            '表示中の場合
            frmVideoStatus.TopMost = True
            frmVideoStatus.TopMost = False
            frmVideoStatus.Select()
            Exit Sub
        End If

        ' The status windows are shown modeless with Show, so the main panel stays usable while
        ' one is open.
        If stMachineType = IXMETOR_EX32 Then
            frmVideoStatusEX32.Show()
        Else
            frmVideoStatus.Show()
        End If
    End Sub

    Private Sub ToolStripMenuAudioOutput_Click(sender As Object, e As EventArgs) Handles ToolStripMenuAudioOutput.Click

        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If

        ' IsIXMETOR_SSeries is not consulted here, so the choice depends only on the Case
        ' constants. Eight models share frmAudioOutput700.
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501, IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                With frmAudioOutput700
                    .ShowDialog()
                    .Dispose()
                End With
            Case IXMETOR_EX32
                With frmAudioOutputEX32
                    .ShowDialog()
                    .Dispose()
                End With
            Case IXMETOR_701AMP
                With IXMETOR701AMPAudioOutputForm
                    IXMETOR701AMPAudioOutputForm.ShowDialogResult()
                    .Dispose()
                End With
            Case Else
                With frmAudioOutput
                    .ShowDialog()
                    .Dispose()
                End With
        End Select
    End Sub

    Private Sub ToolStripMenuAudioInput_Click(sender As Object, e As EventArgs) Handles ToolStripMenuAudioInput.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If

        ' The model split matches the video output handler: EX32 uses its own form, 701AMP and
        ' S-series use the shared 701AMP form, and all others use frmAudioInput.
        If stMachineType = IXMETOR_EX32 Then
            With frmAudioInputEX32
                .ShowDialog()
                .Dispose()
            End With
        ElseIf stMachineType = IXMETOR_701AMP Or IsIXMETOR_SSeries() Then
            With IXMETOR701AMPAudioInputForm
                IXMETOR701AMPAudioInputForm.ShowDialogResult()
                .Dispose()
            End With
        Else

            With frmAudioInput
                .ShowDialog()
                .Dispose()
            End With
        End If
    End Sub
    Private Sub ToolStripMenuCRSSave_Click(sender As Object, e As EventArgs) Handles ToolStripMenuCRSSave.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        ' frmCRSSaveName reports a saved cross-point set through gCrossPointSetFlag. Only then is
        ' the panel redrawn, and the four 620x models also refresh their display names.
        With frmCRSSaveName
            .ShowDialog()
            .Dispose()
        End With

        If gCrossPointSetFlag = True Then
            Call DisplayMe()
            Select Case stMachineType
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    Call RefreshDisplayName()
            End Select
        End If


    End Sub


    Private Sub ToolStripMenuCRSEdit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuCRSEdit.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If

        ' EX32 uses its own cross-point list. The 701AMP and S-series models share
        ' IXMETOR701AMPEditCrossPointForm, and all others use frmCRSList.
        If stMachineType = IXMETOR_EX32 Then
            With frmCRSListEX32
                .ShowDialog()
                .Dispose()
            End With
        Else
            If stMachineType = IXMETOR_701AMP Then
                With IXMETOR701AMPEditCrossPointForm
                    .ShowDialog()
                    .Dispose()
                End With
            ElseIf IsIXMETOR_SSeries() Then
                With IXMETOR701AMPEditCrossPointForm
                    .ShowDialog()
                    .Dispose()
                End With
            Else
                With frmCRSList
                    .ShowDialog()
                    .Dispose()
                End With
            End If
        End If
        ' DisplayMe runs after whichever edit dialog closes, whether or not anything changed in
        ' it.
        Call DisplayMe()
    End Sub

    Private Sub ToolStripMenuAllSettings_Click(sender As Object, e As EventArgs) Handles ToolStripMenuAllSettings.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If


        With frmSaveAllSettingsName
            .ShowDialog()
            .Dispose()
        End With
        ' gAllSetingsSetFlag plays the same part for the all-settings dialog that
        ' gCrossPointSetFlag plays for the cross-point save: it gates the redraw and the 620x name
        ' refresh.
        If gAllSetingsSetFlag = True Then
            Call DisplayMe()
            Select Case stMachineType
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    Call RefreshDisplayName()
            End Select
        End If
    End Sub

    Private Sub ToolStripMenuPower_Click(sender As Object, e As EventArgs) Handles ToolStripMenuPower.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If

        If stMachineType = IXMETOR_EX32 Then
            frmStartupEX32.ShowDialog()
            frmStartupEX32.Dispose()
        Else
            frmStartup.ShowDialog()
            frmStartup.Dispose()
        End If
        ' Clears the status text once the startup dialog closes.
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub ToolStripMenuCmdEdit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuCmdEdit.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        With frmCmdList
            ' When gTaskFlag(2) is set, the existing command list window is selected instead of
            ' being shown again.
            If Not gTaskFlag(2) Then
                .Show()
            Else
                .Select()
            End If
        End With
        ' This form is disabled after either branch, so input goes to the command window.
        Me.Enabled = False
    End Sub

    Private Sub ToolStripMenuCmdLink_Click(sender As Object, e As EventArgs) Handles ToolStripMenuCmdLink.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        With frmCmdLink
            ' gTaskFlag(1) is tested the same way for the link window. The user-common handler
            ' also reads it to decide whether the link grid needs redrawing.
            If Not gTaskFlag(1) Then
                .Show()
            Else
                .Select()
            End If
        End With
        Me.Enabled = False
    End Sub

    Private Sub ToolStripMenuCmdButton_Click(sender As Object, e As EventArgs) Handles ToolStripMenuCmdButton.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        ' Shown modal and disposed, with no model-specific variant.
        With frmCmdTally
            .ShowDialog()
            .Dispose()
        End With

    End Sub
    Private Sub ToolStripMenuBmpSet_Click(sender As Object, e As EventArgs) Handles ToolStripMenuBmpSet.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        With frmBmp
            .ShowDialog()
            .Dispose()
        End With

    End Sub

    Private Sub ToolStripMenuBmpCap_Click(sender As Object, e As EventArgs) Handles ToolStripMenuBmpCap.Click
        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If

        With frmBmpCap
            .ShowDialog()
            .Dispose()
        End With
        ' Clears the status text once the capture dialog closes.
        ToolStripStatusLabel1.Text = ""

    End Sub

    Private Sub ToolStripMenuIP_Click(sender As Object, e As EventArgs) Handles ToolStripMenuIP.Click

        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        With frmIP
            .ShowDialog()
            .Dispose()
        End With

    End Sub

    Private Sub ToolStripMenuKey_Click(sender As Object, e As EventArgs) Handles ToolStripMenuKey.Click

        If Not gGIVFlag Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        With frmKeyLock
            .ShowDialog()
            .Dispose()
        End With

    End Sub

    Private Sub ToolStripMenuBackup_Click(sender As Object, e As EventArgs) Handles ToolStripMenuBackup.Click
        ' Backup and restore skip the STR005 message and use only the combined demo or gGIVFlag
        ' check, so demo mode can reach them until gTimeOutFlag stops it.
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        With frmdataBackup
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    Private Sub ToolStripMenuRestore_Click(sender As Object, e As EventArgs) Handles ToolStripMenuRestore.Click
        If Not stDemoFlag And Not gGIVFlag Then
            Exit Sub
        End If
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        ' Cleared so that only a completed restore triggers the re-read below.
        gRestoreFlag = False
        With frmDataRestore
            .ShowDialog()
            .Dispose()
        End With

        If gRestoreFlag = True Then
            ' gGIVFlag is cleared before "@GIV" is sent, so the test that follows reflects only
            ' the result of this exchange. On True, mCommandRead reloads the device data;
            ' otherwise the red STR003 message is shown.
            gGIVFlag = False
            mSendMessage("@GIV", True, 10, False, False)
            If gGIVFlag Then
                mCommandRead()
            Else
                ToolStripStatusMsg(Color.Red, My.Resources.STR003, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when no password is set, or when frmPassward leaves stSetPassWardFlag True. The
    ''' GoTo skips the True assignment when the password is rejected, and an exception is written to
    ''' the console and also leaves the result False.
    ''' </summary>
    Private Function CheckPasswardConf() As Boolean
        CheckPasswardConf = False
        Try
            If stPassWardFlag Then
                '設定あり
                frmPassward.ShowDialog()
                frmPassward.Dispose()
                If stSetPassWardFlag = False Then
                    GoTo EXIT_CheckPasswardConf
                End If
            End If
            CheckPasswardConf = True
        Catch ex As Exception
            Console.Write("CheckPasswardConf Error !!!" & ex.Message)
        End Try
EXIT_CheckPasswardConf:
    End Function

    Private Sub ToolStripMenuItem46_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem46.Click

        ' The same password gate as CheckPasswardConf, written inline. A rejected password jumps
        ' past frmSetPassward, so it never opens.
        If stPassWardFlag Then
            '設定あり
            frmPassward.ShowDialog()
            frmPassward.Dispose()
            If stSetPassWardFlag = False Then
                GoTo EXIT_ToolStripMenuItem46_Click
            End If
        End If

        'パスワードを設定しますか？
        'パスワード解除しますか？
        frmSetPassward.ShowDialog()
        frmSetPassward.Dispose()

EXIT_ToolStripMenuItem46_Click:
    End Sub

    Private Sub ToolStripMenuUserInit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuUserInit.Click
        'ユーザー初期化しますか？
        If MsgBox(My.Resources.STR062, MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, My.Resources.STR196) <> MsgBoxResult.Ok Then
            Exit Sub
        End If
        ' Cancel or closing the box leaves everything untouched. Only Ok reaches mFormatMe, the
        ' redraw, the 620x name refresh and the cleared status line, in that order, before STR063
        ' is shown.
        Call mFormatMe()
        Call DisplayMe()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Call RefreshDisplayName()
        End Select
        Call ToolStripStatusMsg(Color.Blue, "", 0)
        MsgBox(My.Resources.STR063, MsgBoxStyle.Information)

    End Sub

    Private Sub ToolStripMenuUserCommon_Click(sender As Object, e As EventArgs) Handles ToolStripMenuUserCommon.Click
        ' Skipped entirely while gSendFlag is set.
        If gSendFlag = True Then
            Exit Sub
        End If

        ' The port is closed before frmUserShare opens, and it stays closed whatever the dialog
        ' does.
        Call mClose()

        With frmUserShare
            .ShowDialog()
            .Dispose()
        End With

        ' gSettingFileFlag set by the dialog starts the rebuild. An open status window is closed,
        ' the panel and 620x names are redrawn, and the link grid is redrawn if that window is
        ' open.
        If gSettingFileFlag = True Then
            If gTaskFlag(28) = True Then
                frmVideoStatus.Close()
            End If
            '画面再度再描画
            DisplayMe()
            Select Case stMachineType
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    Call RefreshDisplayName()
            End Select
            If gTaskFlag(1) Then
                frmCmdLink.GridLinkDraw()
            End If

            gReadFlag = False
            ' Same demo test as the connect handler. Otherwise mOpen only probes the port: on
            ' success STR000 is shown and mClose follows at once, and on failure STR003 is shown.
            ' gGIVFlag is not changed here.
            If stConnectFlag = True And stComPort = 0 Then
                '設定DEMOの場合
                stDemoFlag = True
            Else
                'COMポートに接続できるか確認
                stDemoFlag = False
                If Not mOpen() Then
                    ToolStripStatusMsg(Color.Red, My.Resources.STR003, 0)
                Else
                    ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)
                    mClose()
                End If
            End If
        End If
    End Sub
    Private Sub バージョン情報VToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles バージョン情報VToolStripMenuItem1.Click
        frmVersion.ShowDialog()
        frmVersion.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' A one-shot tick. It clears the status text back to blue, forces the strip to repaint at once
    ''' through Refresh and DoEvents, and then disables the timer.
    ''' </summary>
    Private Sub tmMsg_Tick(sender As Object, e As EventArgs) Handles tmMsg.Tick

        ToolStripStatusLabel1.ForeColor = Color.Blue
        ToolStripStatusLabel1.Text = ""
        StatusStrip1.Refresh()
        Application.DoEvents()
        tmMsg.Enabled = False
    End Sub

    ''' <summary>
    ''' Expects pInChannel from 1 to 9. The Select fills the four button and label slots only for
    ''' those values, and gGSS is indexed at pInChannel - 1, so channel 3 reads row 2.
    ''' </summary>
    Private Sub DisplayGSSInput(pInChannel As Integer)
        Dim pBtn(31) As System.Windows.Forms.Button
        Dim pLabel(31) As System.Windows.Forms.Label

        Dim pWork As String
        Dim i As Integer

        Select Case pInChannel
            Case 1
                pBtn(0) = btnOut1Ch1
                pBtn(1) = btnOut2Ch1
                pBtn(2) = btnOut3Ch1
                pBtn(3) = btnOut4Ch1

                pLabel(0) = lblCH1Out1
                pLabel(1) = lblCH1Out2
                pLabel(2) = lblCH1Out3
                pLabel(3) = lblCH1Out4

            Case 2
                pBtn(0) = btnOut1Ch2
                pBtn(1) = btnOut2Ch2
                pBtn(2) = btnOut3Ch2
                pBtn(3) = btnOut4Ch2

                pLabel(0) = lblCH2Out1
                pLabel(1) = lblCH2Out2
                pLabel(2) = lblCH2Out3
                pLabel(3) = lblCH2Out4

            Case 3
                pBtn(0) = btnOut1Ch3
                pBtn(1) = btnOut2Ch3
                pBtn(2) = btnOut3Ch3
                pBtn(3) = btnOut4Ch3

                pLabel(0) = lblCH3Out1
                pLabel(1) = lblCH3Out2
                pLabel(2) = lblCH3Out3
                pLabel(3) = lblCH3Out4

            Case 4
                pBtn(0) = btnOut1Ch4
                pBtn(1) = btnOut2Ch4
                pBtn(2) = btnOut3Ch4
                pBtn(3) = btnOut4Ch4

                pLabel(0) = lblCH4Out1
                pLabel(1) = lblCH4Out2
                pLabel(2) = lblCH4Out3
                pLabel(3) = lblCH4Out4

            Case 5
                pBtn(0) = btnOut1Ch5
                pBtn(1) = btnOut2Ch5
                pBtn(2) = btnOut3Ch5
                pBtn(3) = btnOut4Ch5

                pLabel(0) = lblCH5Out1
                pLabel(1) = lblCH5Out2
                pLabel(2) = lblCH5Out3
                pLabel(3) = lblCH5Out4

            Case 6
                pBtn(0) = btnOut1Ch6
                pBtn(1) = btnOut2Ch6
                pBtn(2) = btnOut3Ch6
                pBtn(3) = btnOut4Ch6

                pLabel(0) = lblCH6Out1
                pLabel(1) = lblCH6Out2
                pLabel(2) = lblCH6Out3
                pLabel(3) = lblCH6Out4

            Case 7
                pBtn(0) = btnOut1Ch7
                pBtn(1) = btnOut2Ch7
                pBtn(2) = btnOut3Ch7
                pBtn(3) = btnOut4Ch7

                pLabel(0) = lblCH7Out1
                pLabel(1) = lblCH7Out2
                pLabel(2) = lblCH7Out3
                pLabel(3) = lblCH7Out4

            Case 8
                pBtn(0) = btnOut1Ch8
                pBtn(1) = btnOut2Ch8
                pBtn(2) = btnOut3Ch8
                pBtn(3) = btnOut4Ch8

                pLabel(0) = lblCH8Out1
                pLabel(1) = lblCH8Out2
                pLabel(2) = lblCH8Out3
                pLabel(3) = lblCH8Out4


            Case 9
                pBtn(0) = btnOut1Ch9
                pBtn(1) = btnOut2Ch9
                pBtn(2) = btnOut3Ch9
                pBtn(3) = btnOut4Ch9

                pLabel(0) = lblCH9Out1
                pLabel(1) = lblCH9Out2
                pLabel(2) = lblCH9Out3
                pLabel(3) = lblCH9Out4

        End Select


        ' With stOutputMax at 0 the loop body does not run.
        For i = 0 To stOutputMax - 1
            With Me
                ' The text starts with STR_IN and the channel number, then an input-signal line
                ' built by mGetVideostatusStringInput from column 0.
                pWork = My.Resources.STR_IN & pInChannel

                pWork = pWork & vbCrLf & My.Resources.STR_InputSignal & ":"
                pWork = pWork & mGetVideostatusStringInput(gGSS(pInChannel - 1, 0))

                ' Columns 1 to 3 (video format, audio status, HDCP status) are appended only when
                ' column 0 is neither "N" nor empty.
                If gGSS(pInChannel - 1, 0) <> "N" And gGSS(pInChannel - 1, 0) <> "" Then
                    pWork = pWork & vbCrLf & My.Resources.STR_VideoFormat & ":" & gGSS(pInChannel - 1, 1)
                    pWork = pWork & vbCrLf & My.Resources.STR_AudioStatus & ":" & gGSS(pInChannel - 1, 2)
                    pWork = pWork & vbCrLf & My.Resources.STR_HDCPStatus & ":" & gGSS(pInChannel - 1, 3)
                End If

            End With
        Next i
    End Sub

#Region "ステータスバーメッセージ"
#End Region

End Class
End Namespace
