' Turns user changes to the settings of video inputs 6 to 8 (and 9 for the sync combo only) into
' calls to SIDSend, SDTSend, SHESend or SIQSend, each given the input number and the control's
' current value, with the reply kept in the shared rMsg field. Every sending handler first checks
' the shared LoadFlag and acts only when it equals noEvent, so control changes made while the flag
' holds any other value send nothing. The count handlers raise LoadFlag to InEvent around their
' own send, which silences the other handlers for that span. The sync combos ignore arrow keys and
' the mouse wheel, so their selection changes only through a deliberate pick.
Namespace TordaFen
Partial Public Class frmVideoInput
    Inherits System.Windows.Forms.Form

#Region " Control 6 "

    ''' <summary>
    ''' Swallowing arrow keys stops the combo from stepping through its items while focused; each
    ''' step would raise SelectedIndexChanged and so one SIDSend call per key press. When LoadFlag
    ''' is not noEvent the handler exits first and arrow keys act normally, and the empty Catch
    ''' keeps any error from reaching the form.
    ''' </summary>
    Private Sub cmbSyncOff6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSyncOff6.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Marks every wheel turn as handled, whatever LoadFlag holds, so scrolling over the combo
    ''' never changes its selection. WinForms raises wheel events with HandledMouseEventArgs; if the
    ''' cast fails, the empty Catch ignores it and the wheel acts normally.
    ''' </summary>
    Private Sub cmbSyncOff6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOff6.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' SelectedIndex is -1 when no item is selected, and that value is passed to SIDSend as is.
    ''' cmbSyncOff6_2 sends through the same call with the same input number.
    ''' </summary>
    Private Sub cmbSyncOff6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff6.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SIDSend(6, cmbSyncOff6.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 7 "

    ''' <summary>
    ''' Same arrow-key suppression as input 6, with the same LoadFlag exit.
    ''' </summary>
    Private Sub cmbSyncOff7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSyncOff7.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOff7.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends input 7's sync index only in the noEvent state, exactly as input 6 does.
    ''' </summary>
    Private Sub cmbSyncOff7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff7.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SIDSend(7, cmbSyncOff7.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 8 "

    Private Sub cmbSyncOff8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSyncOff8.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOff8.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff8.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SIDSend(8, cmbSyncOff8.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 9 "

    ''' <summary>
    ''' Input 9 gets the same three sync-combo handlers as inputs 6 to 8.
    ''' </summary>
    Private Sub cmbSyncOff9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSyncOff9.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOff9.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends input 9's sync index through SIDSend under the same LoadFlag guard.
    ''' </summary>
    Private Sub cmbSyncOff9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff9.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SIDSend(9, cmbSyncOff9.SelectedIndex)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Closes the form only when LoadFlag is noEvent, so a close request during loading or during a
    ''' count send is ignored; btnOK_Click keeps the same guard.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LoadFlag = EnumLoadFlag.noEvent Then
            Me.Close()
        End If
    End Sub

