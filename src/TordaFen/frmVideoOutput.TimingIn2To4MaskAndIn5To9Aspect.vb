' Forwards each user edit of the video output form's mask edge boxes (inputs 2 to 4), auto buttons
' (inputs 2 to 4), aspect and aspect process combos (inputs 5 to 9) and overscan boxes (inputs 5
' to 7) to a send routine, passing the input number and the related controls. All handlers share
' the form's LoadFlag. They act only while it is noEvent, and the numeric and auto handlers switch
' it to InEvent or InLoad for the length of a send, so values changed during that time start no
' further send. Replies are stored in the shared rMsg field, which each send overwrites. Inside
' each change handler the order is fixed: set the flag, disable the control, send, restore the
' flag, re-enable, then refocus.
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On entry, when idle, selects all text in the second child of the active control, cast to
    ''' TextBox, so typing replaces the whole value. A failed cast or a missing child is swallowed
    ''' by the empty Catch.
    ''' </summary>
    Private Sub numInMaskRight3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight3.Enter
        Try
            ' Skipped while a load or send is running, so focus moves made by code leave the text
            ' selection alone.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each time input 3's right mask box takes focus, SetValueMaskRight is called with 3. No
    ''' LoadFlag check guards this call.
    ''' </summary>
    Private Sub numInMaskRight3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight3.GotFocus
        SetValueMaskRight(3)
    End Sub

    ''' <summary>
    ''' On leaving, the box is handed to mNumericUpDownLostFocus, which every numeric box in this
    ''' file calls.
    ''' </summary>
    Private Sub numInMaskRight3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight3.LostFocus
        mNumericUpDownLostFocus(numInMaskRight3)
    End Sub

    ''' <summary>
    ''' While LoadFlag is not noEvent, the wheel event is marked handled, so scrolling during a load
    ''' or send is discarded. The TypeOf test keeps the cast from throwing when the arguments are
    ''' plain MouseEventArgs.
    ''' </summary>
    Private Sub numInMaskRight3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskRight3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Validation is cancelled only in InEvent, that is, while a ValueChanged handler is sending.
    ''' InLoad does not cancel it.
    ''' </summary>
    Private Sub numInMaskRight3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInMaskRight3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends all four mask edges of input 3 together, so a change to the right edge also resends
    ''' top, left and bottom.
    ''' </summary>
    Private Sub numInMaskRight3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskRight3.ValueChanged
        Try
            ' Guards against re-entry: a value set by code during a load or during another send
            ' returns here without sending.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            ' The box is disabled during the call so it cannot change mid-send. Disabling drops
            ' focus, which is why Focus is called after it is re-enabled.
            numInMaskRight3.Enabled = False
            SNMSend(3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3)
            ' The flag must be back to noEvent before Focus runs, or the Enter handler would skip
            ' the select-all.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight3.Enabled = True
            numInMaskRight3.Focus()
        Catch ex As Exception
            ' On an exception the flag and the Enabled state are restored so later edits still
            ' send. Focus is not restored on this path.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight3.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Input 4's right mask box follows the same sequence as input 3's: select-all on Enter,
    ''' SetValueMaskRight(4) on focus, and a four-edge send on change.
    ''' </summary>
    Private Sub numInMaskRight4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInMaskRight4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight4.GotFocus
        SetValueMaskRight(4)
    End Sub

    Private Sub numInMaskRight4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight4.LostFocus
        mNumericUpDownLostFocus(numInMaskRight4)
    End Sub

    Private Sub numInMaskRight4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskRight4.MouseWheel
        ' Wheel steps are dropped only while a load or send is running; when idle they change the
        ' value and so raise ValueChanged.
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInMaskRight4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInMaskRight4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Input 4's own edge boxes are passed, so the send always covers input 4, whichever edge
    ''' changed.
    ''' </summary>
    Private Sub numInMaskRight4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskRight4.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskRight4.Enabled = False
            SNMSend(4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight4.Enabled = True
            numInMaskRight4.Focus()
        Catch ex As Exception
            ' Error path as for input 3: the flag is reset and the box re-enabled, without
            ' refocus.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight4.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Bottom mask box of input 2: select-all on entry, only when LoadFlag is noEvent.
    ''' </summary>
    Private Sub numInMaskBottom2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Focus calls SetValueMaskBottom rather than SetValueMaskRight, here with input number 2.
    ''' </summary>
    Private Sub numInMaskBottom2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom2.GotFocus
        SetValueMaskBottom(2)
    End Sub

    Private Sub numInMaskBottom2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom2.LostFocus
        mNumericUpDownLostFocus(numInMaskBottom2)
    End Sub

    Private Sub numInMaskBottom2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskBottom2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Only the InEvent state cancels validation; noEvent and InLoad let it run.
    ''' </summary>
    Private Sub numInMaskBottom2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInMaskBottom2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Example: editing input 2's bottom edge calls SNMSend(2, top2, left2, right2, bottom2), the
    ''' same call the other edge boxes of input 2 make.
    ''' </summary>
    Private Sub numInMaskBottom2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskBottom2.Enabled = False
            ' Disabled first, then sent, so a second wheel step or key press cannot queue a send
            ' for this box mid-call.
            SNMSend(2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom2.Enabled = True
            numInMaskBottom2.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom2.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Bottom mask box of input 3, handled like the right one: text selection on entry when idle.
    ''' </summary>
    Private Sub numInMaskBottom3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' SetValueMaskBottom(3) on every focus gain, whatever the LoadFlag state.
    ''' </summary>
    Private Sub numInMaskBottom3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom3.GotFocus
        SetValueMaskBottom(3)
    End Sub

    Private Sub numInMaskBottom3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom3.LostFocus
        mNumericUpDownLostFocus(numInMaskBottom3)
    End Sub

    Private Sub numInMaskBottom3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskBottom3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInMaskBottom3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInMaskBottom3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Changing input 3's bottom edge sends the same four-edge set for input 3 as a right-edge
    ''' change does.
    ''' </summary>
    Private Sub numInMaskBottom3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom3.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskBottom3.Enabled = False
            SNMSend(3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom3.Enabled = True
            ' Refocusing after re-enabling puts the cursor back in the box the user was editing.
            numInMaskBottom3.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom3.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Bottom mask box of input 4: same entry handling as the other edge boxes.
    ''' </summary>
    Private Sub numInMaskBottom4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passes 4 to SetValueMaskBottom on focus.
    ''' </summary>
    Private Sub numInMaskBottom4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom4.GotFocus
        SetValueMaskBottom(4)
    End Sub

    Private Sub numInMaskBottom4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom4.LostFocus
        mNumericUpDownLostFocus(numInMaskBottom4)
    End Sub

    Private Sub numInMaskBottom4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskBottom4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInMaskBottom4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInMaskBottom4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends input 4's four edges, guarded by and flagged with LoadFlag as in the other mask
    ''' handlers.
    ''' </summary>
    Private Sub numInMaskBottom4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom4.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskBottom4.Enabled = False
            SNMSend(4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom4.Enabled = True
            numInMaskBottom4.Focus()
        Catch ex As Exception
            ' On failure the state is restored so the next edit of any control can send.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom4.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Auto button for input 2: refuses to run while gTimeOutFlag is set, asks for confirmation,
    ''' then calls IASSend with input 2's position, size, mask, aspect, aspect process and overscan
    ''' controls and True.
    ''' </summary>
    Private Sub btnInAuto2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInAuto2.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        ' While the timeout flag is set, a critical message is shown and nothing is sent.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Cancel returns before LoadFlag is touched, so nothing needs restoring.
        If MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        ' InLoad makes every change handler here return early, so a control value altered while
        ' IASSend runs sends nothing back. Validating is not cancelled in this state.
        LoadFlag = EnumLoadFlag.InLoad
        btnInAuto2.Enabled = False
        rMsg = IASSend(2, numInPosH2, numInPosV2, numInSizeH2, numInSizeV2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2, cmbInputAspect2, cmbAspectProcess2, numOverScan2, True)
        ' InStr gives the 1-based position of "@IAS" in the reply, or 0 when it is absent. A reply
        ' beginning with "@IAS" gives 1 and shows the information message; a reply without it
        ' shows nothing.
        If InStr(rMsg, "@IAS") <> 0 Then
            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
        End If
        ' The button and the flag are restored in the reverse of the order they were set.
        btnInAuto2.Enabled = True
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    ''' <summary>
    ''' Same flow for input 3: timeout check, confirmation, then IASSend with input 3's controls
    ''' under InLoad.
    ''' </summary>
    Private Sub btnInAuto3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInAuto3.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        LoadFlag = EnumLoadFlag.InLoad
        btnInAuto3.Enabled = False
        rMsg = IASSend(3, numInPosH3, numInPosV3, numInSizeH3, numInSizeV3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3, cmbInputAspect3, cmbAspectProcess3, numOverScan3, True)
        ' The message appears only if the reply contains the marker somewhere.
        If InStr(rMsg, "@IAS") <> 0 Then
            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
        End If
        btnInAuto3.Enabled = True
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    ''' <summary>
    ''' Same flow for input 4, passing input 4's twelve controls and True.
    ''' </summary>
    Private Sub btnInAuto4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInAuto4.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        LoadFlag = EnumLoadFlag.InLoad
        btnInAuto4.Enabled = False
        rMsg = IASSend(4, numInPosH4, numInPosV4, numInSizeH4, numInSizeV4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4, cmbInputAspect4, cmbAspectProcess4, numOverScan4, True)
        If InStr(rMsg, "@IAS") <> 0 Then
            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
        End If
        btnInAuto4.Enabled = True
        ' Reset last, so the change handlers stay blocked until the button is usable again.
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    ''' <summary>
    ''' For the input 5 aspect combo, arrow keys are marked handled while idle, which is meant to
    ''' stop the keyboard from stepping through the choices. During a load the keys are left alone.
    ''' </summary>
    Private Sub cmbInputAspect5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbInputAspect5.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' When idle, the wheel event is marked handled so scrolling over the combo does not change the
    ''' choice. The cast sits inside the Try because the arguments may not be HandledMouseEventArgs.
    ''' </summary>
    Private Sub cmbInputAspect5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbInputAspect5.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A user choice sends the new SelectedIndex for input 5 through SAPSend. LoadFlag is only
    ''' checked here, not set, so no InEvent state covers this send.
    ''' </summary>
    Private Sub cmbInputAspect5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputAspect5.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        ' Disabling blocks another choice until SAPSend returns. The reply overwrites rMsg and is
        ' not checked.
        cmbInputAspect5.Enabled = False
        rMsg = SAPSend(5, cmbInputAspect5.SelectedIndex)
        cmbInputAspect5.Enabled = True
    End Sub
    ''' <summary>
    ''' Input 6 aspect combo: arrow keys are suppressed when idle, as for input 5.
    ''' </summary>
    Private Sub cmbInputAspect6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbInputAspect6.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression when idle; any exception from the cast is discarded.
    ''' </summary>
    Private Sub cmbInputAspect6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbInputAspect6.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' SelectedIndex is sent as it is, so a cleared selection would send -1.
    ''' </summary>
    Private Sub cmbInputAspect6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputAspect6.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbInputAspect6.Enabled = False
        rMsg = SAPSend(6, cmbInputAspect6.SelectedIndex)
        cmbInputAspect6.Enabled = True
    End Sub
    ''' <summary>
    ''' Input 7 aspect combo, keyboard handling as for inputs 5 and 6.
    ''' </summary>
    Private Sub cmbInputAspect7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbInputAspect7.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbInputAspect7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbInputAspect7.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends input 7's aspect index through SAPSend, with the combo disabled for the call.
    ''' </summary>
    Private Sub cmbInputAspect7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputAspect7.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbInputAspect7.Enabled = False
        rMsg = SAPSend(7, cmbInputAspect7.SelectedIndex)
        cmbInputAspect7.Enabled = True
    End Sub
    ''' <summary>
    ''' Input 8 aspect combo: arrow keys are marked handled when LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbInputAspect8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbInputAspect8.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbInputAspect8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbInputAspect8.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Input 8's choice goes to SAPSend with input number 8.
    ''' </summary>
    Private Sub cmbInputAspect8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputAspect8.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbInputAspect8.Enabled = False
        rMsg = SAPSend(8, cmbInputAspect8.SelectedIndex)
        cmbInputAspect8.Enabled = True
    End Sub
    ''' <summary>
    ''' Input 9 aspect combo, the last of the SAPSend group.
    ''' </summary>
    Private Sub cmbInputAspect9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbInputAspect9.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbInputAspect9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbInputAspect9.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Input 9's selected index is sent. Choices set by code during a load return at the guard.
    ''' </summary>
    Private Sub cmbInputAspect9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputAspect9.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbInputAspect9.Enabled = False
        rMsg = SAPSend(9, cmbInputAspect9.SelectedIndex)
        cmbInputAspect9.Enabled = True
    End Sub
    ''' <summary>
    ''' Aspect process combos for inputs 5 to 9 mirror the aspect combos but send through SARSend.
    ''' </summary>
    Private Sub cmbAspectProcess5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAspectProcess5.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel is marked handled when idle so the process choice changes only by an explicit
    ''' selection.
    ''' </summary>
    Private Sub cmbAspectProcess5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbAspectProcess5.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends input 5's process index via SARSend. Like the aspect combos, it leaves LoadFlag
    ''' unchanged.
    ''' </summary>
    Private Sub cmbAspectProcess5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAspectProcess5.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbAspectProcess5.Enabled = False
        rMsg = SARSend(5, cmbAspectProcess5.SelectedIndex)
        cmbAspectProcess5.Enabled = True
    End Sub
    ''' <summary>
    ''' Input 6 aspect process combo: keyboard handling as for input 5.
    ''' </summary>
    Private Sub cmbAspectProcess6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAspectProcess6.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbAspectProcess6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbAspectProcess6.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Input 6's process index is sent while the combo is disabled.
    ''' </summary>
    Private Sub cmbAspectProcess6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAspectProcess6.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbAspectProcess6.Enabled = False
        rMsg = SARSend(6, cmbAspectProcess6.SelectedIndex)
        cmbAspectProcess6.Enabled = True
    End Sub
    ''' <summary>
    ''' Input 7 aspect process combo, same arrow-key suppression.
    ''' </summary>
    Private Sub cmbAspectProcess7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAspectProcess7.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbAspectProcess7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbAspectProcess7.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' SARSend with 7 and the current index; rMsg receives the reply.
    ''' </summary>
    Private Sub cmbAspectProcess7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAspectProcess7.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbAspectProcess7.Enabled = False
        rMsg = SARSend(7, cmbAspectProcess7.SelectedIndex)
        cmbAspectProcess7.Enabled = True
    End Sub
    ''' <summary>
    ''' Input 8 aspect process combo.
    ''' </summary>
    Private Sub cmbAspectProcess8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAspectProcess8.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbAspectProcess8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbAspectProcess8.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends input 8's process index.
    ''' </summary>
    Private Sub cmbAspectProcess8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAspectProcess8.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbAspectProcess8.Enabled = False
        rMsg = SARSend(8, cmbAspectProcess8.SelectedIndex)
        cmbAspectProcess8.Enabled = True
    End Sub
    ''' <summary>
    ''' Input 9 aspect process combo.
    ''' </summary>
    Private Sub cmbAspectProcess9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAspectProcess9.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbAspectProcess9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbAspectProcess9.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends input 9's process index; skipped while a load or send is running.
    ''' </summary>
    Private Sub cmbAspectProcess9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAspectProcess9.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbAspectProcess9.Enabled = False
        rMsg = SARSend(9, cmbAspectProcess9.SelectedIndex)
        cmbAspectProcess9.Enabled = True
    End Sub
    ''' <summary>
    ''' Overscan box for input 5 selects its text on entry, like the mask boxes.
    ''' </summary>
    Private Sub numOverScan5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan5.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Overscan boxes have no GotFocus handler, unlike the mask boxes; they only share the
    ''' lost-focus routine.
    ''' </summary>
    Private Sub numOverScan5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan5.LostFocus
        mNumericUpDownLostFocus(numOverScan5)
    End Sub

    ''' <summary>
    ''' Wheel steps are discarded during a load or send.
    ''' </summary>
    Private Sub numOverScan5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOverScan5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Cancels validation while the ValueChanged send below holds InEvent.
    ''' </summary>
    Private Sub numOverScan5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numOverScan5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends input 5's overscan box through SOVSend under InEvent, which blocks re-entry and makes
    ''' Validating cancel.
    ''' </summary>
    Private Sub numOverScan5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOverScan5.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        numOverScan5.Enabled = False
        rMsg = SOVSend(5, numOverScan5)
        LoadFlag = EnumLoadFlag.noEvent
        numOverScan5.Enabled = True
        ' Focus is restored after the flag is reset, so the Enter handler can select the text
        ' again.
        numOverScan5.Focus()
    End Sub
    ''' <summary>
    ''' Overscan box for input 6 follows the input 5 pattern.
    ''' </summary>
    Private Sub numOverScan6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan6.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOverScan6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan6.LostFocus
        mNumericUpDownLostFocus(numOverScan6)
    End Sub

    Private Sub numOverScan6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOverScan6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numOverScan6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numOverScan6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' SOVSend receives 6 and the box itself. The reply is kept in rMsg only.
    ''' </summary>
    Private Sub numOverScan6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOverScan6.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        numOverScan6.Enabled = False
        rMsg = SOVSend(6, numOverScan6)
        LoadFlag = EnumLoadFlag.noEvent
        numOverScan6.Enabled = True
        numOverScan6.Focus()
    End Sub
    ''' <summary>
    ''' Overscan box for input 7, the last in this group.
    ''' </summary>
    Private Sub numOverScan7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan7.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOverScan7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan7.LostFocus
        mNumericUpDownLostFocus(numOverScan7)
    End Sub

    Private Sub numOverScan7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOverScan7.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' InEvent from the handler below is the only state that cancels validation.
    ''' </summary>
    Private Sub numOverScan7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numOverScan7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends input 7's overscan box with the same flag, disable, send, restore and refocus order as
    ''' inputs 5 and 6.
    ''' </summary>
    Private Sub numOverScan7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOverScan7.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        numOverScan7.Enabled = False
        rMsg = SOVSend(7, numOverScan7)
        LoadFlag = EnumLoadFlag.noEvent
        numOverScan7.Enabled = True
        numOverScan7.Focus()
    End Sub
End Class
End Namespace
