Namespace TordaFen
Partial Public Class frmVideoInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends per-channel picture settings to the connected device and opens the timing dialog for
    ''' an input. Each send goes through mSendMessage, and the reply is accepted only when it
    ''' contains the exact command text. On failure a red message appears in the main panel status
    ''' bar. Brightness and contrast NumericUpDown handlers are gated by LoadFlag: they act only in
    ''' the noEvent state, and each one holds InEvent for the length of its send so that further
    ''' change, wheel and validation events cannot start another send. The send helpers share the
    ''' form fields wMsg and rMsg, and the command prefix depends on stMachineType.
    ''' </summary>
    Private Sub GetInputStatus(pCh As Integer)

        ' This local rMsg hides the rMsg that SBRSend and SCOSend assign, so the status query here
        ' leaves the shared reply field untouched.
        Dim rMsg As String
        ' Bound 10 gives indices 0 to 10, so the parsed reply can fill up to eleven fields.
        Dim rData(10) As String

        ' The query puts the channel between the command and a trailing 1: for pCh 4 it sends
        ' "@GSS,4,1". It passes mSendMessage the same True, 3, True, True arguments as the send
        ' helpers.
        rMsg = mSendMessage("@GSS," & pCh & ",1", True, 3, True, True)
        ' An empty reply means nothing usable came back, so the dialog is not opened.
        If rMsg = "" Then
            ' Returning here, before either global is set, leaves gTiming_InputChannelNo and
            ' gTiming_SetFlag as the previous open left them.
            MsgBox(My.Resources.STR082, vbInformation + vbOKOnly)
            Exit Sub
        End If

        ' Splits the reply into rData. The check below reads the third field, index 2.
        Call mGetParamString(rMsg, rData)

        ' When that field is "N", a notice is shown instead of the dialog.
        If rData(2) = "N" Then
            ' A field that the parse left unfilled holds Nothing, and VB's = treats Nothing as an
            ' empty string. In that case the test is False and the dialog opens.
            MsgBox(My.Resources.STR083, vbInformation + vbOKOnly)
            Exit Sub
        End If

        ' Both globals are set before ShowDialog. Anything that reads them while the dialog is
        ' open sees this channel, with the flag reset to False on every open.
        gTiming_InputChannelNo = pCh
        gTiming_SetFlag = False

        ' ShowDialog blocks until the timing dialog closes. A form shown modally is not disposed
        ' when it closes, so it is disposed here. The next open then gets a new default instance.
        frmVideoTiming.ShowDialog()
        frmVideoTiming.Dispose()

    End Sub

    ''' <summary>
    ''' Buttons 1 to 9 map one-to-one onto input channels 1 to 9.
    ''' </summary>
    Private Sub btnTiming1_Click(sender As Object, e As EventArgs) Handles btnTiming1.Click
        Call GetInputStatus(1)
    End Sub
    Private Sub btnTiming2_Click(sender As Object, e As EventArgs) Handles btnTiming2.Click
        Call GetInputStatus(2)
    End Sub
    Private Sub btnTiming3_Click(sender As Object, e As EventArgs) Handles btnTiming3.Click
        Call GetInputStatus(3)
    End Sub
    Private Sub btnTiming4_Click(sender As Object, e As EventArgs) Handles btnTiming4.Click
        Call GetInputStatus(4)
    End Sub
    Private Sub btnTiming5_Click(sender As Object, e As EventArgs) Handles btnTiming5.Click
        Call GetInputStatus(5)
    End Sub
    Private Sub btnTiming6_Click(sender As Object, e As EventArgs) Handles btnTiming6.Click
        Call GetInputStatus(6)
    End Sub
    Private Sub btnTiming7_Click(sender As Object, e As EventArgs) Handles btnTiming7.Click
        Call GetInputStatus(7)
    End Sub
    Private Sub btnTiming8_Click(sender As Object, e As EventArgs) Handles btnTiming8.Click
        Call GetInputStatus(8)
    End Sub
    Private Sub btnTiming9_Click(sender As Object, e As EventArgs) Handles btnTiming9.Click
        Call GetInputStatus(9)
    End Sub

    Private Function SBRSend(pCh As Integer, pValue As Integer)

        ' Setting the result to "" first means every path that does not reach the success branch
        ' returns an empty string rather than Nothing.
        SBRSend = ""

        ' IIf evaluates both branches. That costs nothing here because each branch only builds a
        ' string.
        wMsg = IIf(stMachineType = IXMETOR_701AMP, "@SIB," & pCh & "," & pValue, "@SBR," & pCh & "," & pValue)

        ' wMsg still holds the exact text sent, which is what the reply test below searches for,
        ' so wMsg must not be reassigned between the send and that test.
        rMsg = mSendMessage(wMsg, True, 3, True, True)

        ' A send counts as successful only when the reply contains the exact command text that was
        ' sent. InStr returns 0 when it is not found, which includes an empty reply. On failure
        ' the message shows in red in the main panel status bar for 3000 ms.
        If InStr(rMsg, wMsg) = 0 Then

            ' The status bar message is the only failure signal, since the function itself just
            ' returns "". Callers that need to know about the failure must test the result for "".
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)

        Else

            ' The whole reply is returned, including any text around the echoed command, for
            ' example a reply of "@SBR,3,40" plus trailing data.
            SBRSend = rMsg

        End If

    End Function

    ''' <summary>
    ''' LoadFlag 2 is the interactive state. In any other state, entering the control leaves its
    ''' text alone.
    ''' </summary>
    Private Sub numBright1_Enter(sender As Object, e As EventArgs) Handles numBright1.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        ' Selects all of the text so that typing replaces the value instead of inserting into it.
        ' The cast assumes the second child of the entered control is its edit box; any other
        ' control type there throws InvalidCastException.
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    ''' <summary>
    ''' Runs the shared lost-focus handling for this NumericUpDown. Every numeric control on the
    ''' form routes through the same helper.
    ''' </summary>
    Private Sub numBright1_LostFocus(sender As Object, e As EventArgs) Handles numBright1.LostFocus

        mNumericUpDownLostFocus(numBright1)

    End Sub

    ''' <summary>
    ''' Outside state 2, marking the wheel event handled stops the wheel from changing the value. No
    ''' command is sent during loading or while a send is under way.
    ''' </summary>
    Private Sub numBright1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright1.MouseWheel

        ' The TypeOf test keeps the cast from throwing when the arguments are a plain
        ' MouseEventArgs. In that case the wheel is not suppressed.
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    ''' <summary>
    ''' While a send is under way (LoadFlag 1), validation is cancelled so focus stays on the
    ''' control until the device has answered.
    ''' </summary>
    Private Sub numBright1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright1.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Changes made outside state 2 are ignored, so values set in code do not send commands to the
    ''' device.
    ''' </summary>
    Private Sub numBright1_ValueChanged(sender As Object, e As EventArgs) Handles numBright1.ValueChanged

        ' NumericUpDown raises ValueChanged once for each arrow or key step. For typed text it
        ' raises it when the text is committed, by pressing Enter or leaving the control, not on
        ' each keystroke. Each step in the noEvent state therefore sends one command, so holding
        ' an arrow down sends a series of them.
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        ' LoadFlag is 1 for the duration of the send. That blocks re-entry from further
        ' ValueChanged events, wheel input and focus moves, and it is put back to 2 afterwards.
        ' The decimal Value is converted to the Integer parameter on the way in. Failure is
        ' already shown by SBRSend, so the returned reply is not inspected here.
        LoadFlag = EnumLoadFlag.InEvent
        ' Converting the Decimal Value to Integer rounds half to even: a Value of 40.5 sends 40
        ' and 41.5 sends 42.
        rMsg = SBRSend(1, numBright1.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    ''' <summary>
    ''' Channels 2 to 9 repeat the channel 1 brightness handlers; only the channel number and the
    ''' control differ.
    ''' </summary>
    Private Sub numBright2_Enter(sender As Object, e As EventArgs) Handles numBright2.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numBright2_LostFocus(sender As Object, e As EventArgs) Handles numBright2.LostFocus

        mNumericUpDownLostFocus(numBright2)

    End Sub

    Private Sub numBright2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright2.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numBright2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright2.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numBright2_ValueChanged(sender As Object, e As EventArgs) Handles numBright2.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        ' For channel 2 and a Value of 55, the command is "@SBR,2,55", or "@SIB,2,55" on
        ' IXMETOR_701AMP.
        rMsg = SBRSend(2, numBright2.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numBright3_Enter(sender As Object, e As EventArgs) Handles numBright3.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numBright3_LostFocus(sender As Object, e As EventArgs) Handles numBright3.LostFocus

        mNumericUpDownLostFocus(numBright3)

    End Sub

    Private Sub numBright3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright3.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numBright3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright3.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numBright3_ValueChanged(sender As Object, e As EventArgs) Handles numBright3.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SBRSend(3, numBright3.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numBright4_Enter(sender As Object, e As EventArgs) Handles numBright4.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numBright4_LostFocus(sender As Object, e As EventArgs) Handles numBright4.LostFocus

        mNumericUpDownLostFocus(numBright4)

    End Sub

    Private Sub numBright4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright4.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numBright4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright4.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numBright4_ValueChanged(sender As Object, e As EventArgs) Handles numBright4.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SBRSend(4, numBright4.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numBright5_Enter(sender As Object, e As EventArgs) Handles numBright5.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numBright5_LostFocus(sender As Object, e As EventArgs) Handles numBright5.LostFocus

        mNumericUpDownLostFocus(numBright5)

    End Sub

    Private Sub numBright5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright5.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numBright5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright5.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numBright5_ValueChanged(sender As Object, e As EventArgs) Handles numBright5.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SBRSend(5, numBright5.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numBright6_Enter(sender As Object, e As EventArgs) Handles numBright6.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numBright6_LostFocus(sender As Object, e As EventArgs) Handles numBright6.LostFocus

        mNumericUpDownLostFocus(numBright6)

    End Sub

    Private Sub numBright6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright6.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numBright6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright6.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numBright6_ValueChanged(sender As Object, e As EventArgs) Handles numBright6.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SBRSend(6, numBright6.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numBright7_Enter(sender As Object, e As EventArgs) Handles numBright7.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numBright7_LostFocus(sender As Object, e As EventArgs) Handles numBright7.LostFocus

        mNumericUpDownLostFocus(numBright7)

    End Sub

    Private Sub numBright7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright7.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numBright7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright7.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numBright7_ValueChanged(sender As Object, e As EventArgs) Handles numBright7.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SBRSend(7, numBright7.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numBright8_Enter(sender As Object, e As EventArgs) Handles numBright8.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numBright8_LostFocus(sender As Object, e As EventArgs) Handles numBright8.LostFocus

        mNumericUpDownLostFocus(numBright8)

    End Sub

    Private Sub numBright8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright8.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numBright8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright8.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numBright8_ValueChanged(sender As Object, e As EventArgs) Handles numBright8.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SBRSend(8, numBright8.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numBright9_Enter(sender As Object, e As EventArgs) Handles numBright9.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numBright9_LostFocus(sender As Object, e As EventArgs) Handles numBright9.LostFocus

        mNumericUpDownLostFocus(numBright9)

    End Sub

    Private Sub numBright9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright9.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numBright9_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright9.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numBright9_ValueChanged(sender As Object, e As EventArgs) Handles numBright9.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        ' Channel 9 is the last brightness channel. It follows the same steps with channel number
        ' 9, so a new channel would need its own set of five handlers built the same way.
        rMsg = SBRSend(9, numBright9.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    ''' <summary>
    ''' SCOSend returns "" on failure and the full reply on success, like SBRSend. Unlike SBRSend it
    ''' is declared As String, so callers receive a String rather than an Object.
    ''' </summary>
    Private Function SCOSend(pCh As Integer, pRed As Integer, pGreen As Integer, pBlue As Integer) As String

        ' The empty default again means that a failed send returns "" rather than Nothing.
        SCOSend = ""

        ' The values go in the order red, green, blue, and only the prefix changes between the two
        ' command texts. For pCh 2 with 128, 100 and 90 the command is "@SIC,2,128,100,90" on
        ' IXMETOR_701AMP and "@SCO,2,128,100,90" otherwise.
        wMsg = IIf(stMachineType = IXMETOR_701AMP, "@SIC," & pCh & "," & pRed & "," & pGreen & "," & pBlue, "@SCO," & pCh & "," & pRed & "," & pGreen & "," & pBlue)

        ' The reply goes into the shared rMsg field and then, on success, is returned as well. The
        ' ValueChanged handlers assign that same reply back to rMsg.
        rMsg = mSendMessage(wMsg, True, 3, True, True)

        ' Success is checked the same way as in SBRSend: the reply must contain the exact command
        ' text that was sent.
        If InStr(rMsg, wMsg) = 0 Then

            ' InStr treats a reply of Nothing as an empty string, so a missing reply also takes
            ' this branch.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)

        Else

            ' A reply that carries the sent text anywhere passes. Text before or after the echoed
            ' command does not cause a failure.
            SCOSend = rMsg

        End If

    End Function

    ''' <summary>
    ''' The contrast controls follow the same LoadFlag rules as the brightness controls. Enter,
    ''' wheel, validation and change handling are identical.
    ''' </summary>
    Private Sub numContRed1_Enter(sender As Object, e As EventArgs) Handles numContRed1.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numContRed1_LostFocus(sender As Object, e As EventArgs) Handles numContRed1.LostFocus

        mNumericUpDownLostFocus(numContRed1)

    End Sub

    Private Sub numContRed1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed1.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numContRed1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed1.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' All three colour values travel in one command, so a change to any one of them resends the
    ''' full triple for that channel. The other two are read from their controls at the moment of
    ''' the send.
    ''' </summary>
    Private Sub numContRed1_ValueChanged(sender As Object, e As EventArgs) Handles numContRed1.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        ' For example, if red 1 changes from 100 to 101 while green 1 is 120 and blue 1 is 90, the
        ' command sent is "@SCO,1,101,120,90", or "@SIC,1,101,120,90" on IXMETOR_701AMP. Each
        ' Value is rounded half to even as it becomes an Integer.
        rMsg = SCOSend(1, numContRed1.Value, numContGreen1.Value, numContBlue1.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContGreen1_Enter(sender As Object, e As EventArgs) Handles numContGreen1.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numContGreen1_LostFocus(sender As Object, e As EventArgs) Handles numContGreen1.LostFocus

        mNumericUpDownLostFocus(numContGreen1)

    End Sub

    Private Sub numContGreen1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen1.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numContGreen1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen1.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Sends the same command as the red handler. Only the control that triggered it differs.
    ''' </summary>
    Private Sub numContGreen1_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen1.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(1, numContRed1.Value, numContGreen1.Value, numContBlue1.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContBlue1_Enter(sender As Object, e As EventArgs) Handles numContBlue1.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numContBlue1_LostFocus(sender As Object, e As EventArgs) Handles numContBlue1.LostFocus

        mNumericUpDownLostFocus(numContBlue1)

    End Sub

    Private Sub numContBlue1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue1.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numContBlue1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue1.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Sends the same command as the red handler. Only the control that triggered it differs.
    ''' </summary>
    Private Sub numContBlue1_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue1.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(1, numContRed1.Value, numContGreen1.Value, numContBlue1.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContRed2_Enter(sender As Object, e As EventArgs) Handles numContRed2.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numContRed2_LostFocus(sender As Object, e As EventArgs) Handles numContRed2.LostFocus

        mNumericUpDownLostFocus(numContRed2)

    End Sub

    Private Sub numContRed2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed2.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numContRed2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed2.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Channel 2 controls send with channel number 2 and read only the channel 2 red, green and
    ''' blue controls.
    ''' </summary>
    Private Sub numContRed2_ValueChanged(sender As Object, e As EventArgs) Handles numContRed2.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContGreen2_Enter(sender As Object, e As EventArgs) Handles numContGreen2.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numContGreen2_LostFocus(sender As Object, e As EventArgs) Handles numContGreen2.LostFocus

        mNumericUpDownLostFocus(numContGreen2)

    End Sub

    Private Sub numContGreen2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen2.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numContGreen2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen2.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numContGreen2_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen2.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContBlue2_Enter(sender As Object, e As EventArgs) Handles numContBlue2.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numContBlue2_LostFocus(sender As Object, e As EventArgs) Handles numContBlue2.LostFocus

        mNumericUpDownLostFocus(numContBlue2)

    End Sub

    Private Sub numContBlue2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue2.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numContBlue2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue2.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numContBlue2_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue2.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    ''' <summary>
    ''' The channel 3 controls are named with a capital N. The Handles clauses must match those
    ''' names exactly.
    ''' </summary>
    Private Sub NumContRed3_Enter(sender As Object, e As EventArgs) Handles NumContRed3.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub NumContRed3_LostFocus(sender As Object, e As EventArgs) Handles NumContRed3.LostFocus

        ' The helper receives the control field itself rather than sender. A copied handler must
        ' therefore name its own control here, or it acts on the wrong NumericUpDown.
        mNumericUpDownLostFocus(NumContRed3)

    End Sub

    Private Sub NumContRed3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumContRed3.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub NumContRed3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumContRed3.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Channel 3 sends with channel number 3 and reads only the channel 3 controls.
    ''' </summary>
    Private Sub NumContRed3_ValueChanged(sender As Object, e As EventArgs) Handles NumContRed3.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        ' With red 3 at 80, green 3 at 90 and blue 3 at 100, this sends "@SCO,3,80,90,100",
        ' whichever of the three controls changed.
        rMsg = SCOSend(3, NumContRed3.Value, NumContGreen3.Value, NumContBlue3.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub NumContGreen3_Enter(sender As Object, e As EventArgs) Handles NumContGreen3.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub NumContGreen3_LostFocus(sender As Object, e As EventArgs) Handles NumContGreen3.LostFocus

        mNumericUpDownLostFocus(NumContGreen3)

    End Sub

    Private Sub NumContGreen3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumContGreen3.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub NumContGreen3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumContGreen3.Validating


        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub NumContGreen3_ValueChanged(sender As Object, e As EventArgs) Handles NumContGreen3.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(3, NumContRed3.Value, NumContGreen3.Value, NumContBlue3.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub NumContBlue3_Enter(sender As Object, e As EventArgs) Handles NumContBlue3.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub NumContBlue3_LostFocus(sender As Object, e As EventArgs) Handles NumContBlue3.LostFocus

        mNumericUpDownLostFocus(NumContBlue3)

    End Sub

    Private Sub NumContBlue3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumContBlue3.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub NumContBlue3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumContBlue3.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub NumContBlue3_ValueChanged(sender As Object, e As EventArgs) Handles NumContBlue3.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(3, NumContRed3.Value, NumContGreen3.Value, NumContBlue3.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContRed4_Enter(sender As Object, e As EventArgs) Handles numContRed4.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numContRed4_LostFocus(sender As Object, e As EventArgs) Handles numContRed4.LostFocus

        mNumericUpDownLostFocus(numContRed4)

    End Sub

    Private Sub numContRed4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed4.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numContRed4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed4.Validating


        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Channel 4 sends with channel number 4 and reads only the channel 4 controls.
    ''' </summary>
    Private Sub numContRed4_ValueChanged(sender As Object, e As EventArgs) Handles numContRed4.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(4, numContRed4.Value, numContGreen4.Value, numContBlue4.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContGreen4_Enter(sender As Object, e As EventArgs) Handles numContGreen4.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numContGreen4_LostFocus(sender As Object, e As EventArgs) Handles numContGreen4.LostFocus

        mNumericUpDownLostFocus(numContGreen4)

    End Sub

    Private Sub numContGreen4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen4.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numContGreen4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen4.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numContGreen4_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen4.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(4, numContRed4.Value, numContGreen4.Value, numContBlue4.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContBlue4_Enter(sender As Object, e As EventArgs) Handles numContBlue4.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numContBlue4_LostFocus(sender As Object, e As EventArgs) Handles numContBlue4.LostFocus

        mNumericUpDownLostFocus(numContBlue4)

    End Sub

    Private Sub numContBlue4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue4.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numContBlue4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue4.Validating


        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    Private Sub numContBlue4_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue4.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(4, numContRed4.Value, numContGreen4.Value, numContBlue4.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContRed5_Enter(sender As Object, e As EventArgs) Handles numContRed5.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numContRed5_LostFocus(sender As Object, e As EventArgs) Handles numContRed5.LostFocus

        mNumericUpDownLostFocus(numContRed5)

    End Sub

    Private Sub numContRed5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed5.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numContRed5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed5.Validating

        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Channel 5 red reads the channel 5 green and blue controls, so those controls must exist on
    ''' the form for this send to work.
    ''' </summary>
    Private Sub numContRed5_ValueChanged(sender As Object, e As EventArgs) Handles numContRed5.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        ' The channel number 5 is written in literally, like every other channel number in these
        ' handlers. Moving a control to another channel means changing this literal as well as the
        ' control names.
        rMsg = SCOSend(5, numContRed5.Value, numContGreen5.Value, numContBlue5.Value)
        ' Restoring noEvent here re-enables the gated handlers of every channel, because the
        ' single LoadFlag field gates all the brightness and contrast controls on the form.
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

End Class
End Namespace
