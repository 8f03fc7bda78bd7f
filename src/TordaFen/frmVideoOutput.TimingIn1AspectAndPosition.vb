' Event handlers and send helpers for the channel-1 scroll, aspect, overscan, monitor-aspect and
' input-position controls of the video output form, each turning a user edit into an @-prefixed
' text command sent through mSendMessage. Every sending handler first checks the shared LoadFlag
' and acts only when it is noEvent, so values that code writes into the controls while LoadFlag is
' set are not echoed back to the device. NumericUpDown edits hold LoadFlag at InEvent for the
' length of a send, which makes Validating cancel and blocks re-entry, and then put it back to
' noEvent. Position and size sends follow a non-error, non-empty reply with read-back commands
' (@GNM, @GNP) and reload the dependent masking or position controls from those replies. Position
' bounds are recomputed on focus from the matching size control and the stAspect table.
Imports System.ComponentModel

Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In normal operation (LoadFlag is noEvent) the wheel is marked handled so scrolling over the
    ''' combo box cannot change its selection. If the event args are not HandledMouseEventArgs, the
    ''' cast fails and the exception is swallowed, leaving the wheel to act normally.
    ''' </summary>
    Private Sub cmbScroll1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbScroll1.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disabling the combo box for the length of the blocking send keeps the user from picking
    ''' again before the reply arrives. LoadFlag is not changed here, so only the Enabled toggle
    ''' guards re-entry.
    ''' </summary>
    Private Sub cmbScroll1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbScroll1.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Return
        cmbScroll1.Enabled = False
        rMsg = STPSend(1, cmbTestPattern1, cmbScroll1) '*** 1.1.6
        cmbScroll1.Enabled = True
    End Sub

    Private Function SAPSend(ByVal pCh As Integer, ByVal pAspect As Integer) As [String]
        wMsg = "@SAP," & pCh & "," & pAspect
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        Return rMsg
    End Function

    ''' <summary>
    ''' When LoadFlag is noEvent, arrow keys are swallowed so the keyboard cannot step the selection
    ''' and fire a send for every intermediate item. Only an explicit pick from the list triggers
    ''' SelectedIndexChanged.
    ''' </summary>
    Private Sub cmbInputAspect1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbInputAspect1.KeyDown
        If LoadFlag = EnumLoadFlag.noEvent Then
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub cmbInputAspect1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbInputAspect1.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The selected index itself, not the item text, is the aspect value sent to the device. The
    ''' list order must therefore match the device's numbering.
    ''' </summary>
    Private Sub cmbInputAspect1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInputAspect1.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Return
        cmbInputAspect1.Enabled = False
        rMsg = SAPSend(1, cmbInputAspect1.SelectedIndex) '*** Version 1.1.7
        cmbInputAspect1.Enabled = True
    End Sub

    Private Function SARSend(ByVal pCh As Integer, ByVal pAspectRecover As Integer) As [String]
        wMsg = "@SAR," & pCh & "," & pAspectRecover
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        Return rMsg
    End Function

    Private Sub cmbAspectProcess1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbAspectProcess1.KeyDown
        If LoadFlag = EnumLoadFlag.noEvent Then
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub cmbAspectProcess1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbAspectProcess1.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends the process-combo index through SARSend, disabling the control for the duration of the
    ''' send in the same way as the other combo handlers.
    ''' </summary>
    Private Sub cmbAspectProcess1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAspectProcess1.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Return
        cmbAspectProcess1.Enabled = False
        rMsg = SARSend(1, cmbAspectProcess1.SelectedIndex) '*** Version 1.1.7
        cmbAspectProcess1.Enabled = True
    End Sub

    Private Function SOVSend(ByVal pCh As Integer, ByVal pOverScan As System.Windows.Forms.NumericUpDown) As [String]
        wMsg = "@SOV," & pCh & "," & pOverScan.Value
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        Return rMsg
    End Function

    ''' <summary>
    ''' Selects all text on entry so typing replaces the old value. It treats the second child of
    ''' the active control as the NumericUpDown's text box, and any cast or index failure is
    ''' ignored.
    ''' </summary>
    Private Sub numOverScan1_Enter(sender As Object, e As EventArgs) Handles numOverScan1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOverScan1_LostFocus(sender As Object, e As EventArgs) Handles numOverScan1.LostFocus
        ' Hands the control to the shared lost-focus helper mNumericUpDownLostFocus.
        Call mNumericUpDownLostFocus(numOverScan1)
    End Sub

    ''' <summary>
    ''' The condition here is the reverse of the combo-box wheel handlers: the wheel is suppressed
    ''' only while LoadFlag is not noEvent, such as during a send. The TypeOf check replaces the
    ''' Try/Catch used elsewhere.
    ''' </summary>
    Private Sub numOverScan1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles numOverScan1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub

    ''' <summary>
    ''' While a send is in progress, cancelling validation keeps focus on this control so focus
    ''' cannot move to a control whose handlers would run mid-send.
    ''' </summary>
    Private Sub numOverScan1_Validating(sender As Object, e As CancelEventArgs) Handles numOverScan1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Any nested ValueChanged that this send causes returns early, because LoadFlag is set to
    ''' InEvent before the command goes out.
    ''' </summary>
    Private Sub numOverScan1_ValueChanged(sender As Object, e As EventArgs) Handles numOverScan1.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Return
        LoadFlag = EnumLoadFlag.InEvent
        numOverScan1.Enabled = False
        rMsg = SOVSend(1, numOverScan1) '*** 1.1.7
        LoadFlag = EnumLoadFlag.noEvent
        numOverScan1.Enabled = True
        ' Focus is put back explicitly because disabling the control during the send takes focus
        ' away from it.
        numOverScan1.Focus()
    End Sub

    Private Function SUMSend(ByVal pCh As Integer, ByVal pMonitorAspect As System.Windows.Forms.ComboBox) As [String]
        wMsg = "@SUM," & pCh & "," & pMonitorAspect.SelectedIndex
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        Return rMsg
    End Function

    Private Sub cmbMonitorAspect1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMonitorAspect1.KeyDown
        If LoadFlag = EnumLoadFlag.noEvent Then
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub cmbMonitorAspect1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbMonitorAspect1.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends the monitor-aspect index through SUMSend with the same disable and re-enable pattern
    ''' as the other combo boxes.
    ''' </summary>
    Private Sub cmbMonitorAspect1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMonitorAspect1.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Return
        cmbMonitorAspect1.Enabled = False
        rMsg = SUMSend(1, cmbMonitorAspect1) '*** 1.1.7
        cmbMonitorAspect1.Enabled = True
    End Sub

    Private Function SNPSend(ByVal pInCh As Integer, ByVal pH As System.Windows.Forms.NumericUpDown, ByVal pV As System.Windows.Forms.NumericUpDown) As [String]
        Dim positionReply As [String]
        ' The current flag is saved and LoadFlag is forced to InEvent, so LoadFlag-guarded
        ' handlers ignore the mask values that LoadInputMasking writes below. SaveFlag is restored
        ' only on the full success path; on the other paths LoadFlag stays at InEvent, and the
        ' ValueChanged callers reset it to noEvent themselves.
        Dim SaveFlag As Int32 = LoadFlag : LoadFlag = EnumLoadFlag.InEvent : positionReply = ""
        rMsg = mSendMessage("@SNP," & pInCh & "," & pH.Value & "," & pV.Value, True, 3, False, True)
        ' InStr returns the 1-based match position, or 0 when there is no match, so any reply
        ' containing "@ERR,1" counts as true and shows the error text in red on the main panel's
        ' status strip.
        If InStr(rMsg, "@ERR,1") Then ' @ERR,1 {CR}
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            ' An empty reply is treated as no answer. Nothing is read back, and the function
            ' returns an empty string.
            If rMsg <> "" Then
                positionReply = rMsg
                ' The @GNM reply is left in rMsg, and LoadInputMasking is given only the channel
                ' and controls, so the masking values are read from state outside this method.
                rMsg = mSendMessage("@GNM," & pInCh, True, 3, True, True)
                If InStr(rMsg, "@ERR,1") Then ' @ERR,1 {CR}
                    frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Else
                    ' Channels 1 to 9 map to their own set of mask controls. Any other channel
                    ' number reloads nothing, but LoadFlag is still restored.
                    Select Case pInCh
                        Case 1 : Call LoadInputMasking(pInCh, numInMaskTop1, numInMaskLeft1, numInMaskRight1, numInMaskBottom1)
                        Case 2 : Call LoadInputMasking(pInCh, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2)
                        Case 3 : Call LoadInputMasking(pInCh, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3)
                        Case 4 : Call LoadInputMasking(pInCh, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4)
                        Case 5 : Call LoadInputMasking(pInCh, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5)
                        Case 6 : Call LoadInputMasking(pInCh, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6)
                        Case 7 : Call LoadInputMasking(pInCh, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7)
                        Case 8 : Call LoadInputMasking(pInCh, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8)
                        Case 9 : Call LoadInputMasking(pInCh, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9)
                    End Select
                    LoadFlag = SaveFlag
                End If
            End If
        End If
        Return positionReply
    End Function

    ' IMPORTANT!! If adding more input ports, look for "FIXME set InputPosition minimum and maximum values" in IXMETOR_V2 prior to changing this
    Private Sub SetInputPosHValue(ByVal pInCh As Integer)
        Select Case stMachineType
            ' For machine types from IXMETOR_701UHD to IXMETOR_802UHD, the table index is
            ' ResolutionStatus minus 2. For every other type it is minus 1. For example,
            ' ResolutionStatus 5 reads stAspect(3) on those machines and stAspect(4) otherwise.
            Case IXMETOR_701UHD To IXMETOR_802UHD
                Select Case pInCh
                    ' NumericUpDown moves Value to lie within a new Minimum or Maximum and then
                    ' raises ValueChanged. If the current position falls outside the new range
                    ' while LoadFlag is noEvent, this can send a new position.
                    Case 1 : numInPosH1.Minimum = numInSizeH1.Value * -1 : numInPosH1.Maximum = stAspect(Output(0).ResolutionStatus - 2).H
                    Case 2 : numInPosH2.Minimum = numInSizeH2.Value * -1 : numInPosH2.Maximum = stAspect(Output(0).ResolutionStatus - 2).H
                    Case 3 : numInPosH3.Minimum = numInSizeH3.Value * -1 : numInPosH3.Maximum = stAspect(Output(0).ResolutionStatus - 2).H
                    Case 4 : numInPosH4.Minimum = numInSizeH4.Value * -1 : numInPosH4.Maximum = stAspect(Output(0).ResolutionStatus - 2).H
                    Case 5 : numInPosH5.Minimum = numInSizeH5.Value * -1 : numInPosH5.Maximum = stAspect(Output(0).ResolutionStatus - 2).H
                    Case 6 : numInPosH6.Minimum = numInSizeH6.Value * -1 : numInPosH6.Maximum = stAspect(Output(0).ResolutionStatus - 2).H
                    Case 7 : numInPosH7.Minimum = numInSizeH7.Value * -1 : numInPosH7.Maximum = stAspect(Output(0).ResolutionStatus - 2).H
                    Case 8 : numInPosH8.Minimum = numInSizeH8.Value * -1 : numInPosH8.Maximum = stAspect(Output(0).ResolutionStatus - 2).H
                    Case 9 : numInPosH9.Minimum = numInSizeH9.Value * -1 : numInPosH9.Maximum = stAspect(Output(0).ResolutionStatus - 2).H
                End Select
            Case Else
                Select Case pInCh
                    Case 1 : numInPosH1.Minimum = numInSizeH1.Value * -1 : numInPosH1.Maximum = stAspect(Output(0).ResolutionStatus - 1).H
                    Case 2 : numInPosH2.Minimum = numInSizeH2.Value * -1 : numInPosH2.Maximum = stAspect(Output(0).ResolutionStatus - 1).H
                    Case 3 : numInPosH3.Minimum = numInSizeH3.Value * -1 : numInPosH3.Maximum = stAspect(Output(0).ResolutionStatus - 1).H
                    Case 4 : numInPosH4.Minimum = numInSizeH4.Value * -1 : numInPosH4.Maximum = stAspect(Output(0).ResolutionStatus - 1).H
                    Case 5 : numInPosH5.Minimum = numInSizeH5.Value * -1 : numInPosH5.Maximum = stAspect(Output(0).ResolutionStatus - 1).H
                    Case 6 : numInPosH6.Minimum = numInSizeH6.Value * -1 : numInPosH6.Maximum = stAspect(Output(0).ResolutionStatus - 1).H
                    Case 7 : numInPosH7.Minimum = numInSizeH7.Value * -1 : numInPosH7.Maximum = stAspect(Output(0).ResolutionStatus - 1).H
                    Case 8 : numInPosH8.Minimum = numInSizeH8.Value * -1 : numInPosH8.Maximum = stAspect(Output(0).ResolutionStatus - 1).H
                    Case 9 : numInPosH9.Minimum = numInSizeH9.Value * -1 : numInPosH9.Maximum = stAspect(Output(0).ResolutionStatus - 1).H
                End Select
        End Select
    End Sub

    Private Sub numInPosH1_Enter(sender As Object, e As EventArgs) Handles numInPosH1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Bounds are recomputed each time the box gains focus, so they follow the latest size value
    ''' and output resolution before the user edits.
    ''' </summary>
    Private Sub numInPosH1_GotFocus(sender As Object, e As EventArgs) Handles numInPosH1.GotFocus
        Call SetInputPosHValue(1)
    End Sub

    Private Sub numInPosH1_LostFocus(sender As Object, e As EventArgs) Handles numInPosH1.LostFocus
        Call mNumericUpDownLostFocus(numInPosH1)
    End Sub

    Private Sub numInPosH1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles numInPosH1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub

    Private Sub numInPosH1_Validating(sender As Object, e As CancelEventArgs) Handles numInPosH1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The Catch resets LoadFlag and re-enables the box so a failed send does not leave the form
    ''' stuck in InEvent. On that path focus is not restored.
    ''' </summary>
    Private Sub numInPosH1_ValueChanged(sender As Object, e As EventArgs) Handles numInPosH1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            LoadFlag = EnumLoadFlag.InEvent
            numInPosH1.Enabled = False
            ' Passes both channel-1 position boxes so the H edit is sent together with the current
            ' V value.
            rMsg = SNPSend(1, numInPosH1, numInPosV1) '*** 1.1.7
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH1.Enabled = True
            numInPosH1.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH1.Enabled = True
        End Try
    End Sub

    ' IMPORTANT!! If adding more input ports, look for "FIXME set InputPosition minimum and maximum values" in IXMETOR_V2 prior to changing this
    Private Sub SetInputPosVValue(ByVal pInCh As Integer)
        Select Case stMachineType
            Case IXMETOR_701UHD To IXMETOR_802UHD
                Select Case pInCh
                    Case 1 : numInPosV1.Minimum = numInSizeV1.Value * -1 : numInPosV1.Maximum = stAspect(Output(0).ResolutionStatus - 2).V
                    Case 2 : numInPosV2.Minimum = numInSizeV2.Value * -1 : numInPosV2.Maximum = stAspect(Output(0).ResolutionStatus - 2).V
                    Case 3 : numInPosV3.Minimum = numInSizeV3.Value * -1 : numInPosV3.Maximum = stAspect(Output(0).ResolutionStatus - 2).V
                    Case 4 : numInPosV4.Minimum = numInSizeV4.Value * -1 : numInPosV4.Maximum = stAspect(Output(0).ResolutionStatus - 2).V
                    Case 5 : numInPosV5.Minimum = numInSizeV5.Value * -1 : numInPosV5.Maximum = stAspect(Output(0).ResolutionStatus - 2).V
                    Case 6 : numInPosV6.Minimum = numInSizeV6.Value * -1 : numInPosV6.Maximum = stAspect(Output(0).ResolutionStatus - 2).V
                    Case 7 : numInPosV7.Minimum = numInSizeV7.Value * -1 : numInPosV7.Maximum = stAspect(Output(0).ResolutionStatus - 2).V
                    Case 8 : numInPosV8.Minimum = numInSizeV8.Value * -1 : numInPosV8.Maximum = stAspect(Output(0).ResolutionStatus - 2).V
                    Case 9 : numInPosV9.Minimum = numInSizeV9.Value * -1 : numInPosV9.Maximum = stAspect(Output(0).ResolutionStatus - 2).V
                End Select
            Case Else
                Select Case pInCh
                    Case 1 : numInPosV1.Minimum = numInSizeV1.Value * -1 : numInPosV1.Maximum = stAspect(Output(0).ResolutionStatus - 1).V
                    Case 2 : numInPosV2.Minimum = numInSizeV2.Value * -1 : numInPosV2.Maximum = stAspect(Output(0).ResolutionStatus - 1).V
                    Case 3 : numInPosV3.Minimum = numInSizeV3.Value * -1 : numInPosV3.Maximum = stAspect(Output(0).ResolutionStatus - 1).V
                    Case 4 : numInPosV4.Minimum = numInSizeV4.Value * -1 : numInPosV4.Maximum = stAspect(Output(0).ResolutionStatus - 1).V
                    Case 5 : numInPosV5.Minimum = numInSizeV5.Value * -1 : numInPosV5.Maximum = stAspect(Output(0).ResolutionStatus - 1).V
                    Case 6 : numInPosV6.Minimum = numInSizeV6.Value * -1 : numInPosV6.Maximum = stAspect(Output(0).ResolutionStatus - 1).V
                    Case 7 : numInPosV7.Minimum = numInSizeV7.Value * -1 : numInPosV7.Maximum = stAspect(Output(0).ResolutionStatus - 1).V
                    Case 8 : numInPosV8.Minimum = numInSizeV8.Value * -1 : numInPosV8.Maximum = stAspect(Output(0).ResolutionStatus - 1).V
                    Case 9 : numInPosV9.Minimum = numInSizeV9.Value * -1 : numInPosV9.Maximum = stAspect(Output(0).ResolutionStatus - 1).V
                End Select
        End Select
    End Sub

    Private Sub numInPosV1_Enter(sender As Object, e As EventArgs) Handles numInPosV1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' As on the horizontal box, the vertical bounds are refreshed on focus.
    ''' </summary>
    Private Sub numInPosV1_GotFocus(sender As Object, e As EventArgs) Handles numInPosV1.GotFocus
        Call SetInputPosVValue(1)
    End Sub

    Private Sub numInPosV1_LostFocus(sender As Object, e As EventArgs) Handles numInPosV1.LostFocus
        Call mNumericUpDownLostFocus(numInPosV1)
    End Sub

    Private Sub numInPosV1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles numInPosV1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub

    Private Sub numInPosV1_Validating(sender As Object, e As CancelEventArgs) Handles numInPosV1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    Private Sub numInPosV1_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            LoadFlag = EnumLoadFlag.InEvent
            numInPosV1.Enabled = False
            ' The same SNPSend call as the H handler, so either axis edit sends the full pair.
            rMsg = SNPSend(1, numInPosH1, numInPosV1) '*** 1.1.7
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV1.Enabled = True
            numInPosV1.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV1.Enabled = True
        End Try
    End Sub

    Private Function SNSSend(ByVal pInCh As Integer, ByVal pH As System.Windows.Forms.NumericUpDown, ByVal pV As System.Windows.Forms.NumericUpDown) As [String]
        Dim sizeReply As [String] = ""

        rMsg = mSendMessage("@SNS," & pInCh & "," & pH.Value & "," & pV.Value, True, 3, False, True)

        If InStr(rMsg, "@ERR,1") Then ' @ERR,1 {CR}
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            If rMsg <> "" Then
                sizeReply = rMsg

                ' @GNP is sent without a channel number, although the reload below targets only
                ' pInCh's position boxes.
                rMsg = mSendMessage("@GNP", True, 3, False, True)
                If InStr(rMsg, "@ERR,1") Then ' @ERR,1 {CR}
                    frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Else
                    Select Case pInCh
                        Case 1 : Call LoadInputPosition(pInCh, numInPosH1, numInPosV1)
                        Case 2 : Call LoadInputPosition(pInCh, numInPosH2, numInPosV2)
                        Case 3 : Call LoadInputPosition(pInCh, numInPosH3, numInPosV3)
                        Case 4 : Call LoadInputPosition(pInCh, numInPosH4, numInPosV4)
                        Case 5 : Call LoadInputPosition(pInCh, numInPosH5, numInPosV5)
                        Case 6 : Call LoadInputPosition(pInCh, numInPosH6, numInPosV6)
                        Case 7 : Call LoadInputPosition(pInCh, numInPosH7, numInPosV7)
                        Case 8 : Call LoadInputPosition(pInCh, numInPosH8, numInPosV8)
                        Case 9 : Call LoadInputPosition(pInCh, numInPosH9, numInPosV9)
                    End Select

                    ' The masking read-back runs only if the position read-back did not return
                    ' "@ERR,1". The first error reply stops the chain.
                    rMsg = mSendMessage("@GNM," & pInCh, True, 3, True, True)
                    If InStr(rMsg, "@ERR,1") Then ' @ERR,1 {CR}
                        frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                    Else
                        Select Case pInCh
                            Case 1 : Call LoadInputMasking(pInCh, numInMaskTop1, numInMaskLeft1, numInMaskRight1, numInMaskBottom1)
                            Case 2 : Call LoadInputMasking(pInCh, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2)
                            Case 3 : Call LoadInputMasking(pInCh, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3)
                            Case 4 : Call LoadInputMasking(pInCh, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4)
                            Case 5 : Call LoadInputMasking(pInCh, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5)
                            Case 6 : Call LoadInputMasking(pInCh, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6)
                            Case 7 : Call LoadInputMasking(pInCh, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7)
                            Case 8 : Call LoadInputMasking(pInCh, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8)
                            Case 9 : Call LoadInputMasking(pInCh, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9)
                        End Select
                    End If
                End If
            End If
        End If

        ' Returns the @SNS reply even when a later read-back fails. It is empty only when the size
        ' command itself failed or got no answer.
        Return sizeReply

    End Function


End Class
End Namespace
