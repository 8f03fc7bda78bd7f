' Loads the video input settings form and gives it Tab-like Enter navigation. On Load, when
' gGIVFlag is set, GetVideoInputCommand sends a fixed series of get requests to the device. The
' form then works out a width and height for each output from its resolution status, and LoadMe
' copies the global gVideoInput, gAutoSwitchingTime and gAutoSwitchingPriority values into the
' controls for five inputs and the auto-switching tab. SetValue keeps the size, position and mask
' ranges of one output consistent with each other. gTaskFlag(TASK_VIDEO_INPUT) is set only when
' Load completes and is cleared on Disposed.
Imports System.Security.Permissions
Namespace TordaFen
Partial Public Class frmVideoInput500
    Inherits System.Windows.Forms.Form

    ' フォームがアクティブのとき実行される（Shift、Ctrl、Altキー付き以外）
    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean

        ' Enter with no Ctrl or Alt moves focus to the next control, and Shift+Enter moves it to
        ' the previous one. Any exception skips the return statements, so the function returns the
        ' Boolean default False and reports the key as not handled.
        Try
            ' アクティブなコントロールを取得
            Dim ctl As Control = Me.ActiveControl

            If Not ctl Is Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", ctl.Name)

                ' The type must match exactly, so a class derived from Button gets Enter
                ' navigation; on a plain Button the default handling lets Enter press it.
                If ctl.GetType Is GetType(Button) Then

                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            If ((keyData And Keys.KeyCode) = Keys.Enter) AndAlso ((keyData And (Keys.Control Or Keys.Alt)) = Keys.None) Then
                ' ProcessTabKey takes True for forward; Shift reverses the direction. Returning
                ' True stops the key from reaching the base handler.
                ProcessTabKey(Not ((keyData And Keys.Shift) = Keys.Shift))

                Return (True)
            End If

            Return MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception
            Exit Try
        End Try
    End Function
    ''' <summary>
    ''' Replies are not read here. Every request is checked, and the first empty reply ends the
    ''' method, so none of the later requests are sent.
    ''' </summary>
    Private Sub GetVideoInputCommand()
        Dim reply As String
        ' コマンドをふる

        reply = mSendMessage("@GTD", True, 3, False, True)   'ラベル
        If reply = "" Then Exit Sub
        reply = mSendMessage("@GBR", True, 3, False, True)
        If reply = "" Then Exit Sub
        ' Contrast is requested once per input with a 1-based suffix. With stInputMax of 5 this
        ' sends "@GCO,1" through "@GCO,5".
        For i = 0 To stInputMax - 1 'コントラスト
            reply = mSendMessage("@GCO," & (i + 1), True, 3, False, True)
            If reply = "" Then Exit Sub
        Next

        reply = mSendMessage("@GHU", True, 3, False, True)  '色あい
        If reply = "" Then Exit Sub
        reply = mSendMessage("@GST", True, 3, False, True)  'シャープネス
        If reply = "" Then Exit Sub
        reply = mSendMessage("@GSU", True, 3, False, True)  '彩度
        If reply = "" Then Exit Sub
        reply = mSendMessage("@GDT", True, 3, False, True)   'Dサイズ
        If reply = "" Then Exit Sub
        reply = mSendMessage("@GHE", True, 3, False, True)   'HDCP
        If reply = "" Then Exit Sub
        reply = mSendMessage("@GIQ", True, 3, False, True)   'IQ
        If reply = "" Then Exit Sub

        reply = mSendMessage("@GAI", True, 3, False, True)   '自動切換え時間
        If reply = "" Then Exit Sub
        reply = mSendMessage("@GID", True, 3, False, True)   '自動切換えプライオリティ
        If reply = "" Then Exit Sub
        reply = mSendMessage("@GFL", True, 3, False, True)
        If reply = "" Then Exit Sub

        ' Machines at or above SwitchingPriorityFormatChangeVersion get one "@GAU,n" request per
        ' output; older ones get a single request with no suffix.
        If SwitchingPriorityFormatChangeVersion <= GetMacineVersion() Then
            For i = 0 To stOutputMax - 1
                reply = mSendMessage("@GAU," & (i + 1), True, 3, False, True)
                If reply = "" Then Exit Sub
            Next
        Else
            reply = mSendMessage("@GAU", True, 3, False, True)
            If reply = "" Then Exit Sub
        End If

        ' An empty reply here only skips the "@GMT" request; the method ends either way.
        reply = mSendMessage("@GAU", True, 3, False, True)   'インプットヒストリーエラー
        If reply <> "" Then
            reply = mSendMessage("@GMT", True, 3, False, True)
            If reply = "" Then Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' pCh is 1-based and maps to VideoInput(pCh - 1) and the controls ending in the same digit;
    ''' any value outside 1 to 5 changes nothing.
    ''' </summary>
    Private Sub LoadDefaultColor(ByVal pCh As Integer)
        Select Case pCh
            Case 1
                numSharpness1.Value = gVideoInput.VideoInput(0).Sharpness
                numBright1.Value = gVideoInput.VideoInput(0).Britness
                numContRed1.Value = gVideoInput.VideoInput(0).ContrastRed
                numContGreen1.Value = gVideoInput.VideoInput(0).ContrastGreen
                numContBlue1.Value = gVideoInput.VideoInput(0).ContrastBlue
                numHue1.Value = gVideoInput.VideoInput(0).Hue
                numSat1.Value = gVideoInput.VideoInput(0).Saturation
                ' The stored setup level is halved for display, so a stored 30 appears as 15.
                numSetup1.Value = gVideoInput.VideoInput(0).SetupLevel / 2
                Exit Sub
            Case 2
                numSharpness2.Value = gVideoInput.VideoInput(1).Sharpness
                numBright2.Value = gVideoInput.VideoInput(1).Britness
                numContRed2.Value = gVideoInput.VideoInput(1).ContrastRed
                numContGreen2.Value = gVideoInput.VideoInput(1).ContrastGreen
                numContBlue2.Value = gVideoInput.VideoInput(1).ContrastBlue
                numHue2.Value = gVideoInput.VideoInput(1).Hue
                numSat2.Value = gVideoInput.VideoInput(1).Saturation
                numSetup2.Value = gVideoInput.VideoInput(1).SetupLevel / 2
                Exit Sub
            Case 3
                numSharpness3.Value = gVideoInput.VideoInput(2).Sharpness
                numBright3.Value = gVideoInput.VideoInput(2).Britness
                NumContRed3.Value = gVideoInput.VideoInput(2).ContrastRed
                NumContGreen3.Value = gVideoInput.VideoInput(2).ContrastGreen
                NumContBlue3.Value = gVideoInput.VideoInput(2).ContrastBlue
                NumHue3.Value = gVideoInput.VideoInput(2).Hue
                NumSat3.Value = gVideoInput.VideoInput(2).Saturation
                NumSetup3.Value = gVideoInput.VideoInput(2).SetupLevel / 2
                Exit Sub
            Case 4
                numSharpness4.Value = gVideoInput.VideoInput(3).Sharpness
                numBright4.Value = gVideoInput.VideoInput(3).Britness
                numContRed4.Value = gVideoInput.VideoInput(3).ContrastRed
                numContGreen4.Value = gVideoInput.VideoInput(3).ContrastGreen
                numContBlue4.Value = gVideoInput.VideoInput(3).ContrastBlue
                numHue4.Value = gVideoInput.VideoInput(3).Hue
                numSat4.Value = gVideoInput.VideoInput(3).Saturation
                numSetup4.Value = gVideoInput.VideoInput(3).SetupLevel / 2
                Exit Sub
            Case 5
                numSharpness5.Value = gVideoInput.VideoInput(4).Sharpness
                numBright5.Value = gVideoInput.VideoInput(4).Britness
                numContRed5.Value = gVideoInput.VideoInput(4).ContrastRed
                numContGreen5.Value = gVideoInput.VideoInput(4).ContrastGreen
                numContBlue5.Value = gVideoInput.VideoInput(4).ContrastBlue
                numHue5.Value = gVideoInput.VideoInput(4).Hue
                numSat5.Value = gVideoInput.VideoInput(4).Saturation
                numSetup5.Value = gVideoInput.VideoInput(4).SetupLevel / 2
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Recomputes the limits of one output's size, position and mask controls from stH/stV and the
    ''' current values. pOutCh is 1-based. The control named like pMe is skipped, because changing a
    ''' NumericUpDown's Minimum or Maximum can clamp its Value, and that would move the value being
    ''' edited.
    ''' </summary>
    Private Sub SetValue(ByVal pOutCh As Integer, ByVal pSizeH As NumericUpDown, ByVal pSizeV As NumericUpDown, ByVal pPosH As NumericUpDown, ByVal pPosV As NumericUpDown, ByVal pMaskLeft As NumericUpDown, ByVal pMaskRight As NumericUpDown, ByVal pMaskTop As NumericUpDown, ByVal pMaskBottom As NumericUpDown, ByVal pMe As NumericUpDown)
        Try
            If pMe.Name = pSizeH.Name Then
            Else
                ' The size range is a quarter to four times the output resolution; with stH of
                ' 1920 it is 480 to 7680.
                pSizeH.Minimum = stH(pOutCh - 1) / 4
                pSizeH.Maximum = stH(pOutCh - 1) * 4
            End If

            If pMe.Name = pSizeV.Name Then
            Else
                pSizeV.Minimum = stV(pOutCh - 1) / 4
                pSizeV.Maximum = stV(pOutCh - 1) * 4
            End If

            If pMe.Name = pPosH.Name Then
            Else
                ' Position may go as far negative as the current size, which pushes the picture
                ' fully off the left edge, and as far right as the output width.
                pPosH.Minimum = (pSizeH.Value * (-1))
                pPosH.Maximum = stH(pOutCh - 1)
            End If

            If pMe.Name = pPosV.Name Then
            Else
                pPosV.Minimum = (pSizeV.Value * (-1))
                pPosV.Maximum = stV(pOutCh - 1)
            End If

            If pMe.Name = pMaskLeft.Name Then
            Else
                ' Each mask edge is held between the picture edge and the opposite mask edge. Left
                ' is limited by the maskRight value read before its own range is updated.
                pMaskLeft.Minimum = pPosH.Value
                pMaskLeft.Maximum = pMaskRight.Value
            End If

            If pMe.Name = pMaskRight.Name Then
            Else
                pMaskRight.Minimum = pMaskLeft.Value
                ' The right mask stops at the picture's right edge. With posH 100 and sizeH 800,
                ' the limit is 900.
                pMaskRight.Maximum = pPosH.Value + pSizeH.Value
            End If

            If pMe.Name = pMaskTop.Name Then
            Else
                pMaskTop.Minimum = pPosV.Value
                pMaskTop.Maximum = pMaskBottom.Value
            End If

            If pMe.Name = pMaskBottom.Name Then
            Else
                pMaskBottom.Minimum = pMaskTop.Value
                pMaskBottom.Maximum = pPosV.Value + pSizeV.Value
            End If

        Catch ex As Exception
            ' An exception stops the remaining range updates, and the controls that follow keep
            ' their old limits.
            Exit Try
        End Try
    End Sub

    Private Sub LoadMe()
        LoadDefaultColor(1)
        ' A stored 0 selects Off and leaves numCount1 untouched. Any other value selects On and
        ' also becomes the count.
        If (gVideoInput.VideoInput(0).DegitalInputSurveillance = 0) Then
            optOff1.Checked = True
        Else
            optOn1.Checked = True
            numCount1.Value = gVideoInput.VideoInput(0).DegitalInputSurveillance
        End If
        numCount1.Enabled = optOn1.Checked
        ' Stored values are used directly as combo indexes, so they must lie within each combo's
        ' item range.
        cmbHDCP1.SelectedIndex = gVideoInput.VideoInput(0).HDCP
        cmbEqu1.SelectedIndex = gVideoInput.VideoInput(0).Equlaizer
        cmbSyncOff1.SelectedIndex = gVideoInput.VideoInput(0).InputSurveillance

        LoadDefaultColor(2)

        If (gVideoInput.VideoInput(1).DegitalInputSurveillance = 0) Then
            optOff2.Checked = True
        Else
            optOn2.Checked = True
            numCount2.Value = gVideoInput.VideoInput(1).DegitalInputSurveillance
        End If
        numCount2.Enabled = optOn2.Checked

        cmbHDCP2.SelectedIndex = gVideoInput.VideoInput(1).HDCP
        cmbEqu2.SelectedIndex = gVideoInput.VideoInput(1).Equlaizer
        cmbSyncOff2.SelectedIndex = gVideoInput.VideoInput(1).InputSurveillance

        LoadDefaultColor(3)

        If (gVideoInput.VideoInput(2).DegitalInputSurveillance = 0) Then
            optOff3.Checked = True
        Else
            optOn3.Checked = True
            numCount3.Value = gVideoInput.VideoInput(2).DegitalInputSurveillance
        End If
        numCount3.Enabled = optOn3.Checked

        cmbHDCP3.SelectedIndex = gVideoInput.VideoInput(2).HDCP
        cmbEqu3.SelectedIndex = gVideoInput.VideoInput(2).Equlaizer
        cmbSyncOff3.SelectedIndex = gVideoInput.VideoInput(2).InputSurveillance

        LoadDefaultColor(4)
        ' Inputs 4 and 5 have a kind selector in place of the digital surveillance, HDCP and
        ' equalizer settings.
        cmbKind4.SelectedIndex = gVideoInput.VideoInput(3).Kind
        cmbSyncOff4.SelectedIndex = gVideoInput.VideoInput(3).InputSurveillance

        LoadDefaultColor(5)
        cmbKind5.SelectedIndex = gVideoInput.VideoInput(4).Kind
        cmbSyncOff5.SelectedIndex = gVideoInput.VideoInput(4).InputSurveillance

        ' The time is held in milliseconds and is split into whole seconds and a remainder. For
        ' example, 2500 gives 2 and 500, because Fix truncates.
        numMaskTime11.Value = Fix(gAutoSwitchingTime(0) / 1000)
        numMaskTime12.Value = gAutoSwitchingTime(0) - (numMaskTime11.Value * 1000)

        numOut1In1.Value = gAutoSwitchingPriority(0, 0)
        numOut1In2.Value = gAutoSwitchingPriority(0, 1)
        numOut1in3.Value = gAutoSwitchingPriority(0, 2)
        numOut1In4.Value = gAutoSwitchingPriority(0, 3)
        numOut1In5.Value = gAutoSwitchingPriority(0, 4)

        ' Output 2's timing and priorities are filled in only on IXMETOR_502; on IXMETOR_501, Load
        ' removes that tab page.
        If stMachineType = IXMETOR_502 Then

            numMaskTime21.Value = Fix(gAutoSwitchingTime(1) / 1000)
            numMaskTime22.Value = gAutoSwitchingTime(1) - (numMaskTime21.Value * 1000)

            numOut2In1.Value = gAutoSwitchingPriority(1, 0)
            numOut2In2.Value = gAutoSwitchingPriority(1, 1)
            numOut2In3.Value = gAutoSwitchingPriority(1, 2)
            numOut2In4.Value = gAutoSwitchingPriority(1, 3)
            numOut2In5.Value = gAutoSwitchingPriority(1, 4)
        End If

    End Sub


    Private Sub frmVideoInput500_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' Clears the flag that Load sets only on success.
        gTaskFlag(TASK_VIDEO_INPUT) = False
    End Sub

    Private Sub frmVideoInput500_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The three digital panels share pnlDegital1's position and overlap on the form.
            pnlDegital2.Location = pnlDegital1.Location
            pnlDegital3.Location = pnlDegital1.Location

            If gGIVFlag Then
                ' LoadFlag holds InLoad while the device is queried and the controls are filled.
                ' It is reset to noEvent after this branch.
                LoadFlag = EnumLoadFlag.InLoad
                GetVideoInputCommand()

                For i = 0 To stOutputMax - 1
                    ' A status of 0 leaves stH and stV unchanged. Otherwise the status is a
                    ' 1-based index into stAspect, so status 3 reads stAspect(2).
                    If Output(i).ResolutionStatus > 0 Then
                        stH(i) = stAspect(Output(i).ResolutionStatus - 1).H
                        stV(i) = stAspect(Output(i).ResolutionStatus - 1).V
                    End If
                Next

                tabControl.Enabled = True
                LoadMe()

            Else
                ' Without gGIVFlag the device is not queried and the whole tab control stays
                ' disabled, but the flags below are still set.
                tabControl.Enabled = False
            End If

            ' Removing page index 1 leaves only the first output's auto-switching page on
            ' IXMETOR_501.
            If stMachineType = IXMETOR_501 Then TabAutoSwitching.TabPages.RemoveAt(1)


            LoadFlag = EnumLoadFlag.noEvent

            gTaskFlag(TASK_VIDEO_INPUT) = True
        Catch ex As Exception
            ' If any step fails, gTaskFlag(TASK_VIDEO_INPUT) is left unset.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
    End Sub


End Class
End Namespace
