' Handles the output-1 resolution, background colour, position and size controls of the video
' output form. Each user edit becomes a text command sent through mSendMessage, and the controls
' that the device reply affects are reloaded afterwards. The change handlers act only while
' LoadFlag is noEvent, and they set it to InEvent during their send, so ValueChanged events raised
' while controls are refilled skip their bodies instead of sending again. Position and size edits
' follow one path: GotFocus sets the control's Minimum and Maximum from the output's stAspect
' entry, ValueChanged passes the H/V pair to SOPSend or SOSSend, and those functions query the
' device and refresh the position, size or masking controls. The range helpers and send functions
' accept channels 1 to 4, while the event handlers here drive only channel 1.
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After a resolution change on output 1, sends it with SOTSend and then re-sends the area
    ''' settings of each output up to stOutputMax and each input up to stInputMax, passing each
    ''' channel's own controls; with stOutputMax = 2 and stInputMax = 3 that makes one SOTSend, two
    ''' OASSend and three IASSend calls.
    ''' </summary>
    Private Sub cmbResolution1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbResolution1.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' The entry value of LoadFlag is kept and put back at the end; because of the guard
            ' above it is always noEvent here.
            Dim myLoadFlag As Integer
            myLoadFlag = LoadFlag
            ' While InEvent is set, the guarded handlers of this form skip their work for control
            ' changes raised during the sends below.
            LoadFlag = EnumLoadFlag.InEvent
            ' The combo box stays disabled while the commands go out, so it cannot be changed
            ' again before they finish.
            cmbResolution1.Enabled = False
            SOTSend(1, cmbResolution1, lblResolution1, NumPosH1, NumPosV1, NumSizeH1, NumSizeV1, NumMaskTop1, NumMaskLeft1, NumMaskRight1, NumMaskBottom1)
            ' Outputs are re-sent in order, each only when stOutputMax reaches its number, so a
            ' count of zero sends none.
            If stOutputMax >= 1 Then OASSend(1, NumPosH1, NumPosV1, NumSizeH1, NumSizeV1, NumMaskTop1, NumMaskLeft1, NumMaskRight1, NumMaskBottom1, False)
            If stOutputMax >= 2 Then OASSend(2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, False)
            If stOutputMax >= 3 Then OASSend(3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, False)
            If stOutputMax >= 4 Then OASSend(4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, False)
            ' Inputs follow the same pattern up to nine, each also passing its aspect and
            ' aspect-process combo boxes and its overscan control.
            If stInputMax >= 1 Then IASSend(1, numInPosH1, numInPosV1, numInSizeH1, numInSizeV1, numInMaskTop1, numInMaskLeft1, numInMaskRight1, numInMaskBottom1, cmbInputAspect1, cmbAspectProcess1, numOverScan1, False)
            If stInputMax >= 2 Then IASSend(2, numInPosH2, numInPosV2, numInSizeH2, numInSizeV2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2, cmbInputAspect2, cmbAspectProcess2, numOverScan2, False)
            If stInputMax >= 3 Then IASSend(3, numInPosH3, numInPosV3, numInSizeH3, numInSizeV3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3, cmbInputAspect3, cmbAspectProcess3, numOverScan3, False)
            If stInputMax >= 4 Then IASSend(4, numInPosH4, numInPosV4, numInSizeH4, numInSizeV4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4, cmbInputAspect4, cmbAspectProcess4, numOverScan4, False)
            If stInputMax >= 5 Then IASSend(5, numInPosH5, numInPosV5, numInSizeH5, numInSizeV5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5, cmbInputAspect5, cmbAspectProcess5, numOverScan5, False)
            If stInputMax >= 6 Then IASSend(6, numInPosH6, numInPosV6, numInSizeH6, numInSizeV6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6, cmbInputAspect6, cmbAspectProcess6, numOverScan6, False)
            If stInputMax >= 7 Then IASSend(7, numInPosH7, numInPosV7, numInSizeH7, numInSizeV7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7, cmbInputAspect7, cmbAspectProcess7, numOverScan7, False)
            If stInputMax >= 8 Then IASSend(8, numInPosH8, numInPosV8, numInSizeH8, numInSizeV8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8, cmbInputAspect8, cmbAspectProcess8, numOverScan8, False)
            If stInputMax >= 9 Then IASSend(9, numInPosH9, numInPosV9, numInSizeH9, numInSizeV9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9, cmbInputAspect9, cmbAspectProcess9, numOverScan9, False)
            ' Restoring the saved flag lets the other handlers respond to user edits again.
            LoadFlag = myLoadFlag
            cmbResolution1.Enabled = True
        End If
    End Sub

    Private Sub SetBackColor(pCh As Integer, pPicturebox As PictureBox)
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' Seeding the dialog with the box's current colour makes it open on the colour now in
            ' use.
            ColorDialog1.Color = pPicturebox.BackColor
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                pPicturebox.BackColor = ColorDialog1.Color
                rMsg = mSendMessage("@SBC," & pCh & "," & pPicturebox.BackColor.R & "," & pPicturebox.BackColor.G & "," & pPicturebox.BackColor.B, True, 3, True, True)
                If rMsg <> "" Then
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button is disabled while the modal colour dialog and the send run, so a second click
    ''' cannot start another.
    ''' </summary>
    Private Sub btnBackColor1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackColor1.Click
        If LoadFlag = EnumLoadFlag.noEvent Then
            btnBackColor1.Enabled = False
            SetBackColor(1, picBackColor1)
            btnBackColor1.Enabled = True
        End If
    End Sub

    Private Function SOPSend(pOutCh As Integer, pH As NumericUpDown, pV As NumericUpDown) As String
        SOPSend = ""
        rMsg = mSendMessage("@SOP," & pOutCh & "," & pH.Value & "," & pV.Value, True, 3, False, True)
        ' InStr returns the 1-based position of the match, or 0 when there is none, so any reply
        ' containing "@ERR,1" counts as an error; the binary compare makes the match
        ' case-sensitive.
        If InStr(rMsg, "@ERR,1", CompareMethod.Binary) Then
            frmMainPanel.ToolStripStatusMsg(Drawing.Color.Red, My.Resources.STR076, 3000)
        ElseIf rMsg <> "" Then
            SOPSend = rMsg
            ' After a successful set, the masking of the same output is read back with
            ' "@GOM,channel" and loaded into that output's four mask controls.
            rMsg = mSendMessage("@GOM," & pOutCh, True, 3, True, True)
            If InStr(rMsg, "@ERR,1", CompareMethod.Binary) Then
                frmMainPanel.ToolStripStatusMsg(Drawing.Color.Red, My.Resources.STR076, 3000)
            Else
                ' Only channels 1 to 4 have mask controls here; any other channel skips the
                ' reload.
                Select Case pOutCh
                    Case 1
                        LoadOutputMasking(pOutCh, NumMaskTop1, NumMaskLeft1, NumMaskRight1, NumMaskBottom1, True)
                    Case 2
                        LoadOutputMasking(pOutCh, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, True)
                    Case 3
                        LoadOutputMasking(pOutCh, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, True)
                    Case 4
                        LoadOutputMasking(pOutCh, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, True)
                End Select
            End If
        End If
    End Function

    ''' <summary>
    ''' Sets the horizontal position range of output pCh. Minimum is minus the current width, and
    ''' Maximum is the H value of the stAspect entry chosen by the output's ResolutionStatus. Output
    ''' is zero-based, so channel 1 reads Output(0).
    ''' </summary>
    Private Sub SetValueOutputPosH(pCh As Integer)
        Select Case stMachineType
            ' Machine types from IXMETOR_701UHD to IXMETOR_802UHD index stAspect at
            ' ResolutionStatus - 2, and all others at ResolutionStatus - 1; with ResolutionStatus
            ' 5 that is entry 3 or entry 4 respectively.
            Case IXMETOR_701UHD To IXMETOR_802UHD
                Select Case pCh
                    Case 1
                        ' With a width of 1920 the position may go down to -1920.
                        NumPosH1.Minimum = NumSizeH1.Value * (-1)
                        NumPosH1.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H
                    Case 2
                        NumPosH2.Minimum = NumSizeH2.Value * (-1)
                        NumPosH2.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H
                    Case 3
                        NumPosH3.Minimum = NumSizeH3.Value * (-1)
                        NumPosH3.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H
                    Case 4
                        NumPosH4.Minimum = NumSizeH4.Value * (-1)
                        NumPosH4.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H
                End Select
            Case Else
                Select Case pCh
                    Case 1
                        NumPosH1.Minimum = NumSizeH1.Value * (-1)
                        NumPosH1.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H
                    Case 2
                        NumPosH2.Minimum = NumSizeH2.Value * (-1)
                        NumPosH2.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H
                    Case 3
                        NumPosH3.Minimum = NumSizeH3.Value * (-1)
                        NumPosH3.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H
                    Case 4
                        NumPosH4.Minimum = NumSizeH4.Value * (-1)
                        NumPosH4.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Selects the whole text when the control is entered, so typing replaces the value instead of
    ''' inserting into it.
    ''' </summary>
    Private Sub NumPosH1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosH1.Enter
        Try
            If LoadFlag = EnumLoadFlag.noEvent Then
                ' The active control's second child is cast to a TextBox for selection; any
                ' failure of that lookup or cast is swallowed by the Catch below.
                CType(Me.ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the range every time the control gains focus, so the limits follow the current
    ''' width and resolution before the user edits.
    ''' </summary>
    Private Sub NumPosH1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosH1.GotFocus
        SetValueOutputPosH(1)
    End Sub

    Private Sub NumPosH1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosH1.LostFocus
        mNumericUpDownLostFocus(NumPosH1)
    End Sub

    ''' <summary>
    ''' While a send is in progress (LoadFlag not noEvent), marking the wheel event handled stops
    ''' the wheel from changing the value.
    ''' </summary>
    Private Sub NumPosH1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumPosH1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Cancelling validation while InEvent is set stops focus from leaving through validation until
    ''' the send finishes.
    ''' </summary>
    Private Sub NumPosH1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumPosH1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends a new horizontal position for output 1 once per user change, guarded by LoadFlag so
    ''' that control updates made during SOPSend do not send again.
    ''' </summary>
    Private Sub NumH1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosH1.ValueChanged
        Try
            If LoadFlag = EnumLoadFlag.noEvent Then
                LoadFlag = EnumLoadFlag.InEvent
                ' The control is disabled during the send so the user cannot change it again
                ' before the reply arrives.
                NumPosH1.Enabled = False
                If NumPosH1.Value > NumPosH1.Maximum Then
                    NumPosH1.Value = NumPosH1.Maximum
                End If
                ' Both axes are sent together, so changing H also re-sends the current V.
                rMsg = SOPSend(1, NumPosH1, NumPosV1)
                LoadFlag = EnumLoadFlag.noEvent
                NumPosH1.Enabled = True
                ' Disabling the focused control moves focus elsewhere, so focus is given back
                ' after re-enabling.
                NumPosH1.Focus()
            End If
        Catch ex As Exception
            ' On any exception the flag and the control are restored, so the form does not stay in
            ' InEvent and ignore every later edit.
            LoadFlag = EnumLoadFlag.noEvent
            NumPosH1.Enabled = True

        End Try
    End Sub


    ''' <summary>
    ''' Vertical counterpart of the horizontal range, using the height and the V value of stAspect
    ''' with the same machine-type offset; a height of 1080 gives a Minimum of -1080.
    ''' </summary>
    Private Sub SetValueOutputPosV(pCh As Integer)
        Select Case stMachineType
            Case IXMETOR_701UHD To IXMETOR_802UHD
                Select Case pCh
                    Case 1
                        NumPosV1.Minimum = NumSizeV1.Value * (-1)
                        NumPosV1.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V
                    Case 2
                        NumPosV2.Minimum = NumSizeV2.Value * (-1)
                        NumPosV2.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V
                    Case 3
                        NumPosV3.Minimum = NumSizeV3.Value * (-1)
                        NumPosV3.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V
                    Case 4
                        NumPosV4.Minimum = NumSizeV4.Value * (-1)
                        NumPosV4.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V
                End Select
            Case Else
                Select Case pCh
                    Case 1
                        NumPosV1.Minimum = NumSizeV1.Value * (-1)
                        NumPosV1.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V
                    Case 2
                        NumPosV2.Minimum = NumSizeV2.Value * (-1)
                        NumPosV2.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V
                    Case 3
                        NumPosV3.Minimum = NumSizeV3.Value * (-1)
                        NumPosV3.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V
                    Case 4
                        NumPosV4.Minimum = NumSizeV4.Value * (-1)
                        NumPosV4.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V
                End Select
        End Select
    End Sub


    ''' <summary>
    ''' Same select-all behaviour as the horizontal position control.
    ''' </summary>
    Private Sub NumPosV1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosV1.Enter
        Try
            If LoadFlag = EnumLoadFlag.noEvent Then
                CType(Me.ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The vertical range is refreshed on focus so it reflects the current height and resolution.
    ''' </summary>
    Private Sub NumPosV1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosV1.GotFocus
        SetValueOutputPosV(1)
    End Sub

    Private Sub NumPosV1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosV1.LostFocus
        mNumericUpDownLostFocus(NumPosV1)
    End Sub

    ''' <summary>
    ''' Wheel input is ignored while a send is in progress, as for the other controls here.
    ''' </summary>
    Private Sub NumPosV1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumPosV1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub NumPosV1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumPosV1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Vertical position handler with the same guard, disable, send and refocus order as the
    ''' horizontal one.
    ''' </summary>
    Private Sub NumV1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosV1.ValueChanged
        Try
            If LoadFlag = EnumLoadFlag.noEvent Then
                LoadFlag = EnumLoadFlag.InEvent
                NumPosV1.Enabled = False
                ' Output is zero-based, so output 1's vertical position is stored in Output(0)
                ' before the send.
                Output(0).PosV = NumPosV1.Value
                rMsg = SOPSend(1, NumPosH1, NumPosV1)
                LoadFlag = EnumLoadFlag.noEvent
                NumPosV1.Enabled = True
                NumPosV1.Focus()
            End If
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            NumPosV1.Enabled = True

        End Try

    End Sub

    Private Function SOSSend(pOutCh As Integer, pH As NumericUpDown, pV As NumericUpDown) As String
        SOSSend = ""
        rMsg = mSendMessage("@SOS," & pOutCh & "," & pH.Value & "," & pV.Value, True, 3, False, True)
        If InStr(rMsg, "@ERR,1", CompareMethod.Binary) Then
            frmMainPanel.ToolStripStatusMsg(Drawing.Color.Red, My.Resources.STR076, 3000)
        ElseIf rMsg <> "" Then
            SOSSend = rMsg
            ' "@GOP" carries no channel; its reply is loaded only into the controls for pOutCh.
            rMsg = mSendMessage("@GOP", True, 3, True, True)
            If InStr(rMsg, "@ERR,1", CompareMethod.Binary) Then
                frmMainPanel.ToolStripStatusMsg(Drawing.Color.Red, My.Resources.STR076, 3000)
            Else
                Select Case pOutCh
                    Case 1
                        LoadOutputPosition(pOutCh, NumPosH1, NumPosV1, NumSizeH1, NumSizeV1)
                    Case 2
                        LoadOutputPosition(pOutCh, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2)
                    Case 3
                        LoadOutputPosition(pOutCh, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3)
                    Case 4
                        LoadOutputPosition(pOutCh, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4)
                End Select

                ' The mask read runs only when the position read did not report "@ERR,1".
                rMsg = mSendMessage("@GOM," & pOutCh, True, 3, True, True)
                If InStr(rMsg, "@ERR,1", CompareMethod.Binary) Then
                    frmMainPanel.ToolStripStatusMsg(Drawing.Color.Red, My.Resources.STR076, 3000)
                Else
                    Select Case pOutCh
                        Case 1
                            LoadOutputMasking(pOutCh, NumMaskTop1, NumMaskLeft1, NumMaskRight1, NumMaskBottom1, True)
                        Case 2
                            LoadOutputMasking(pOutCh, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, True)
                        Case 3
                            LoadOutputMasking(pOutCh, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, True)
                        Case 4
                            LoadOutputMasking(pOutCh, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, True)
                    End Select
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Allows widths from a quarter to four times the H value of the output's stAspect entry,
    ''' picked with the same machine-type offset as the position ranges; an H of 1920 gives 480 to
    ''' 7680.
    ''' </summary>
    Private Sub SetValueOutputSizeH(pCh As Integer)
        Select Case stMachineType
            Case IXMETOR_701UHD To IXMETOR_802UHD
                Select Case pCh
                    Case 1
                        NumSizeH1.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H / 4
                        NumSizeH1.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H * 4
                    Case 2
                        NumSizeH2.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H / 4
                        NumSizeH2.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H * 4
                    Case 3
                        NumSizeH3.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H / 4
                        NumSizeH3.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H * 4
                    Case 4
                        NumSizeH4.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H / 4
                        NumSizeH4.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).H * 4
                End Select
            Case Else
                Select Case pCh
                    Case 1
                        NumSizeH1.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H / 4
                        NumSizeH1.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H * 4
                    Case 2
                        NumSizeH2.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H / 4
                        NumSizeH2.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H * 4
                    Case 3
                        NumSizeH3.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H / 4
                        NumSizeH3.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H * 4
                    Case 4
                        NumSizeH4.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H / 4
                        NumSizeH4.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).H * 4
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Same select-all behaviour as the position controls.
    ''' </summary>
    Private Sub NumSizeH1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeH1.Enter
        Try
            If LoadFlag = EnumLoadFlag.noEvent Then
                CType(Me.ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other GotFocus handlers here, this one recalculates the range only when no event
    ''' is in progress.
    ''' </summary>
    Private Sub NumSizeH1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeH1.GotFocus
        If LoadFlag = EnumLoadFlag.noEvent Then SetValueOutputSizeH(1)
    End Sub

    Private Sub NumSizeH1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeH1.LostFocus
        mNumericUpDownLostFocus(NumSizeH1)
    End Sub

    ''' <summary>
    ''' Wheel input is ignored while a send is in progress.
    ''' </summary>
    Private Sub NumSizeH1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumSizeH1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub NumSizeH1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumSizeH1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Stores the new width in Output(0) and sends width and height together, so SOSSend always
    ''' receives the full pair.
    ''' </summary>
    Private Sub NumSizeH1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeH1.ValueChanged
        Try
            If LoadFlag = EnumLoadFlag.noEvent Then
                LoadFlag = EnumLoadFlag.InEvent
                NumSizeH1.Enabled = False
                Output(0).SizeH = NumSizeH1.Value
                rMsg = SOSSend(1, NumSizeH1, NumSizeV1)
                LoadFlag = EnumLoadFlag.noEvent
                NumSizeH1.Enabled = True
                ' Focus returns here because disabling the control moved it away.
                NumSizeH1.Focus()
            End If
        Catch ex As Exception
            ' Resets the flag and re-enables the control after a failure, so later edits still
            ' send.
            LoadFlag = EnumLoadFlag.noEvent
            NumSizeH1.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Height counterpart of the width range: a V of 1080 gives 270 to 4320.
    ''' </summary>
    Private Sub SetValueOutputSizeV(pCh As Integer)
        Select Case stMachineType
            Case IXMETOR_701UHD To IXMETOR_802UHD
                Select Case pCh
                    Case 1
                        NumSizeV1.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V / 4
                        NumSizeV1.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V * 4
                    Case 2
                        NumSizeV2.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V / 4
                        NumSizeV2.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V * 4
                    Case 3
                        NumSizeV3.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V / 4
                        NumSizeV3.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V * 4
                    Case 4
                        NumSizeV4.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V / 4
                        NumSizeV4.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 2).V * 4
                End Select
            Case Else
                Select Case pCh
                    Case 1
                        NumSizeV1.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V / 4
                        NumSizeV1.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V * 4
                    Case 2
                        NumSizeV2.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V / 4
                        NumSizeV2.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V * 4
                    Case 3
                        NumSizeV3.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V / 4
                        NumSizeV3.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V * 4
                    Case 4
                        NumSizeV4.Minimum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V / 4
                        NumSizeV4.Maximum = stAspect(Output(pCh - 1).ResolutionStatus - 1).V * 4
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Same select-all behaviour as the other numeric controls.
    ''' </summary>
    Private Sub NumSizeV1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeV1.Enter
        Try
            If LoadFlag = EnumLoadFlag.noEvent Then
                CType(Me.ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The height range is refreshed each time the control gains focus.
    ''' </summary>
    Private Sub NumSizeV1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeV1.GotFocus
        SetValueOutputSizeV(1)
    End Sub

    Private Sub NumSizeV1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeV1.LostFocus
        mNumericUpDownLostFocus(NumSizeV1)
    End Sub

    Private Sub NumSizeV1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumSizeV1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Validation is cancelled while InEvent is set, as for the width control.
    ''' </summary>
    Private Sub NumSizeV1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumSizeV1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same flow as the width handler, but the height is stored in Output(0).SizeV before both
    ''' values are sent.
    ''' </summary>
    Private Sub NumSizeV1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeV1.ValueChanged
        Try
            If LoadFlag = EnumLoadFlag.noEvent Then
                LoadFlag = EnumLoadFlag.InEvent
                NumSizeV1.Enabled = False
                Output(0).SizeV = NumSizeV1.Value
                rMsg = SOSSend(1, NumSizeH1, NumSizeV1)
                LoadFlag = EnumLoadFlag.noEvent
                NumSizeV1.Enabled = True
                NumSizeV1.Focus()
            End If
        Catch ex As Exception
            ' Restores the flag and the control after a failure, so the form keeps accepting
            ' edits.
            LoadFlag = EnumLoadFlag.noEvent
            NumSizeV1.Enabled = True

        End Try
    End Sub

End Class
End Namespace
