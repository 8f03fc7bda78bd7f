' Holds the loading, refresh and send logic of a video input settings form with seven input
' channels and one or two outputs. On Load, when gGIVFlag is set, a chain of device queries runs
' through mSendMessage, output sizes are copied from stAspect, and LoadMe copies the gVideoInput
' and auto-switching globals into the controls. LoadFlag acts as a re-entry guard shared by the
' loaders and the channel 6 ValueChanged handlers. Those handlers send @SBR or @SCO only while
' LoadFlag equals LoadControlStatus.Loaded, and they set it to Loading while their own send runs.
' Enter on a non-button control moves focus like Tab.
Option Explicit On
Option Strict On
Namespace TordaFen
Partial Public Class frmVideoInput700
    Inherits System.Windows.Forms.Form

    <Security.Permissions.UIPermission(Security.Permissions.SecurityAction.Demand, Window:=Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim processed As Boolean
        ' The type test below is exact, so a class derived from Button does not match it and still
        ' gets the Enter-as-Tab behavior.
        Dim activeCtrl As Control = Me.ActiveControl
        Try
            If activeCtrl IsNot Nothing Then
                ' This writes a console line on every dialog key, even when nothing else happens.
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", activeCtrl.Name)

                ' Enterキー押下時の動作を無効にする.
                If activeCtrl.GetType() Is GetType(Button) Then
                    ' For a button, the base handling keeps Enter working as a click.
                    processed = MyBase.ProcessDialogKey(keyData)
                    Return processed
                End If

            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            ' Enterキー押下の場合.
            If (keyData And Keys.KeyCode) = Keys.Enter Then
                ' Ctrl,Altキーの状態を調べる.
                If (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                    ' 押されていない場合.
                    ' Shiftキーが押されていたらShift+Tabの動作を,
                    ' 押されていなければTabキーの動作をする.

                    ProcessTabKey(Not (keyData And Keys.Shift) = Keys.Shift)

                    ' 処理を完了する.
                    Return True
                End If
            End If

            ' その他のキーの場合.
            ' 基本クラスの動作で処理する.
            processed = MyBase.ProcessDialogKey(keyData)

        Catch ex As Exception
        End Try

        ' Any exception is caught and discarded. If the throw comes before processed is assigned,
        ' it returns False and the key counts as unhandled.
        Return processed

    End Function

    ''' <summary>
    ''' Sends a fixed chain of queries and stops at the first empty reply. This method only checks
    ''' whether each reply is empty and never reads its content.
    ''' </summary>
    Private Sub GetVideoInputCommand()
        Dim rMsg As String
        Dim Ch As Integer

        rMsg = mSendMessage("@GIN", True, 3, False, True)
        If rMsg = "" Then GoTo GetVideoInputCommand_Quit
        rMsg = mSendMessage("@GTD", True, 3, False, True)
        If rMsg = "" Then GoTo GetVideoInputCommand_Quit
        rMsg = mSendMessage("@GBR", True, 3, False, True)
        If rMsg = "" Then GoTo GetVideoInputCommand_Quit
        ' The device channel numbers start at 1. With stInputMax = 7 this sends @GCO,1 through
        ' @GCO,7.
        For Ch = 0 To stInputMax - 1
            rMsg = mSendMessage("@GCO," & Ch + 1, True, 3, False, True)
            If rMsg = "" Then GoTo GetVideoInputCommand_Quit
        Next
        rMsg = mSendMessage("@GHU", True, 3, False, True)
        If rMsg = "" Then GoTo GetVideoInputCommand_Quit
        rMsg = mSendMessage("@GST", True, 3, False, True)
        If rMsg = "" Then GoTo GetVideoInputCommand_Quit
        rMsg = mSendMessage("@GSU", True, 3, False, True)
        If rMsg = "" Then GoTo GetVideoInputCommand_Quit
        rMsg = mSendMessage("@GFL", True, 3, False, True)
        If rMsg = "" Then GoTo GetVideoInputCommand_Quit

        ' An empty reply inside GetVideoInputCommand2 only ends that helper. This caller is not
        ' told and goes on with @GAU and @GMT.
        Call GetVideoInputCommand2()

        ' A machine version at or above SwitchingPriorityFormatChangeVersion gets one @GAU per
        ' output, numbered from 1. Older machines get a single @GAU with no argument.
        If SwitchingPriorityFormatChangeVersion <= GetMacineVersion() Then
            For Ch = 0 To stOutputMax - 1
                rMsg = mSendMessage("@GAU," & Ch + 1, True, 3, False, True)
                If rMsg = "" Then GoTo GetVideoInputCommand_Quit
            Next
        Else
            rMsg = mSendMessage("@GAU", True, 3, False, True)
            If rMsg = "" Then GoTo GetVideoInputCommand_Quit
        End If
        rMsg = mSendMessage("@GMT", True, 3, False, True)
        If rMsg = "" Then GoTo GetVideoInputCommand_Quit

GetVideoInputCommand_Quit:
    End Sub

    ''' <summary>
    ''' rMsg here is the class-level field, not a local, so this overwrites the value other methods
    ''' leave in it. The helper stops at the first empty reply.
    ''' </summary>
    Private Sub GetVideoInputCommand2()
        rMsg = mSendMessage("@GDT", True, 3, False, True)
        If rMsg = "" Then Exit Sub
        rMsg = mSendMessage("@GHE", True, 3, False, True)
        If rMsg = "" Then Exit Sub
        rMsg = mSendMessage("@GIQ", True, 3, False, True)
        If rMsg = "" Then Exit Sub
        rMsg = mSendMessage("@GAI", True, 3, False, True)
        If rMsg = "" Then Exit Sub
        rMsg = mSendMessage("@GID", True, 3, False, True)
        If rMsg = "" Then Exit Sub

    End Sub

    ''' <summary>
    ''' Channel pCh, from 1 to 7, reads VideoInput(pCh - 1). Any other value changes nothing. Each
    ''' Value assignment can raise ValueChanged, so callers control LoadFlag around this call.
    ''' </summary>
    Private Sub LoadDefaultColor(ByVal pCh As Integer)
        Select Case pCh
            Case 1
                numSharpness1.Value = CDec(gVideoInput.VideoInput(0).Sharpness)
                numBright1.Value = CDec(gVideoInput.VideoInput(0).Britness)
                numContRed1.Value = CDec(gVideoInput.VideoInput(0).ContrastRed)
                numContGreen1.Value = CDec(gVideoInput.VideoInput(0).ContrastGreen)
                numContBlue1.Value = CDec(gVideoInput.VideoInput(0).ContrastBlue)
                numHue1.Value = CDec(gVideoInput.VideoInput(0).Hue)
                numSat1.Value = CDec(gVideoInput.VideoInput(0).Saturation)
                ' The control shows half the stored setup level, for example 30 becomes 15.
                ' Because / is floating division, an odd value such as 7 becomes 3.5. A Value
                ' outside the control's Minimum and Maximum throws ArgumentOutOfRangeException.
                numSetup1.Value = CDec(gVideoInput.VideoInput(0).SetupLevel / 2)

            Case 2
                numSharpness2.Value = CDec(gVideoInput.VideoInput(1).Sharpness)
                numBright2.Value = CDec(gVideoInput.VideoInput(1).Britness)
                numContRed2.Value = CDec(gVideoInput.VideoInput(1).ContrastRed)
                numContGreen2.Value = CDec(gVideoInput.VideoInput(1).ContrastGreen)
                numContBlue2.Value = CDec(gVideoInput.VideoInput(1).ContrastBlue)
                numHue2.Value = CDec(gVideoInput.VideoInput(1).Hue)
                numSat2.Value = CDec(gVideoInput.VideoInput(1).Saturation)
                numSetup2.Value = CDec(gVideoInput.VideoInput(1).SetupLevel / 2)

            Case 3
                numSharpness3.Value = CDec(gVideoInput.VideoInput(2).Sharpness)
                numBright3.Value = CDec(gVideoInput.VideoInput(2).Britness)
                NumContRed3.Value = CDec(gVideoInput.VideoInput(2).ContrastRed)
                NumContGreen3.Value = CDec(gVideoInput.VideoInput(2).ContrastGreen)
                NumContBlue3.Value = CDec(gVideoInput.VideoInput(2).ContrastBlue)
                NumHue3.Value = CDec(gVideoInput.VideoInput(2).Hue)
                NumSat3.Value = CDec(gVideoInput.VideoInput(2).Saturation)
                NumSetup3.Value = CDec(gVideoInput.VideoInput(2).SetupLevel / 2)

            Case 4
                numSharpness4.Value = CDec(gVideoInput.VideoInput(3).Sharpness)
                numBright4.Value = CDec(gVideoInput.VideoInput(3).Britness)
                numContRed4.Value = CDec(gVideoInput.VideoInput(3).ContrastRed)
                numContGreen4.Value = CDec(gVideoInput.VideoInput(3).ContrastGreen)
                numContBlue4.Value = CDec(gVideoInput.VideoInput(3).ContrastBlue)
                numHue4.Value = CDec(gVideoInput.VideoInput(3).Hue)
                numSat4.Value = CDec(gVideoInput.VideoInput(3).Saturation)
                numSetup4.Value = CDec(gVideoInput.VideoInput(3).SetupLevel / 2)

            Case 5
                numSharpness5.Value = CDec(gVideoInput.VideoInput(4).Sharpness)
                numBright5.Value = CDec(gVideoInput.VideoInput(4).Britness)
                numContRed5.Value = CDec(gVideoInput.VideoInput(4).ContrastRed)
                numContGreen5.Value = CDec(gVideoInput.VideoInput(4).ContrastGreen)
                numContBlue5.Value = CDec(gVideoInput.VideoInput(4).ContrastBlue)
                numHue5.Value = CDec(gVideoInput.VideoInput(4).Hue)
                numSat5.Value = CDec(gVideoInput.VideoInput(4).Saturation)
                numSetup5.Value = CDec(gVideoInput.VideoInput(4).SetupLevel / 2)

            Case 6
                numSharpness6.Value = CDec(gVideoInput.VideoInput(5).Sharpness)
                numBright6.Value = CDec(gVideoInput.VideoInput(5).Britness)
                numContRed6.Value = CDec(gVideoInput.VideoInput(5).ContrastRed)
                numContGreen6.Value = CDec(gVideoInput.VideoInput(5).ContrastGreen)
                numContBlue6.Value = CDec(gVideoInput.VideoInput(5).ContrastBlue)
                numHue6.Value = CDec(gVideoInput.VideoInput(5).Hue)
                numSat6.Value = CDec(gVideoInput.VideoInput(5).Saturation)
                numSetup6.Value = CDec(gVideoInput.VideoInput(5).SetupLevel / 2)

            Case 7
                numSharpness7.Value = CDec(gVideoInput.VideoInput(6).Sharpness)
                numBright7.Value = CDec(gVideoInput.VideoInput(6).Britness)
                numContRed7.Value = CDec(gVideoInput.VideoInput(6).ContrastRed)
                numContGreen7.Value = CDec(gVideoInput.VideoInput(6).ContrastGreen)
                numContBlue7.Value = CDec(gVideoInput.VideoInput(6).ContrastBlue)
                numHue7.Value = CDec(gVideoInput.VideoInput(6).Hue)
                numSat7.Value = CDec(gVideoInput.VideoInput(6).Saturation)
                numSetup7.Value = CDec(gVideoInput.VideoInput(6).SetupLevel / 2)

        End Select

    End Sub

    ''' <summary>
    ''' Recomputes the ranges of the size, position and mask controls of output pOutCh, which starts
    ''' at 1 and indexes stH and stV at pOutCh - 1. The control being edited, pMe, is matched by
    ''' Name and left alone. Sizes are handled first, then positions from the current sizes, then
    ''' masks from the current positions and opposite masks.
    ''' </summary>
    Private Sub SetValue(ByVal pOutCh As Integer, _
                        ByVal pSizeH As NumericUpDown, _
                        ByVal pSizeV As NumericUpDown, _
                        ByVal pPosH As NumericUpDown, _
                        ByVal pPosV As NumericUpDown, _
                        ByVal pMaskLeft As NumericUpDown, _
                        ByVal pMaskRight As NumericUpDown, _
                        ByVal pMaskTop As NumericUpDown, _
                        ByVal pMaskBottom As NumericUpDown, _
                        ByVal pMe As NumericUpDown)

        ' NumericUpDown clamps Value into each new range, and a clamp can raise that control's
        ' ValueChanged. An exception, such as a bad pOutCh index, skips every later step without
        ' notice.
        Try
            If pMe.Name <> pSizeH.Name Then
                ' The size may range from a quarter to four times the output dimension. For stH =
                ' 1024 that gives 256 to 4096.
                pSizeH.Minimum = CDec(stH(pOutCh - 1) / 4)
                pSizeH.Maximum = CDec(stH(pOutCh - 1) * 4)
            End If

            If pMe.Name <> pSizeV.Name Then
                pSizeV.Minimum = CDec(stV(pOutCh - 1) / 4)
                pSizeV.Maximum = CDec(stV(pOutCh - 1) * 4)
            End If

            If pMe.Name <> pPosH.Name Then
                ' The position may go as low as minus the current size, so the picture can be
                ' pushed fully off the left or top edge, and as high as the output dimension.
                pPosH.Minimum = pSizeH.Value * (-1)
                pPosH.Maximum = CDec(stH(pOutCh - 1))
            End If

            If pMe.Name <> pPosV.Name Then
                pPosV.Minimum = pSizeV.Value * (-1)
                pPosV.Maximum = CDec(stV(pOutCh - 1))
            End If

            If pMe.Name <> pMaskLeft.Name Then
                ' The left mask lies between the horizontal position and the right mask. The right
                ' mask lies between the left mask and the position plus the size.
                pMaskLeft.Minimum = pPosH.Value
                pMaskLeft.Maximum = pMaskRight.Value
            End If

            If pMe.Name <> pMaskRight.Name Then
                pMaskRight.Minimum = pMaskLeft.Value
                pMaskRight.Maximum = pPosH.Value + pSizeH.Value
            End If

            If pMe.Name <> pMaskTop.Name Then
                pMaskTop.Minimum = pPosV.Value
                pMaskTop.Maximum = pMaskBottom.Value
            End If

            If pMe.Name <> pMaskBottom.Name Then
                pMaskBottom.Minimum = pMaskTop.Value
                pMaskBottom.Maximum = pPosV.Value + pSizeV.Value
            End If

        Catch ex As Exception
        End Try

        Return

    End Sub

    ''' <summary>
    ''' pMode 1 enables the digital group for channel 5 and disables its signal-kind group. Any
    ''' other value does the reverse. The sync-off combo is filled in both modes.
    ''' </summary>
    Private Sub SetDigital(ByVal pMode As Integer)
        If pMode = 1 Then
            grpDegital5.Enabled = True
            grp5SignalKind.Enabled = False

            ' A surveillance value of 0 means Off, and numCount5 then keeps its old value. Any
            ' other value turns the option On and is shown as the count.
            If gVideoInput.VideoInput(4).DegitalInputSurveillance = 0 Then
                optOff5.Checked = True
            Else
                optOn5.Checked = True
                numCount5.Value = CDec(gVideoInput.VideoInput(4).DegitalInputSurveillance)
            End If
            numCount5.Enabled = optOn5.Checked
            ' A SelectedIndex outside the combo's items throws. The exception reaches the Load
            ' handler's message box through LoadMe.
            cmbHDCP5.SelectedIndex = gVideoInput.VideoInput(4).HDCP
            cmbEqu5.SelectedIndex = gVideoInput.VideoInput(4).Equlaizer
            cmbSyncOff5.SelectedIndex = gVideoInput.VideoInput(4).InputSurveillance
        Else
            grpDegital5.Enabled = False
            grp5SignalKind.Enabled = True

            cmbKind5.SelectedIndex = gVideoInput.VideoInput(4).Kind
            cmbSyncOff5.SelectedIndex = gVideoInput.VideoInput(4).InputSurveillance

        End If
    End Sub

    ''' <summary>
    ''' Channels 1 to 4 share one pattern: colors, surveillance option and count, HDCP, equalizer
    ''' and sync-off. Channel 5 picks digital or analog from its Digital flag. Channels 6 and 7 set
    ''' kind and sync-off.
    ''' </summary>
    Private Sub LoadMe()
        Call LoadDefaultColor(1)
        If gVideoInput.VideoInput(0).DegitalInputSurveillance = 0 Then
            optOff1.Checked = True
        Else
            optOn1.Checked = True
            numCount1.Value = CDec(gVideoInput.VideoInput(0).DegitalInputSurveillance)
        End If
        ' The count box is editable only while On is selected.
        numCount1.Enabled = optOn1.Checked
        cmbHDCP1.SelectedIndex = gVideoInput.VideoInput(0).HDCP
        cmbEqu1.SelectedIndex = gVideoInput.VideoInput(0).Equlaizer
        cmbSyncOff1.SelectedIndex = gVideoInput.VideoInput(0).InputSurveillance

        Call LoadDefaultColor(2)
        If gVideoInput.VideoInput(1).DegitalInputSurveillance = 0 Then
            optOff2.Checked = True
        Else
            optOn2.Checked = True
            numCount2.Value = CDec(gVideoInput.VideoInput(1).DegitalInputSurveillance)
        End If
        numCount2.Enabled = optOn2.Checked
        cmbHDCP2.SelectedIndex = gVideoInput.VideoInput(1).HDCP
        cmbEqu2.SelectedIndex = gVideoInput.VideoInput(1).Equlaizer
        cmbSyncOff2.SelectedIndex = gVideoInput.VideoInput(1).InputSurveillance

        Call LoadDefaultColor(3)
        If gVideoInput.VideoInput(2).DegitalInputSurveillance = 0 Then
            optOff3.Checked = True
        Else
            optOn3.Checked = True
            numCount3.Value = CDec(gVideoInput.VideoInput(2).DegitalInputSurveillance)
        End If
        numCount3.Enabled = optOn3.Checked
        cmbHDCP3.SelectedIndex = gVideoInput.VideoInput(2).HDCP
        cmbEqu3.SelectedIndex = gVideoInput.VideoInput(2).Equlaizer
        cmbSyncOff3.SelectedIndex = gVideoInput.VideoInput(2).InputSurveillance

        Call LoadDefaultColor(4)
        If gVideoInput.VideoInput(3).DegitalInputSurveillance = 0 Then
            optOff4.Checked = True
        Else
            optOn4.Checked = True
            numCount4.Value = CDec(gVideoInput.VideoInput(3).DegitalInputSurveillance)
        End If
        numCount4.Enabled = optOn4.Checked
        cmbHDCP4.SelectedIndex = gVideoInput.VideoInput(3).HDCP
        cmbEqu4.SelectedIndex = gVideoInput.VideoInput(3).Equlaizer
        cmbSyncOff4.SelectedIndex = gVideoInput.VideoInput(3).InputSurveillance

        Call LoadDefaultColor(5)
        ' Only Digital = 1 selects digital. Every other value selects analog.
        If gVideoInput.VideoInput(4).Digital = 1 Then
            optDigital.Checked = True
            Call SetDigital(1)
        Else
            optAnalog.Checked = True
            Call SetDigital(0)
        End If

        Call LoadDefaultColor(6)
        cmbKind6.SelectedIndex = gVideoInput.VideoInput(5).Kind
        cmbSyncOff6.SelectedIndex = gVideoInput.VideoInput(5).InputSurveillance

        Call LoadDefaultColor(7)
        cmbKind7.SelectedIndex = gVideoInput.VideoInput(6).Kind
        cmbSyncOff7.SelectedIndex = gVideoInput.VideoInput(6).InputSurveillance
        ' The stored time is split into whole thousands and the remainder. Fix truncates, so 2500
        ' gives 2 and 500.
        numMaskTime11.Value = CDec(Fix(gAutoSwitchingTime(0) / 1000))
        numMaskTime12.Value = gAutoSwitchingTime(0) - 1000 * numMaskTime11.Value
        ' The priority array is indexed by output and then input, both starting at 0.
        numOut1In1.Value = CDec(gAutoSwitchingPriority(0, 0))
        numOut1In2.Value = CDec(gAutoSwitchingPriority(0, 1))
        numOut1in3.Value = CDec(gAutoSwitchingPriority(0, 2))
        numOut1In4.Value = CDec(gAutoSwitchingPriority(0, 3))
        numOut1In5.Value = CDec(gAutoSwitchingPriority(0, 4))
        numOut1In6.Value = CDec(gAutoSwitchingPriority(0, 5))
        numOut1In7.Value = CDec(gAutoSwitchingPriority(0, 6))

        ' Output 2 priorities are filled only when stMachineType is IXMETOR_702.
        If stMachineType = IXMETOR_702 Then
            numMaskTime21.Value = CDec(Fix(gAutoSwitchingTime(1) / 1000))
            numMaskTime22.Value = gAutoSwitchingTime(1) - 1000 * numMaskTime21.Value
            numOut2In1.Value = CDec(gAutoSwitchingPriority(1, 0))
            numOut2In2.Value = CDec(gAutoSwitchingPriority(1, 1))
            numOut2In3.Value = CDec(gAutoSwitchingPriority(1, 2))
            numOut2In4.Value = CDec(gAutoSwitchingPriority(1, 3))
            numOut2In5.Value = CDec(gAutoSwitchingPriority(1, 4))
            numOut2In6.Value = CDec(gAutoSwitchingPriority(1, 5))
            numOut2In7.Value = CDec(gAutoSwitchingPriority(1, 6))
        End If

    End Sub

    ''' <summary>
    ''' Undoes the task flag that Load sets once it completes.
    ''' </summary>
    Private Sub frmVideoInput700_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_VIDEO_INPUT) = False
    End Sub

    ''' <summary>
    ''' Exceptions anywhere in loading are shown as a critical message box. In that case LoadFlag
    ''' and gTaskFlag are not set to their loaded values.
    ''' </summary>
    Private Sub frmVideoInput700_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Ch As Integer

        Try
            ' The digital panels all share the first panel's location, so they sit stacked in one
            ' spot.
            pnlDegital2.Location = pnlDegital1.Location
            pnlDegital3.Location = pnlDegital1.Location
            pnlDegital4.Location = pnlDegital1.Location
            pnlDegital5.Location = pnlDegital1.Location
            If gGIVFlag = True Then
                ' LoadFlag is 0 while controls are filled. It becomes LoadControlStatus.Loaded
                ' only after LoadMe and the tab setup finish.
                LoadFlag = 0
                Call GetVideoInputCommand()
                For Ch = 0 To stOutputMax - 1
                    ' ResolutionStatus starts at 1 as an index into stAspect, so 3 reads
                    ' stAspect(2). A status of 0 leaves that output's stH and stV unchanged.
                    If Output(Ch).ResolutionStatus > 0 Then
                        stH(Ch) = stAspect(Output(Ch).ResolutionStatus - 1).H
                        stV(Ch) = stAspect(Output(Ch).ResolutionStatus - 1).V
                    End If
                Next
                tabControl.Enabled = True
                Call LoadMe()
            Else
                ' Without gGIVFlag no query is sent, and the whole tab control is disabled.
                tabControl.Enabled = False
            End If

            If stMachineType = IXMETOR_701 Then
                ' On IXMETOR_701 the second auto-switching page, at index 1, is removed.
                Me.TabAutoSwitching.TabPages.RemoveAt(1)
            End If

            LoadFlag = LoadControlStatus.Loaded
            gTaskFlag(TASK_VIDEO_INPUT) = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Resets channel pCh to its default colors after the user confirms, then reads the color
    ''' values back from the device and refreshes that channel's controls.
    ''' </summary>
    Private Function DefaultColorSend(ByVal pCh As Integer) As String
        Dim Ch As Integer
        Dim rMsg As String
        Dim resetSucceeded As Boolean = False

        ' The return value is empty when the user cancels; otherwise it is the @IDC reply, which
        ' may be empty.
        rMsg = ""

        If MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            GoTo DefaultColorSend_Quit
        End If
        ' Setting Loading before the refill keeps the ValueChanged handlers from sending values
        ' back while LoadDefaultColor updates the controls. Every exit path, cancel included,
        ' restores Loaded.
        LoadFlag = LoadControlStatus.Loading
        rMsg = mSendMessage("@IDC," & pCh, True, 3, False, True)
        ' The completion message depends only on the reset reply. It appears only when the reset
        ' reply and all the later queries are non-empty.
        If rMsg <> "" Then resetSucceeded = True
        ' On an empty reply from here on, the jump skips LoadDefaultColor and the message below.
        If mSendMessage("@GBR", True, 3, False, True) = "" Then GoTo DefaultColorSend_Quit
        For Ch = 0 To stInputMax - 1
            If mSendMessage("@GCO," & Ch + 1, True, 3, False, True) = "" Then GoTo DefaultColorSend_Quit
        Next
        If mSendMessage("@GHU", True, 3, False, True) = "" Then GoTo DefaultColorSend_Quit
        If mSendMessage("@GST", True, 3, False, True) = "" Then GoTo DefaultColorSend_Quit
        If mSendMessage("@GSU", True, 3, False, True) = "" Then GoTo DefaultColorSend_Quit
        If mSendMessage("@GFL", True, 3, False, True) = "" Then GoTo DefaultColorSend_Quit

        Call LoadDefaultColor(pCh)
        If resetSucceeded = True Then
            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
        End If
DefaultColorSend_Quit:
        LoadFlag = LoadControlStatus.Loaded
        DefaultColorSend = rMsg
    End Function

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        ' The returned reply is discarded.
        Call DefaultColorSend(6)
    End Sub

    Private Sub GetInputStatus(ByVal pCh As Integer)
        Dim rMsg As String
        ' The array has slots 0 to 10. Only slot 2 is read here.
        Dim rgMsg(10) As String

        rMsg = mSendMessage("@GSS," & pCh & ",1", True, 3, False, True)
        If rMsg = "" Then
            MsgBox(My.Resources.STR082, MsgBoxStyle.Information)
            Exit Sub
        Else
            Call mGetParamString(rMsg, rgMsg)
            If rgMsg(2) = "N" Then
                MsgBox(My.Resources.STR083, MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' The dialog receives its channel and a cleared set flag through these globals, so they
        ' are written before ShowDialog.
        gTiming_InputChannelNo = pCh
        gTiming_SetFlag = False
        frmVideoTiming.ShowDialog()
        ' The dialog instance is disposed after it closes, including when the user cancels.
        frmVideoTiming.Dispose()
    End Sub

    Private Sub btnTiming1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiming1.Click
        Call GetInputStatus(1)
    End Sub

    Private Sub btnTiming2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiming2.Click
        Call GetInputStatus(2)
    End Sub

    Private Sub btnTiming3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiming3.Click
        Call GetInputStatus(3)
    End Sub

    Private Sub btnTiming4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiming4.Click
        Call GetInputStatus(4)
    End Sub

    Private Sub btnTiming5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiming5.Click
        wMsg = "@GIN"  'APR20070228 DigitalVideo
        ' The reply goes into the shared rMsg field and is not checked, so GetInputStatus runs
        ' whatever the reply is.
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        Call GetInputStatus(5)
    End Sub

    Private Sub btnTiming6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiming6.Click
        Call GetInputStatus(6)
    End Sub

    Private Sub btnTiming7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiming7.Click
        Call GetInputStatus(7)
    End Sub

    Private Function SBRSend(ByVal pCh As Integer, _
                             ByVal pValue As Integer) As Object
        SBRSend = ""
        ' wMsg and rMsg are class-level fields, so each send overwrites them.
        wMsg = "@SBR," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 1000 * 3)
            Exit Function
        End If
        SBRSend = rMsg
    End Function

    Private Sub numBright6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numBright6.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            ' Assumes the active control is the NumericUpDown and that its second child is a
            ' TextBox. Any other layout throws, and the catch ignores it.
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numBright6_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numBright6.LostFocus
        ' Focus-loss handling for this control is left to the shared mNumericUpDownLostFocus.
        Call mNumericUpDownLostFocus(numBright6)
    End Sub

    Private Sub numBright6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numBright6.ValueChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        ' Loading is held during the send so that any nested ValueChanged exits at once instead of
        ' sending again.
        LoadFlag = LoadControlStatus.Loading
        ' CInt rounds half to even, so 2.5 is sent as 2 and 3.5 as 4.
        rMsg = CStr(SBRSend(6, CInt(numBright6.Value)))
        LoadFlag = LoadControlStatus.Loaded
    End Sub

    Private Function SCOSend(ByVal pCh As Integer, _
                             ByVal pRed As Integer, _
                             ByVal pGreen As Integer, _
                             ByVal pBlue As Integer) As String
        SCOSend = ""
        wMsg = "@SCO," & pCh & "," & pRed & "," & pGreen & "," & pBlue
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 1000 * 3)
            Exit Function
        End If
        SCOSend = rMsg

    End Function

    Private Sub numContRed6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numContRed6.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numContRed6_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numContRed6.LostFocus
        Call mNumericUpDownLostFocus(numContRed6)
    End Sub

    Private Sub numContRed6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numContRed6.ValueChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        ' The command always carries all three contrast values, so green and blue are read from
        ' their controls' current values even though only red changed.
        rMsg = SCOSend(6, CInt(numContRed6.Value), CInt(numContGreen6.Value), CInt(numContBlue6.Value))
        LoadFlag = LoadControlStatus.Loaded

    End Sub

    Private Sub numContGreen6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numContGreen6.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            ' Same text selection as the other Enter handlers, guarded by LoadFlag. A control
            ' layout it does not expect is caught and ignored.
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

End Class
End Namespace
