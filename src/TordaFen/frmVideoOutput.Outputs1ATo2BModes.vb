' Handles user edits to the per-output settings on the video output form and sends each change to
' a matching Send helper, together with an output or item number. The shared LoadFlag gates every
' change handler: each one acts only while it equals noEvent, and the numeric handlers switch it
' to InEvent during their send so that nested ValueChanged and Validating events stop. Combo boxes
' swallow arrow keys and mouse wheel input, so their selection changes only through an explicit
' pick. Each change handler disables its control during the send, stores the result in rMsg, then
' re-enables the control and focuses it again.
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes the control itself, so the shared mNumericUpDownLostFocus routine works on whichever
    ''' numeric box lost focus; this runs whatever LoadFlag holds.
    ''' </summary>
    Private Sub numHDCPRetryCount7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount7.LostFocus

        Call mNumericUpDownLostFocus(numHDCPRetryCount7)

    End Sub

    ''' <summary>
    ''' Sends the new retry count as item 7 through SHRSend, with the box disabled so that no
    ''' further input reaches it while the send is in progress.
    ''' </summary>
    Private Sub numHDCPRetryCount7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount7.ValueChanged

        Try

            ' Exits when LoadFlag holds anything but noEvent, so values set by code during loading
            ' or during another send are never sent back out.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' Setting LoadFlag to 1 makes every handler that fires during the send leave at its
            ' guard. The flag returns to 2 after SHRSend returns or throws.
            LoadFlag = EnumLoadFlag.InEvent
            numHDCPRetryCount7.Enabled = False
            rMsg = SHRSend(7, numHDCPRetryCount7.Value)
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount7.Enabled = True
            ' Focus returns to the box only on the success path; the Catch re-enables it without
            ' refocusing.
            numHDCPRetryCount7.Focus()


        Catch ex As Exception
            ' A failed send is not reported from here: the exception is only kept in a local, and
            ' the box keeps showing the new value.
            Dim ErrorDescription As Exception = ex
            ' Resetting LoadFlag here keeps the form usable after a throw; without it, every guard
            ' on the form would keep exiting.
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount7.Enabled = True
        End Try


    End Sub

    ''' <summary>
    ''' Selects all the text in the numeric box so that typing replaces the value. It works on the
    ''' form's ActiveControl rather than on sender and casts that control's second child to TextBox.
    ''' If that child is missing or of another type, the exception is caught and nothing is
    ''' selected.
    ''' </summary>
    Private Sub numHDCPRetryCount8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount8.Enter

        Try

            ' Skips the select-all while values are being loaded or sent.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()


        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try


    End Sub

    Private Sub numHDCPRetryCount8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount8.LostFocus

        ' Uses the same shared lost-focus routine as item 7, this time for the item 8 box.
        Call mNumericUpDownLostFocus(numHDCPRetryCount8)

    End Sub

    ''' <summary>
    ''' Follows the same sequence as the item 7 handler but sends through SHRSend as item 8.
    ''' </summary>
    Private Sub numHDCPRetryCount8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount8.ValueChanged

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numHDCPRetryCount8.Enabled = False
            rMsg = SHRSend(8, numHDCPRetryCount8.Value)
            ' LoadFlag returns to noEvent before the box is re-enabled, so the box's own events
            ' are live again by the time it can take input.
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount8.Enabled = True
            numHDCPRetryCount8.Focus()


        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount8.Enabled = True
        End Try


    End Sub

    ''' <summary>
    ''' Marks the four arrow keys as handled so they cannot step the selection and so raise
    ''' SelectedIndexChanged; every other key passes through. While LoadFlag is not noEvent the
    ''' method exits first, so arrow keys are not blocked in that state.
    ''' </summary>
    Private Sub cmbEqualizer1A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbEqualizer1A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on the combo box whatever LoadFlag holds, so scrolling over it never
    ''' changes the selection. If the event arguments are not a HandledMouseEventArgs, CType throws
    ''' InvalidCastException, the Catch absorbs it, and the wheel then acts normally.
    ''' </summary>
    Private Sub cmbEqualizer1A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqualizer1A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    Private Sub cmbEqualizer1A_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmbEqualizer1A.PreviewKeyDown

    End Sub

    ''' <summary>
    ''' Sends the equalizer setting for output 1 through SEQSend, passing the whole combo box so the
    ''' helper reads the selection itself. Unlike the numeric handlers, this one leaves LoadFlag at
    ''' noEvent during the send; only the disabled box holds off further picks.
    ''' </summary>
    Private Sub cmbEqualizer1A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqualizer1A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbEqualizer1A
            ' Disabling the focused box can move focus elsewhere, which is why .Select is called
            ' after the box is re-enabled.
            .Enabled = False
            SEQSend(1, cmbEqualizer1A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on output mode 1B, so a mode is sent only when the user picks one.
    ''' </summary>
    Private Sub cmbOutputMode1B_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputMode1B.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the wheel from cycling through output modes while the pointer rests over this box.
    ''' </summary>
    Private Sub cmbOutputMode1B_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputMode1B.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Output mode numbers run 1A = 1, 1B = 2, 2A = 3 and 2B = 4 across the four output mode
    ''' handlers, so this box sends as 2.
    ''' </summary>
    Private Sub cmbOutputMode1B_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutputMode1B.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbOutputMode1B
            .Enabled = False
            rMsg = SDMSend(2, cmbOutputMode1B)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on equalizer 2A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbEqualizer2A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbEqualizer2A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on equalizer 2A; a failed cast is absorbed as in the other combo boxes.
    ''' </summary>
    Private Sub cmbEqualizer2A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqualizer2A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the equalizer setting for output 2A through SEQSend as number 2; the equalizer numbers
    ''' count outputs 1 and 2 rather than the four A/B slots.
    ''' </summary>
    Private Sub cmbEqualizer2A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqualizer2A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbEqualizer2A
            .Enabled = False
            SEQSend(2, cmbEqualizer2A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on output mode 2B while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbOutputMode2B_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputMode2B.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on output mode 2B.
    ''' </summary>
    Private Sub cmbOutputMode2B_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputMode2B.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Output mode 2B is the fourth slot in the SDMSend numbering, so it sends as 4.
    ''' </summary>
    Private Sub cmbOutputMode2B_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutputMode2B.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbOutputMode2B
            .Enabled = False
            rMsg = SDMSend(4, cmbOutputMode2B)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on output mode 1A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbOutputMode1A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputMode1A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on output mode 1A.
    ''' </summary>
    Private Sub cmbOutputMode1A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputMode1A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Output mode 1A is the first slot in the SDMSend numbering and sends as 1.
    ''' </summary>
    Private Sub cmbOutputMode1A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutputMode1A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbOutputMode1A
            .Enabled = False
            rMsg = SDMSend(1, cmbOutputMode1A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on output mode 2A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbOutputMode2A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputMode2A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on output mode 2A.
    ''' </summary>
    Private Sub cmbOutputMode2A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputMode2A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Output mode 2A sends as 3, after 1A = 1 and 1B = 2 in the SDMSend numbering.
    ''' </summary>
    Private Sub cmbOutputMode2A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutputMode2A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbOutputMode2A
            .Enabled = False
            rMsg = SDMSend(3, cmbOutputMode2A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on sync output 1A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbSyncOutput1A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSyncOutput1A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on sync output 1A.
    ''' </summary>
    Private Sub cmbSyncOutput1A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOutput1A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the sync output choice for output 1 through SUYSend, passing the combo box rather than
    ''' its index.
    ''' </summary>
    Private Sub cmbSyncOutput1A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOutput1A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbSyncOutput1A
            .Enabled = False
            rMsg = SUYSend(1, cmbSyncOutput1A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on sync output 2A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbSyncOutput2A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSyncOutput2A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on sync output 2A.
    ''' </summary>
    Private Sub cmbSyncOutput2A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOutput2A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the sync output choice for output 2 through SUYSend as number 2.
    ''' </summary>
    Private Sub cmbSyncOutput2A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOutput2A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbSyncOutput2A
            .Enabled = False
            rMsg = SUYSend(2, cmbSyncOutput2A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on video output 1A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbVideoOutput1A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbVideoOutput1A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on video output 1A.
    ''' </summary>
    Private Sub cmbVideoOutput1A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbVideoOutput1A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the video output choice for output 1 through SBOSend as number 1.
    ''' </summary>
    Private Sub cmbVideoOutput1A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVideoOutput1A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbVideoOutput1A
            .Enabled = False
            rMsg = SBOSend(1, cmbVideoOutput1A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on video output 2A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbVideoOutput2A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbVideoOutput2A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on video output 2A.
    ''' </summary>
    Private Sub cmbVideoOutput2A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbVideoOutput2A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the video output choice for output 2 through SBOSend as number 2.
    ''' </summary>
    Private Sub cmbVideoOutput2A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVideoOutput2A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbVideoOutput2A
            .Enabled = False
            rMsg = SBOSend(2, cmbVideoOutput2A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on video switching 1A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbVideoSwitching1A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbVideoSwitching1A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on video switching 1A.
    ''' </summary>
    Private Sub cmbVideoSwitching1A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbVideoSwitching1A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the switching choice for output 1 through SFFSend. The same combo box is also handed
    ''' to SWCSend when the wipe colour for output 1 changes.
    ''' </summary>
    Private Sub cmbVideoSwitching1A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVideoSwitching1A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbVideoSwitching1A
            .Enabled = False
            rMsg = SFFSend(1, cmbVideoSwitching1A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on video switching 2A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbVideoSwitching2A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbVideoSwitching2A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on video switching 2A.
    ''' </summary>
    Private Sub cmbVideoSwitching2A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbVideoSwitching2A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the switching choice for output 2 through SFFSend. SWCSend also reads this box when
    ''' the output 2 wipe colour changes.
    ''' </summary>
    Private Sub cmbVideoSwitching2A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVideoSwitching2A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbVideoSwitching2A
            .Enabled = False
            rMsg = SFFSend(2, cmbVideoSwitching2A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Selects the whole speed text on entry, using the same ActiveControl child cast as the
    ''' retry-count box, so typing replaces the value.
    ''' </summary>
    Private Sub numSwitchingSpeed1A_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSwitchingSpeed1A.Enter

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Passes this box to the shared lost-focus routine, whatever LoadFlag holds.
    ''' </summary>
    Private Sub numSwitchingSpeed1A_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSwitchingSpeed1A.LostFocus

        Call mNumericUpDownLostFocus(numSwitchingSpeed1A)

    End Sub

    ''' <summary>
    ''' Swallows wheel input only while LoadFlag is not noEvent; otherwise wheel steps change the
    ''' value and go through ValueChanged. The TypeOf test avoids the cast exception that the combo
    ''' box handlers leave to their Catch.
    ''' </summary>
    Private Sub numSwitchingSpeed1A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numSwitchingSpeed1A.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numSwitchingSpeed1A_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSwitchingSpeed1A.Validating

        ' Cancelling validation while InEvent keeps focus on the box, so focus cannot move on and
        ' start other handlers in the middle of a send; in any other state validation goes ahead.
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True : Exit Sub

    End Sub

    ''' <summary>
    ''' Rounds the speed for output 1 to a step of 10 and sends it through SFTSend, with LoadFlag
    ''' set to InEvent for the whole sequence.
    ''' </summary>
    Private Sub numSwitchingSpeed1A_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSwitchingSpeed1A.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With numSwitchingSpeed1A
            LoadFlag = EnumLoadFlag.InEvent                            'prevent any control being triggered
            .Enabled = False
            ' Rounds toward zero to a multiple of 10: 37 gives Fix(3.7) * 10 = 30, and -37 gives
            ' -30. Assigning Value raises ValueChanged again, but that call exits at the guard
            ' because LoadFlag is already InEvent, so only one send happens.
            numSwitchingSpeed1A.Value = Fix(numSwitchingSpeed1A.Value / 10) * 10
            ' The box itself is passed, so SFTSend sees the rounded value rather than the typed
            ' one.
            rMsg = SFTSend(1, numSwitchingSpeed1A)
            LoadFlag = EnumLoadFlag.noEvent                            'change load status to finished
            .Enabled = True
            ' Focus goes back to the box because disabling it during the send may have moved focus
            ' elsewhere.
            .Focus()
        End With

    End Sub

    ''' <summary>
    ''' Selects the whole speed text on entry for output 2, using the same ActiveControl child cast.
    ''' </summary>
    Private Sub numSwitchingSpeed2A_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSwitchingSpeed2A.Enter

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Passes this box to the shared lost-focus routine.
    ''' </summary>
    Private Sub numSwitchingSpeed2A_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSwitchingSpeed2A.LostFocus

        Call mNumericUpDownLostFocus(numSwitchingSpeed2A)

    End Sub

    ''' <summary>
    ''' Swallows wheel input on the output 2 speed box only while a load or send is under way.
    ''' </summary>
    Private Sub numSwitchingSpeed2A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numSwitchingSpeed2A.MouseWheel

        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True

    End Sub

    Private Sub numSwitchingSpeed2A_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSwitchingSpeed2A.Validating

        ' Holds focus on the box while InEvent, so nothing else is validated or entered during the
        ' send.
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True : Exit Sub

    End Sub

    ''' <summary>
    ''' Follows the same steps as the output 1 speed handler, sending through SFTSend as number 2.
    ''' </summary>
    Private Sub numSwitchingSpeed2A_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSwitchingSpeed2A.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With numSwitchingSpeed2A
            LoadFlag = EnumLoadFlag.InEvent                            'prevent any control being triggered
            .Enabled = False
            ' Truncates to a multiple of 10, so 95 gives 90; the nested ValueChanged stops at the
            ' guard.
            numSwitchingSpeed2A.Value = Fix(numSwitchingSpeed2A.Value / 10) * 10
            rMsg = SFTSend(2, numSwitchingSpeed2A)
            LoadFlag = EnumLoadFlag.noEvent                            'change load status to finished
            .Enabled = True
            .Focus()
        End With

    End Sub

    ''' <summary>
    ''' Lets the user pick a wipe colour for output 1 and sends it through SWCSend together with
    ''' that output's video switching combo box. The dialog opens on the picture box's current
    ''' colour, and on Cancel nothing changes and nothing is sent.
    ''' </summary>
    Private Sub btnWipColor1A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWipColor1A.Click

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With btnWipColor1A
            .Enabled = False
            ColorDialog1.Color = picWipColor1A.BackColor
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The picture box holds the chosen colour between clicks, since the dialog is
                ' seeded from it next time; SWCSend receives this picture box, so BackColor must
                ' be set before the call.
                picWipColor1A.BackColor = ColorDialog1.Color
                rMsg = SWCSend(1, picWipColor1A, cmbVideoSwitching1A)
            End If
            ' The button stays disabled through both the modal dialog and the send; LoadFlag is
            ' left unchanged here.
            .Enabled = True
        End With

    End Sub

    ''' <summary>
    ''' Picks the wipe colour for output 2 the same way and sends it through SWCSend as number 2
    ''' with cmbVideoSwitching2A.
    ''' </summary>
    Private Sub btnWipColor2A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWipColor2A.Click

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With btnWipColor2A
            .Enabled = False
            ColorDialog1.Color = picWipColor2A.BackColor
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                picWipColor2A.BackColor = ColorDialog1.Color
                rMsg = SWCSend(2, picWipColor2A, cmbVideoSwitching2A)
            End If
            .Enabled = True
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on HDCP output mode 1A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbHDCPOutputMode1A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCPOutputMode1A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on HDCP output mode 1A.
    ''' </summary>
    Private Sub cmbHDCPOutputMode1A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCPOutputMode1A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the HDCP mode for 1A through SENSend as number 1.
    ''' </summary>
    Private Sub cmbHDCPOutputMode1A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCPOutputMode1A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbHDCPOutputMode1A
            .Enabled = False
            rMsg = SENSend(1, cmbHDCPOutputMode1A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on HDCP output mode 2A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbHDCPOutputMode2A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCPOutputMode2A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on HDCP output mode 2A.
    ''' </summary>
    Private Sub cmbHDCPOutputMode2A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCPOutputMode2A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Sends the HDCP mode for 2A as number 3, the same number that output mode 2A uses in SDMSend.
    ''' </summary>
    Private Sub cmbHDCPOutputMode2A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCPOutputMode2A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbHDCPOutputMode2A
            .Enabled = False
            rMsg = SENSend(3, cmbHDCPOutputMode2A)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on output connector 1A while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbOutputConnector1A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector1A.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on output connector 1A.
    ''' </summary>
    Private Sub cmbOutputConnector1A_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector1A.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other combo box handlers, this one passes the selected index to SVOSend instead
    ''' of the control. When the selection is cleared, SelectedIndex is -1, and that value is passed
    ''' as it stands.
    ''' </summary>
    Private Sub cmbOutputConnector1A_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutputConnector1A.SelectedIndexChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbOutputConnector1A
            .Enabled = False
            rMsg = SVOSend(1, .SelectedIndex)
            .Enabled = True
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Blocks arrow-key stepping on output connector 1B while LoadFlag is noEvent.
    ''' </summary>
    Private Sub cmbOutputConnector1B_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector1B.KeyDown

        Try

            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

    ''' <summary>
    ''' Swallows wheel input on output connector 1B regardless of LoadFlag.
    ''' </summary>
    Private Sub cmbOutputConnector1B_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector1B.MouseWheel

        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Dim ErrorDescription As Exception = ex
        End Try

    End Sub

End Class
End Namespace