#Region " Control 6 "

    ''' <summary>
    ''' Both radio states and the count go out together, so the receiver gets the whole off/on pair
    ''' plus the count; CInt rounds the Decimal value to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' SetInputVideo then gets 0 from an off handler and 1 from an on handler, along with the
    ''' matching count control. Unlike the ValueChanged handlers, these leave LoadFlag at noEvent
    ''' while they run.
    ''' </summary>
    Private Sub optOff6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOff6.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SDTSend(6, optOff6.Checked, optOn6.Checked, CInt(numCount6.Value))
            SetInputVideo(0, numCount6)
        End If
    End Sub

    Private Sub optOff7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOff7.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SDTSend(7, optOff7.Checked, optOn7.Checked, CInt(numCount7.Value))
            SetInputVideo(0, numCount7)
        End If
    End Sub

    Private Sub optOff8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOff8.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SDTSend(8, optOff8.Checked, optOn8.Checked, CInt(numCount8.Value))
            SetInputVideo(0, numCount8)
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged is raised when a button loses its check as well as when it gains one, so this
    ''' handler and optOff6_CheckedChanged can both run for one click, giving two SDTSend calls for
    ''' input 6 and two SetInputVideo calls, the later one deciding the final 0 or 1.
    ''' </summary>
    Private Sub optOn6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOn6.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SDTSend(6, optOff6.Checked, optOn6.Checked, CInt(numCount6.Value))
            SetInputVideo(1, numCount6)
        End If
    End Sub

    Private Sub optOn7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOn7.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SDTSend(7, optOff7.Checked, optOn7.Checked, CInt(numCount7.Value))
            SetInputVideo(1, numCount7)
        End If
    End Sub

    Private Sub optOn8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOn8.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SDTSend(8, optOff8.Checked, optOn8.Checked, CInt(numCount8.Value))
            SetInputVideo(1, numCount8)
        End If
    End Sub

    ''' <summary>
    ''' During loading, entering the box selects nothing.
    ''' </summary>
    Private Sub numCount6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount6.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' This relies on the control at index 1 inside the NumericUpDown being its edit box.
            ' Selecting all lets typing replace the whole value.
            CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Runs mNumericUpDownLostFocus on every focus loss without checking LoadFlag, so it also runs
    ''' during loading or inside a count send.
    ''' </summary>
    Private Sub numCount6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount6.LostFocus
        Call mNumericUpDownLostFocus(numCount6)
    End Sub

    ''' <summary>
    ''' Blocks the wheel only while LoadFlag is not noEvent, so during loading or a send the value
    ''' cannot be scrolled; in normal use the wheel changes the value and ValueChanged sends it. The
    ''' TypeOf test avoids the failed cast that the combo handlers catch instead.
    ''' </summary>
    Private Sub numCount6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numCount6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Setting Cancel keeps focus on the count box when validation runs while LoadFlag is InEvent,
    ''' which is inside a ValueChanged send; at any other flag value focus leaves normally.
    ''' </summary>
    Private Sub numCount6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numCount6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Raising LoadFlag to InEvent before SDTSend makes every other handler skip its send, and
    ''' makes Validating hold focus, until the flag returns to noEvent after the call. For example,
    ''' when the count goes from 3 to 4, SDTSend(6, off state, on state, 4) goes out once, and any
    ''' control change during that call sends nothing. The flag is raised only from noEvent, so a
    ''' value set during loading is never sent.
    ''' </summary>
    Private Sub numCount6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount6.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            rMsg = SDTSend(6, optOff6.Checked, optOn6.Checked, CInt(numCount6.Value))
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    ''' <summary>
    ''' Same edit-box selection as numCount6_Enter, relying on the same child-control index.
    ''' </summary>
    Private Sub numCount7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount7.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then
            CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
        End If
    End Sub

    Private Sub numCount7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount7.LostFocus
        Call mNumericUpDownLostFocus(numCount7)
    End Sub

    Private Sub numCount7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numCount7.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub

    Private Sub numCount7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numCount7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Same InEvent bracketing as input 6, sending input 7's pair and count.
    ''' </summary>
    Private Sub numCount7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount7.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            rMsg = SDTSend(7, optOff7.Checked, optOn7.Checked, CInt(numCount7.Value))
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numCount8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount8.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then
            CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
        End If
    End Sub

    Private Sub numCount8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount8.LostFocus
        Call mNumericUpDownLostFocus(numCount8)
    End Sub

    Private Sub numCount8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numCount8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub

    Private Sub numCount8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numCount8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Same InEvent bracketing, sending input 8's pair and count.
    ''' </summary>
    Private Sub numCount8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount8.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            rMsg = SDTSend(8, optOff8.Checked, optOn8.Checked, CInt(numCount8.Value))
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

#End Region

#Region " Control 6 "

    ''' <summary>
    ''' Sends the HDCP selection for input 6 through SHESend, passing -1 if nothing is selected. No
    ''' key or wheel handlers are attached to this combo, so arrow keys or the wheel can change its
    ''' selection and each change sends.
    ''' </summary>
    Private Sub cmbHDCP6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP6.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SHESend(6, cmbHDCP6.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 7 "

    Private Sub cmbHDCP7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP7.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SHESend(7, cmbHDCP7.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 8 "

    Private Sub cmbHDCP8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP8.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SHESend(8, cmbHDCP8.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 6 "

    ''' <summary>
    ''' Sends the cmbEqu6 selection through SIQSend under the usual noEvent guard; as with the HDCP
    ''' combos, each selection step sends.
    ''' </summary>
    Private Sub cmbEqu6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqu6.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SIQSend(6, cmbEqu6.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 7 "

    Private Sub cmbEqu7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqu7.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SIQSend(7, cmbEqu7.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 8 "

    Private Sub cmbEqu8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqu8.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            rMsg = SIQSend(8, cmbEqu8.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 6 "

    ''' <summary>
    ''' A second sync control for input 6, using the same SIDSend call and input number as
    ''' cmbSyncOff6, so either control can set the value; neither handler updates the other control.
    ''' The Me-qualified style behaves the same as the unqualified handlers.
    ''' </summary>
    Private Sub cmbSyncOff6_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSyncOff6_2.SelectedIndexChanged
        If Me.LoadFlag = EnumLoadFlag.noEvent Then
            Me.rMsg = Me.SIDSend(6, Me.cmbSyncOff6_2.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 7 "

    Private Sub cmbSyncOff7_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSyncOff7_2.SelectedIndexChanged
        If Me.LoadFlag = EnumLoadFlag.noEvent Then
            Me.rMsg = Me.SIDSend(7, Me.cmbSyncOff7_2.SelectedIndex)
        End If
    End Sub

#End Region

#Region " Control 8 "

    Private Sub cmbSyncOff8_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSyncOff8_2.SelectedIndexChanged
        If Me.LoadFlag = EnumLoadFlag.noEvent Then
            Me.rMsg = Me.SIDSend(8, Me.cmbSyncOff8_2.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Closing is ignored while LoadFlag is InEvent or any other value besides noEvent.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.LoadFlag = EnumLoadFlag.noEvent Then
            Me.Close()
        End If
    End Sub

#End Region

End Class
End Namespace
