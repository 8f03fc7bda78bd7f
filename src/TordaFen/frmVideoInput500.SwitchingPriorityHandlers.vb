Namespace TordaFen
Partial Public Class frmVideoInput500
    Inherits System.Windows.Forms.Form

#Region "Varible declaration"

#End Region

    ''' <summary>
    ''' Focus loss goes to the form's shared mNumericUpDownLostFocus helper. The handler passes its
    ''' own control field rather than sender, so a copied handler has to be renamed in both places.
    ''' </summary>
    Private Sub numOut1in3_LostFocus(sender As Object, e As EventArgs) Handles numOut1in3.LostFocus
        mNumericUpDownLostFocus(numOut1in3)
    End Sub
    ''' <summary>
    ''' Until loading has finished, the wheel event is marked handled so scrolling cannot change the
    ''' value. The Try covers the cast, which throws if the args are not HandledMouseEventArgs.
    ''' </summary>
    Private Sub numOut1in3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut1in3.MouseWheel
        ' The empty Catch lets a wheel event through if its args are not HandledMouseEventArgs,
        ' even while LoadFlag would block it. No error is shown.
        Try
            ' Any state other than noEvent blocks the wheel. That covers both the loading phase
            ' and a send in progress (InEvent). Once LoadFlag is noEvent again, a wheel step
            ' changes the value and reaches ValueChanged like typed input.
            If (LoadFlag <> EnumLoadFlag.noEvent) Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' While a command is being sent (LoadFlag 1), cancelling validation keeps focus on this
    ''' control until the send has finished.
    ''' </summary>
    Private Sub numOut1in3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numOut1in3.Validating
        ' Only InEvent cancels. In any other state, including the loading state that still blocks
        ' the wheel, focus may leave the control freely.
        If (LoadFlag = EnumLoadFlag.InEvent) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Values set while the form is being filled arrive with LoadFlag not yet 2, so they are not
    ''' sent back to the device.
    ''' </summary>
    Private Sub numOut1in3_ValueChanged(sender As Object, e As EventArgs) Handles numOut1in3.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            ' Setting 1 here blocks re-entry, wheel changes and focus changes until LoadFlag
            ' returns to 2.
            LoadFlag = EnumLoadFlag.InEvent
            ' SAUSend is called directly from the handler, so LoadFlag stays InEvent until it
            ' returns. Its result overwrites rMsg, a form-wide field that SMTSend and the
            ' mask-time handlers also write.
            rMsg = SAUSend(1, 3, numOut1in3.Value)
            ' LoadFlag is one field shared by the whole form. Restoring noEvent here re-enables
            ' the wheel, Validating and ValueChanged sends on every control, not just this one.
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            ' Resetting here too stops an exception in SAUSend from leaving the form in InEvent.
            ' In that state every control would refuse to lose focus, block the wheel and ignore
            ' edits. The exception itself is dropped without any message.
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    ''' <summary>
    ''' Selects the whole text on entry so typing replaces the value; the text box is
    ''' child 1 of the NumericUpDown.
    ''' </summary>
    Private Sub numOut1In4_Enter(sender As Object, e As EventArgs) Handles numOut1In4.Enter
        ' Skipped while loading or sending, so focus that lands here during those phases leaves
        ' the text unselected.
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        ' This needs Controls(1) to be a TextBox. The cast has no Try around it, so a different
        ' child type raises the exception out of the Enter event.
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' The controls from numOut1In4 through numOut2In5 each have this same set of five handlers:
    ''' Enter, LostFocus, MouseWheel, Validating and ValueChanged. They differ only in the control
    ''' they name and the output/input pair passed to SAUSend.
    ''' </summary>
    Private Sub numOut1In4_LostFocus(sender As Object, e As EventArgs) Handles numOut1In4.LostFocus
        mNumericUpDownLostFocus(numOut1In4)
    End Sub
    Private Sub numOut1In4_MouseWheel(sender As Object, e As Windows.Forms.MouseEventArgs) Handles numOut1In4.MouseWheel
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Cancelling here is the only thing that keeps the user on this control while its own or
    ''' another control's send is in progress.
    ''' </summary>
    Private Sub numOut1In4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numOut1In4.Validating
        If (LoadFlag = EnumLoadFlag.InEvent) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub numOut1In4_ValueChanged(sender As Object, e As EventArgs) Handles numOut1In4.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            ' With LoadFlag at noEvent, a new value v on this control goes out as SAUSend(1, 4,
            ' v). The other numOut handlers differ only in these two channel numbers.
            rMsg = SAUSend(1, 4, numOut1In4.Value)
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    Private Sub numOut1In5_Enter(sender As Object, e As EventArgs) Handles numOut1In5.Enter
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' Same helper call as the other controls. Each handler passes its own control field.
    ''' </summary>
    Private Sub numOut1In5_LostFocus(sender As Object, e As EventArgs) Handles numOut1In5.LostFocus
        mNumericUpDownLostFocus(numOut1In5)
    End Sub
    Private Sub numOut1In5_MouseWheel(sender As Object, e As Windows.Forms.MouseEventArgs) Handles numOut1In5.MouseWheel
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numOut1In5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numOut1In5.Validating
        If (LoadFlag = EnumLoadFlag.InEvent) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Output 1, input 5 is handled exactly like input 4. Only the second SAUSend argument changes.
    ''' </summary>
    Private Sub numOut1In5_ValueChanged(sender As Object, e As EventArgs) Handles numOut1In5.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            rMsg = SAUSend(1, 5, numOut1In5.Value)   '出力チャネル=1,入力チャネル=5
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    ''' <summary>
    ''' Same selection guard as numOut1In4. It does nothing while LoadFlag is not noEvent.
    ''' </summary>
    Private Sub numOut2In1_Enter(sender As Object, e As EventArgs) Handles numOut2In1.Enter
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numOut2In1_LostFocus(sender As Object, e As EventArgs) Handles numOut2In1.LostFocus
        mNumericUpDownLostFocus(numOut2In1)
    End Sub
    Private Sub numOut2In1_MouseWheel(sender As Object, e As Windows.Forms.MouseEventArgs) Handles numOut2In1.MouseWheel
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same InEvent check as the output 1 controls. A send started from any numOut or numMaskTime
    ''' control keeps focus here too, because LoadFlag is shared.
    ''' </summary>
    Private Sub numOut2In1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numOut2In1.Validating
        If (LoadFlag = EnumLoadFlag.InEvent) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Output 2 follows the same pattern; the first argument to SAUSend is the output channel, the
    ''' second the input channel.
    ''' </summary>
    Private Sub numOut2In1_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In1.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            ' A change to numOut2In1 sends output 2, input 1 with the new value. The pattern of
            ' the four other output 2 handlers follows from this one.
            rMsg = SAUSend(2, 1, numOut2In1.Value)
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    Private Sub numOut2In2_Enter(sender As Object, e As EventArgs) Handles numOut2In2.Enter
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numOut2In2_LostFocus(sender As Object, e As EventArgs) Handles numOut2In2.LostFocus
        mNumericUpDownLostFocus(numOut2In2)
    End Sub
    Private Sub numOut2In2_MouseWheel(sender As Object, e As Windows.Forms.MouseEventArgs) Handles numOut2In2.MouseWheel
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numOut2In2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numOut2In2.Validating
        If (LoadFlag = EnumLoadFlag.InEvent) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Output 2, input 2. The guard and reset steps must stay in the same order as elsewhere:
    ''' check, set InEvent, send, restore noEvent.
    ''' </summary>
    Private Sub numOut2In2_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In2.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            rMsg = SAUSend(2, 2, numOut2In2.Value)
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    Private Sub numOut2In3_Enter(sender As Object, e As EventArgs) Handles numOut2In3.Enter
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numOut2In3_LostFocus(sender As Object, e As EventArgs) Handles numOut2In3.LostFocus
        mNumericUpDownLostFocus(numOut2In3)
    End Sub
    Private Sub numOut2In3_MouseWheel(sender As Object, e As Windows.Forms.MouseEventArgs) Handles numOut2In3.MouseWheel
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same focus hold during sends as the other Validating handlers.
    ''' </summary>
    Private Sub numOut2In3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numOut2In3.Validating
        If (LoadFlag = EnumLoadFlag.InEvent) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub numOut2In3_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In3.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            ' Output 2, input 3.
            rMsg = SAUSend(2, 3, numOut2In3.Value)
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    Private Sub numOut2In4_Enter(sender As Object, e As EventArgs) Handles numOut2In4.Enter
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numOut2In4_LostFocus(sender As Object, e As EventArgs) Handles numOut2In4.LostFocus
        mNumericUpDownLostFocus(numOut2In4)
    End Sub
    Private Sub numOut2In4_MouseWheel(sender As Object, e As Windows.Forms.MouseEventArgs) Handles numOut2In4.MouseWheel
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numOut2In4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numOut2In4.Validating
        If (LoadFlag = EnumLoadFlag.InEvent) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub numOut2In4_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In4.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            ' Output 2, input 4.
            rMsg = SAUSend(2, 4, numOut2In4.Value)
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    Private Sub numOut2In5_Enter(sender As Object, e As EventArgs) Handles numOut2In5.Enter
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numOut2In5_LostFocus(sender As Object, e As EventArgs) Handles numOut2In5.LostFocus
        mNumericUpDownLostFocus(numOut2In5)
    End Sub
    Private Sub numOut2In5_MouseWheel(sender As Object, e As Windows.Forms.MouseEventArgs) Handles numOut2In5.MouseWheel
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same focus hold as the other Validating handlers.
    ''' </summary>
    Private Sub numOut2In5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numOut2In5.Validating
        If (LoadFlag = EnumLoadFlag.InEvent) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub numOut2In5_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In5.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            ' Output 2, input 5, sent the same way as the other priority cells.
            rMsg = SAUSend(2, 5, numOut2In5.Value)
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    Private Function SMTSend(ByVal pCh As Integer, ByVal pValue1 As Integer, ByVal pValue2 As Integer)
        ' Returns "" when the device does not echo the command, and the reply otherwise. A failure
        ' is reported only in the main window's status bar.
        SMTSend = ""
        'Set Mask Time  @SMT,[ch],[value]
        wMsg = "@SMT," & CStr(pCh) & "," & CStr(pValue1 * 1000 + pValue2)
        'Ex)@SMT,0,1
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        ' The device answers with the command echoed after ACK. Any reply that does not contain
        ' the exact string sent counts as a failure.
        If (InStr(rMsg, wMsg) = 0) Then         '応答 Ex)"ACK @SMT,1,0"
            ' Nothing is returned on this path, so the function yields the "" set at the start.
            ' The caller's rMsg = SMTSend(...) then replaces the reply that mSendMessage put in
            ' rMsg with "".
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ' The whole reply is returned unchanged, including the ACK prefix before the echoed
            ' command.
            Return rMsg
        End If
    End Function
    ''' <summary>
    ''' The mask-time controls use the same Enter, LostFocus, MouseWheel and Validating guards as
    ''' the priority controls.
    ''' </summary>
    Private Sub numMaskTime11_Enter(sender As Object, e As EventArgs) Handles numMaskTime11.Enter
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numMaskTime11_LostFocus(sender As Object, e As EventArgs) Handles numMaskTime11.LostFocus
        mNumericUpDownLostFocus(numMaskTime11)
    End Sub
    Private Sub numMaskTime11_MouseWheel(sender As Object, e As Windows.Forms.MouseEventArgs) Handles numMaskTime11.MouseWheel
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numMaskTime11_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numMaskTime11.Validating
        If (LoadFlag = EnumLoadFlag.InEvent) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' numMaskTime11 and numMaskTime12 together form one SMT value for channel 1. Changing either
    ''' control sends the current values of both, so the two parts never reach the device
    ''' separately.
    ''' </summary>
    Private Sub numMaskTime11_ValueChanged(sender As Object, e As EventArgs) Handles numMaskTime11.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            rMsg = SMTSend(1, numMaskTime11.Value, numMaskTime12.Value)   'Ch=1段目,秒
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    Private Sub numMaskTime12_ValueChanged(sender As Object, e As EventArgs) Handles numMaskTime12.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            rMsg = SMTSend(1, numMaskTime11.Value, numMaskTime12.Value)   'Ch=1段目,秒
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    ''' <summary>
    ''' numMaskTime21 pairs with numMaskTime22 for channel 2, in the same way numMaskTime11 and
    ''' numMaskTime12 pair for channel 1.
    ''' </summary>
    Private Sub numMaskTime21_Enter(sender As Object, e As EventArgs) Handles numMaskTime21.Enter
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numMaskTime21_LostFocus(sender As Object, e As EventArgs) Handles numMaskTime21.LostFocus
        mNumericUpDownLostFocus(numMaskTime21)
    End Sub
    ''' <summary>
    ''' Same wheel block as every other control.
    ''' </summary>
    Private Sub numMaskTime21_MouseWheel(sender As Object, e As Windows.Forms.MouseEventArgs) Handles numMaskTime21.MouseWheel
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numMaskTime21_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numMaskTime21.Validating
        If (LoadFlag = EnumLoadFlag.InEvent) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The SMT channel number comes from which pair the control belongs to, not from the control
    ''' itself: 21 and 22 use channel 2.
    ''' </summary>
    Private Sub numMaskTime21_ValueChanged(sender As Object, e As EventArgs) Handles numMaskTime21.ValueChanged
        Try
            If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            ' The value of numMaskTime22 is read at the moment numMaskTime21 changes and goes out
            ' in the same command.
            rMsg = SMTSend(2, numMaskTime21.Value, numMaskTime22.Value)   'Ch=2段目,秒
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            ' As with the priority handlers, an exception from SMTSend is dropped after LoadFlag
            ' is restored.
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
    ''' <summary>
    ''' Picks the parameter format by firmware. At or above SwitchingPriorityFormatChangeVersion the
    ''' whole output row is sent; below it, a single input's priority is sent.
    ''' </summary>
    Private Function GetSwitchingPriorityParameter(ByVal pOutCh As Integer, ByVal pInCh As Integer) As String
        ' A machine version equal to SwitchingPriorityFormatChangeVersion already gets the newer
        ' row format. Both builders take the same arguments, so callers do not need to know which
        ' format the device expects.
        If (SwitchingPriorityFormatChangeVersion <= GetMacineVersion()) Then
            Return GetSwitchingPriorityParameterInVersion140(pOutCh, pInCh)
        Else
            ' pInCh is used only on this branch. The row format ignores it and reads the whole
            ' row.
            Return GetSwitchingPriorityParameterInVersion100(pOutCh, pInCh)
        End If
    End Function
    ''' <summary>
    ''' Old format, one cell, with the input first. Output 2, input 3 gives "3,2," followed by
    ''' gAutoSwitchingPriority(1, 2). Channels are 1-based and the array is 0-based.
    ''' </summary>
    Private Function GetSwitchingPriorityParameterInVersion100(ByVal pOutCh As Integer, ByVal pInCh As Integer) As String
        ' Both channels must be at least 1. A channel of 0 would index -1, and the array access
        ' throws IndexOutOfRangeException.
        Return CStr(pInCh) & "," & CStr(pOutCh) & "," & CStr(gAutoSwitchingPriority(pOutCh - 1, pInCh - 1))
    End Function
    ''' <summary>
    ''' New format: the output, then all five inputs of that output from columns 0 to 4. pInCh is
    ''' not used, and the array needs at least five columns. Output 1 with priorities 1 to 5 gives
    ''' "1,1,2,3,4,5".
    ''' </summary>
    Private Function GetSwitchingPriorityParameterInVersion140(ByVal pOutCh As Integer, ByVal pInCh As Integer) As String
        ' The whole row for pOutCh is read, so every cell of that row in gAutoSwitchingPriority
        ' must hold the intended value before a send, not only the cell that changed.
        Return CStr(pOutCh) & "," &
            CStr(gAutoSwitchingPriority(pOutCh - 1, 0)) & "," &
            CStr(gAutoSwitchingPriority(pOutCh - 1, 1)) & "," &
            CStr(gAutoSwitchingPriority(pOutCh - 1, 2)) & "," &
            CStr(gAutoSwitchingPriority(pOutCh - 1, 3)) & "," &
            CStr(gAutoSwitchingPriority(pOutCh - 1, 4))
    End Function

End Class
End Namespace
