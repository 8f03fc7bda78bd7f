' Forwards each change made on the form's combo boxes and numeric up-downs to a per-channel Send
' helper, which issues a command through mSendMessage. The shared LoadFlag field is the gate.
' Handlers act only while it is noEvent, and each numeric ValueChanged handler sets it to InEvent
' for the duration of its send and then restores noEvent. While it is InEvent, Validating cancels
' so focus cannot leave, and the numeric wheel handlers swallow scrolling. SFLSend and SAUSend
' build "@"-prefixed command text in the shared wMsg and count a send as successful only when the
' reply contains that text. The shared rMsg is overwritten by every send.
Option Explicit On

Namespace TordaFen
Partial Public Class frmVideoInput500
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arrow keys are marked handled only while LoadFlag is noEvent, so at rest they cannot step
    ''' the selection. Under any other LoadFlag value the handler exits first and the keys pass
    ''' through. Any exception is swallowed.
    ''' </summary>
    Private Sub cmbSyncOff2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff2.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.[Up] Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Every wheel event is marked handled whatever LoadFlag holds, so scrolling over the box never
    ''' changes its selection. The cast throws if the args are not HandledMouseEventArgs, and the
    ''' empty Catch turns that into a no-op.
    ''' </summary>
    Private Sub cmbSyncOff2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only a change made while LoadFlag is noEvent is sent. SelectedIndex is -1 when the selection
    ''' is cleared, and it is passed to SIDSend unchanged with 2 as the channel.
    ''' </summary>
    Private Sub cmbSyncOff2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        ' The reply replaces whatever the shared rMsg held from the previous send.
        rMsg = SIDSend(2, cmbSyncOff2.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Same arrow-key suppression as channel 2, applied to channel 3's box.
    ''' </summary>
    Private Sub cmbSyncOff3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff3.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.[Up] Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same unconditional wheel suppression as channel 2.
    ''' </summary>
    Private Sub cmbSyncOff3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff3.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sends channel 3's selection index, -1 included, under the same LoadFlag gate.
    ''' </summary>
    Private Sub cmbSyncOff3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff3.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SIDSend(3, cmbSyncOff3.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Closing is ignored whenever LoadFlag is not noEvent, for example while a send has it at
    ''' InEvent.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        Me.Close()
    End Sub

#Region "Input Status"

    ''' <summary>
    ''' Not gated by LoadFlag: each click runs GetInputStatus for input 4, even in the middle of
    ''' another handler's send.
    ''' </summary>
    Private Sub btnTiming4_Click(sender As Object, e As EventArgs) Handles btnTiming4.Click
        GetInputStatus(4)
    End Sub

    ''' <summary>
    ''' Same ungated call, for input 5.
    ''' </summary>
    Private Sub btnTiming5_Click(sender As Object, e As EventArgs) Handles btnTiming5.Click
        GetInputStatus(5)
    End Sub

#End Region
#Region "Audio"
    ''' <summary>
    ''' Same arrow-key suppression, for the kind selector of input 4.
    ''' </summary>
    Private Sub cmbKind4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKind4.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.[Up] Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The wheel is always blocked here too, so the kind changes only by explicit selection.
    ''' </summary>
    Private Sub cmbKind4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbKind4.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sends input 4's kind index through SAISend. A cleared selection passes -1.
    ''' </summary>
    Private Sub cmbKind4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        rMsg = SAISend(4, cmbKind4.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Same arrow-key suppression, for input 5's kind selector.
    ''' </summary>
    Private Sub cmbKind5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKind5.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.[Up] Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbKind5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbKind5.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sends input 5's kind index through SAISend under the noEvent gate.
    ''' </summary>
    Private Sub cmbKind5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind5.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        rMsg = SAISend(5, cmbKind5.SelectedIndex)
    End Sub
#End Region
#Region "Synchronization"
    ''' <summary>
    ''' Same arrow-key suppression as the channel 2 and 3 sync boxes, for channel 4.
    ''' </summary>
    Private Sub cmbSyncOff4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff4.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.[Up] Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Unconditional wheel suppression for channel 4.
    ''' </summary>
    Private Sub cmbSyncOff4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff4.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Channel 4's sync selection goes to SIDSend, so channels 2 through 5 all share the same
    ''' command helper with only the channel number differing.
    ''' </summary>
    Private Sub cmbSyncOff4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SIDSend(4, cmbSyncOff4.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Arrow-key suppression for channel 5.
    ''' </summary>
    Private Sub cmbSyncOff5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff5.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.[Up] Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbSyncOff5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff5.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sends channel 5's sync selection index, -1 when cleared.
    ''' </summary>
    Private Sub cmbSyncOff5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff5.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SIDSend(5, cmbSyncOff5.SelectedIndex)
    End Sub

#End Region
#Region "Color"
    ''' <summary>
    ''' While LoadFlag is anything other than noEvent, entering the control leaves its text
    ''' selection as it was.
    ''' </summary>
    Private Sub numBright1_Enter(sender As Object, e As EventArgs) Handles numBright1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        ' Index 1 of a NumericUpDown's child controls is its edit box, which derives from TextBox.
        ' Selecting its text lets typing replace the value instead of inserting into it.
        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' Runs on every focus loss regardless of LoadFlag, handing the control itself to
    ''' mNumericUpDownLostFocus.
    ''' </summary>
    Private Sub numBright1_LostFocus(sender As Object, e As EventArgs) Handles numBright1.LostFocus
        mNumericUpDownLostFocus(numBright1)
    End Sub
    ''' <summary>
    ''' Unlike the combo boxes, the wheel is blocked only while LoadFlag is not noEvent. At rest the
    ''' wheel steps the value, which raises ValueChanged and a send. The TypeOf test avoids the
    ''' failing cast that the combo handlers rely on Catch to absorb.
    ''' </summary>
    Private Sub numBright1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBright1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    ''' <summary>
    ''' While a send has LoadFlag at InEvent, cancelling validation keeps focus in this control. In
    ''' every other state validation proceeds.
    ''' </summary>
    Private Sub numBright1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBright1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Setting InEvent around the send means any ValueChanged raised during it, by this or another
    ''' guarded control, exits at the first line instead of sending again. Convert.ToInt32 rounds a
    ''' Decimal to the nearest integer with ties to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private Sub numBright1_ValueChanged(sender As Object, e As EventArgs) Handles numBright1.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SBRSend(1, Convert.ToInt32(numBright1.Value))
        ' Restoring noEvent re-enables every guarded handler on the form.
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    ''' <summary>
    ''' Same edit-box selection on entry as the brightness control.
    ''' </summary>
    Private Sub numContRed1_Enter(sender As Object, e As EventArgs) Handles numContRed1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numContRed1_LostFocus(sender As Object, e As EventArgs) Handles numContRed1.LostFocus
        mNumericUpDownLostFocus(numContRed1)
    End Sub
    Private Sub numContRed1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numContRed1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' All three contrast values travel in one SCOSend call for channel 1, so changing red resends
    ''' the current green and blue too. With red changed to 10 while green is 20 and blue is 30, the
    ''' call is SCOSend(1, 10, 20, 30).
    ''' </summary>
    Private Sub numContRed1_ValueChanged(sender As Object, e As EventArgs) Handles numContRed1.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(1, Convert.ToInt32(numContRed1.Value), Convert.ToInt32(numContGreen1.Value), Convert.ToInt32(numContBlue1.Value))
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    Private Sub numContGreen1_Enter(sender As Object, e As EventArgs) Handles numContGreen1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numContGreen1_LostFocus(sender As Object, e As EventArgs) Handles numContGreen1.LostFocus
        mNumericUpDownLostFocus(numContGreen1)
    End Sub
    Private Sub numContGreen1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numContGreen1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Same three-value send as the red handler; the argument order stays red, green, blue
    ''' whichever control changed.
    ''' </summary>
    Private Sub numContGreen1_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen1.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(1, Convert.ToInt32(numContRed1.Value), Convert.ToInt32(numContGreen1.Value), Convert.ToInt32(numContBlue1.Value))
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numContBlue1_Enter(sender As Object, e As EventArgs) Handles numContBlue1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numContBlue1_LostFocus(sender As Object, e As EventArgs) Handles numContBlue1.LostFocus
        mNumericUpDownLostFocus(numContBlue1)
    End Sub
    Private Sub numContBlue1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numContBlue1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Blue changes also resend all three contrast values together.
    ''' </summary>
    Private Sub numContBlue1_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue1.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SCOSend(1, Convert.ToInt32(numContRed1.Value), Convert.ToInt32(numContGreen1.Value), Convert.ToInt32(numContBlue1.Value))
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    Private Sub numHue1_Enter(sender As Object, e As EventArgs) Handles numHue1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numHue1_LostFocus(sender As Object, e As EventArgs) Handles numHue1.LostFocus
        mNumericUpDownLostFocus(numHue1)
    End Sub
    Private Sub numHue1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numHue1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Hue goes to SHUSend as a single rounded integer for channel 1.
    ''' </summary>
    Private Sub numHue1_ValueChanged(sender As Object, e As EventArgs) Handles numHue1.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SHUSend(1, Convert.ToInt32(numHue1.Value))
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    Private Sub numSat1_Enter(sender As Object, e As EventArgs) Handles numSat1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numSat1_LostFocus(sender As Object, e As EventArgs) Handles numSat1.LostFocus
        mNumericUpDownLostFocus(numSat1)
    End Sub
    Private Sub numSat1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSat1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSat1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numSat1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Saturation goes to SSTSend for channel 1 under the same InEvent bracketing.
    ''' </summary>
    Private Sub numSat1_ValueChanged(sender As Object, e As EventArgs) Handles numSat1.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = SSTSend(1, Convert.ToInt32(numSat1.Value))
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    Private Sub numSetup1_Enter(sender As Object, e As EventArgs) Handles numSetup1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numSetup1_LostFocus(sender As Object, e As EventArgs) Handles numSetup1.LostFocus
        mNumericUpDownLostFocus(numSetup1)
    End Sub
    Private Sub numSetup1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSetup1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSetup1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numSetup1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' mDecimal5 runs on the control after LoadFlag is already InEvent. If it changes numSetup1's
    ''' value, the ValueChanged it raises returns at the guard. SSUSend is then handed the control
    ''' itself rather than an Int32 as the other sends are.
    ''' </summary>
    Private Sub numSetup1_ValueChanged(sender As Object, e As EventArgs) Handles numSetup1.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        mDecimal5(numSetup1)
        rMsg = SSUSend(1, numSetup1)
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    ''' <summary>
    ''' Not gated by LoadFlag: each click calls DefaultColorSend for channel 1.
    ''' </summary>
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click
        DefaultColorSend(1)
    End Sub
#End Region
#Region "Sharpness"
    Private Function SFLSend(pCh As Integer, pValue As Integer)
        Dim RetMsg = ""

        wMsg = "@SFL," & pCh & "," & pValue
        ' mSendMessage's reply lands in the shared rMsg. Callers then assign the return value back
        ' to rMsg, so after a failed check rMsg ends up as an empty string instead of the raw
        ' reply.
        rMsg = mSendMessage(wMsg, True, 3, False, True)

        If InStr(rMsg, wMsg) = 0 Then
            My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            RetMsg = rMsg
        End If

        Return RetMsg
    End Function

    Private Sub numSharpness1_Enter(sender As Object, e As EventArgs) Handles numSharpness1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numSharpness1_LostFocus(sender As Object, e As EventArgs) Handles numSharpness1.LostFocus
        mNumericUpDownLostFocus(numSharpness1)
    End Sub
    Private Sub numSharpness1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSharpness1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSharpness1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numSharpness1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Sharpness uses the same guarded pattern as the color controls, sending channel 1 through
    ''' SFLSend.
    ''' </summary>
    Private Sub numSharpness1_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness1.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        rMsg = Me.SFLSend(1, Convert.ToInt32(numSharpness1.Value))
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    Private Sub numSharpness2_Enter(sender As Object, e As EventArgs) Handles numSharpness2.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numSharpness2_LostFocus(sender As Object, e As EventArgs) Handles numSharpness2.LostFocus
        mNumericUpDownLostFocus(numSharpness2)
    End Sub
    Private Sub numSharpness2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSharpness2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSharpness2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numSharpness2.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    Private Sub numSharpness2_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness2.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        ' Channel 2's sharpness, same command with a different channel number.
        rMsg = Me.SFLSend(2, Convert.ToInt32(numSharpness2.Value))
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Sub numSharpness3_Enter(sender As Object, e As EventArgs) Handles numSharpness3.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numSharpness3_LostFocus(sender As Object, e As EventArgs) Handles numSharpness3.LostFocus
        mNumericUpDownLostFocus(numSharpness3)
    End Sub
    Private Sub numSharpness3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSharpness3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSharpness3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numSharpness3.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    Private Sub numSharpness3_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness3.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        ' Channel 3's sharpness through SFLSend.
        rMsg = Me.SFLSend(3, Convert.ToInt32(numSharpness3.Value))
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    Private Sub numSharpness4_Enter(sender As Object, e As EventArgs) Handles numSharpness4.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numSharpness4_LostFocus(sender As Object, e As EventArgs) Handles numSharpness4.LostFocus
        mNumericUpDownLostFocus(numSharpness4)
    End Sub
    Private Sub numSharpness4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSharpness4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSharpness4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numSharpness4.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    Private Sub numSharpness4_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness4.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        ' Channel 4's sharpness through SFLSend.
        rMsg = Me.SFLSend(4, Convert.ToInt32(numSharpness4.Value))
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
    Private Sub numSharpness5_Enter(sender As Object, e As EventArgs) Handles numSharpness5.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numSharpness5_LostFocus(sender As Object, e As EventArgs) Handles numSharpness5.LostFocus
        mNumericUpDownLostFocus(numSharpness5)
    End Sub
    Private Sub numSharpness5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSharpness5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSharpness5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numSharpness5.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    Private Sub numSharpness5_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness5.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        ' Channel 5's sharpness; a value of 7 here produces "@SFL,5,7".
        rMsg = Me.SFLSend(5, Convert.ToInt32(numSharpness5.Value))
        LoadFlag = EnumLoadFlag.noEvent
    End Sub
#End Region

#Region "Auto Switching Mask Time(20200318)"
    Private Sub numMaskTime12_Enter(sender As Object, e As EventArgs) Handles numMaskTime12.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numMaskTime12_LostFocus(sender As Object, e As EventArgs) Handles numMaskTime12.LostFocus
        mNumericUpDownLostFocus(numMaskTime12)
    End Sub

    ''' <summary>
    ''' The wheel is blocked only when LoadFlag is not noEvent. Here a failing cast is absorbed by
    ''' the Catch instead of being avoided by a TypeOf test as in the color controls.
    ''' </summary>
    Private Sub numMaskTime12_MouseWheel(sender As Object, e As MouseEventArgs) Handles numMaskTime12.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Keeps focus in the mask-time control while a send holds LoadFlag at InEvent.
    ''' </summary>
    Private Sub numMaskTime12_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numMaskTime12.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    Private Sub numMaskTime22_Enter(sender As Object, e As EventArgs) Handles numMaskTime22.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numMaskTime22_LostFocus(sender As Object, e As EventArgs) Handles numMaskTime22.LostFocus
        mNumericUpDownLostFocus(numMaskTime22)
    End Sub

    Private Sub numMaskTime22_MouseWheel(sender As Object, e As MouseEventArgs) Handles numMaskTime22.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numMaskTime22_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numMaskTime22.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Both mask-time values of pair 2 go out together, so a change to numMaskTime22 also resends
    ''' numMaskTime21's current value. The Catch resets LoadFlag to noEvent, so an exception during
    ''' the send does not leave every guarded handler on the form ignoring input.
    ''' </summary>
    Private Sub numMaskTime22_ValueChanged(sender As Object, e As EventArgs) Handles numMaskTime22.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            rMsg = SMTSend(2, Convert.ToInt32(numMaskTime21.Value), Convert.ToInt32(numMaskTime22.Value))
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
#End Region

#Region "Auto Switching Priority(20200307)"
    Private Sub numOut1In1_Enter(sender As Object, e As EventArgs) Handles numOut1In1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Function SAUSend(pOutCh As Integer, pInCh As Integer, pValue As Integer)
        Dim RetMsg = ""

        gAutoSwitchingPriority(pOutCh - 1, pInCh - 1) = pValue
        wMsg = "@SAU," + GetSwitchingPriorityParameter(pOutCh, pInCh)
        rMsg = mSendMessage(wMsg, True, 3, False, True)

        If InStr(rMsg, wMsg) = 0 Then
            My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            RetMsg = rMsg
        End If
        Return RetMsg
    End Function
    ''' <summary>
    ''' Focus loss is forwarded for the output 1, input 1 priority control regardless of LoadFlag.
    ''' </summary>
    Private Sub numOut1In1_LostFocus(sender As Object, e As EventArgs) Handles numOut1In1.LostFocus
        mNumericUpDownLostFocus(numOut1In1)
    End Sub
    ''' <summary>
    ''' Same conditional wheel block as the mask-time controls, with cast failures swallowed.
    ''' </summary>
    Private Sub numOut1In1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut1In1.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Holds focus in the priority control while a send is in progress.
    ''' </summary>
    Private Sub numOut1In1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numOut1In1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Output 1, input 1 priority is stored at array index (0, 0) and sent. If SAUSend throws, the
    ''' Catch restores noEvent.
    ''' </summary>
    Private Sub numOut1In1_ValueChanged(sender As Object, e As EventArgs) Handles numOut1In1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            rMsg = SAUSend(1, 1, Convert.ToInt32(numOut1In1.Value))
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent

        End Try
    End Sub
    Private Sub numOut1In2_Enter(sender As Object, e As EventArgs) Handles numOut1In2.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub
    Private Sub numOut1In2_LostFocus(sender As Object, e As EventArgs) Handles numOut1In2.LostFocus
        mNumericUpDownLostFocus(numOut1In2)
    End Sub
    Private Sub numOut1In2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut1In2.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub numOut1In2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numOut1In2.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Output 1, input 2 is stored at index (0, 1). The same Catch keeps LoadFlag from staying at
    ''' InEvent after an exception.
    ''' </summary>
    Private Sub numOut1In2_ValueChanged(sender As Object, e As EventArgs) Handles numOut1In2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            rMsg = SAUSend(1, 2, Convert.ToInt32(numOut1In2.Value))
            LoadFlag = EnumLoadFlag.noEvent
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent

        End Try
    End Sub
    ''' <summary>
    ''' Selects the edit box's text on entry to the output 1, input 3 priority control, under the
    ''' same noEvent gate as the other Enter handlers.
    ''' </summary>
    Private Sub numOut1in3_Enter(sender As Object, e As EventArgs) Handles numOut1in3.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        DirectCast(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

#End Region

End Class
End Namespace
