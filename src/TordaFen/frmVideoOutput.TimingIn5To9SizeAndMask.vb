' Connects the numeric boxes for input size and mask edges, numbered 5 to 9, to a send path
' guarded by the form-wide LoadFlag. Each box follows the same cycle: Enter selects its text,
' GotFocus passes its number to a SetValue helper, LostFocus hands the box to
' mNumericUpDownLostFocus, and ValueChanged sends the whole setting for that number. A size change
' calls SNSSend with the H and V boxes and stores the result in rMsg. A mask change calls SNMSend
' with all four edge boxes. While a send runs, LoadFlag is InEvent, which makes nested handlers
' return early, cancels Validating and swallows the wheel.
Imports System.Math
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form
    
    ''' <summary>
    ''' Selects the whole text of the box just entered, so typing replaces the value. The target
    ''' comes from Me.ActiveControl, not sender, and its second child control is cast to TextBox. If
    ''' that child is missing or is not a TextBox, the cast throws and the empty Catch ignores it.
    ''' </summary>
    Private Sub numInSizeH6_Enter(sender As Object, e As EventArgs) Handles numInSizeH6.Enter
        Try
            ' Skipped whenever LoadFlag is anything other than noEvent, so a box entered while a
            ' send is in progress keeps its current selection.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only the number 6 is passed to SetValueInputSizeH; the control itself is not passed, unlike
    ''' in the LostFocus handler.
    ''' </summary>
    Private Sub numInSizeH6_GotFocus(sender As Object, e As EventArgs) Handles numInSizeH6.GotFocus
        SetValueInputSizeH(6)
    End Sub
    
    ''' <summary>
    ''' LostFocus passes the control rather than a number, so the same helper serves every box in
    ''' this file.
    ''' </summary>
    Private Sub numInSizeH6_LostFocus(sender As Object, e As EventArgs) Handles numInSizeH6.LostFocus
        Call mNumericUpDownLostFocus(numInSizeH6)
    End Sub
    
    ''' <summary>
    ''' Setting Handled on a HandledMouseEventArgs stops the NumericUpDown from applying the wheel
    ''' step, so the value cannot be scrolled while LoadFlag is not noEvent. In the noEvent state
    ''' the event is left alone. The wheel then changes the value normally, which raises
    ''' ValueChanged and starts a send.
    ''' </summary>
    Private Sub numInSizeH6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeH6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    ''' <summary>
    ''' Cancelling Validating holds focus on this box while a send runs. Only InEvent cancels; any
    ''' other value that is not noEvent lets validation go ahead.
    ''' </summary>
    Private Sub numInSizeH6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInSizeH6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    
    ''' <summary>
    ''' Sends the input size for number 6 whenever the H box changes. Both the H and V boxes are
    ''' passed, so the pair always goes out together.
    ''' </summary>
    Private Sub numInSizeH6_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeH6.ValueChanged

        Try
            ' Re-entry guard: a ValueChanged raised while LoadFlag is not noEvent returns at once.
            ' This includes one caused by a value written into a box during the send.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            ' The flag is raised first, so every handler on the form that checks it sees a send in
            ' progress before any other step runs.
            LoadFlag = EnumLoadFlag.InEvent
            ' Disabling the box blocks keyboard and mouse edits to it until SNSSend returns.
            numInSizeH6.Enabled = False
            ' The result goes into the form field rMsg, overwriting whatever an earlier size send
            ' left there. The mask handlers call SNMSend as a statement and keep nothing.
            rMsg = SNSSend(6, numInSizeH6, numInSizeV6)
            ' The flag is cleared before Enabled and Focus. Any Enter or GotFocus raised by those
            ' two calls therefore runs fully instead of stopping at the guard.
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH6.Enabled = True
            ' Disabling a focused box can move focus away, so focus is returned here. Because the
            ' flag is already noEvent, the Enter handler that fires then selects the text again.
            numInSizeH6.Focus()

        Catch ex As Exception
            ' If the send throws, the flag and Enabled are still restored, so the form does not
            ' stay stuck in InEvent. The exception is dropped, Focus is not called, and rMsg keeps
            ' its previous value.
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH6.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Same selection step for the H box of number 7. It relies on ActiveControl being this box
    ''' when Enter fires.
    ''' </summary>
    Private Sub numInSizeH7_Enter(sender As Object, e As EventArgs) Handles numInSizeH7.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each handler passes its own number to the helper that matches its box type. When a block is
    ''' copied for a new box, both the number and the helper must match the box named in Handles.
    ''' </summary>
    Private Sub numInSizeH7_GotFocus(sender As Object, e As EventArgs) Handles numInSizeH7.GotFocus
        SetValueInputSizeH(7)
    End Sub
    Private Sub numInSizeH7_LostFocus(sender As Object, e As EventArgs) Handles numInSizeH7.LostFocus
        Call mNumericUpDownLostFocus(numInSizeH7)
    End Sub
    
    Private Sub numInSizeH7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeH7.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInSizeH7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInSizeH7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    
    ''' <summary>
    ''' For example, editing numInSizeH7 ends in SNSSend(7, numInSizeH7, numInSizeV7). The number,
    ''' the H box and the V box always carry the same digit.
    ''' </summary>
    Private Sub numInSizeH7_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeH7.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            ' The flag is set to InEvent before the box is disabled, because disabling can already
            ' trigger focus and validation events that consult it.
            LoadFlag = EnumLoadFlag.InEvent
            numInSizeH7.Enabled = False
            rMsg = SNSSend(7, numInSizeH7, numInSizeV7)


            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH7.Enabled = True
            numInSizeH7.Focus()

        Catch ex As Exception
            ' Restoring noEvent here matters most, since every guard in the form would otherwise
            ' refuse all later edits.
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH7.Enabled = True
        End Try
    End Sub
    Private Sub numInSizeH8_Enter(sender As Object, e As EventArgs) Handles numInSizeH8.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Index 8 is passed to SetValueInputSizeH, matching the box numInSizeH8.
    ''' </summary>
    Private Sub numInSizeH8_GotFocus(sender As Object, e As EventArgs) Handles numInSizeH8.GotFocus
        SetValueInputSizeH(8)
    End Sub
    Private Sub numInSizeH8_LostFocus(sender As Object, e As EventArgs) Handles numInSizeH8.LostFocus
        Call mNumericUpDownLostFocus(numInSizeH8)
    End Sub
    
    ''' <summary>
    ''' The TypeOf test guards the cast. If the arguments are a plain MouseEventArgs, they cannot be
    ''' marked handled, and the wheel is not blocked.
    ''' </summary>
    Private Sub numInSizeH8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeH8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInSizeH8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInSizeH8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    
    ''' <summary>
    ''' Follows the H6 and H7 handlers with number 8. Only the most recent size send's result
    ''' survives in rMsg.
    ''' </summary>
    Private Sub numInSizeH8_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeH8.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInSizeH8.Enabled = False
            ' The V box of number 8 is read alongside the edited H box, so its current value is
            ' resent unchanged.
            rMsg = SNSSend(8, numInSizeH8, numInSizeV8)

            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH8.Enabled = True
            numInSizeH8.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH8.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' The vertical box of number 9 uses the same text selection, guarded by the same flag test.
    ''' </summary>
    Private Sub numInSizeV9_Enter(sender As Object, e As EventArgs) Handles numInSizeV9.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The vertical box reports to SetValueInputSizeV rather than to the H helper, again with only
    ''' its number.
    ''' </summary>
    Private Sub numInSizeV9_GotFocus(sender As Object, e As EventArgs) Handles numInSizeV9.GotFocus
        SetValueInputSizeV(9)
    End Sub
    Private Sub numInSizeV9_LostFocus(sender As Object, e As EventArgs) Handles numInSizeV9.LostFocus
        Call mNumericUpDownLostFocus(numInSizeV9)
    End Sub
    
    Private Sub numInSizeV9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInSizeV9.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInSizeV9_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInSizeV9.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    
    ''' <summary>
    ''' A change to the V box of number 9 still sends both dimensions. SNSSend(9, numInSizeH9,
    ''' numInSizeV9) keeps H before V, the same order the H handlers use.
    ''' </summary>
    Private Sub numInSizeV9_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeV9.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            ' Only the V box is disabled and later refocused; numInSizeH9 stays enabled during the
            ' send, and its own ValueChanged would stop at the guard.
            numInSizeV9.Enabled = False
            rMsg = SNSSend(9, numInSizeH9, numInSizeV9)

            LoadFlag = EnumLoadFlag.noEvent
            numInSizeV9.Enabled = True
            numInSizeV9.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeV9.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Mask boxes select their text on Enter exactly as the size boxes do.
    ''' </summary>
    Private Sub numInMaskLeft5_Enter(sender As Object, e As EventArgs) Handles numInMaskLeft5.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each mask box reports its number to the helper for its edge; left edges use
    ''' SetValueMaskLeft.
    ''' </summary>
    Private Sub numInMaskLeft5_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft5.GotFocus
        SetValueMaskLeft(5)
    End Sub
    Private Sub numInMaskLeft5_LostFocus(sender As Object, e As EventArgs) Handles numInMaskLeft5.LostFocus
        Call mNumericUpDownLostFocus(numInMaskLeft5)
    End Sub
    ''' <summary>
    ''' The same wheel rule applies as for the size boxes: while the flag is not noEvent, turning
    ''' the wheel over this box changes nothing.
    ''' </summary>
    Private Sub numInMaskLeft5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskLeft5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskLeft5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskLeft5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' A change to any one edge sends the whole mask for number 5. The argument order is top, left,
    ''' right, bottom, whichever edge changed, and a new edge handler must keep that order.
    ''' </summary>
    Private Sub numInMaskLeft5_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft5.ValueChanged

        Try
            ' The guard reads the single form-wide LoadFlag. It therefore also blocks this box
            ' when the send in progress was started by a different box.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskLeft5.Enabled = False
            ' SNMSend is called as a statement, so nothing from the mask send is stored, unlike
            ' the size path that writes rMsg.
            SNMSend(5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft5.Enabled = True
            numInMaskLeft5.Focus()

        Catch ex As Exception
            ' The failure path re-enables numInMaskLeft5 but does not refocus it, so focus is not
            ' returned after an exception.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft5.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskLeft6_Enter(sender As Object, e As EventArgs) Handles numInMaskLeft6.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskLeft6_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft6.GotFocus
        ' Number 6 goes to SetValueMaskLeft, matching numInMaskLeft6.
        SetValueMaskLeft(6)
    End Sub
    Private Sub numInMaskLeft6_LostFocus(sender As Object, e As EventArgs) Handles numInMaskLeft6.LostFocus
        Call mNumericUpDownLostFocus(numInMaskLeft6)
    End Sub
    Private Sub numInMaskLeft6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskLeft6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskLeft6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskLeft6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Example: editing numInMaskLeft6 from 10 to 12 calls SNMSend(6, numInMaskTop6,
    ''' numInMaskLeft6, numInMaskRight6, numInMaskBottom6). The left box, now showing 12, sits in
    ''' the second slot, and the other three boxes are passed at their current values.
    ''' </summary>
    Private Sub numInMaskLeft6_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft6.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskLeft6.Enabled = False
            ' All four edge boxes are passed even though only the left one changed, so the
            ' receiver always gets a complete mask.
            SNMSend(6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft6.Enabled = True
            numInMaskLeft6.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft6.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskLeft7_Enter(sender As Object, e As EventArgs) Handles numInMaskLeft7.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskLeft7_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft7.GotFocus
        ' The left edge of number 7 reports to SetValueMaskLeft.
        SetValueMaskLeft(7)
    End Sub
    Private Sub numInMaskLeft7_LostFocus(sender As Object, e As EventArgs) Handles numInMaskLeft7.LostFocus
        Call mNumericUpDownLostFocus(numInMaskLeft7)
    End Sub
    Private Sub numInMaskLeft7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskLeft7.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskLeft7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskLeft7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' The digit 7 appears both in the SNMSend call and in all four box names; if they disagree,
    ''' the edges of another number would be sent.
    ''' </summary>
    Private Sub numInMaskLeft7_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft7.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskLeft7.Enabled = False
            SNMSend(7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft7.Enabled = True
            numInMaskLeft7.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft7.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskLeft8_Enter(sender As Object, e As EventArgs) Handles numInMaskLeft8.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskLeft8_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft8.GotFocus
        ' The left edge of number 8 reports to SetValueMaskLeft.
        SetValueMaskLeft(8)
    End Sub
    Private Sub numInMaskLeft8_LostFocus(sender As Object, e As EventArgs) Handles numInMaskLeft8.LostFocus
        Call mNumericUpDownLostFocus(numInMaskLeft8)
    End Sub
    Private Sub numInMaskLeft8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskLeft8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskLeft8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskLeft8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Only the box that changed is disabled. The other three edge boxes of number 8 stay editable
    ''' during the send, but their own ValueChanged would return at the guard.
    ''' </summary>
    Private Sub numInMaskLeft8_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft8.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskLeft8.Enabled = False
            SNMSend(8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft8.Enabled = True
            numInMaskLeft8.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft8.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskLeft9_Enter(sender As Object, e As EventArgs) Handles numInMaskLeft9.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskLeft9_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft9.GotFocus
        ' The left edge of number 9 reports to SetValueMaskLeft.
        SetValueMaskLeft(9)
    End Sub
    Private Sub numInMaskLeft9_LostFocus(sender As Object, e As EventArgs) Handles numInMaskLeft9.LostFocus
        Call mNumericUpDownLostFocus(numInMaskLeft9)
    End Sub
    Private Sub numInMaskLeft9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskLeft9.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskLeft9_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskLeft9.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' This is the last left-edge handler. Like every mask handler, it sets the flag, disables,
    ''' sends, clears the flag, re-enables and refocuses, in the same order as the size handlers.
    ''' </summary>
    Private Sub numInMaskLeft9_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft9.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskLeft9.Enabled = False
            SNMSend(9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft9.Enabled = True
            numInMaskLeft9.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft9.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskTop5_Enter(sender As Object, e As EventArgs) Handles numInMaskTop5.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Top edges report through SetValueMaskTop, again passing only the number.
    ''' </summary>
    Private Sub numInMaskTop5_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop5.GotFocus
        SetValueMaskTop(5)
    End Sub
    Private Sub numInMaskTop5_LostFocus(sender As Object, e As EventArgs) Handles numInMaskTop5.LostFocus
        Call mNumericUpDownLostFocus(numInMaskTop5)
    End Sub
    Private Sub numInMaskTop5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskTop5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskTop5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskTop5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' A top-edge change sends the same four boxes as a left-edge change for number 5, so SNMSend
    ''' receives identical arguments whichever edge moved. Only the box that is disabled and
    ''' refocused differs.
    ''' </summary>
    Private Sub numInMaskTop5_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop5.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskTop5.Enabled = False
            ' numInMaskTop5 is the edited box, yet it still goes in the first slot, the position
            ' top holds in every mask call.
            SNMSend(5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop5.Enabled = True
            numInMaskTop5.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop5.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskTop6_Enter(sender As Object, e As EventArgs) Handles numInMaskTop6.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskTop6_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop6.GotFocus
        ' The top edge of number 6 reports to SetValueMaskTop.
        SetValueMaskTop(6)
    End Sub
    Private Sub numInMaskTop6_LostFocus(sender As Object, e As EventArgs) Handles numInMaskTop6.LostFocus
        Call mNumericUpDownLostFocus(numInMaskTop6)
    End Sub
    Private Sub numInMaskTop6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskTop6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskTop6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskTop6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numInMaskTop6_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop6.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            ' Marking InEvent before the send also makes the Validating handler cancel, so focus
            ' cannot leave through validation while SNMSend runs.
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskTop6.Enabled = False
            SNMSend(6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop6.Enabled = True
            numInMaskTop6.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop6.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskTop7_Enter(sender As Object, e As EventArgs) Handles numInMaskTop7.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskTop7_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop7.GotFocus
        ' The top edge of number 7 reports to SetValueMaskTop.
        SetValueMaskTop(7)
    End Sub
    Private Sub numInMaskTop7_LostFocus(sender As Object, e As EventArgs) Handles numInMaskTop7.LostFocus
        Call mNumericUpDownLostFocus(numInMaskTop7)
    End Sub
    Private Sub numInMaskTop7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskTop7.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskTop7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskTop7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numInMaskTop7_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop7.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskTop7.Enabled = False
            ' This sends the mask for number 7 with the edited top value and the current left,
            ' right and bottom values.
            SNMSend(7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop7.Enabled = True
            numInMaskTop7.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop7.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskTop8_Enter(sender As Object, e As EventArgs) Handles numInMaskTop8.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskTop8_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop8.GotFocus
        ' The top edge of number 8 reports to SetValueMaskTop.
        SetValueMaskTop(8)
    End Sub
    Private Sub numInMaskTop8_LostFocus(sender As Object, e As EventArgs) Handles numInMaskTop8.LostFocus
        Call mNumericUpDownLostFocus(numInMaskTop8)
    End Sub
    Private Sub numInMaskTop8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskTop8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskTop8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskTop8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numInMaskTop8_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop8.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskTop8.Enabled = False
            SNMSend(8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop8.Enabled = True
            ' Refocusing after the flag is cleared lets Enter select the top-edge text again, so
            ' the user can keep typing over it.
            numInMaskTop8.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop8.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskTop9_Enter(sender As Object, e As EventArgs) Handles numInMaskTop9.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskTop9_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop9.GotFocus
        ' The top edge of number 9 reports to SetValueMaskTop.
        SetValueMaskTop(9)
    End Sub
    Private Sub numInMaskTop9_LostFocus(sender As Object, e As EventArgs) Handles numInMaskTop9.LostFocus
        Call mNumericUpDownLostFocus(numInMaskTop9)
    End Sub
    Private Sub numInMaskTop9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskTop9.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskTop9_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskTop9.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numInMaskTop9_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop9.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskTop9.Enabled = False
            SNMSend(9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop9.Enabled = True
            numInMaskTop9.Focus()

        Catch ex As Exception
            ' Even when SNMSend fails, the top box of number 9 is left enabled and the flag is
            ' left at noEvent, so later edits still send.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop9.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskRight5_Enter(sender As Object, e As EventArgs) Handles numInMaskRight5.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskRight5_GotFocus(sender As Object, e As EventArgs) Handles numInMaskRight5.GotFocus
        ' Right edges report through SetValueMaskRight.
        SetValueMaskRight(5)
    End Sub
    Private Sub numInMaskRight5_LostFocus(sender As Object, e As EventArgs) Handles numInMaskRight5.LostFocus
        Call mNumericUpDownLostFocus(numInMaskRight5)
    End Sub
    Private Sub numInMaskRight5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskRight5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskRight5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskRight5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numInMaskRight5_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskRight5.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskRight5.Enabled = False
            ' A right-edge change for number 5 sends the same four-box set in the fixed top, left,
            ' right, bottom order; the edited right box sits in the third slot.
            SNMSend(5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight5.Enabled = True
            numInMaskRight5.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight5.Enabled = True
        End Try
    End Sub
    Private Sub numInMaskRight6_Enter(sender As Object, e As EventArgs) Handles numInMaskRight6.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskRight6_GotFocus(sender As Object, e As EventArgs) Handles numInMaskRight6.GotFocus
        ' The right edge of number 6 reports to SetValueMaskRight.
        SetValueMaskRight(6)
    End Sub
    
    Private Sub numInMaskRight6_LostFocus(sender As Object, e As EventArgs) Handles numInMaskRight6.LostFocus
        Call mNumericUpDownLostFocus(numInMaskRight6)
    End Sub
    
    Private Sub numInMaskRight6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numInMaskRight6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numInMaskRight6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskRight6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Right-edge edits for number 6 follow the same guarded send; the edited box is the one
    ''' disabled and then refocused.
    ''' </summary>
    Private Sub numInMaskRight6_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskRight6.ValueChanged

        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            LoadFlag = EnumLoadFlag.InEvent
            numInMaskRight6.Enabled = False
            ' SNMSend receives the third-slot right box for number 6 together with its top, left
            ' and bottom boxes.
            SNMSend(6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6)

            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight6.Enabled = True
            numInMaskRight6.Focus()

        Catch ex As Exception
            ' On failure the right box of number 6 is re-enabled; without this it would stay
            ' uneditable, because only this handler turns it back on.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight6.Enabled = True
        End Try
    End Sub
End Class
End Namespace
