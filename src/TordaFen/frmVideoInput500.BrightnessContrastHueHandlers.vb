Namespace TordaFen
Partial Public Class frmVideoInput500
    Inherits System.Windows.Forms.Form

    Private Function DefaultColorSend(ByVal pCh As Integer) As String

        ' ret is the function's result. Only the initial empty value and the @IDC send assign it.
        Dim ret As String
        ' msgDisp records whether @IDC answered. It is read only after every re-read has
        ' succeeded.
        Dim msgDisp As Boolean = False
        ' A cancelled confirmation returns an empty string.
        ret = ""

        ' Cancel returns before LoadFlag is touched and before anything is sent, so a declined
        ' confirmation leaves the flag as it was.
        If MsgBox(My.Resources.STR041, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Return ret

        ' LoadFlag is set to 1 before the sends. This stops the value handlers from sending @SBR,
        ' @SCO or @SHU back to the device while LoadDefaultColor writes the restored values into
        ' the controls.
        LoadFlag = EnumLoadFlag.InEvent

        ' Only @IDC names the input. Its reply decides whether the completion message is shown,
        ' but an empty reply still goes on to the re-reads.
        ret = mSendMessage("@IDC," & pCh, True, 3, False, True)
        ' Any non-empty reply counts here. Its contents are not matched against the command text,
        ' unlike the acknowledgement check in SBRSend.
        If ret <> "" Then msgDisp = True

        ' The first empty reply in the following reads ends them at once, skipping LoadDefaultColor
        ' and the completion message.
        If mSendMessage("@GFL", True, 3, False, True) = "" Then GoTo ReadEnd
        ' @GFL and @GBR are each sent once, not per input. Because @GFL goes first, a failure
        ' there means no brightness read is attempted.
        If mSendMessage("@GBR", True, 3, False, True) = "" Then GoTo ReadEnd

        ' One @GCO is sent per input, numbered 1 to stInputMax.
        For i As Integer = 0 To stInputMax - 1
            ' i starts at 0, so the command number is i + 1. With stInputMax at 4 the commands are
            ' @GCO,1 to @GCO,4, and a failure on @GCO,2 leaves @GCO,3 and @GCO,4 unsent. If
            ' stInputMax is 0 or less, no @GCO goes out and the reads move straight on to @GHU.
            If mSendMessage("@GCO," & i + 1, True, 3, False, True) = "" Then GoTo ReadEnd
        Next

        If mSendMessage("@GHU", True, 3, False, True) = "" Then GoTo ReadEnd
        ' A failure on @GST or @GSU still skips the reload, even though all the earlier reads have
        ' already replied.
        If mSendMessage("@GST", True, 3, False, True) = "" Then GoTo ReadEnd
        If mSendMessage("@GSU", True, 3, False, True) = "" Then GoTo ReadEnd

        ' This call is reached only when every read in the sequence replied. It is passed the same
        ' pCh that @IDC named.
        LoadDefaultColor(pCh)

        ' This message appears only when @IDC answered and every re-read returned a reply.
        If msgDisp Then MsgBox(My.Resources.STR042, MsgBoxStyle.Information)

' The early exits and the normal path both end here, so the flag is reset on each of them once the
' confirmation has been accepted.
ReadEnd:
        ' Returning to noEvent re-enables the ValueChanged sends and the Enter selection. If the
        ' flag stayed set, no later edit on the form would reach the device.
        LoadFlag = EnumLoadFlag.noEvent

        Return ret

    End Function

    ''' <summary>
    ''' btn2 restores input 2. Like the other restore buttons, it discards the string that
    ''' DefaultColorSend returns.
    ''' </summary>
    Private Sub btn2_Click(sender As Object, e As EventArgs) Handles btn2.Click
        DefaultColorSend(2)
    End Sub

    ''' <summary>
    ''' Button1 restores input 3.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DefaultColorSend(3)
    End Sub

    ''' <summary>
    ''' btn4 restores input 4.
    ''' </summary>
    Private Sub btn4_Click(sender As Object, e As EventArgs) Handles btn4.Click
        DefaultColorSend(4)
    End Sub

    ''' <summary>
    ''' btn7 restores input 5.
    ''' </summary>
    Private Sub btn7_Click(sender As Object, e As EventArgs) Handles btn7.Click
        ' The button names do not follow the input numbers: btn7 maps to input 5 and Button1 to
        ' input 3. When changing a mapping, go by the argument passed here, not by the name.
        DefaultColorSend(5)
    End Sub

    ''' <summary>
    ''' Opens the timing dialog for input pCh. It opens only when the status query gets a reply and
    ''' the third field of that reply is not "N". Otherwise an information message is shown instead.
    ''' </summary>
    Private Sub GetInputStatus(ByVal pCh As Integer)

        ' ret holds the raw status reply. It is parsed only after it has been checked for being
        ' empty.
        Dim ret As String
        ' The upper bound of 10 gives 11 slots for reply fields.
        Dim spParam(10) As String

        ' The query names input pCh and always passes a fixed 1 as its second argument. The
        ' trailing arguments match every other send in this file.
        ret = mSendMessage("@GSS," & pCh & ",1", True, 3, False, True)

        ' An empty reply shows STR082, while a third field of "N" shows STR083, so the two
        ' messages tell a missing reply apart from a refusal.
        If ret = "" Then
            MsgBox(My.Resources.STR082, MsgBoxStyle.Information)
            Exit Sub
        End If

        ' mGetParamString fills spParam from the reply. Only index 2, the third field, is read
        ' afterwards.
        Call mGetParamString(ret, spParam)

        ' The third field decides whether the timing dialog may be shown at all.
        If spParam(2) = "N" Then
            ' Only a field exactly equal to "N" stops here. Any other value, including an empty or
            ' unset field, lets the dialog open.
            MsgBox(My.Resources.STR083, MsgBoxStyle.Information)
            ' Leaving here skips the global assignments below, so gTiming_InputChannelNo keeps
            ' whatever value an earlier opening left.
            Exit Sub
        End If

        ' frmVideoTiming is given no arguments here. The input number and flag are passed through
        ' these globals, so they must be set before ShowDialog.
        gTiming_InputChannelNo = pCh
        ' The flag is reset to False before every opening, so a value left by an earlier use of
        ' the dialog does not carry into this one.
        gTiming_SetFlag = False
        ' ShowDialog blocks until the dialog closes, so the globals keep the values set above for
        ' its whole lifetime unless the dialog itself changes them.
        frmVideoTiming.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes. Disposing the default
        ' instance here means the next use of frmVideoTiming gets a new one.
        frmVideoTiming.Dispose()

    End Sub

    ''' <summary>
    ''' The timing buttons map directly to inputs 1, 2 and 3.
    ''' </summary>
    Private Sub btnTiming1_Click(sender As Object, e As EventArgs) Handles btnTiming1.Click
        GetInputStatus(1)
    End Sub

    ''' <summary>
    ''' The timing buttons differ only in the input number they pass. The status check, not the
    ''' button, decides whether the dialog opens.
    ''' </summary>
    Private Sub btnTiming2_Click(sender As Object, e As EventArgs) Handles btnTiming2.Click
        GetInputStatus(2)
    End Sub

    Private Sub btnTiming3_Click(sender As Object, e As EventArgs) Handles btnTiming3.Click
        GetInputStatus(3)
    End Sub

    ''' <summary>
    ''' Sends brightness pValue for input pCh. On a missing acknowledgement it shows a red status
    ''' message and returns "". There is no return type, so the result is Object.
    ''' </summary>
    Private Function SBRSend(ByVal pCh As Integer, ByVal pValue As Integer)

        ' ret has no declared type, so it is Object. It only ever holds "" or the reply string.
        Dim ret
        ret = ""

        ' wMsg is built before the send because the same text is searched for in the reply
        ' afterwards. For input 4 at value 0 it is "@SBR,4,0".
        wMsg = "@SBR," & pCh & "," & pValue
        ' The reply counts as an acknowledgement only if it contains the exact command text sent.
        ' For input 2 at value 10, the reply must contain "@SBR,2,10". wMsg and rMsg are form
        ' fields shared by every send on this form.
        rMsg = mSendMessage(wMsg, True, 3, False, True)

        'check ACK return
        If InStr(rMsg, wMsg) = 0 Then
            ' InStr returns 0 both when the reply lacks the command and when the reply is empty,
            ' so no reply and a wrong reply take the same path. The failure appears only in the
            ' status strip of frmMainPanel, so no dialog interrupts the user.
            With frmMainPanel
                .ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            End With
        Else
            ' On success the whole reply is returned, not just the part that matched.
            ret = rMsg
        End If

        Return ret

    End Function

    ''' <summary>
    ''' Selection happens only when no send or reload is running. Focus that arrives during one
    ''' leaves the text as it is.
    ''' </summary>
    Private Sub numBright2_Enter(sender As Object, e As EventArgs) Handles numBright2.Enter
        ' Controls(1) of a NumericUpDown is its text box. Selecting all lets typed digits replace
        ' the whole value.
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Only LostFocus goes through the shared helper. The other three handlers test LoadFlag
    ''' directly.
    ''' </summary>
    Private Sub numBright2_LostFocus(sender As Object, e As EventArgs) Handles numBright2.LostFocus
        ' Every value control uses the same four focus, wheel and validation handlers as this one.
        ' Only the control and input number differ.
        mNumericUpDownLostFocus(numBright2)
    End Sub

    Private Sub numBright2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright2.MouseWheel
        ' The wheel is blocked for any flag value other than noEvent. The Validating handler is
        ' narrower and cancels only for InEvent.
        If LoadFlag <> EnumLoadFlag.noEvent Then
            ' Marking the wheel event handled stops the NumericUpDown from stepping its value
            ' while sending is blocked.
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numBright2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright2.Validating
        ' Cancelling keeps focus on this control until the running send or reload has finished.
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numBright2_ValueChanged(sender As Object, e As EventArgs) Handles numBright2.ValueChanged
        ' The send below is synchronous, so LoadFlag stays InEvent for the whole wait. During that
        ' wait the Validating handler keeps focus on this control.
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        ' LoadFlag is 1 during the send. Any ValueChanged raised while the reply is awaited, or by
        ' code setting another control, is ignored, so nothing is sent twice. Setting it back to 2
        ' afterwards re-enables user edits.
        LoadFlag = EnumLoadFlag.InEvent
        ' The control keeps the new value even when no acknowledgement arrives. The Decimal Value
        ' is converted to Integer for the call.
        rMsg = SBRSend(2, numBright2.Value)
        ' rMsg now holds the result of SBRSend, which is "" after a failed acknowledgement. That
        ' replaces the raw reply SBRSend had stored in rMsg.
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numBright3_Enter(sender As Object, e As EventArgs) Handles numBright3.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numBright3_LostFocus(sender As Object, e As EventArgs) Handles numBright3.LostFocus
        mNumericUpDownLostFocus(numBright3)
    End Sub

    Private Sub numBright3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            ' TypeOf is tested first because the cast to HandledMouseEventArgs would throw if the
            ' argument were a plain MouseEventArgs.
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numBright3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numBright3_ValueChanged(sender As Object, e As EventArgs) Handles numBright3.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' Example for input 3: setting 45 sends "@SBR,3,45", which counts as acknowledged only if
        ' the reply contains that text.
        rMsg = SBRSend(3, numBright3.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numBright4_Enter(sender As Object, e As EventArgs) Handles numBright4.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numBright4_LostFocus(sender As Object, e As EventArgs) Handles numBright4.LostFocus
        mNumericUpDownLostFocus(numBright4)
    End Sub

    Private Sub numBright4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numBright4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numBright4_ValueChanged(sender As Object, e As EventArgs) Handles numBright4.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' Value is Decimal and pValue is Integer. The implicit conversion rounds a fraction to the
        ' nearest integer, with halves going to the even neighbour, so 7.5 would send 8 and 6.5
        ' would send 6.
        rMsg = SBRSend(4, numBright4.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numBright5_Enter(sender As Object, e As EventArgs) Handles numBright5.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numBright5_LostFocus(sender As Object, e As EventArgs) Handles numBright5.LostFocus
        mNumericUpDownLostFocus(numBright5)
    End Sub

    Private Sub numBright5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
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

    ''' <summary>
    ''' Sends the three contrast values for input pCh in one command. It uses the same
    ''' acknowledgement check and status message as SBRSend. Returns "" on failure.
    ''' </summary>
    Private Function SCOSend(ByVal pCh As Integer, ByVal pRed As Integer, ByVal pGreen As Integer, ByVal pBlue As Integer) As String

        ' This function is typed As String, whereas SBRSend and SHUSend return Object.
        Dim ret As String = ""

        ' Red, green and blue contrast go out in one command, so every colour handler also passes
        ' the current values of the other two controls. For example, raising green on input 3 to
        ' 120 with red at 100 and blue at 90 sends "@SCO,3,100,120,90".
        wMsg = "@SCO," & pCh & "," & pRed & "," & pGreen & "," & pBlue
        ' The whole triple must appear in the reply. A reply that echoes only some of the values
        ' fails the check and shows STR081.
        rMsg = mSendMessage(wMsg, True, 3, False, True)

        'check ACK return
        If InStr(rMsg, wMsg) = 0 Then
            With frmMainPanel
                .ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            End With
        Else
            ret = rMsg
        End If

        ' Callers assign this result to rMsg. On success that is the same reply SCOSend already
        ' stored there.
        Return ret

    End Function

    Private Sub numContRed2_Enter(sender As Object, e As EventArgs) Handles numContRed2.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numContRed2_LostFocus(sender As Object, e As EventArgs) Handles numContRed2.LostFocus
        mNumericUpDownLostFocus(numContRed2)
    End Sub

    Private Sub numContRed2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numContRed2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numContRed2_ValueChanged(sender As Object, e As EventArgs) Handles numContRed2.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' All three contrast handlers of an input send the same triple, so changing any one colour
        ' resends the other two unchanged.
        rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numContGreen2_Enter(sender As Object, e As EventArgs) Handles numContGreen2.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numContGreen2_LostFocus(sender As Object, e As EventArgs) Handles numContGreen2.LostFocus
        mNumericUpDownLostFocus(numContGreen2)
    End Sub

    Private Sub numContGreen2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numContGreen2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numContGreen2_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen2.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' The green handler sends exactly the same command as the red one. The command does not
        ' record which control changed.
        rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numContBlue2_Enter(sender As Object, e As EventArgs) Handles numContBlue2.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numContBlue2_LostFocus(sender As Object, e As EventArgs) Handles numContBlue2.LostFocus
        mNumericUpDownLostFocus(numContBlue2)
    End Sub

    Private Sub numContBlue2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numContBlue2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numContBlue2_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue2.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' Example for a blue edit on input 2, with red 80, green 80 and blue 95: the command is
        ' "@SCO,2,80,80,95".
        rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub NumContRed3_Enter(sender As Object, e As EventArgs) Handles NumContRed3.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub NumContRed3_LostFocus(sender As Object, e As EventArgs) Handles NumContRed3.LostFocus
        mNumericUpDownLostFocus(NumContRed3)
    End Sub

    Private Sub NumContRed3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumContRed3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub NumContRed3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumContRed3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' LoadFlag acts as a form-wide lock. While any handler is sending, edits to every input's
    ''' controls are ignored, not only those of input 3.
    ''' </summary>
    Private Sub NumContRed3_ValueChanged(sender As Object, e As EventArgs) Handles NumContRed3.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' All three input 3 handlers read every control at send time. A value written into another
        ' control while LoadFlag was InEvent is therefore sent along with this edit.
        rMsg = SCOSend(3, NumContRed3.Value, NumContGreen3.Value, NumContBlue3.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub NumContGreen3_Enter(sender As Object, e As EventArgs) Handles NumContGreen3.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub NumContGreen3_LostFocus(sender As Object, e As EventArgs) Handles NumContGreen3.LostFocus
        mNumericUpDownLostFocus(NumContGreen3)
    End Sub

    Private Sub NumContGreen3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumContGreen3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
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
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub NumContBlue3_LostFocus(sender As Object, e As EventArgs) Handles NumContBlue3.LostFocus
        mNumericUpDownLostFocus(NumContBlue3)
    End Sub

    Private Sub NumContBlue3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumContBlue3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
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
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numContRed4_LostFocus(sender As Object, e As EventArgs) Handles numContRed4.LostFocus
        mNumericUpDownLostFocus(numContRed4)
    End Sub

    Private Sub numContRed4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numContRed4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numContRed4_ValueChanged(sender As Object, e As EventArgs) Handles numContRed4.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' The input number 4 is written into each call. Copying a handler for another input means
        ' changing both that number and all three control names.
        rMsg = SCOSend(4, numContRed4.Value, numContGreen4.Value, numContBlue4.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numContGreen4_Enter(sender As Object, e As EventArgs) Handles numContGreen4.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numContGreen4_LostFocus(sender As Object, e As EventArgs) Handles numContGreen4.LostFocus
        mNumericUpDownLostFocus(numContGreen4)
    End Sub

    Private Sub numContGreen4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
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
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numContBlue4_LostFocus(sender As Object, e As EventArgs) Handles numContBlue4.LostFocus
        mNumericUpDownLostFocus(numContBlue4)
    End Sub

    Private Sub numContBlue4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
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
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numContRed5_LostFocus(sender As Object, e As EventArgs) Handles numContRed5.LostFocus
        mNumericUpDownLostFocus(numContRed5)
    End Sub

    Private Sub numContRed5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numContRed5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numContRed5_ValueChanged(sender As Object, e As EventArgs) Handles numContRed5.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' The Decimal values are converted to Integer for the call, so any fraction is rounded
        ' before it reaches the command text.
        rMsg = SCOSend(5, numContRed5.Value, numContGreen5.Value, numContBlue5.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numContGreen5_Enter(sender As Object, e As EventArgs) Handles numContGreen5.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numContGreen5_LostFocus(sender As Object, e As EventArgs) Handles numContGreen5.LostFocus
        mNumericUpDownLostFocus(numContGreen5)
    End Sub

    Private Sub numContGreen5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numContGreen5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numContGreen5_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen5.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(5, numContRed5.Value, numContGreen5.Value, numContBlue5.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numContBlue5_Enter(sender As Object, e As EventArgs) Handles numContBlue5.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numContBlue5_LostFocus(sender As Object, e As EventArgs) Handles numContBlue5.LostFocus
        mNumericUpDownLostFocus(numContBlue5)
    End Sub

    Private Sub numContBlue5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue5.MouseWheel
        ' Marking the wheel event handled discards the step rather than queueing it, so the user
        ' has to repeat it after the send.
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numContBlue5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Each contrast handler sets and clears the lock around exactly one SCOSend call. Nothing runs
    ''' in between, so a failed send still clears it.
    ''' </summary>
    Private Sub numContBlue5_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue5.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(5, numContRed5.Value, numContGreen5.Value, numContBlue5.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Function SHUSend(ByVal pCh As Integer, ByVal pValue As Integer)

        Dim ret
        ret = ""

        ' For input 5 at value 30 the command is "@SHU,5,30". InStr finds it anywhere in the
        ' reply, so extra text before or after it does not matter.
        wMsg = "@SHU," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, False, True)

        'check ACK return
        If InStr(rMsg, wMsg) = 0 Then
            ' A failed hue send shows the same STR081 message as brightness and contrast, so the
            ' status strip does not say which setting failed.
            With frmMainPanel
                .ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            End With
        Else
            ret = rMsg
        End If

        Return ret

    End Function

    Private Sub numHue2_Enter(sender As Object, e As EventArgs) Handles numHue2.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numHue2_LostFocus(sender As Object, e As EventArgs) Handles numHue2.LostFocus
        mNumericUpDownLostFocus(numHue2)
    End Sub

    Private Sub numHue2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numHue2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numHue2_ValueChanged(sender As Object, e As EventArgs) Handles numHue2.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' rMsg is overwritten with "" on failure, so it cannot be read afterwards to see what the
        ' device actually replied.
        rMsg = SHUSend(2, numHue2.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub NumHue3_Enter(sender As Object, e As EventArgs) Handles NumHue3.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub NumHue3_LostFocus(sender As Object, e As EventArgs) Handles NumHue3.LostFocus
        mNumericUpDownLostFocus(NumHue3)
    End Sub

    Private Sub NumHue3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumHue3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub NumHue3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumHue3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub NumHue3_ValueChanged(sender As Object, e As EventArgs) Handles NumHue3.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SHUSend(3, NumHue3.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numHue4_Enter(sender As Object, e As EventArgs) Handles numHue4.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numHue4_LostFocus(sender As Object, e As EventArgs) Handles numHue4.LostFocus
        mNumericUpDownLostFocus(numHue4)
    End Sub

    Private Sub numHue4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numHue4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numHue4_ValueChanged(sender As Object, e As EventArgs) Handles numHue4.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SHUSend(4, numHue4.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numHue5_Enter(sender As Object, e As EventArgs) Handles numHue5.Enter
        If Me.LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numHue5_LostFocus(sender As Object, e As EventArgs) Handles numHue5.LostFocus
        mNumericUpDownLostFocus(numHue5)
    End Sub

    Private Sub numHue5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
        End If
    End Sub

    Private Sub numHue5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    Private Sub numHue5_ValueChanged(sender As Object, e As EventArgs) Handles numHue5.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' Setting noEvent here is the same as restoring the earlier value, because the handler
        ' only gets this far when the flag was noEvent.
        rMsg = SHUSend(5, numHue5.Value)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

End Class
End Namespace
