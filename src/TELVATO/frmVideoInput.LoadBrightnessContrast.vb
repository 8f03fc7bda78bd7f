' Loads the settings of each video input into the controls of this form, and sends brightness and
' contrast changes to the device as text commands through mSendMessage. The Load handler stacks
' and shows the panels according to gGIVFlag and stMachineType, fetches settings with
' GetVideoInputCommand, and fills stH/stV from each output's resolution before LoadMe copies
' gVideoInput into the controls. LoadFlag gates every ValueChanged handler in this file: it is 0
' during load, 1 while the default colour is reset, and 2 when ready, and the handlers only send
' at 2. gTaskFlag(26) is True from Load until the form is disposed.
Namespace TELVATO
Partial Public Class frmVideoInput
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets the Minimum and Maximum of one output channel's size, position and mask spinners
    ''' relative to each other. It skips pMe, the control being edited, matched by Name. pOutCh is
    ''' 1-based into stH/stV. Size ranges from a quarter to four times the output resolution, so stH
    ''' = 1920 gives 480..7680. Position runs from minus the size up to the resolution. The mask
    ''' edges stay inside position..position+size and cannot cross each other. Changing a
    ''' NumericUpDown's bounds clamps its Value, so later steps read values that earlier steps may
    ''' already have clamped. That makes the order of the blocks matter.
    ''' </summary>
    Private Sub SetValue(ByVal pOutCh As Integer, ByVal pSizeH As System.Windows.Forms.NumericUpDown, ByVal pSizeV As System.Windows.Forms.NumericUpDown, ByVal pPosH As System.Windows.Forms.NumericUpDown, ByVal pPosV As System.Windows.Forms.NumericUpDown, ByVal pMaskLeft As System.Windows.Forms.NumericUpDown, ByVal pMaskRight As System.Windows.Forms.NumericUpDown, ByVal pMaskTop As System.Windows.Forms.NumericUpDown, ByVal pMaskBottom As System.Windows.Forms.NumericUpDown, ByVal pMe As System.Windows.Forms.NumericUpDown)

        ' Any exception, such as pOutCh outside the stH/stV arrays, is swallowed. The remaining
        ' controls keep their old bounds and no message is shown.
        Try
            If pMe.Name <> pSizeH.Name Then

                pSizeH.Minimum = (stH(pOutCh - 1) / 4)
                pSizeH.Maximum = stH(pOutCh - 1) * 4
            End If


            If pMe.Name <> pSizeV.Name Then

                pSizeV.Minimum = stV(pOutCh - 1) / 4
                pSizeV.Maximum = stV(pOutCh - 1) * 4
            End If


            If pMe.Name <> pPosH.Name Then

                ' Lets the picture start up to one full width off the left edge. With SizeH 1920
                ' and stH 1920 the range is -1920..1920.
                pPosH.Minimum = pSizeH.Value * -1
                pPosH.Maximum = stH(pOutCh - 1)
            End If


            If pMe.Name <> pPosV.Name Then

                pPosV.Minimum = pSizeV.Value * -1
                pPosV.Maximum = stV(pOutCh - 1)
            End If


            If pMe.Name <> pMaskLeft.Name Then

                ' The left mask edge lies between the horizontal position and the current right
                ' mask edge. This keeps left <= right.
                pMaskLeft.Minimum = pPosH.Value
                pMaskLeft.Maximum = pMaskRight.Value
            End If


            If pMe.Name <> pMaskRight.Name Then

                pMaskRight.Minimum = pMaskLeft.Value
                ' The right edge can extend to the far side of the picture. With PosH 100 and
                ' SizeH 1000 the maximum is 1100.
                pMaskRight.Maximum = pPosH.Value + pSizeH.Value
            End If


            If pMe.Name <> pMaskTop.Name Then

                ' The vertical mask uses the same scheme as the horizontal one: the top edge lies
                ' between PosV and the bottom edge.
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
    ''' Copies the stored settings of each input from gVideoInput.VideoInput (0-based) to the
    ''' controls of the matching 1-based page. It also calls LoadDefaultColor for each channel.
    ''' Inputs 1 to 5 always use the digital layout. Inputs 6 to 8 use the digital controls (the _2
    ''' sync combos) only when stMachineType is 10, and the Kind and sync combos otherwise. Input 9
    ''' is loaded only when the type is not 10, which matches Load removing that tab for type 10.
    ''' </summary>
    Private Sub LoadMe()

        LoadDefaultColor(1)
        ' A DegitalInputSurveillance of 0 selects Off. Any other value selects On and is also used
        ' as the count.
        If gVideoInput.VideoInput(0).DegitalInputSurveillance = 0 Then
            optOff1.Checked = True
        Else
            optOn1.Checked = True
            numCount1.Value = gVideoInput.VideoInput(0).DegitalInputSurveillance
        End If
        ' The count spinner is only editable when On is chosen. With Off it keeps whatever value
        ' it already had.
        numCount1.Enabled = optOn1.Checked


        ' The stored HDCP, Equlaizer and InputSurveillance values are used directly as list
        ' indices. A value outside the combo's items throws, and LoadMe does not catch that; the
        ' Try in the Load handler reports it.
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
        ' Machine type 10 treats inputs 6 to 8 as digital, like inputs 1 to 5. Other types read
        ' them through the analog Kind and sync controls.
        If stMachineType = 10 Then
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
        If stMachineType = 10 Then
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

        If stMachineType = 10 Then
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


        If stMachineType <> 10 Then
            LoadDefaultColor(9)

            ' The outer check already excludes type 10, so within this block only the Else branch
            ' can run.
            If stMachineType = 10 Then

            Else
                cmbKind9.SelectedIndex = gVideoInput.VideoInput(8).Kind
                cmbSyncOff9.SelectedIndex = gVideoInput.VideoInput(8).InputSurveillance

            End If

        End If

    End Sub

    ''' <summary>
    ''' Clears the flag that Load set, so gTaskFlag(26) is True only while this form exists.
    ''' </summary>
    Private Sub frmSetVideoInput_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(26) = False
    End Sub

    ''' <summary>
    ''' Prepares the layout, reads the device settings and resolutions, and fills the controls. Only
    ''' then does it allow the ValueChanged handlers to send.
    ''' </summary>
    Private Sub frmSetVideoInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        Try

            ' Every digital panel is placed at pnlDegital1's location, so the digital and analog
            ' panels of a page overlap. Visibility alone decides which one is shown.
            pnlDegital2.Location = pnlDegital1.Location

            pnlDegital3.Location = pnlDegital1.Location

            pnlDegital4.Location = pnlDegital1.Location

            pnlDegital5.Location = pnlDegital1.Location

            pnlDegital6.Location = pnlDegital1.Location

            pnlDegital7.Location = pnlDegital1.Location

            pnlDegital8.Location = pnlDegital1.Location


            ' When gGIVFlag is False, nothing is fetched and the tabs are disabled. LoadFlag and
            ' gTaskFlag(26) are still set below.
            If gGIVFlag = True Then


                If stMachineType = 10 Then
                    pnlDegital6.Visible = True
                    pnlDegital7.Visible = True
                    pnlDegital8.Visible = True
                    pnlAnalog6.Visible = False
                    pnlAnalog7.Visible = False
                    pnlAnalog8.Visible = False
                    ' Removes the ninth tab page, index 8, which LoadMe never fills for type 10.
                    tabControl.TabPages.RemoveAt(8)
                Else

                    pnlDegital6.Visible = False
                    pnlDegital7.Visible = False
                    pnlDegital8.Visible = False
                    pnlAnalog6.Visible = True
                    pnlAnalog7.Visible = True
                    pnlAnalog8.Visible = True
                End If

                ' Setting LoadFlag to 0 makes every ValueChanged handler exit, so filling the
                ' controls sends nothing to the device.
                LoadFlag = 0
                GetVideoInputCommand()

                ' ResolutionStatus is a 1-based index into stAspect, and 0 leaves stH/stV
                ' unchanged. For example, a status of 3 reads stAspect(2). Type 7 applies output
                ' 0's resolution to every output; other types use each output's own.
                If stMachineType = 7 Then
                    If Output(0).ResolutionStatus > 0 Then
                        For i = 0 To stOutputMax - 1
                            stH(i) = stAspect(Output(0).ResolutionStatus - 1).H
                            stV(i) = stAspect(Output(0).ResolutionStatus - 1).V
                        Next i
                    End If
                Else
                    For i = 0 To stOutputMax - 1
                        If Output(i).ResolutionStatus > 0 Then
                            stH(i) = stAspect(Output(i).ResolutionStatus - 1).H
                            stV(i) = stAspect(Output(i).ResolutionStatus - 1).V
                        End If
                    Next i
                End If


                tabControl.Enabled = True

                LoadMe()
            Else
                tabControl.Enabled = False
            End If

            ' From here on, control changes are sent immediately. This holds whether or not the
            ' settings were loaded.
            LoadFlag = 2

            gTaskFlag(26) = True

            numBright1.Select()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub


    Private Function DefaultColorSend(ByVal pCh As Integer) As String

        Dim r As String = ""
        Dim wMsg As String
        Dim i As Integer

        ' Cancel jumps straight to SendEND. That still restores LoadFlag to 2 and returns "".
        If MsgBox(My.Resources.STR062, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then GoTo SendEND

        ' LoadFlag 1 stops the ValueChanged handlers from sending while LoadDefaultColor runs
        ' below.
        LoadFlag = 1

        wMsg = mSendMessage("@IDC," & pCh, True, 3, True)
        r = wMsg

        ' A non-empty reply to the reset counts as success for the notice. The reads below still
        ' run either way.
        If wMsg <> "" Then MsgBox(My.Resources.STR063, MsgBoxStyle.Information)

        ' Reads the brightness, the colour of every input (1 to stInputMax), and the @GHU, @GST
        ' and @GSU values in that order. The first empty reply skips the rest and
        ' LoadDefaultColor.
        wMsg = mSendMessage("@GBR", True, 3, True)


        If wMsg = "" Then GoTo SendEND


        For i = 0 To stInputMax - 1

            wMsg = mSendMessage("@GCO," & i + 1, True, 3, True)
            If wMsg = "" Then GoTo SendEND
        Next

        wMsg = mSendMessage("@GHU", True, 3, True)
        If wMsg = "" Then GoTo SendEND
        wMsg = mSendMessage("@GST", True, 3, True)
        If wMsg = "" Then GoTo SendEND
        wMsg = mSendMessage("@GSU", True, 3, True)
        If wMsg = "" Then GoTo SendEND

        ' Reached only when every read returned a reply.
        LoadDefaultColor(pCh)

SendEND:
        LoadFlag = 2
        Return r

    End Function


    Private Sub btn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.Click
        DefaultColorSend(1)
    End Sub

    Private Sub btn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn2.Click
        DefaultColorSend(2)
    End Sub

    ''' <summary>
    ''' This button resets input 3. Its generic name does not follow the btnN pattern of the others.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        DefaultColorSend(3)
    End Sub

    Private Sub btn4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn4.Click
        DefaultColorSend(4)
    End Sub

    Private Sub btn5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn5.Click
        DefaultColorSend(5)
    End Sub

    Private Sub btn6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn6.Click
        DefaultColorSend(6)
    End Sub

    Private Sub btn7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn7.Click
        DefaultColorSend(7)
    End Sub

    Private Sub btn8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn8.Click
        DefaultColorSend(8)
    End Sub

    Private Sub btn9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn9.Click
        DefaultColorSend(9)
    End Sub


    Private Sub GetInputStatus(ByVal pCh As Integer)

        Dim rMsg As String
        Dim msg(10) As String
        Dim rParamCount As Integer


        rMsg = mSendMessage("@GSS," & CStr(pCh) & ",1", True, 3, True)


        If rMsg = "" Then
            MsgBox(My.Resources.STR082, MsgBoxStyle.Information)
            GoTo GETEND
        End If

        ' mGetParamString fills msg, which has room for 11 fields (0 to 10), from the reply. The
        ' returned count is not used.
        rParamCount = mGetParamString(rMsg, msg)


        ' A third field of "N" is treated as no usable input. STR083 is shown instead of the
        ' dialog.
        If msg(2) = "N" Then
            MsgBox(My.Resources.STR083, MsgBoxStyle.Information)
            GoTo GETEND
        End If

        ' The dialog receives its channel and mode through these globals, so they must be set
        ' before ShowDialog.
        gTiming_InputChannelNo = pCh
        gTiming_SetFlag = False
        frmVideoTiming.ShowDialog()
        ' Disposing the default form instance means the next access to frmVideoTiming creates a
        ' fresh one, instead of reusing the closed dialog.
        frmVideoTiming.Dispose()

GETEND:

    End Sub


    Private Sub btnTimimg1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTiming1.Click
        GetInputStatus(1)
    End Sub

    Private Sub btnTiming2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTiming2.Click
        GetInputStatus(2)
    End Sub

    Private Sub btnTiming3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTiming3.Click
        GetInputStatus(3)
    End Sub

    Private Sub btnTiming4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTiming4.Click
        GetInputStatus(4)
    End Sub

    Private Sub btnTiming5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTiming5.Click
        GetInputStatus(5)
    End Sub

    Private Sub btnTiming6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTiming6.Click
        GetInputStatus(6)
    End Sub

    Private Sub btnTiming7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTiming7.Click
        GetInputStatus(7)
    End Sub

    Private Sub btnTiming8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTiming8.Click
        GetInputStatus(8)
    End Sub

    Private Sub btnTiming9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTiming9.Click
        GetInputStatus(9)
    End Sub


    Private Function SBRSend(ByVal pCh As Integer, ByVal pValue As Integer)

        SBRSend = ""
        wMsg = "@SBR," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, True)
        ' InStr returns 0 when the command is absent. So for channel 2 and value 10, the reply
        ' must contain "@SBR,2,10" to count as accepted. Anything else puts STR081 in red on the
        ' main panel's status bar.
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Exit Function
        End If

        SBRSend = rMsg
    End Function


    Private Sub numBright1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBright1.ValueChanged

        ' Skips sending while the form loads or a default-colour reset runs (LoadFlag 0 or 1). The
        ' Decimal Value is converted to the Integer parameter.
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SBRSend(1, numBright1.Value)

    End Sub

    Private Sub numBright2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBright2.ValueChanged

        If LoadFlag <> 2 Then Exit Sub
        rMsg = SBRSend(2, numBright2.Value)

    End Sub

    Private Sub numBright3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBright3.ValueChanged

        If LoadFlag <> 2 Then Exit Sub
        rMsg = SBRSend(3, numBright3.Value)

    End Sub

    Private Sub numBright4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBright4.ValueChanged

        If LoadFlag <> 2 Then Exit Sub
        rMsg = SBRSend(4, numBright4.Value)

    End Sub

    Private Sub numBright5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBright5.ValueChanged

        If LoadFlag <> 2 Then Exit Sub
        rMsg = SBRSend(5, numBright5.Value)

    End Sub

    Private Sub numBright6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBright6.ValueChanged

        If LoadFlag <> 2 Then Exit Sub
        rMsg = SBRSend(6, numBright6.Value)

    End Sub

    Private Sub numBright7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBright7.ValueChanged

        If LoadFlag <> 2 Then Exit Sub
        rMsg = SBRSend(7, numBright7.Value)

    End Sub

    Private Sub numBright8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBright8.ValueChanged

        If LoadFlag <> 2 Then Exit Sub
        rMsg = SBRSend(8, numBright8.Value)


    End Sub

    Private Sub numBright9_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBright9.ValueChanged

        If LoadFlag <> 2 Then Exit Sub
        rMsg = SBRSend(9, numBright9.Value)


    End Sub

    Private Function SCOSend(ByVal pCh As Integer, ByVal pRed As Integer, ByVal pGreen As Integer, ByVal pBlue As Integer) As String
        SCOSend = ""
        wMsg = "@SCO," & pCh & "," & pRed & "," & pGreen & "," & pBlue
        rMsg = mSendMessage(wMsg, True, 3, True)
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Exit Function
        End If

        SCOSend = rMsg

    End Function


    ''' <summary>
    ''' Each of the three colour spinners of a channel sends the whole triple. A change to any one
    ''' of them resends all three current values.
    ''' </summary>
    Private Sub numContRed1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContRed1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(1, numContRed1.Value, numContGreen1.Value, numContBlue1.Value)
    End Sub

    Private Sub numContGreen1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContGreen1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(1, numContRed1.Value, numContGreen1.Value, numContBlue1.Value)
    End Sub

    Private Sub numContBlue1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContBlue1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(1, numContRed1.Value, numContGreen1.Value, numContBlue1.Value)
    End Sub

    Private Sub numContRed2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContRed2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
    End Sub

    Private Sub numContGreen2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContGreen2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
    End Sub

    Private Sub numContBlue2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContBlue2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
    End Sub

    ''' <summary>
    ''' Channel 3's controls are named with a capital N, but they follow the same pattern.
    ''' </summary>
    Private Sub NumContRed3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumContRed3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(3, NumContRed3.Value, NumContGreen3.Value, NumContBlue3.Value)
    End Sub

    Private Sub NumContGreen3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumContGreen3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(3, NumContRed3.Value, NumContGreen3.Value, NumContBlue3.Value)
    End Sub

    Private Sub NumContBlue3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumContBlue3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(3, NumContRed3.Value, NumContGreen3.Value, NumContBlue3.Value)
    End Sub

    Private Sub numContRed4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContRed4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(4, numContRed4.Value, numContGreen4.Value, numContBlue4.Value)
    End Sub

    Private Sub numContGreen4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContGreen4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(4, numContRed4.Value, numContGreen4.Value, numContBlue4.Value)
    End Sub

    Private Sub numContBlue4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContBlue4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(4, numContRed4.Value, numContGreen4.Value, numContBlue4.Value)
    End Sub

    Private Sub numContRed5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContRed5.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(5, numContRed5.Value, numContGreen5.Value, numContBlue5.Value)
    End Sub

    Private Sub numContGreen5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContGreen5.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(5, numContRed5.Value, numContGreen5.Value, numContBlue5.Value)
    End Sub

    Private Sub numContBlue5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContBlue5.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(5, numContRed5.Value, numContGreen5.Value, numContBlue5.Value)
    End Sub

    Private Sub numContRed6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContRed6.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(6, numContRed6.Value, numContGreen6.Value, numContBlue6.Value)
    End Sub

    Private Sub numContGreen6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContGreen6.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(6, numContRed6.Value, numContGreen6.Value, numContBlue6.Value)
    End Sub

    Private Sub numContBlue6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContBlue6.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(6, numContRed6.Value, numContGreen6.Value, numContBlue6.Value)
    End Sub

    Private Sub numContRed7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContRed7.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(7, numContRed7.Value, numContGreen7.Value, numContBlue7.Value)
    End Sub

    Private Sub numContGreen7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContGreen7.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(7, numContRed7.Value, numContGreen7.Value, numContBlue7.Value)
    End Sub

    Private Sub numContBlue7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContBlue7.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(7, numContRed7.Value, numContGreen7.Value, numContBlue7.Value)
    End Sub

    Private Sub numContRed8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContRed8.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(8, numContRed8.Value, numContGreen8.Value, numContBlue8.Value)
    End Sub

    Private Sub numContGreen8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContGreen8.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(8, numContRed8.Value, numContGreen8.Value, numContBlue8.Value)
    End Sub

    Private Sub numContBlue8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContBlue8.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(8, numContRed8.Value, numContGreen8.Value, numContBlue8.Value)
    End Sub

    ''' <summary>
    ''' Channel 9's red spinner sends the triple read from numContRed9, numContGreen9 and
    ''' numContBlue9, under the same LoadFlag gate.
    ''' </summary>
    Private Sub numContRed9_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContRed9.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = SCOSend(9, numContRed9.Value, numContGreen9.Value, numContBlue9.Value)
    End Sub

End Class
End Namespace
