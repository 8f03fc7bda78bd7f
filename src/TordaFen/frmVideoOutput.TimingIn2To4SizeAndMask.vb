Imports System.ComponentModel

Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits Form

    ''' <summary>
    ''' This handler sends window 4's input position when the horizontal value changes. Every
    ''' ValueChanged handler on this screen follows the same steps: skip unless ready, mark busy,
    ''' lock the field, send, unlock, then refocus.
    ''' </summary>
    Private Sub numInPosH4_ValueChanged(sender As Object, e As EventArgs) Handles numInPosH4.ValueChanged
        ' If SNPSend throws, the Catch sets LoadFlag back to 2 and enables the field again, so the
        ' other handlers on this screen keep responding to later edits.
        Try
            ' The guard compares with noEvent, not with InEvent, so the handler also returns in
            ' any other LoadFlag state. A Value set by code while LoadFlag is not noEvent changes
            ' the field without any send.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' LoadFlag works as a busy state: 2 means ready and 1 means a send is running. Setting
            ' 1 before the send makes this and every other ValueChanged handler exit at once. A
            ' value change raised while sending therefore never starts a second, nested send.
            LoadFlag = EnumLoadFlag.InEvent
            ' The field is locked so the user cannot start another edit on it until the send
            ' returns.
            numInPosH4.Enabled = False
            ' H and V of window 4 go to SNPSend together, so changing either field resends the
            ' whole position pair. The reply goes to rMsg and overwrites the reply from any
            ' earlier send.
            rMsg = SNPSend(4, numInPosH4, numInPosV4)
            ' LoadFlag goes back to 2 before Focus is called. If refocusing raises Enter, its
            ' LoadFlag check then passes and the text is selected again.
            LoadFlag = EnumLoadFlag.noEvent
            ' Enabled has to be restored before Focus, because a disabled control cannot receive
            ' focus and the Focus call would then do nothing.
            numInPosH4.Enabled = True
            ' Disabling a focused field can move focus to another control. This returns focus so
            ' the user keeps editing the same field after each send.
            numInPosH4.Focus()
        Catch ex As Exception
            ' This is reached when SNPSend or any later step throws. The assignment to rMsg never
            ' completes, so rMsg still holds the previous reply, and nothing is shown to the user.
            LoadFlag = EnumLoadFlag.noEvent
            ' Focus is not called on this path. After a failed send the field is usable again, but
            ' focus stays wherever it went when the field was disabled.
            numInPosH4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Enter selects the whole number so that typing replaces it. It is skipped when LoadFlag is
    ''' not 2, so focus changes during a send or in any other state leave the selection alone.
    ''' </summary>
    Private Sub numInPosV2_Enter(sender As Object, e As EventArgs) Handles numInPosV2.Enter
        ' WinForms raises Enter before GotFocus for the same focus change, so the text is selected
        ' before SetInputPosVValue(2) runs.
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' The NumericUpDown keeps its spin buttons and its edit box as child controls, and
            ' index 1 is the edit box, which derives from TextBox. This relies on ActiveControl
            ' being this field when Enter fires. If the cast or the index fails, the Try swallows
            ' the error and nothing is selected.
            Dim editBox As TextBox = ActiveControl.Controls(1)
            ' Selecting the whole text means the first typed digit replaces the shown number. With
            ' 120 displayed, typing 5 leaves 5 in the box rather than inserting the digit into
            ' 120.
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only the window number is passed; choosing SetInputPosVValue is what marks this as the
    ''' vertical input position. The size and mask fields further down call their own setters the
    ''' same way.
    ''' </summary>
    Private Sub numInPosV2_GotFocus(sender As Object, e As EventArgs) Handles numInPosV2.GotFocus
        ' GotFocus follows Enter and has no LoadFlag check. SetInputPosVValue(2) therefore runs on
        ' every focus, including the refocus at the end of each send.
        SetInputPosVValue(2)
    End Sub

    ''' <summary>
    ''' The field itself is passed, so one routine can serve every field on the screen without a
    ''' window number.
    ''' </summary>
    Private Sub numInPosV2_LostFocus(sender As Object, e As EventArgs) Handles numInPosV2.LostFocus
        ' LostFocus has no LoadFlag check either. mNumericUpDownLostFocus also runs when focus
        ' leaves because the field was disabled for a send.
        mNumericUpDownLostFocus(numInPosV2)
    End Sub

    ''' <summary>
    ''' The TypeOf test guards the DirectCast. If the arguments arrive as a plain MouseEventArgs,
    ''' nothing is marked and the wheel step is not blocked.
    ''' </summary>
    Private Sub numInPosV2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosV2.MouseWheel
        ' A NumericUpDown applies a wheel step only if the HandledMouseEventArgs is still
        ' unhandled after this event. Marking it handled here drops the step whenever LoadFlag is
        ' anything but 2. That covers a running send as well as any other state the screen may be
        ' in.
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosV2_Validating(sender As Object, e As CancelEventArgs) Handles numInPosV2.Validating
        ' Validation is cancelled only while a send holds LoadFlag at 1, so a focus change during
        ' the send does not validate the field. In every other state the field validates normally.
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Window 2's vertical position uses the same guard, lock, send, unlock and refocus steps as
    ''' numInPosH4_ValueChanged. numInPosH2 is not edited here; its value is read as it stands when
    ''' SNPSend runs.
    ''' </summary>
    Private Sub numInPosV2_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV2.ValueChanged
        Try
            ' A change that arrives while another field's send holds LoadFlag is dropped, not
            ' queued. It reaches the device only when this field changes again after the send
            ' finishes.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            ' Only this field is disabled. numInPosH2 and the other fields stay enabled, but any
            ' ValueChanged they raise meanwhile exits at the guard.
            numInPosV2.Enabled = False
            ' The first argument is the window number and matches the digit in the field names, 2
            ' to 4 on this screen. Position sends always carry H and V of that same window.
            rMsg = SNPSend(2, numInPosH2, numInPosV2)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV2.Enabled = True
            numInPosV2.Focus()
        Catch ex As Exception
            ' After a failure rMsg keeps the reply of whichever send last succeeded, which may
            ' belong to another window or to a size send.
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV2.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Window 3's vertical position follows the same Enter behaviour as numInPosV2: select all only
    ''' when LoadFlag is noEvent.
    ''' </summary>
    Private Sub numInPosV3_Enter(sender As Object, e As EventArgs) Handles numInPosV3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' Controls(1) is typed as Control, and the assignment to a TextBox variable is an
            ' implicit narrowing. That compiles only with Option Strict off.
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The digit 3 passed here matches the digit in the field name; the setter is shared by windows
    ''' 2 to 4.
    ''' </summary>
    Private Sub numInPosV3_GotFocus(sender As Object, e As EventArgs) Handles numInPosV3.GotFocus
        SetInputPosVValue(3)
    End Sub

    Private Sub numInPosV3_LostFocus(sender As Object, e As EventArgs) Handles numInPosV3.LostFocus
        ' This is the same shared routine as for numInPosV2, now given numInPosV3.
        mNumericUpDownLostFocus(numInPosV3)
    End Sub

    ''' <summary>
    ''' During a send a wheel notch over this field is swallowed. Once LoadFlag is noEvent again,
    ''' the next notch changes the value and starts a send for window 3.
    ''' </summary>
    Private Sub numInPosV3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosV3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosV3_Validating(sender As Object, e As CancelEventArgs) Handles numInPosV3.Validating
        ' Only InEvent cancels. In noEvent or any other LoadFlag state, this field validates
        ' normally.
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' For example, a step that moves V3 from 100 to 101 raises this handler once. It sends
    ''' numInPosH3's current value together with 101 for window 3.
    ''' </summary>
    Private Sub numInPosV3_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV3.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosV3.Enabled = False
            ' The window number 3 has to match the H3/V3 pair passed with it. Passing another
            ' window's fields here would send them under window 3.
            rMsg = SNPSend(3, numInPosH3, numInPosV3)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV3.Enabled = True
            ' This returns focus after a successful send. GotFocus may then call
            ' SetInputPosVValue(3) again.
            numInPosV3.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Window 4's vertical field uses the same Enter pattern. The empty Catch below means a failed
    ''' cast only skips the selection.
    ''' </summary>
    Private Sub numInPosV4_Enter(sender As Object, e As EventArgs) Handles numInPosV4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInPosV4_GotFocus(sender As Object, e As EventArgs) Handles numInPosV4.GotFocus
        ' This is called on each focus of numInPosV4 with window number 4, regardless of LoadFlag.
        SetInputPosVValue(4)
    End Sub

    Private Sub numInPosV4_LostFocus(sender As Object, e As EventArgs) Handles numInPosV4.LostFocus
        ' LostFocus for numInPosV4 passes the control itself to the shared routine.
        mNumericUpDownLostFocus(numInPosV4)
    End Sub

    Private Sub numInPosV4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInPosV4.MouseWheel
        ' This blocks wheel changes on numInPosV4 whenever LoadFlag is not noEvent.
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInPosV4_Validating(sender As Object, e As CancelEventArgs) Handles numInPosV4.Validating
        ' While InEvent holds, a focus change away from numInPosV4 is cancelled at validation.
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Editing V4 from 50 to 60 sends numInPosH4's current value with 60. An edit of H4 sends the
    ''' same pair through its own handler.
    ''' </summary>
    Private Sub numInPosV4_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV4.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInPosV4.Enabled = False
            ' This is the same call as in numInPosH4_ValueChanged: window 4 position is always
            ' sent as the H4/V4 pair, whichever of the two changed.
            rMsg = SNPSend(4, numInPosH4, numInPosV4)
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV4.Enabled = True
            ' Focus comes after Enabled for the same reason as in the H4 handler: a disabled field
            ' cannot take focus.
            numInPosV4.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInPosV4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The size fields reuse the six-handler pattern of the position fields; only the focus setter
    ''' and the send routine differ.
    ''' </summary>
    Private Sub numInSizeH2_Enter(sender As Object, e As EventArgs) Handles numInSizeH2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInSizeH2_GotFocus(sender As Object, e As EventArgs) Handles numInSizeH2.GotFocus
        ' SetValueInputSizeH receives only the window number. The vertical size fields call
        ' SetValueInputSizeV instead.
        SetValueInputSizeH(2)
    End Sub

    Private Sub numInSizeH2_LostFocus(sender As Object, e As EventArgs) Handles numInSizeH2.LostFocus
        ' This is the same shared LostFocus routine the position fields use.
        mNumericUpDownLostFocus(numInSizeH2)
    End Sub

    Private Sub numInSizeH2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeH2.MouseWheel
        ' The wheel is blocked in every state but noEvent, so a size cannot be stepped during a
        ' send.
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInSizeH2_Validating(sender As Object, e As CancelEventArgs) Handles numInSizeH2.Validating
        ' Validation is cancelled only during a send, which keeps focus changes from validating
        ' numInSizeH2 while it is disabled.
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Changing numInSizeH2 from 640 to 720 sends 720 together with numInSizeV2's current value for
    ''' window 2.
    ''' </summary>
    Private Sub numInSizeH2_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeH2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInSizeH2.Enabled = False
            ' Size sends pass H before V, the same order as position sends. numInSizeV2 makes the
            ' identical call, so editing either field resends both dimensions of window 2.
            rMsg = SNSSend(2, numInSizeH2, numInSizeV2)
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH2.Enabled = True
            ' This refocus mirrors the position handlers and can raise GotFocus, which calls
            ' SetValueInputSizeH(2) again.
            numInSizeH2.Focus()
        Catch ex As Exception
            ' On failure the reply from SNSSend is not stored, and focus is not returned to
            ' numInSizeH2.
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH2.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The horizontal size for window 3 uses the same select-all on Enter, skipped unless LoadFlag
    ''' is noEvent.
    ''' </summary>
    Private Sub numInSizeH3_Enter(sender As Object, e As EventArgs) Handles numInSizeH3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInSizeH3_GotFocus(sender As Object, e As EventArgs) Handles numInSizeH3.GotFocus
        ' The window number 3 goes to the horizontal size setter.
        SetValueInputSizeH(3)
    End Sub

    Private Sub numInSizeH3_LostFocus(sender As Object, e As EventArgs) Handles numInSizeH3.LostFocus
        ' The control is passed and not its window number, as with every LostFocus handler here.
        mNumericUpDownLostFocus(numInSizeH3)
    End Sub

    Private Sub numInSizeH3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeH3.MouseWheel
        ' A swallowed wheel step leaves numInSizeH3 unchanged, so no ValueChanged and no send
        ' follow.
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInSizeH3_Validating(sender As Object, e As CancelEventArgs) Handles numInSizeH3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' This handler and numInSizeV3_ValueChanged make the identical SNSSend call for window 3.
    ''' </summary>
    Private Sub numInSizeH3_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeH3.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInSizeH3.Enabled = False
            ' Width and height of window 3 always travel together, H first, whichever field
            ' changed.
            rMsg = SNSSend(3, numInSizeH3, numInSizeV3)
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH3.Enabled = True
            numInSizeH3.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Horizontal size for window 4; the steps match the other size fields.
    ''' </summary>
    Private Sub numInSizeH4_Enter(sender As Object, e As EventArgs) Handles numInSizeH4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInSizeH4_GotFocus(sender As Object, e As EventArgs) Handles numInSizeH4.GotFocus
        ' SetValueInputSizeH(4) runs on every focus of numInSizeH4, including the refocus after a
        ' send.
        SetValueInputSizeH(4)
    End Sub

    Private Sub numInSizeH4_LostFocus(sender As Object, e As EventArgs) Handles numInSizeH4.LostFocus
        mNumericUpDownLostFocus(numInSizeH4)
    End Sub

    Private Sub numInSizeH4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeH4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInSizeH4_Validating(sender As Object, e As CancelEventArgs) Handles numInSizeH4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Editing numInSizeH4 resends the pair numInSizeH4 and numInSizeV4 under window number 4.
    ''' </summary>
    Private Sub numInSizeH4_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeH4.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInSizeH4.Enabled = False
            rMsg = SNSSend(4, numInSizeH4, numInSizeV4)
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH4.Enabled = True
            numInSizeH4.Focus()
        Catch ex As Exception
            ' LoadFlag goes back to noEvent here so that a failed size send does not leave every
            ' handler on the screen stuck at the guard.
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Vertical size for window 2. Enter behaves like every other field: the whole number is
    ''' selected only when LoadFlag is noEvent.
    ''' </summary>
    Private Sub numInSizeV2_Enter(sender As Object, e As EventArgs) Handles numInSizeV2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInSizeV2_GotFocus(sender As Object, e As EventArgs) Handles numInSizeV2.GotFocus
        ' SetValueInputSizeV is the vertical counterpart of SetValueInputSizeH; here it gets
        ' window 2.
        SetValueInputSizeV(2)
    End Sub

    Private Sub numInSizeV2_LostFocus(sender As Object, e As EventArgs) Handles numInSizeV2.LostFocus
        mNumericUpDownLostFocus(numInSizeV2)
    End Sub

    Private Sub numInSizeV2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeV2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInSizeV2_Validating(sender As Object, e As CancelEventArgs) Handles numInSizeV2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Changing numInSizeV2 to 480 sends numInSizeH2's current value and 480. H still comes first
    ''' even though V changed.
    ''' </summary>
    Private Sub numInSizeV2_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeV2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInSizeV2.Enabled = False
            rMsg = SNSSend(2, numInSizeH2, numInSizeV2)
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeV2.Enabled = True
            numInSizeV2.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeV2.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Vertical size for window 3 follows the same focus and wheel rules as its horizontal partner.
    ''' </summary>
    Private Sub numInSizeV3_Enter(sender As Object, e As EventArgs) Handles numInSizeV3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInSizeV3_GotFocus(sender As Object, e As EventArgs) Handles numInSizeV3.GotFocus
        ' Focus on numInSizeV3 calls the vertical size setter with 3.
        SetValueInputSizeV(3)
    End Sub

    Private Sub numInSizeV3_LostFocus(sender As Object, e As EventArgs) Handles numInSizeV3.LostFocus
        mNumericUpDownLostFocus(numInSizeV3)
    End Sub

    Private Sub numInSizeV3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeV3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInSizeV3_Validating(sender As Object, e As CancelEventArgs) Handles numInSizeV3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' This shares its SNSSend call with numInSizeH3_ValueChanged, so both fields produce the same
    ''' message for window 3.
    ''' </summary>
    Private Sub numInSizeV3_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeV3.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInSizeV3.Enabled = False
            rMsg = SNSSend(3, numInSizeH3, numInSizeV3)
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeV3.Enabled = True
            numInSizeV3.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeV3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Vertical size for window 4. Enter selects the text unless LoadFlag is anything other than
    ''' noEvent.
    ''' </summary>
    Private Sub numInSizeV4_Enter(sender As Object, e As EventArgs) Handles numInSizeV4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInSizeV4_GotFocus(sender As Object, e As EventArgs) Handles numInSizeV4.GotFocus
        ' The vertical size setter gets window number 4 on every focus.
        SetValueInputSizeV(4)
    End Sub

    Private Sub numInSizeV4_LostFocus(sender As Object, e As EventArgs) Handles numInSizeV4.LostFocus
        mNumericUpDownLostFocus(numInSizeV4)
    End Sub

    Private Sub numInSizeV4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeV4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInSizeV4_Validating(sender As Object, e As CancelEventArgs) Handles numInSizeV4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Editing numInSizeV4 resends width and height of window 4, reading numInSizeH4 as it is at
    ''' that moment.
    ''' </summary>
    Private Sub numInSizeV4_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeV4.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInSizeV4.Enabled = False
            rMsg = SNSSend(4, numInSizeH4, numInSizeV4)
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeV4.Enabled = True
            numInSizeV4.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeV4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The mask fields use the same six handlers. They differ from size and position in sending
    ''' four values per window through SNMSend.
    ''' </summary>
    Private Sub numInMaskLeft2_Enter(sender As Object, e As EventArgs) Handles numInMaskLeft2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInMaskLeft2_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft2.GotFocus
        ' Each mask edge has its own focus setter. Left uses SetValueMaskLeft, which gets the
        ' window number only.
        SetValueMaskLeft(2)
    End Sub

    Private Sub numInMaskLeft2_LostFocus(sender As Object, e As EventArgs) Handles numInMaskLeft2.LostFocus
        mNumericUpDownLostFocus(numInMaskLeft2)
    End Sub

    Private Sub numInMaskLeft2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskLeft2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInMaskLeft2_Validating(sender As Object, e As CancelEventArgs) Handles numInMaskLeft2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Moving Left from 0 to 16 sends the current Top, 16, the current Right and the current Bottom
    ''' for window 2 in one call.
    ''' </summary>
    Private Sub numInMaskLeft2_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskLeft2.Enabled = False
            ' SNMSend takes all four mask edges in the order Top, Left, Right, Bottom, so editing
            ' any one edge resends all four for window 2. Its result is not stored, so rMsg keeps
            ' the reply from the last position or size send.
            SNMSend(2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft2.Enabled = True
            numInMaskLeft2.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft2.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Left mask edge for window 3 follows the same focus and Enter behaviour as Left for window 2.
    ''' </summary>
    Private Sub numInMaskLeft3_Enter(sender As Object, e As EventArgs) Handles numInMaskLeft3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInMaskLeft3_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft3.GotFocus
        ' SetValueMaskLeft(3) runs on each focus of numInMaskLeft3, whatever LoadFlag is.
        SetValueMaskLeft(3)
    End Sub

    Private Sub numInMaskLeft3_LostFocus(sender As Object, e As EventArgs) Handles numInMaskLeft3.LostFocus
        mNumericUpDownLostFocus(numInMaskLeft3)
    End Sub

    Private Sub numInMaskLeft3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskLeft3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInMaskLeft3_Validating(sender As Object, e As CancelEventArgs) Handles numInMaskLeft3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' A change to Left of window 3 sends all four window 3 edges.
    ''' </summary>
    Private Sub numInMaskLeft3_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft3.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskLeft3.Enabled = False
            ' The four fields passed all carry the suffix 3, matching the window number in the
            ' first argument.
            SNMSend(3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft3.Enabled = True
            numInMaskLeft3.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Left mask edge for window 4; Enter and the focus, wheel and validation handlers match the
    ''' other mask fields.
    ''' </summary>
    Private Sub numInMaskLeft4_Enter(sender As Object, e As EventArgs) Handles numInMaskLeft4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInMaskLeft4_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft4.GotFocus
        SetValueMaskLeft(4)
    End Sub

    Private Sub numInMaskLeft4_LostFocus(sender As Object, e As EventArgs) Handles numInMaskLeft4.LostFocus
        mNumericUpDownLostFocus(numInMaskLeft4)
    End Sub

    Private Sub numInMaskLeft4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskLeft4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInMaskLeft4_Validating(sender As Object, e As CancelEventArgs) Handles numInMaskLeft4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' As with window 3, a Left change resends the full Top, Left, Right, Bottom set for window 4.
    ''' </summary>
    Private Sub numInMaskLeft4_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft4.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskLeft4.Enabled = False
            SNMSend(4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4)
            LoadFlag = EnumLoadFlag.noEvent
            ' Enabled is restored before Focus so the refocus can succeed.
            numInMaskLeft4.Enabled = True
            numInMaskLeft4.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Top mask edge for window 2 begins the Top group, which uses SetValueMaskTop on focus.
    ''' </summary>
    Private Sub numInMaskTop2_Enter(sender As Object, e As EventArgs) Handles numInMaskTop2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInMaskTop2_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop2.GotFocus
        ' SetValueMaskTop gets window 2. Left, Top and Right each have a separate setter.
        SetValueMaskTop(2)
    End Sub

    Private Sub numInMaskTop2_LostFocus(sender As Object, e As EventArgs) Handles numInMaskTop2.LostFocus
        mNumericUpDownLostFocus(numInMaskTop2)
    End Sub

    Private Sub numInMaskTop2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskTop2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInMaskTop2_Validating(sender As Object, e As CancelEventArgs) Handles numInMaskTop2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Top and Left of window 2 produce identical calls, so editing either yields the same
    ''' four-edge message.
    ''' </summary>
    Private Sub numInMaskTop2_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskTop2.Enabled = False
            ' This is the same call as the Left handler makes: Top comes first in the argument
            ' list whichever edge changed.
            SNMSend(2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop2.Enabled = True
            numInMaskTop2.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop2.Enabled = True
        End Try
    End Sub

    Private Sub numInMaskTop3_Enter(sender As Object, e As EventArgs) Handles numInMaskTop3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInMaskTop3_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop3.GotFocus
        SetValueMaskTop(3)
    End Sub

    Private Sub numInMaskTop3_LostFocus(sender As Object, e As EventArgs) Handles numInMaskTop3.LostFocus
        mNumericUpDownLostFocus(numInMaskTop3)
    End Sub

    Private Sub numInMaskTop3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskTop3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInMaskTop3_Validating(sender As Object, e As CancelEventArgs) Handles numInMaskTop3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' The Top edge of window 3 sends the full window 3 mask, just as the Left handler for window 3
    ''' does.
    ''' </summary>
    Private Sub numInMaskTop3_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop3.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskTop3.Enabled = False
            SNMSend(3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop3.Enabled = True
            ' This is the same refocus step used after every successful send on this screen.
            numInMaskTop3.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop3.Enabled = True
        End Try
    End Sub

    Private Sub numInMaskTop4_Enter(sender As Object, e As EventArgs) Handles numInMaskTop4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInMaskTop4_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop4.GotFocus
        SetValueMaskTop(4)
    End Sub

    Private Sub numInMaskTop4_LostFocus(sender As Object, e As EventArgs) Handles numInMaskTop4.LostFocus
        mNumericUpDownLostFocus(numInMaskTop4)
    End Sub

    Private Sub numInMaskTop4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskTop4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInMaskTop4_Validating(sender As Object, e As CancelEventArgs) Handles numInMaskTop4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' The Top edge of window 4 sends the full window 4 mask with the window number 4.
    ''' </summary>
    Private Sub numInMaskTop4_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop4.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskTop4.Enabled = False
            SNMSend(4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop4.Enabled = True
            numInMaskTop4.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            ' On failure the field is re-enabled but not refocused, and LoadFlag is restored so
            ' other fields keep sending.
            numInMaskTop4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Right mask edge for window 2 starts the Right group, which follows the same handler pattern.
    ''' </summary>
    Private Sub numInMaskRight2_Enter(sender As Object, e As EventArgs) Handles numInMaskRight2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Dim editBox As TextBox = ActiveControl.Controls(1)
            editBox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numInMaskRight2_GotFocus(sender As Object, e As EventArgs) Handles numInMaskRight2.GotFocus
        ' SetValueMaskRight is called with window 2 on each focus of numInMaskRight2.
        SetValueMaskRight(2)
    End Sub

    Private Sub numInMaskRight2_LostFocus(sender As Object, e As EventArgs) Handles numInMaskRight2.LostFocus
        mNumericUpDownLostFocus(numInMaskRight2)
    End Sub

    Private Sub numInMaskRight2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskRight2.MouseWheel
        ' This blocks a wheel step on numInMaskRight2 whenever LoadFlag is not noEvent.
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numInMaskRight2_Validating(sender As Object, e As CancelEventArgs) Handles numInMaskRight2.Validating
        ' Cancelling during InEvent keeps focus changes from validating numInMaskRight2 while a
        ' send is running.
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Raising Right from 8 to 12 sends Top, Left, 12 and Bottom for window 2.
    ''' </summary>
    Private Sub numInMaskRight2_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskRight2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskRight2.Enabled = False
            ' Right is the third argument even though it is the field that changed; the full set
            ' of edges is sent.
            SNMSend(2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight2.Enabled = True
            ' This returns focus to numInMaskRight2 once the mask send has completed.
            numInMaskRight2.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            ' This is the same recovery as every other ValueChanged handler: ready state restored,
            ' field enabled, focus left where it was.
            numInMaskRight2.Enabled = True
        End Try
    End Sub

End Class
End Namespace
