' Holds the load-time and reset logic of the video input settings form. On load it queries the
' device through mSendMessage, fills stH and stV from each output's resolution, then copies
' gVideoInput into the per-channel controls via LoadMe and LoadDefaultColor. LoadFlag is InLoad
' while this runs and is set back to noEvent afterwards. gTaskFlag(TASK_VIDEO_INPUT) is set when
' the form loads and cleared when it is disposed. The per-channel reset buttons all go through
' DefaultColorSend, which resends the queries and reloads one channel's colour controls.
Imports System.Security.Permissions

Namespace TordaFen
Partial Public Class frmVideoInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns Enter into tab navigation between controls. Exceptions are swallowed, so the function
    ''' then returns False, the default Boolean value, and the key is treated as not processed.
    ''' </summary>
    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Read once up front because the button check and the diagnostic output below both depend
        ' on it.
        Dim activeCtrl As Control = Me.ActiveControl

        Try
            ' Only an exact Button type matches in the check below; a class derived from Button
            ' falls through to the Enter handling.
            If activeCtrl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", activeCtrl.Name)
                '現在選択されているのがボタンならばデフォルトの処理を行う
                If activeCtrl.GetType() Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If


            'Enter が押され、コントロール キーが押されていないとき
            If ((keyData And System.Windows.Forms.Keys.KeyCode) = _
                System.Windows.Forms.Keys.Enter) AndAlso _
                ((keyData And (System.Windows.Forms.Keys.Control Or _
                System.Windows.Forms.Keys.Alt)) = 0) Then

                'Shift が押されていないときは Tab キーを押したときと同じ処理を行う
                'Shift が押されているときは Shift+Tab キーを押したときと同じ処理を行う
                Me.ProcessTabKey((keyData And System.Windows.Forms.Keys.Shift) <> _
                    System.Windows.Forms.Keys.Shift)

                'キーボードイベントはこれ以上処理せず、すぐに終了する
                Return True
            End If

            'デフォルトの処理を行わせる
            Return MyBase.ProcessDialogKey(keyData)

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Sends a fixed chain of query commands, and each step runs only if the one before it returned
    ''' a non-empty reply. Nothing is returned, and the replies are only tested for emptiness here.
    ''' </summary>
    Private Sub GetVideoInputCommand()
        Dim reply As String, I As Integer

        With Me
            reply = mSendMessage("@GTD", True, 3, True, True)
            If reply <> "" Then
                reply = mSendMessage("@GBR", True, 3, True, True)
                If reply <> "" Then
                    ' One query is sent for each input, numbered from 1, not 0.
                    For I = 0 To stInputMax - 1
                        reply = mSendMessage("@GCO," & CStr(I + 1), True, 3, True, True)
                        If reply = "" Then Exit For
                    Next
                    If I <= stInputMax - 1 Then Exit Sub
                    reply = mSendMessage("@GHU", True, 3, True, True)
                    If reply <> "" Then
                        reply = mSendMessage("@GST", True, 3, True, True)
                        If reply <> "" Then
                            reply = mSendMessage("@GSU", True, 3, True, True)
                            If reply <> "" Then
                                reply = mSendMessage("@GDT", True, 3, True, True)
                                If reply <> "" Then
                                    reply = mSendMessage("@GHE", True, 3, True, True)
                                    If reply <> "" Then
                                        reply = mSendMessage("@GIQ", True, 3, True, True)
                                        If reply <> "" Then
                                            ' OrElse short-circuits, so on IXMETOR_804FD the @GAI
                                            ' query is never sent and the chain goes straight on
                                            ' to @GID.
                                            If stMachineType = IXMETOR_804FD OrElse mSendMessage("@GAI", True, 3, True, True) <> "" Then
                                                If mSendMessage("@GID", True, 3, True, True) <> "" Then
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        End With
    End Sub
    ''' <summary>
    ''' Copies the stored colour values of one channel into that channel's seven controls. pCh is
    ''' 1-based and indexes VideoInput(pCh - 1), and values outside 1 to 9 change nothing.
    ''' </summary>
    Private Sub LoadDefaultColor(pCh As Integer)
        Select Case pCh
            Case 1
                ' Assigning a Value outside a NumericUpDown's Minimum to Maximum range throws
                ' ArgumentOutOfRangeException, so stored values must fit the designer ranges.
                numBright1.Value = gVideoInput.VideoInput(0).Britness
                numContRed1.Value = gVideoInput.VideoInput(0).ContrastRed
                numContGreen1.Value = gVideoInput.VideoInput(0).ContrastGreen
                numContBlue1.Value = gVideoInput.VideoInput(0).ContrastBlue
                numHue1.Value = gVideoInput.VideoInput(0).Hue
                numSat1.Value = gVideoInput.VideoInput(0).Saturation
                ' The setup control shows half the stored level. For example, 20 becomes 10, and
                ' an odd level such as 7 gives 3.5.
                numSetup1.Value = gVideoInput.VideoInput(0).SetupLevel / 2
            Case 2
                numBright2.Value = gVideoInput.VideoInput(1).Britness
                numContRed2.Value = gVideoInput.VideoInput(1).ContrastRed
                numContGreen2.Value = gVideoInput.VideoInput(1).ContrastGreen
                numContBlue2.Value = gVideoInput.VideoInput(1).ContrastBlue
                numHue2.Value = gVideoInput.VideoInput(1).Hue
                numSat2.Value = gVideoInput.VideoInput(1).Saturation
                numSetup2.Value = gVideoInput.VideoInput(1).SetupLevel / 2
            Case 3
                numBright3.Value = gVideoInput.VideoInput(2).Britness
                NumContRed3.Value = gVideoInput.VideoInput(2).ContrastRed
                NumContGreen3.Value = gVideoInput.VideoInput(2).ContrastGreen
                NumContBlue3.Value = gVideoInput.VideoInput(2).ContrastBlue
                NumHue3.Value = gVideoInput.VideoInput(2).Hue
                NumSat3.Value = gVideoInput.VideoInput(2).Saturation
                NumSetup3.Value = gVideoInput.VideoInput(2).SetupLevel / 2
            Case 4
                numBright4.Value = gVideoInput.VideoInput(3).Britness
                numContRed4.Value = gVideoInput.VideoInput(3).ContrastRed
                numContGreen4.Value = gVideoInput.VideoInput(3).ContrastGreen
                numContBlue4.Value = gVideoInput.VideoInput(3).ContrastBlue
                numHue4.Value = gVideoInput.VideoInput(3).Hue
                numSat4.Value = gVideoInput.VideoInput(3).Saturation
                numSetup4.Value = gVideoInput.VideoInput(3).SetupLevel / 2
            Case 5
                numBright5.Value = gVideoInput.VideoInput(4).Britness
                numContRed5.Value = gVideoInput.VideoInput(4).ContrastRed
                numContGreen5.Value = gVideoInput.VideoInput(4).ContrastGreen
                numContBlue5.Value = gVideoInput.VideoInput(4).ContrastBlue
                numHue5.Value = gVideoInput.VideoInput(4).Hue
                numSat5.Value = gVideoInput.VideoInput(4).Saturation
                numSetup5.Value = gVideoInput.VideoInput(4).SetupLevel / 2
            Case 6
                numBright6.Value = gVideoInput.VideoInput(5).Britness
                numContRed6.Value = gVideoInput.VideoInput(5).ContrastRed
                numContGreen6.Value = gVideoInput.VideoInput(5).ContrastGreen
                numContBlue6.Value = gVideoInput.VideoInput(5).ContrastBlue
                numHue6.Value = gVideoInput.VideoInput(5).Hue
                numSat6.Value = gVideoInput.VideoInput(5).Saturation
                numSetup6.Value = gVideoInput.VideoInput(5).SetupLevel / 2
            Case 7
                numBright7.Value = gVideoInput.VideoInput(6).Britness
                numContRed7.Value = gVideoInput.VideoInput(6).ContrastRed
                numContGreen7.Value = gVideoInput.VideoInput(6).ContrastGreen
                numContBlue7.Value = gVideoInput.VideoInput(6).ContrastBlue
                numHue7.Value = gVideoInput.VideoInput(6).Hue
                numSat7.Value = gVideoInput.VideoInput(6).Saturation
                numSetup7.Value = gVideoInput.VideoInput(6).SetupLevel / 2
            Case 8
                numBright8.Value = gVideoInput.VideoInput(7).Britness
                numContRed8.Value = gVideoInput.VideoInput(7).ContrastRed
                numContGreen8.Value = gVideoInput.VideoInput(7).ContrastGreen
                numContBlue8.Value = gVideoInput.VideoInput(7).ContrastBlue
                numHue8.Value = gVideoInput.VideoInput(7).Hue
                numSat8.Value = gVideoInput.VideoInput(7).Saturation
                numSetup8.Value = gVideoInput.VideoInput(7).SetupLevel / 2
            Case 9
                numBright9.Value = gVideoInput.VideoInput(8).Britness
                numContRed9.Value = gVideoInput.VideoInput(8).ContrastRed
                numContGreen9.Value = gVideoInput.VideoInput(8).ContrastGreen
                numContBlue9.Value = gVideoInput.VideoInput(8).ContrastBlue
                numHue9.Value = gVideoInput.VideoInput(8).Hue
                numSat9.Value = gVideoInput.VideoInput(8).Saturation
                numSetup9.Value = gVideoInput.VideoInput(8).SetupLevel / 2
        End Select
    End Sub
    ''' <summary>
    ''' Recomputes the allowed ranges of one output's size, position and mask controls from each
    ''' other. It skips pMe, the control being edited, so that control's own bounds are not changed
    ''' under it. pOutCh is 1-based.
    ''' </summary>
    Private Sub SetValue(pOutCh As Integer, pSizeH As NumericUpDown, pSizeV As NumericUpDown, pPosH As NumericUpDown, pPosV As NumericUpDown, pMaskLeft As NumericUpDown, pMaskRight As NumericUpDown, pMaskTop As NumericUpDown, pMaskBottom As NumericUpDown, pMe As NumericUpDown)
        Try
            ' Controls are matched by Name, not by reference, so every control passed in must have
            ' a distinct name.
            If pMe.Name <> pSizeH.Name Then
                ' The size range runs from a quarter to four times the output resolution. Example:
                ' stH = 1920 gives a minimum of 480 and a maximum of 7680.
                pSizeH.Minimum = CDec(stH(pOutCh - 1) / 4)
                pSizeH.Maximum = stH(pOutCh - 1) * 4
            End If
            If pMe.Name <> pSizeV.Name Then
                pSizeV.Minimum = CDec(stV(pOutCh - 1) / 4)
                pSizeV.Maximum = stV(pOutCh - 1) * 4
            End If
            If pMe.Name <> pPosH.Name Then
                ' Size bounds are set first because NumericUpDown clamps Value when Minimum or
                ' Maximum moves past it. The position bounds below then read the clamped size.
                pPosH.Minimum = pSizeH.Value * -1
                ' Position may go as far negative as the current size, so the picture can be moved
                ' fully off the left edge.
                pPosH.Maximum = stH(pOutCh - 1)
            End If
            If pMe.Name <> pPosV.Name Then
                pPosV.Minimum = pSizeV.Value * -1
                pPosV.Maximum = stV(pOutCh - 1)
            End If

            ' The mask edges are bounded by each other and by the picture's extent. Example: posH
            ' = 100 and sizeH = 800 allow maskRight up to 900 and maskLeft from 100 up to the
            ' current maskRight.
            If pMe.Name <> pMaskLeft.Name Then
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
    End Sub
    ''' <summary>
    ''' Fills every channel's controls from gVideoInput. Channels 1 to 5 always use the digital
    ''' layout, and channels 6 to 8 use the digital or analog layout depending on stMachineType.
    ''' </summary>
    Private Sub LoadMe()
        LoadDefaultColor(1)
        ' A stored count of 0 selects Off and leaves numCount1 as it was. Any other value selects
        ' On and shows the count.
        If gVideoInput.VideoInput(0).DegitalInputSurveillance = 0 Then
            optOff1.Checked = True
        Else
            optOn1.Checked = True
            numCount1.Value = gVideoInput.VideoInput(0).DegitalInputSurveillance
        End If
        ' Tying Enabled to the On option keeps the count editable only while surveillance is on.
        numCount1.Enabled = optOn1.Checked
        ' SelectedIndex is taken straight from the stored value. A value beyond the combo's item
        ' count throws ArgumentOutOfRangeException and stops the rest of LoadMe.
        cmbHDCP1.SelectedIndex = gVideoInput.VideoInput(0).HDCP
        cmbEqu1.SelectedIndex = gVideoInput.VideoInput(0).Equlaizer
        cmbSyncOff1.SelectedIndex = gVideoInput.VideoInput(0).InputSurveillance

        LoadDefaultColor(2)
        If gVideoInput.VideoInput(1).DegitalInputSurveillance = 0 Then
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
        If gVideoInput.VideoInput(2).DegitalInputSurveillance = 0 Then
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
        If gVideoInput.VideoInput(3).DegitalInputSurveillance = 0 Then
            optOff4.Checked = True
        Else
            optOn4.Checked = True
            numCount4.Value = gVideoInput.VideoInput(3).DegitalInputSurveillance
        End If
        numCount4.Enabled = optOn4.Checked
        cmbHDCP4.SelectedIndex = gVideoInput.VideoInput(3).HDCP
        cmbEqu4.SelectedIndex = gVideoInput.VideoInput(3).Equlaizer
        cmbSyncOff4.SelectedIndex = gVideoInput.VideoInput(3).InputSurveillance

        LoadDefaultColor(5)
        If gVideoInput.VideoInput(4).DegitalInputSurveillance = 0 Then
            optOff5.Checked = True
        Else
            optOn5.Checked = True
            numCount5.Value = gVideoInput.VideoInput(4).DegitalInputSurveillance
        End If
        numCount5.Enabled = optOn5.Checked
        cmbHDCP5.SelectedIndex = gVideoInput.VideoInput(4).HDCP
        cmbEqu5.SelectedIndex = gVideoInput.VideoInput(4).Equlaizer
        cmbSyncOff5.SelectedIndex = gVideoInput.VideoInput(4).InputSurveillance

        LoadDefaultColor(6)
        ' On IXMETOR_804FD, channels 6 to 8 use the digital controls and the _2 sync combos. Other
        ' models show Kind and the analog sync combo instead.
        If stMachineType = IXMETOR_804FD Then
            If gVideoInput.VideoInput(5).DegitalInputSurveillance = 0 Then
                optOff6.Checked = True
            Else
                optOn6.Checked = True
                numCount6.Value = gVideoInput.VideoInput(5).DegitalInputSurveillance
            End If
            numCount6.Enabled = optOn6.Checked
            cmbHDCP6.SelectedIndex = gVideoInput.VideoInput(5).HDCP
            cmbEqu6.SelectedIndex = gVideoInput.VideoInput(5).Equlaizer
            cmbSyncOff6_2.SelectedIndex = gVideoInput.VideoInput(5).InputSurveillance
        Else
            cmbKind6.SelectedIndex = gVideoInput.VideoInput(5).Kind
            cmbSyncOff6.SelectedIndex = gVideoInput.VideoInput(5).InputSurveillance
        End If
        LoadDefaultColor(7)
        If stMachineType = IXMETOR_804FD Then
            If gVideoInput.VideoInput(6).DegitalInputSurveillance = 0 Then
                optOff7.Checked = True
            Else
                optOn7.Checked = True
                numCount7.Value = gVideoInput.VideoInput(6).DegitalInputSurveillance
            End If
            numCount7.Enabled = optOn7.Checked
            cmbHDCP7.SelectedIndex = gVideoInput.VideoInput(6).HDCP
            cmbEqu7.SelectedIndex = gVideoInput.VideoInput(6).Equlaizer
            cmbSyncOff7_2.SelectedIndex = gVideoInput.VideoInput(6).InputSurveillance
        Else
            cmbKind7.SelectedIndex = gVideoInput.VideoInput(6).Kind
            cmbSyncOff7.SelectedIndex = gVideoInput.VideoInput(6).InputSurveillance
        End If

        LoadDefaultColor(8)
        If stMachineType = IXMETOR_804FD Then
            If gVideoInput.VideoInput(7).DegitalInputSurveillance = 0 Then
                optOff8.Checked = True
            Else
                optOn8.Checked = True
                numCount8.Value = gVideoInput.VideoInput(7).DegitalInputSurveillance
            End If
            numCount8.Enabled = optOn8.Checked
            cmbHDCP8.SelectedIndex = gVideoInput.VideoInput(7).HDCP
            cmbEqu8.SelectedIndex = gVideoInput.VideoInput(7).Equlaizer
            cmbSyncOff8_2.SelectedIndex = gVideoInput.VideoInput(7).InputSurveillance
        Else
            cmbKind8.SelectedIndex = gVideoInput.VideoInput(7).Kind
            cmbSyncOff8.SelectedIndex = gVideoInput.VideoInput(7).InputSurveillance
        End If

        ' Channel 9 is loaded only on models other than IXMETOR_804FD, which matches the form load
        ' removing the ninth tab for that model.
        If stMachineType <> IXMETOR_804FD Then
            LoadDefaultColor(9)
            If stMachineType <> IXMETOR_804FD Then
                cmbKind9.SelectedIndex = gVideoInput.VideoInput(8).Kind
                cmbSyncOff9.SelectedIndex = gVideoInput.VideoInput(8).InputSurveillance
            End If
        End If
    End Sub

    ''' <summary>
    ''' Undoes the gTaskFlag(TASK_VIDEO_INPUT) = True set at the end of the form load.
    ''' </summary>
    Private Sub frmVideoInput_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_VIDEO_INPUT) = False
    End Sub

    Private Sub frmVideoInput_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Every digital panel is moved to panel 1's position, so on each tab the digital and
            ' analog panels share one spot and only Visible picks between them.
            pnlDegital2.Location = pnlDegital1.Location
            pnlDegital3.Location = pnlDegital1.Location
            pnlDegital4.Location = pnlDegital1.Location
            pnlDegital5.Location = pnlDegital1.Location
            pnlDegital6.Location = pnlDegital1.Location
            pnlDegital7.Location = pnlDegital1.Location
            pnlDegital8.Location = pnlDegital1.Location

            ' Without gGIVFlag no device query is made and the tabs stay disabled, but LoadFlag
            ' and gTaskFlag(TASK_VIDEO_INPUT) are still set below.
            If gGIVFlag = False Then
                tabControl.Enabled = False
            Else
                If stMachineType = IXMETOR_804FD Then
                    pnlDegital6.Visible = True
                    pnlDegital7.Visible = True
                    pnlDegital8.Visible = True
                    pnlAnalog6.Visible = False
                    pnlAnalog7.Visible = False
                    pnlAnalog8.Visible = False
                    ' Index 8 is zero-based, so the ninth tab, channel 9, is removed.
                    tabControl.TabPages.RemoveAt(8)
                Else
                    pnlDegital6.Visible = False
                    pnlDegital7.Visible = False
                    pnlDegital8.Visible = False
                    pnlAnalog6.Visible = True
                    pnlAnalog7.Visible = True
                    pnlAnalog8.Visible = True
                End If

                ' LoadFlag stays InLoad from here until after LoadMe, covering both the device
                ' queries and the filling of the controls.
                LoadFlag = EnumLoadFlag.InLoad
                ' The device is queried before the resolutions are read and before LoadMe copies
                ' gVideoInput into the controls.
                GetVideoInputCommand()
                ' On IXMETOR_5402SL every output takes output 0's resolution. Other models give
                ' each output its own.
                If stMachineType = IXMETOR_5402SL Then
                    If Output(0).ResolutionStatus > 0 Then
                        For I As Integer = 0 To stOutputMax - 1
                            ' ResolutionStatus is a 1-based index into stAspect, and 0 leaves stH
                            ' and stV unchanged. Example: ResolutionStatus = 3 reads stAspect(2).
                            stH(I) = stAspect(Output(0).ResolutionStatus - 1).H
                            stV(I) = stAspect(Output(0).ResolutionStatus - 1).V
                        Next
                    End If
                Else
                    For I As Integer = 0 To stOutputMax - 1
                        If Output(I).ResolutionStatus > 0 Then
                            stH(I) = stAspect(Output(I).ResolutionStatus - 1).H
                            stV(I) = stAspect(Output(I).ResolutionStatus - 1).V
                        End If
                    Next
                End If
                tabControl.Enabled = True
                LoadMe()
            End If
            ' When the Try block fails, control jumps to the Catch, so LoadFlag and gTaskFlag are
            ' not set and only the error message is shown.
            LoadFlag = EnumLoadFlag.noEvent
            gTaskFlag(TASK_VIDEO_INPUT) = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Resets one channel's colours on the device after confirmation, then reloads that channel's
    ''' controls. It returns the reset reply, or "" when the user cancels. The button handlers
    ''' ignore the result.
    ''' </summary>
    Private Function DefaultColorSend(pCh As Integer) As String
        Dim reply As String, resetSucceeded As Boolean
        resetSucceeded = False
        DefaultColorSend = ""
        If MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Function
        ' LoadFlag is 1 during the reset and is set back to 2 when the read-back ends.
        LoadFlag = EnumLoadFlag.InEvent
        ' The reset reply is kept as the return value and also sets resetSucceeded, which decides
        ' whether the success message appears.
        DefaultColorSend = mSendMessage("@IDC," & CStr(pCh), True, 3, True, True)
        If DefaultColorSend <> "" Then resetSucceeded = True
        reply = mSendMessage("@GBR", True, 3, True, True)
        If reply <> "" Then
            ' Unlike GetVideoInputCommand, the read-back is checked through reply itself. If
            ' stInputMax is 0 the loop never runs, and reply still holds the @GBR answer.
            For I As Integer = 0 To stInputMax - 1
                reply = mSendMessage("@GCO," & CStr(I + 1), True, 3, True, True)
                If reply = "" Then Exit For
            Next
            If reply <> "" Then reply = mSendMessage("@GHU", True, 3, True, True)
            If reply <> "" Then
                reply = mSendMessage("@GST", True, 3, True, True)
                If reply <> "" Then
                    reply = mSendMessage("@GSU", True, 3, True, True)
                    If reply <> "" Then
                        ' The controls are reloaded only when every read-back query answered. The
                        ' success message also needs the reset itself to have answered.
                        LoadDefaultColor(pCh)
                        If resetSucceeded Then
                            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
                        End If
                    End If
                End If
            End If
        End If
        ' Reached on every path after the confirmation, whether the read-back succeeded or not, so
        ' LoadFlag does not stay InEvent.
        LoadFlag = EnumLoadFlag.noEvent
    End Function

    ''' <summary>
    ''' Each reset button passes its 1-based channel number to DefaultColorSend.
    ''' </summary>
    Private Sub btn1_Click(sender As Object, e As System.EventArgs) Handles btn1.Click
        DefaultColorSend(1)
    End Sub

    Private Sub btn2_Click(sender As Object, e As System.EventArgs) Handles btn2.Click
        DefaultColorSend(2)
    End Sub


    ''' <summary>
    ''' Button1 resets channel 3.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        DefaultColorSend(3)
    End Sub
    Private Sub btn4_Click(sender As Object, e As System.EventArgs) Handles btn4.Click
        DefaultColorSend(4)
    End Sub

    Private Sub btn5_Click(sender As Object, e As System.EventArgs) Handles btn5.Click
        DefaultColorSend(5)
    End Sub

    Private Sub btn6_Click(sender As Object, e As System.EventArgs) Handles btn6.Click
        DefaultColorSend(6)
    End Sub

    Private Sub btn7_Click(sender As Object, e As System.EventArgs) Handles btn7.Click
        DefaultColorSend(7)
    End Sub

    Private Sub btn8_Click(sender As Object, e As System.EventArgs) Handles btn8.Click
        DefaultColorSend(8)
    End Sub

    Private Sub btn9_Click(sender As Object, e As System.EventArgs) Handles btn9.Click
        DefaultColorSend(9)
    End Sub

End Class
End Namespace
