' Event handlers for part of the video-output form: overscan numbers 8 and 9, the btnInAuto
' buttons numbered 5 to 9, input position H and V for numbers 5 to 9, and input size H for number
' 5. They share the form's LoadFlag as a gate. A value change or click acts only while the flag is
' noEvent, sets it to InEvent or InLoad while its send helper runs, and then puts it back to
' noEvent, so value changes made during a send start no further sends. While the flag is not
' noEvent, Enter skips text selection and the mouse wheel is swallowed, and under InEvent
' Validating also cancels. Each send helper gets a number plus that number's controls, and its
' reply lands in the shared rMsg field.
Imports System.ComponentModel

Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits Form

    ''' <summary>
    ''' Selects all the text in the active control's child at index 1 so typing replaces the whole
    ''' value. The cast to TextBox, the child index and a missing ActiveControl can each throw, and
    ''' the empty Catch discards any such exception, so entering the control never raises.
    ''' </summary>
    Private Sub numOverScan8_Enter(sender As Object, e As EventArgs) Handles numOverScan8.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' Reached only in the noEvent state, so no selection happens while a send or an InAuto
            ' load is running.
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every LostFocus handler here passes its own control to the shared mNumericUpDownLostFocus
    ''' helper, with no LoadFlag check.
    ''' </summary>
    Private Sub numOverScan8_LostFocus(sender As Object, e As EventArgs) Handles numOverScan8.LostFocus
        mNumericUpDownLostFocus(numOverScan8)
    End Sub

    ''' <summary>
    ''' Setting Handled on the HandledMouseEventArgs stops the NumericUpDown from stepping its value
    ''' for this wheel turn. So while LoadFlag is InEvent or InLoad, scrolling cannot change a value
    ''' mid-send; in the noEvent state the wheel steps normally and the change reaches ValueChanged.
    ''' </summary>
    Private Sub numOverScan8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOverScan8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Cancelling validation under InEvent keeps focus on the control while its send runs. Under
    ''' InLoad, which the btnInAuto handlers set, validation is not cancelled.
    ''' </summary>
    Private Sub numOverScan8_Validating(sender As Object, e As CancelEventArgs) Handles numOverScan8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends overscan number 8 from this control through SOVSend. The guard plus the InEvent flag
    ''' keep this from re-entering: if anything during the send changes a control value, that
    ''' control's ValueChanged exits at its first line.
    ''' </summary>
    Private Sub numOverScan8_ValueChanged(sender As Object, e As EventArgs) Handles numOverScan8.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' The control stays disabled for the length of the send, so the user cannot edit the value
        ' it is sending.
        numOverScan8.Enabled = False
        ' The reply is stored in rMsg and not inspected here; the btnInAuto handlers are the ones
        ' that read it.
        rMsg = SOVSend(8, numOverScan8)
        ' The flag is reset before Focus is called. If disabling the control moved focus away,
        ' Focus brings it back, and Enter then sees noEvent and selects the text again.
        LoadFlag = EnumLoadFlag.noEvent
        numOverScan8.Enabled = True
        numOverScan8.Focus()
    End Sub

    ''' <summary>
    ''' Text selection for the overscan 9 control, with the same active-control cast and swallowed
    ''' exceptions.
    ''' </summary>
    Private Sub numOverScan9_Enter(sender As Object, e As EventArgs) Handles numOverScan9.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hands overscan 9 to the shared lost-focus helper.
    ''' </summary>
    Private Sub numOverScan9_LostFocus(sender As Object, e As EventArgs) Handles numOverScan9.LostFocus
        mNumericUpDownLostFocus(numOverScan9)
    End Sub

    ''' <summary>
    ''' Swallows wheel steps on overscan 9 while a send or load holds LoadFlag.
    ''' </summary>
    Private Sub numOverScan9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOverScan9.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Keeps focus on overscan 9 while an InEvent send is running.
    ''' </summary>
    Private Sub numOverScan9_Validating(sender As Object, e As CancelEventArgs) Handles numOverScan9.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends overscan number 9 through SOVSend. The flag, disable, send, reset, enable and refocus
    ''' steps run in the same order as for number 8.
    ''' </summary>
    Private Sub numOverScan9_ValueChanged(sender As Object, e As EventArgs) Handles numOverScan9.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        numOverScan9.Enabled = False
        rMsg = SOVSend(9, numOverScan9)
        LoadFlag = EnumLoadFlag.noEvent
        numOverScan9.Enabled = True
        numOverScan9.Focus()
    End Sub

    ''' <summary>
    ''' Runs IASSend for number 5, passing all of that number's input controls (position, size, four
    ''' masks, the two aspect combos and overscan) plus True. It does nothing while another handler
    ''' holds LoadFlag. When gTimeOutFlag is set it shows STR003 and stops. Otherwise it sends only
    ''' after the user answers OK to the STR041 prompt.
    ''' </summary>
    Private Sub btnInAuto5_Click(sender As Object, e As EventArgs) Handles btnInAuto5.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, vbCritical) : Exit Sub
        End If
        If MsgBox(My.Resources.STR041, vbQuestion + vbOKCancel) = vbCancel Then Exit Sub
        ' InLoad instead of InEvent: ValueChanged handlers for any control changed during IASSend
        ' still exit at their guard, and the wheel is still swallowed, but Validating does not
        ' cancel.
        LoadFlag = EnumLoadFlag.InLoad
        btnInAuto5.Enabled = False
        ' The button is disabled first so a second click cannot queue another send.
        rMsg = IASSend(5, numInPosH5, numInPosV5, numInSizeH5, numInSizeV5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5, cmbInputAspect5, cmbAspectProcess5, numOverScan5, True)
        ' InStr gives the 1-based position of "@IAS" in the reply, or 0 when it is absent or the
        ' reply is empty. A nonzero position reads as True: for example, a reply "x@IAS…" gives 2
        ' and shows STR042. Without the marker, no message appears.
        If InStr(rMsg, "@IAS") Then
            MsgBox(My.Resources.STR042, vbInformation)
        End If
        ' Button and flag are restored after every normal return from IASSend, whether or not the
        ' marker was found.
        btnInAuto5.Enabled = True
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    ''' <summary>
    ''' Same confirm-and-send sequence for number 6; every argument to IASSend is the 6-suffixed
    ''' control.
    ''' </summary>
    Private Sub btnInAuto6_Click(sender As Object, e As EventArgs) Handles btnInAuto6.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, vbCritical) : Exit Sub
        End If
        If MsgBox(My.Resources.STR041, vbQuestion + vbOKCancel) = vbCancel Then Exit Sub
        LoadFlag = EnumLoadFlag.InLoad
        btnInAuto6.Enabled = False
        rMsg = IASSend(6, numInPosH6, numInPosV6, numInSizeH6, numInSizeV6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6, cmbInputAspect6, cmbAspectProcess6, numOverScan6, True)
        ' Success is judged only by the "@IAS" marker in the reply to the number 6 send.
        If InStr(rMsg, "@IAS") Then
            MsgBox(My.Resources.STR042, vbInformation)
        End If
        btnInAuto6.Enabled = True
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    ''' <summary>
    ''' Confirm-and-send for number 7, gated by LoadFlag and gTimeOutFlag like the others.
    ''' </summary>
    Private Sub btnInAuto7_Click(sender As Object, e As EventArgs) Handles btnInAuto7.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, vbCritical) : Exit Sub
        End If
        If MsgBox(My.Resources.STR041, vbQuestion + vbOKCancel) = vbCancel Then Exit Sub
        LoadFlag = EnumLoadFlag.InLoad
        btnInAuto7.Enabled = False
        rMsg = IASSend(7, numInPosH7, numInPosV7, numInSizeH7, numInSizeV7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7, cmbInputAspect7, cmbAspectProcess7, numOverScan7, True)
        If InStr(rMsg, "@IAS") Then
            MsgBox(My.Resources.STR042, vbInformation)
        End If
        btnInAuto7.Enabled = True
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    ''' <summary>
    ''' Confirm-and-send for number 8; its overscan argument is numOverScan8, whose own ValueChanged
    ''' stays silent under InLoad.
    ''' </summary>
    Private Sub btnInAuto8_Click(sender As Object, e As EventArgs) Handles btnInAuto8.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, vbCritical) : Exit Sub
        End If
        If MsgBox(My.Resources.STR041, vbQuestion + vbOKCancel) = vbCancel Then Exit Sub
        LoadFlag = EnumLoadFlag.InLoad
        btnInAuto8.Enabled = False
        rMsg = IASSend(8, numInPosH8, numInPosV8, numInSizeH8, numInSizeV8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8, cmbInputAspect8, cmbAspectProcess8, numOverScan8, True)
        If InStr(rMsg, "@IAS") Then
            MsgBox(My.Resources.STR042, vbInformation)
        End If
        btnInAuto8.Enabled = True
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    ''' <summary>
    ''' Confirm-and-send for number 9, passing numOverScan9 and the other 9-suffixed controls.
    ''' </summary>
    Private Sub btnInAuto9_Click(sender As Object, e As EventArgs) Handles btnInAuto9.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, vbCritical) : Exit Sub
        End If
        If MsgBox(My.Resources.STR041, vbQuestion + vbOKCancel) = vbCancel Then Exit Sub
        LoadFlag = EnumLoadFlag.InLoad
        btnInAuto9.Enabled = False
        rMsg = IASSend(9, numInPosH9, numInPosV9, numInSizeH9, numInSizeV9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9, cmbInputAspect9, cmbAspectProcess9, numOverScan9, True)
        If InStr(rMsg, "@IAS") Then
            MsgBox(My.Resources.STR042, vbInformation)
        End If
        btnInAuto9.Enabled = True
        LoadFlag = EnumLoadFlag.noEvent
    End Sub


    ''' <summary>
    ''' Enter fires before GotFocus, so the text is already selected when SetInputPosHValue runs.
    ''' </summary>
    Private Sub numInPosH5_Enter(sender As Object, e As EventArgs) Handles numInPosH5.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on each focus gain, which can include the Focus call at the end of ValueChanged, so
    ''' SetInputPosHValue(5) may run again after each send.
    ''' </summary>
    Private Sub numInPosH5_GotFocus(sender As Object, e As EventArgs) Handles numInPosH5.GotFocus
        SetInputPosHValue(5)
    End Sub

    Private Sub numInPosH5_LostFocus(sender As Object, e As EventArgs) Handles numInPosH5.LostFocus
        mNumericUpDownLostFocus(numInPosH5)
    End Sub

    Private Sub numInPosH5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosH5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosH5_Validating(sender As Object, e As CancelEventArgs) Handles numInPosH5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends position H and V of number 5 together through SNPSend, so changing either coordinate
    ''' resends the pair. Every SNPSend call here passes the number, then H, then V.
    ''' </summary>
    Private Sub numInPosH5_ValueChanged(sender As Object, e As EventArgs) Handles numInPosH5.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            ' Only this control is disabled; the V control of the same number stays enabled.
            numInPosH5.Enabled = False
            rMsg = SNPSend(5, numInPosH5, numInPosV5)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH5.Enabled = True
            numInPosH5.Focus()
        Catch ex As Exception
            ' If anything in the Try throws, the flag and Enabled are restored and the exception
            ' is discarded, so a stuck InEvent cannot block later edits and clicks. Focus is not
            ' restored on this path.
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH5.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Text selection for position H of number 6.
    ''' </summary>
    Private Sub numInPosH6_Enter(sender As Object, e As EventArgs) Handles numInPosH6.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position-H helper called with number 6 on focus gain.
    ''' </summary>
    Private Sub numInPosH6_GotFocus(sender As Object, e As EventArgs) Handles numInPosH6.GotFocus
        SetInputPosHValue(6)
    End Sub

    Private Sub numInPosH6_LostFocus(sender As Object, e As EventArgs) Handles numInPosH6.LostFocus
        mNumericUpDownLostFocus(numInPosH6)
    End Sub

    Private Sub numInPosH6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosH6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosH6_Validating(sender As Object, e As CancelEventArgs) Handles numInPosH6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the number 6 position pair, H then V, with the same catch-and-restore as number 5.
    ''' </summary>
    Private Sub numInPosH6_ValueChanged(sender As Object, e As EventArgs) Handles numInPosH6.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosH6.Enabled = False
            rMsg = SNPSend(6, numInPosH6, numInPosV6)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH6.Enabled = True
            numInPosH6.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH6.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Text selection for position H of number 7.
    ''' </summary>
    Private Sub numInPosH7_Enter(sender As Object, e As EventArgs) Handles numInPosH7.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position-H helper called with number 7 on focus gain.
    ''' </summary>
    Private Sub numInPosH7_GotFocus(sender As Object, e As EventArgs) Handles numInPosH7.GotFocus
        SetInputPosHValue(7)
    End Sub

    Private Sub numInPosH7_LostFocus(sender As Object, e As EventArgs) Handles numInPosH7.LostFocus
        mNumericUpDownLostFocus(numInPosH7)
    End Sub

    Private Sub numInPosH7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosH7.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosH7_Validating(sender As Object, e As CancelEventArgs) Handles numInPosH7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the number 7 position pair through SNPSend.
    ''' </summary>
    Private Sub numInPosH7_ValueChanged(sender As Object, e As EventArgs) Handles numInPosH7.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosH7.Enabled = False
            rMsg = SNPSend(7, numInPosH7, numInPosV7)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH7.Enabled = True
            numInPosH7.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH7.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Text selection for position H of number 8.
    ''' </summary>
    Private Sub numInPosH8_Enter(sender As Object, e As EventArgs) Handles numInPosH8.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position-H helper called with number 8 on focus gain.
    ''' </summary>
    Private Sub numInPosH8_GotFocus(sender As Object, e As EventArgs) Handles numInPosH8.GotFocus
        SetInputPosHValue(8)
    End Sub

    Private Sub numInPosH8_LostFocus(sender As Object, e As EventArgs) Handles numInPosH8.LostFocus
        mNumericUpDownLostFocus(numInPosH8)
    End Sub

    Private Sub numInPosH8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosH8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosH8_Validating(sender As Object, e As CancelEventArgs) Handles numInPosH8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the number 8 position pair through SNPSend.
    ''' </summary>
    Private Sub numInPosH8_ValueChanged(sender As Object, e As EventArgs) Handles numInPosH8.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosH8.Enabled = False
            rMsg = SNPSend(8, numInPosH8, numInPosV8)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH8.Enabled = True
            numInPosH8.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH8.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Text selection for position H of number 9.
    ''' </summary>
    Private Sub numInPosH9_Enter(sender As Object, e As EventArgs) Handles numInPosH9.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position-H helper called with number 9 on focus gain.
    ''' </summary>
    Private Sub numInPosH9_GotFocus(sender As Object, e As EventArgs) Handles numInPosH9.GotFocus
        SetInputPosHValue(9)
    End Sub

    Private Sub numInPosH9_LostFocus(sender As Object, e As EventArgs) Handles numInPosH9.LostFocus
        mNumericUpDownLostFocus(numInPosH9)
    End Sub

    Private Sub numInPosH9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosH9.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosH9_Validating(sender As Object, e As CancelEventArgs) Handles numInPosH9.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the number 9 position pair through SNPSend.
    ''' </summary>
    Private Sub numInPosH9_ValueChanged(sender As Object, e As EventArgs) Handles numInPosH9.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosH9.Enabled = False
            rMsg = SNPSend(9, numInPosH9, numInPosV9)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH9.Enabled = True
            numInPosH9.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosH9.Enabled = True

        End Try
    End Sub


    ''' <summary>
    ''' Vertical-position handlers mirror the horizontal ones, but the focus helper is
    ''' SetInputPosVValue.
    ''' </summary>
    Private Sub numInPosV5_Enter(sender As Object, e As EventArgs) Handles numInPosV5.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SetInputPosVValue is called with number 5 whenever this control gains focus.
    ''' </summary>
    Private Sub numInPosV5_GotFocus(sender As Object, e As EventArgs) Handles numInPosV5.GotFocus
        SetInputPosVValue(5)
    End Sub

    Private Sub numInPosV5_LostFocus(sender As Object, e As EventArgs) Handles numInPosV5.LostFocus
        mNumericUpDownLostFocus(numInPosV5)
    End Sub

    Private Sub numInPosV5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosV5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosV5_Validating(sender As Object, e As CancelEventArgs) Handles numInPosV5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Although this is the V handler, SNPSend still gets H first and V second, so both coordinates
    ''' of number 5 are resent whichever one changed.
    ''' </summary>
    Private Sub numInPosV5_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV5.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosV5.Enabled = False
            rMsg = SNPSend(5, numInPosH5, numInPosV5)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV5.Enabled = True
            numInPosV5.Focus()
        Catch ex As Exception
            ' Same recovery as the H handlers: the flag goes back to noEvent and this control is
            ' re-enabled, without refocus.
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV5.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Text selection for position V of number 6.
    ''' </summary>
    Private Sub numInPosV6_Enter(sender As Object, e As EventArgs) Handles numInPosV6.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position-V helper called with number 6 on focus gain.
    ''' </summary>
    Private Sub numInPosV6_GotFocus(sender As Object, e As EventArgs) Handles numInPosV6.GotFocus
        SetInputPosVValue(6)
    End Sub

    Private Sub numInPosV6_LostFocus(sender As Object, e As EventArgs) Handles numInPosV6.LostFocus
        mNumericUpDownLostFocus(numInPosV6)
    End Sub

    Private Sub numInPosV6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosV6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosV6_Validating(sender As Object, e As CancelEventArgs) Handles numInPosV6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the number 6 pair, H then V, when the V value changes.
    ''' </summary>
    Private Sub numInPosV6_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV6.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosV6.Enabled = False
            rMsg = SNPSend(6, numInPosH6, numInPosV6)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV6.Enabled = True
            numInPosV6.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV6.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Text selection for position V of number 7.
    ''' </summary>
    Private Sub numInPosV7_Enter(sender As Object, e As EventArgs) Handles numInPosV7.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position-V helper called with number 7 on focus gain.
    ''' </summary>
    Private Sub numInPosV7_GotFocus(sender As Object, e As EventArgs) Handles numInPosV7.GotFocus
        SetInputPosVValue(7)
    End Sub

    Private Sub numInPosV7_LostFocus(sender As Object, e As EventArgs) Handles numInPosV7.LostFocus
        mNumericUpDownLostFocus(numInPosV7)
    End Sub

    Private Sub numInPosV7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosV7.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosV7_Validating(sender As Object, e As CancelEventArgs) Handles numInPosV7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the number 7 pair when the V value changes.
    ''' </summary>
    Private Sub numInPosV7_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV7.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosV7.Enabled = False
            rMsg = SNPSend(7, numInPosH7, numInPosV7)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV7.Enabled = True
            numInPosV7.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV7.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Text selection for position V of number 8.
    ''' </summary>
    Private Sub numInPosV8_Enter(sender As Object, e As EventArgs) Handles numInPosV8.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position-V helper called with number 8 on focus gain.
    ''' </summary>
    Private Sub numInPosV8_GotFocus(sender As Object, e As EventArgs) Handles numInPosV8.GotFocus
        SetInputPosVValue(8)
    End Sub

    Private Sub numInPosV8_LostFocus(sender As Object, e As EventArgs) Handles numInPosV8.LostFocus
        mNumericUpDownLostFocus(numInPosV8)
    End Sub

    Private Sub numInPosV8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosV8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosV8_Validating(sender As Object, e As CancelEventArgs) Handles numInPosV8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the number 8 pair when the V value changes.
    ''' </summary>
    Private Sub numInPosV8_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV8.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosV8.Enabled = False
            rMsg = SNPSend(8, numInPosH8, numInPosV8)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV8.Enabled = True
            numInPosV8.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV8.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Text selection for position V of number 9.
    ''' </summary>
    Private Sub numInPosV9_Enter(sender As Object, e As EventArgs) Handles numInPosV9.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position-V helper called with number 9 on focus gain.
    ''' </summary>
    Private Sub numInPosV9_GotFocus(sender As Object, e As EventArgs) Handles numInPosV9.GotFocus
        SetInputPosVValue(9)
    End Sub

    Private Sub numInPosV9_LostFocus(sender As Object, e As EventArgs) Handles numInPosV9.LostFocus
        mNumericUpDownLostFocus(numInPosV9)
    End Sub

    Private Sub numInPosV9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosV9.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosV9_Validating(sender As Object, e As CancelEventArgs) Handles numInPosV9.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the number 9 pair when the V value changes.
    ''' </summary>
    Private Sub numInPosV9_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV9.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosV9.Enabled = False
            rMsg = SNPSend(9, numInPosH9, numInPosV9)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV9.Enabled = True
            numInPosV9.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV9.Enabled = True

        End Try
    End Sub


    ''' <summary>
    ''' Text selection for input size H of number 5, skipped while LoadFlag is held.
    ''' </summary>
    Private Sub numInSizeH5_Enter(sender As Object, e As EventArgs) Handles numInSizeH5.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numInSizeH5_GotFocus(sender As Object, e As EventArgs) Handles numInSizeH5.GotFocus
        ' Size uses SetValueInputSizeH rather than the position helpers, called with number 5.
        SetValueInputSizeH(5)
    End Sub

    Private Sub numInSizeH5_LostFocus(sender As Object, e As EventArgs) Handles numInSizeH5.LostFocus
        mNumericUpDownLostFocus(numInSizeH5)
    End Sub

    Private Sub numInSizeH5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeH5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInSizeH5_Validating(sender As Object, e As CancelEventArgs) Handles numInSizeH5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends size H and V of number 5 as a pair through SNSSend, in the same H, V order SNPSend
    ''' uses for positions, under the same InEvent gate.
    ''' </summary>
    Private Sub numInSizeH5_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeH5.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInSizeH5.Enabled = False
            rMsg = SNSSend(5, numInSizeH5, numInSizeV5)
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH5.Enabled = True
            numInSizeH5.Focus()
        Catch ex As Exception
            ' Recovery path: the flag is released and the control re-enabled so later size edits
            ' are not blocked.
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH5.Enabled = True

        End Try
    End Sub

End Class
End Namespace
