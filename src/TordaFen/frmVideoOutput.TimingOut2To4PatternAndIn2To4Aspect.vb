' Handles user edits to per-channel video output settings for channels 2 to 4 and forwards each
' change to a send routine, passing the channel number and the relevant controls. The shared
' LoadFlag field gates every guarded handler. Changes arriving while it is InEvent or InLoad are
' ignored, and a handler that sends raises it so that the events its own send causes are not sent
' back. Each reply is stored in the shared rMsg field, and only the auto-adjust buttons examine
' it. The auto-adjust buttons also check gTimeOutFlag and ask for confirmation before sending.
Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects all text in the spin box when it is entered, so typing replaces the value. It reads
    ''' ActiveControl rather than sender and takes child index 1 as the editing box. If that child
    ''' is missing or is not a TextBox, the cast throws and the empty Catch leaves the selection
    ''' unchanged. Nothing happens unless LoadFlag is noEvent.
    ''' </summary>
    Private Sub NumMaskBottom4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll() 'update to the text box portion of the control
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every focus gain without checking LoadFlag and passes channel number 4 to
    ''' SetValueOutputMaskBottom. The Focus call at the end of ValueChanged can raise it again after
    ''' a send.
    ''' </summary>
    Private Sub NumMaskBottom4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom4.GotFocus
        Call SetValueOutputMaskBottom(4)
    End Sub

    ''' <summary>
    ''' Hands the control itself to the shared mNumericUpDownLostFocus helper, with no LoadFlag
    ''' check.
    ''' </summary>
    Private Sub NumMaskBottom4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom4.LostFocus
        Call mNumericUpDownLostFocus(NumMaskBottom4)
    End Sub

    ''' <summary>
    ''' In the normal noEvent state the wheel is left alone and steps the value. Only while LoadFlag
    ''' is InEvent or InLoad is the wheel marked handled, so the value does not step. The TypeOf
    ''' test keeps the cast from throwing on a plain MouseEventArgs, so no Try is needed.
    ''' </summary>
    Private Sub NumMaskBottom4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskBottom4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Cancelling validation while LoadFlag is InEvent keeps focus from leaving during a send. In
    ''' the noEvent and InLoad states validation passes.
    ''' </summary>
    Private Sub NumMaskBottom4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskBottom4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends all eight geometry values of channel 4 in one SOMSend call whenever the bottom mask
    ''' changes. The device therefore gets the new bottom value together with the current top, left,
    ''' right, position and size.
    ''' </summary>
    Private Sub NumMaskBottom4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom4.ValueChanged

        Try
            ' A change made while LoadFlag is not noEvent is ignored rather than sent, including
            ' one raised during this handler's own send.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            ' Raising InEvent before the send makes the guards of the other handlers exit.
            ' Disabling the control stops further edits until SOMSend returns.
            LoadFlag = EnumLoadFlag.InEvent
            NumMaskBottom4.Enabled = False
            Call SOMSend(4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4)
            ' The flag is cleared and the control re-enabled before Focus. A disabled control
            ' cannot take focus, and the Enter handler only reselects the text when it sees
            ' noEvent.
            LoadFlag = EnumLoadFlag.noEvent
            NumMaskBottom4.Enabled = True
            NumMaskBottom4.Focus()
        Catch ex As Exception
            ' On any exception the flag and Enabled state are restored so later edits can still be
            ' sent. Focus is not moved back in this path.
            LoadFlag = EnumLoadFlag.noEvent
            NumMaskBottom4.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Runs the auto adjust for channel 2. Checks run in this order: busy state, then the timeout
    ''' flag (shows STR003 and stops), then the OK/Cancel question STR041. Only after all three does
    ''' LoadFlag become InLoad.
    ''' </summary>
    Private Sub btnAuto2_Click(sender As Object, e As EventArgs) Handles btnAuto2.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        If MsgBox(My.Resources.STR041, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        ' InLoad makes every guarded handler exit while OASSend runs, including ValueChanged on
        ' the eight controls passed to it.
        LoadFlag = EnumLoadFlag.InLoad
        btnAuto2.Enabled = False
        ' Arguments go in position, size, then mask order here, whereas SOMSend takes the mask
        ' controls first. The reply lands in the shared rMsg field.
        rMsg = OASSend(2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, True)
        ' InStr is 1-based and returns 0 when "@OAS" is absent, so the empty first branch covers a
        ' reply without the tag. A reply starting with "@OAS" gives 1 and shows STR042.
        If InStr(rMsg, "@OAS") = 0 Then
        Else
            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
        End If
        ' The button comes back before LoadFlag returns to noEvent, which ends the InLoad window.
        btnAuto2.Enabled = True
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    ''' <summary>
    ''' Same confirm, timeout and InLoad sequence as btnAuto2_Click, for channel 3 and its position,
    ''' size and mask controls.
    ''' </summary>
    Private Sub btnAuto3_Click(sender As Object, e As EventArgs) Handles btnAuto3.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        If MsgBox(My.Resources.STR041, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        LoadFlag = EnumLoadFlag.InLoad
        btnAuto3.Enabled = False
        rMsg = OASSend(3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, True)
        ' As for channel 2, STR042 appears only when the reply contains "@OAS".
        If InStr(rMsg, "@OAS") = 0 Then
        Else
            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
        End If
        btnAuto3.Enabled = True
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    ''' <summary>
    ''' Same sequence as btnAuto2_Click, for channel 4 and its position, size and mask controls.
    ''' </summary>
    Private Sub btnAuto4_Click(sender As Object, e As EventArgs) Handles btnAuto4.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        If MsgBox(My.Resources.STR041, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        LoadFlag = EnumLoadFlag.InLoad
        btnAuto4.Enabled = False
        ' Channel 4 controls in position, size, mask order, with the same trailing True.
        rMsg = OASSend(4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, True)
        If InStr(rMsg, "@OAS") = 0 Then
        Else
            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
        End If
        btnAuto4.Enabled = True
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    ''' <summary>
    ''' Arrow keys are reported as handled only in the noEvent state. When LoadFlag is busy the
    ''' handler exits and leaves them alone. Or evaluates all four comparisons, which is harmless
    ''' for plain key tests.
    ''' </summary>
    Private Sub cmbTestPattern2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbTestPattern2.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' For the combos the wheel test is the reverse of the spin boxes: the wheel is consumed in the
    ''' normal noEvent state and passed through while LoadFlag is busy. There is no TypeOf check, so
    ''' other argument types throw and the empty Catch ignores them.
    ''' </summary>
    Private Sub cmbTestPattern2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbTestPattern2.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends the pattern and scroll selections of channel 2 together, then lets SetScroll update
    ''' cmbScroll2 from the new pattern index. LoadFlag is not changed here, so only the Enabled
    ''' toggle covers the send.
    ''' </summary>
    Private Sub cmbTestPattern2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTestPattern2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        cmbTestPattern2.Enabled = False
        ' The send comes before SetScroll, so the device receives the scroll selection as it stood
        ' before SetScroll runs.
        rMsg = STPSend(2, cmbTestPattern2, cmbScroll2)
        SetScroll(cmbTestPattern2.SelectedIndex, cmbScroll2)
        cmbTestPattern2.Enabled = True
    End Sub
    ''' <summary>
    ''' Arrow-key handling for channel 3's pattern combo, same rule as channel 2.
    ''' </summary>
    Private Sub cmbTestPattern3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbTestPattern3.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Consumes the wheel only in the noEvent state, like the channel 2 pattern combo.
    ''' </summary>
    Private Sub cmbTestPattern3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbTestPattern3.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Channel 3 version: STPSend with both channel 3 combos, then SetScroll with the pattern
    ''' index.
    ''' </summary>
    Private Sub cmbTestPattern3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTestPattern3.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        cmbTestPattern3.Enabled = False
        rMsg = STPSend(3, cmbTestPattern3, cmbScroll3)
        SetScroll(cmbTestPattern3.SelectedIndex, cmbScroll3)
        cmbTestPattern3.Enabled = True
    End Sub
    ''' <summary>
    ''' Arrow-key handling for channel 4's pattern combo.
    ''' </summary>
    Private Sub cmbTestPattern4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbTestPattern4.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel consumed only in the noEvent state.
    ''' </summary>
    Private Sub cmbTestPattern4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbTestPattern4.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Channel 4 version of the pattern send followed by SetScroll.
    ''' </summary>
    Private Sub cmbTestPattern4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTestPattern4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        cmbTestPattern4.Enabled = False
        rMsg = STPSend(4, cmbTestPattern4, cmbScroll4)
        SetScroll(cmbTestPattern4.SelectedIndex, cmbScroll4)
        cmbTestPattern4.Enabled = True
    End Sub
    ''' <summary>
    ''' Same arrow-key rule as the pattern combos, for the scroll selection of channel 2.
    ''' </summary>
    Private Sub cmbScroll2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbScroll2.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Unlike the other combo wheel handlers, this one has no LoadFlag check. The wheel is consumed
    ''' in every state whenever the args are HandledMouseEventArgs.
    ''' </summary>
    Private Sub cmbScroll2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbScroll2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A scroll change resends both combos of channel 2 through the same STPSend the pattern combo
    ''' uses, but does not call SetScroll.
    ''' </summary>
    Private Sub cmbScroll2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbScroll2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        cmbScroll2.Enabled = False
        rMsg = STPSend(2, cmbTestPattern2, cmbScroll2)
        cmbScroll2.Enabled = True
    End Sub
    ''' <summary>
    ''' Arrow-key rule for channel 3's scroll combo.
    ''' </summary>
    Private Sub cmbScroll3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbScroll3.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub
    ''' <summary>
    ''' This scroll combo does check LoadFlag before consuming the wheel.
    ''' </summary>
    Private Sub cmbScroll3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbScroll3.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Resends pattern and scroll for channel 3 without calling SetScroll.
    ''' </summary>
    Private Sub cmbScroll3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbScroll3.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        cmbScroll3.Enabled = False
        rMsg = STPSend(3, cmbTestPattern3, cmbScroll3)
        cmbScroll3.Enabled = True
    End Sub
    ''' <summary>
    ''' Arrow-key rule for channel 4's scroll combo.
    ''' </summary>
    Private Sub cmbScroll4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbScroll4.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Wheel consumed only in the noEvent state.
    ''' </summary>
    Private Sub cmbScroll4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbScroll4.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Resends pattern and scroll for channel 4 without calling SetScroll.
    ''' </summary>
    Private Sub cmbScroll4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbScroll4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        cmbScroll4.Enabled = False
        rMsg = STPSend(4, cmbTestPattern4, cmbScroll4)
        cmbScroll4.Enabled = True
    End Sub
    ''' <summary>
    ''' Arrow-key rule for the input aspect combo of channel 2.
    ''' </summary>
    Private Sub cmbInputAspect2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbInputAspect2.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel consumed only in the noEvent state.
    ''' </summary>
    Private Sub cmbInputAspect2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbInputAspect2.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends the raw SelectedIndex of the aspect combo. When nothing is selected that index is -1
    ''' and is passed on as is.
    ''' </summary>
    Private Sub cmbInputAspect2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbInputAspect2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbInputAspect2.Enabled = False
        rMsg = SAPSend(2, cmbInputAspect2.SelectedIndex)
        cmbInputAspect2.Enabled = True
    End Sub
    ''' <summary>
    ''' Arrow-key rule for channel 3's input aspect combo.
    ''' </summary>
    Private Sub cmbInputAspect3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbInputAspect3.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel consumed only in the noEvent state.
    ''' </summary>
    Private Sub cmbInputAspect3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbInputAspect3.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Channel 3 version of the SAPSend call with the selected index.
    ''' </summary>
    Private Sub cmbInputAspect3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbInputAspect3.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbInputAspect3.Enabled = False
        rMsg = SAPSend(3, cmbInputAspect3.SelectedIndex)
        cmbInputAspect3.Enabled = True
    End Sub
    ''' <summary>
    ''' Arrow-key rule for channel 4's input aspect combo.
    ''' </summary>
    Private Sub cmbInputAspect4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbInputAspect4.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel consumed only in the noEvent state.
    ''' </summary>
    Private Sub cmbInputAspect4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbInputAspect4.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Channel 4 version of the SAPSend call with the selected index.
    ''' </summary>
    Private Sub cmbInputAspect4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbInputAspect4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbInputAspect4.Enabled = False
        rMsg = SAPSend(4, cmbInputAspect4.SelectedIndex)
        cmbInputAspect4.Enabled = True
    End Sub
    ''' <summary>
    ''' Arrow-key rule for the aspect process combo of channel 2.
    ''' </summary>
    Private Sub cmbAspectProcess2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAspectProcess2.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel consumed only in the noEvent state.
    ''' </summary>
    Private Sub cmbAspectProcess2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbAspectProcess2.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Passes the process combo's index to SARSend, with the same guard and Enabled toggle as the
    ''' input aspect handlers.
    ''' </summary>
    Private Sub cmbAspectProcess2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAspectProcess2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbAspectProcess2.Enabled = False
        rMsg = SARSend(2, cmbAspectProcess2.SelectedIndex)
        cmbAspectProcess2.Enabled = True
    End Sub
    ''' <summary>
    ''' Arrow-key rule for channel 3's aspect process combo.
    ''' </summary>
    Private Sub cmbAspectProcess3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAspectProcess3.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel consumed only in the noEvent state.
    ''' </summary>
    Private Sub cmbAspectProcess3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbAspectProcess3.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Channel 3 version of the SARSend call.
    ''' </summary>
    Private Sub cmbAspectProcess3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAspectProcess3.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbAspectProcess3.Enabled = False
        rMsg = SARSend(3, cmbAspectProcess3.SelectedIndex)
        cmbAspectProcess3.Enabled = True
    End Sub
    ''' <summary>
    ''' Arrow-key rule for channel 4's aspect process combo.
    ''' </summary>
    Private Sub cmbAspectProcess4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAspectProcess4.KeyDown
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel consumed only in the noEvent state.
    ''' </summary>
    Private Sub cmbAspectProcess4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbAspectProcess4.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Channel 4 version of the SARSend call.
    ''' </summary>
    Private Sub cmbAspectProcess4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAspectProcess4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        cmbAspectProcess4.Enabled = False
        rMsg = SARSend(4, cmbAspectProcess4.SelectedIndex)
        cmbAspectProcess4.Enabled = True
    End Sub
    ''' <summary>
    ''' Same select-all on entry as the mask spin box, for channel 2's overscan value.
    ''' </summary>
    Private Sub numOverScan2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll() 'update to the text box portion of the control
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Forwards to the shared lost-focus helper.
    ''' </summary>
    Private Sub numOverScan2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan2.LostFocus
        Call mNumericUpDownLostFocus(numOverScan2)
    End Sub
    ''' <summary>
    ''' Like the mask spin box, the wheel is blocked only while LoadFlag is busy.
    ''' </summary>
    Private Sub numOverScan2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOverScan2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    ''' <summary>
    ''' Keeps focus in the control while a send holds LoadFlag at InEvent.
    ''' </summary>
    Private Sub numOverScan2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numOverScan2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Same InEvent, disable, send and refocus sequence as the mask handler. Only the single
    ''' overscan control goes to SOVSend, and there is no Try block.
    ''' </summary>
    Private Sub numOverScan2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan2.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        numOverScan2.Enabled = False
        ' The reply is stored in rMsg and not examined here.
        rMsg = SOVSend(2, numOverScan2)
        LoadFlag = EnumLoadFlag.noEvent
        numOverScan2.Enabled = True
        numOverScan2.Focus()
    End Sub
    ''' <summary>
    ''' Select-all on entry for channel 3's overscan value.
    ''' </summary>
    Private Sub numOverScan3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll() 'update to the text box portion of the control
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numOverScan3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan3.LostFocus
        Call mNumericUpDownLostFocus(numOverScan3)
    End Sub
    Private Sub numOverScan3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOverScan3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numOverScan3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numOverScan3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Channel 3 overscan send, same order of flag, Enabled and Focus steps.
    ''' </summary>
    Private Sub numOverScan3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan3.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        numOverScan3.Enabled = False
        rMsg = SOVSend(3, numOverScan3)
        LoadFlag = EnumLoadFlag.noEvent
        numOverScan3.Enabled = True
        numOverScan3.Focus()
    End Sub
    ''' <summary>
    ''' Select-all on entry for channel 4's overscan value.
    ''' </summary>
    Private Sub numOverScan4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll() 'update to the text box portion of the control
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numOverScan4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan4.LostFocus
        Call mNumericUpDownLostFocus(numOverScan4)
    End Sub
    Private Sub numOverScan4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOverScan4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numOverScan4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numOverScan4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Channel 4 overscan send, same order of flag, Enabled and Focus steps.
    ''' </summary>
    Private Sub numOverScan4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOverScan4.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        numOverScan4.Enabled = False
        rMsg = SOVSend(4, numOverScan4)
        LoadFlag = EnumLoadFlag.noEvent
        numOverScan4.Enabled = True
        numOverScan4.Focus()
    End Sub
    ''' <summary>
    ''' Select-all on entry for channel 2's input horizontal position.
    ''' </summary>
    Private Sub numInPosH2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll() 'update to the text box portion of the control
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Passes channel number 2 to SetInputPosHValue on every focus gain, without checking LoadFlag.
    ''' </summary>
    Private Sub numInPosH2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH2.GotFocus
        Call SetInputPosHValue(2)
    End Sub
    Private Sub numInPosH2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH2.LostFocus
        Call mNumericUpDownLostFocus(numInPosH2)
    End Sub
    Private Sub numInPosH2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInPosH2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInPosH2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInPosH2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Sends horizontal and vertical position together through SNPSend. A horizontal change
    ''' therefore also resends the current vertical value of channel 2.
    ''' </summary>
    Private Sub numInPosH2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosH2.Enabled = False
            rMsg = SNPSend(2, numInPosH2, numInPosV2)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH2.Enabled = True
            numInPosH2.Focus()
        Catch ex As Exception
            ' Restores the flag and the control after an exception, so the field stays usable.
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH2.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Select-all on entry for channel 3's input horizontal position.
    ''' </summary>
    Private Sub numInPosH3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll() 'update to the text box portion of the control
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Passes channel number 3 to SetInputPosHValue on focus.
    ''' </summary>
    Private Sub numInPosH3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH3.GotFocus
        Call SetInputPosHValue(3)
    End Sub
    Private Sub numInPosH3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH3.LostFocus
        Call mNumericUpDownLostFocus(numInPosH3)
    End Sub
    Private Sub numInPosH3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInPosH3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInPosH3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInPosH3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Channel 3 version: both position controls go to SNPSend, under the InEvent flag.
    ''' </summary>
    Private Sub numInPosH3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH3.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosH3.Enabled = False
            rMsg = SNPSend(3, numInPosH3, numInPosV3)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH3.Enabled = True
            numInPosH3.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH3.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Select-all on entry for channel 4's input horizontal position.
    ''' </summary>
    Private Sub numInPosH4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll() 'update to the text box portion of the control
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Passes channel number 4 to SetInputPosHValue on focus.
    ''' </summary>
    Private Sub numInPosH4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH4.GotFocus
        Call SetInputPosHValue(4)
    End Sub
    Private Sub numInPosH4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH4.LostFocus
        Call mNumericUpDownLostFocus(numInPosH4)
    End Sub
    ''' <summary>
    ''' The wheel is blocked only while LoadFlag is busy, as for the other spin boxes.
    ''' </summary>
    Private Sub numInPosH4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInPosH4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    ''' <summary>
    ''' Keeps focus in channel 4's position field while LoadFlag is InEvent.
    ''' </summary>
    Private Sub numInPosH4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInPosH4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

End Class
End Namespace
