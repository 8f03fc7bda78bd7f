' Implements the user-facing handlers of the video output form for four output channels, where 1A,
' 1B, 2A and 2B are passed as channel numbers 1, 2, 3 and 4 to a per-setting send routine
' (SVOSend, SDCSend, SCESend, SENSend, HAUSend, SHRSend). Each reply is stored in the shared rMsg
' field. Every guarded handler first checks the shared LoadFlag and acts only when it equals
' noEvent, so changes made while the form is loading or while another send is running are not sent
' again. Combo boxes swallow arrow keys and the mouse wheel, so a setting changes only by a
' deliberate pick from the list. The HDCP retry settings combine three radio buttons (always,
' none, count) with a numeric box per channel. The HDBaseT long reach routine at the end builds
' its "@SOA" command text directly and passes it to mSendMessage.
Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Public Class frmVideoOutput
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the output connector choice for channel 1B, which is channel number 2. The same
    ''' disable, send, re-enable, reselect sequence is used by every combo box and button handler
    ''' below.
    ''' </summary>
    Private Sub cmbOutputConnector1B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbOutputConnector1B.SelectedIndexChanged
        ' Skips the send unless LoadFlag is noEvent, so a SelectedIndexChanged raised while the
        ' form is being filled, or during another send, does not reach the unit.
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbOutputConnector1B
            ' Disabling the control for the duration of the call blocks further input on it until
            ' SVOSend returns.
            .Enabled = False
            ' Passes the raw SelectedIndex, so an empty selection would arrive as -1. For example,
            ' picking the third item on 1B calls SVOSend(2, 2).
            rMsg = SVOSend(2, .SelectedIndex)
            .Enabled = True
            ' Disabling a focused control moves focus elsewhere, so Select puts it back after the
            ' send.
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Blocks the arrow keys on this combo box. Otherwise each key press would step one item and
    ''' raise SelectedIndexChanged, sending one command per step.
    ''' </summary>
    Private Sub cmbOutputConnector2A_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector2A.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' The keys are suppressed only while LoadFlag is noEvent. At other times arrows behave
            ' normally, but the SelectedIndexChanged guard still stops any send. Any exception in
            ' this handler is discarded by the empty catch.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stops the mouse wheel from scrolling through the items, for the same reason arrow keys are
    ''' blocked.
    ''' </summary>
    Private Sub cmbOutputConnector2A_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector2A.MouseWheel
        Try
            ' WinForms raises MouseWheel with a HandledMouseEventArgs, and setting Handled keeps
            ' the combo box from acting on the wheel. If the cast failed, the catch would ignore
            ' it and the wheel would work as usual.
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbOutputConnector2A_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbOutputConnector2A.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbOutputConnector2A
            .Enabled = False
            ' Output 2A maps to channel number 3.
            rMsg = SVOSend(3, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbOutputConnector2B_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector2B.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbOutputConnector2B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector2B.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbOutputConnector2B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbOutputConnector2B.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbOutputConnector2B
            .Enabled = False
            ' Output 2B maps to channel number 4.
            rMsg = SVOSend(4, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Selects the "always retry" HDCP mode for 1A, sent to SHRSend as the count -1.
    ''' </summary>
    Private Sub optRetryAlways1A_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryAlways1A.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        ' Only disables the count box when this button becomes checked. CheckedChanged also fires
        ' when the button is cleared, and in that case the box is left as it is.
        If optRetryAlways1A.Checked = True Then
            numHDCPRetryCount1A.Enabled = False
        End If
        ' Runs whether this button was checked or cleared, so switching between retry options
        ' raises sends from both radio buttons involved.
        rMsg = SHRSend(1, -1)
    End Sub

    Private Sub optRetryAlways1B_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryAlways1B.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryAlways1B.Checked = True Then
            numHDCPRetryCount1B.Enabled = False
        End If
        ' Same as 1A for channel 2. The three retry modes are encoded as -1 for always, 0 for
        ' none, and the numeric box value for a count.
        rMsg = SHRSend(2, -1)
    End Sub

    ''' <summary>
    ''' Arrow key suppression for the deep color combo of 1A, matching the output connector combos.
    ''' </summary>
    Private Sub cmbDeepColorOutput1A_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbDeepColorOutput1A.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput1A_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbDeepColorOutput1A.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the deep color choice for 1A.
    ''' </summary>
    Private Sub cmbDeepColorOutput1A_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDeepColorOutput1A.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbDeepColorOutput1A
            .Enabled = False
            ' SDCSend is given the combo box itself rather than its index, so it reads whatever it
            ' needs from the control.
            rMsg = SDCSend(1, cmbDeepColorOutput1A)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbDeepColorOutput1B_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbDeepColorOutput1B.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput1B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbDeepColorOutput1B.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput1B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDeepColorOutput1B.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbDeepColorOutput1B
            .Enabled = False
            ' Channel 2 (1B). The 2A and 2B handlers below pass 3 and 4.
            rMsg = SDCSend(2, cmbDeepColorOutput1B)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbDeepColorOutput2A_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbDeepColorOutput2A.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput2A_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbDeepColorOutput2A.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput2A_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDeepColorOutput2A.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbDeepColorOutput2A
            .Enabled = False
            rMsg = SDCSend(3, cmbDeepColorOutput2A)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbDeepColorOutput2B_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbDeepColorOutput2B.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput2B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbDeepColorOutput2B.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput2B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDeepColorOutput2B.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbDeepColorOutput2B
            .Enabled = False
            rMsg = SDCSend(4, cmbDeepColorOutput2B)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' The CEC combos use the same key, wheel and selection handler trio as the deep color combos.
    ''' </summary>
    Private Sub cmbCECConnect1A_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbCECConnect1A.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect1A_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbCECConnect1A.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect1A_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCECConnect1A.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbCECConnect1A
            .Enabled = False
            ' SCESend also takes the combo box itself. The channel numbers run 1 to 4 for 1A to
            ' 2B.
            rMsg = SCESend(1, cmbCECConnect1A)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbCECConnect1B_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbCECConnect1B.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect1B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbCECConnect1B.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect1B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCECConnect1B.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbCECConnect1B
            .Enabled = False
            rMsg = SCESend(2, cmbCECConnect1B)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbCECConnect2A_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbCECConnect2A.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect2A_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbCECConnect2A.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect2A_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCECConnect2A.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbCECConnect2A
            .Enabled = False
            rMsg = SCESend(3, cmbCECConnect2A)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbCECConnect2B_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbCECConnect2B.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect2B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbCECConnect2B.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect2B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCECConnect2B.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbCECConnect2B
            .Enabled = False
            rMsg = SCESend(4, cmbCECConnect2B)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Sends an HDCP command for 1A that depends only on the channel. No selection is read, so each
    ''' click sends once.
    ''' </summary>
    Private Sub btnHDCP1A_Click(sender As System.Object, e As System.EventArgs) Handles btnHDCP1A.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.btnHDCP1A
            .Enabled = False
            ' HAUSend receives only the channel number, here 1. The 1B, 2A and 2B buttons pass 2,
            ' 3 and 4.
            rMsg = HAUSend(1)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub btnHDCP1B_Click(sender As System.Object, e As System.EventArgs) Handles btnHDCP1B.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.btnHDCP1B
            .Enabled = False
            rMsg = HAUSend(2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub btnHDCP2A_Click(sender As System.Object, e As System.EventArgs) Handles btnHDCP2A.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.btnHDCP2A
            .Enabled = False
            rMsg = HAUSend(3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub btnHDCP2B_Click(sender As System.Object, e As System.EventArgs) Handles btnHDCP2B.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.btnHDCP2B
            .Enabled = False
            rMsg = HAUSend(4)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' The HDCP output mode combos exist only for 1B and 2B, so only channels 2 and 4 are sent
    ''' through SENSend.
    ''' </summary>
    Private Sub cmbHDCPOutputMode1B_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCPOutputMode1B.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbHDCPOutputMode1B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCPOutputMode1B.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbHDCPOutputMode1B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbHDCPOutputMode1B.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbHDCPOutputMode1B
            .Enabled = False
            ' SENSend gets the combo box for 1B as channel 2.
            rMsg = SENSend(2, cmbHDCPOutputMode1B)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Selects the counted retry mode for 1A. Unlike the always and none handlers, this one both
    ''' enables and disables the count box, because it must be editable only while this option is
    ''' checked.
    ''' </summary>
    Private Sub optRetryCount1A_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryCount1A.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryCount1A.Checked = True Then
            numHDCPRetryCount1A.Enabled = True
        Else
            numHDCPRetryCount1A.Enabled = False
        End If
        ' Sends the current box value even when this button was just cleared. For example, with
        ' the box at 5, checking the count option on 1A calls SHRSend(1, 5).
        rMsg = SHRSend(1, CInt(numHDCPRetryCount1A.Value))
    End Sub

    Private Sub optRetryCount1B_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryCount1B.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryCount1B.Checked = True Then
            numHDCPRetryCount1B.Enabled = True
        Else
            numHDCPRetryCount1B.Enabled = False
        End If
        rMsg = SHRSend(2, CInt(numHDCPRetryCount1B.Value))
    End Sub

    Private Sub optRetryCount2A_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryCount2A.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryCount2A.Checked = True Then
            numHDCPRetryCount2A.Enabled = True
        Else
            numHDCPRetryCount2A.Enabled = False
        End If
        ' Channel 3 (2A). With the box at 2, this sends SHRSend(3, 2).
        rMsg = SHRSend(3, CInt(numHDCPRetryCount2A.Value))
    End Sub

    Private Sub optRetryCount2B_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryCount2B.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryCount2B.Checked = True Then
            numHDCPRetryCount2B.Enabled = True
        Else
            numHDCPRetryCount2B.Enabled = False
        End If
        rMsg = SHRSend(4, CInt(numHDCPRetryCount2B.Value))
    End Sub

    ''' <summary>
    ''' Selects "no retry" for 1A, sent as count 0.
    ''' </summary>
    Private Sub optRetryNone1A_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryNone1A.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone1A.Checked = True Then
            numHDCPRetryCount1A.Enabled = False
        End If
        ' Sends 0 whether the button was checked or cleared.
        rMsg = SHRSend(1, 0)
    End Sub

    Private Sub optRetryNone1B_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryNone1B.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone1B.Checked = True Then
            numHDCPRetryCount1B.Enabled = False
        End If
        rMsg = SHRSend(2, 0)
    End Sub

    Private Sub optRetryNone2A_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryNone2A.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone2A.Checked = True Then
            numHDCPRetryCount2A.Enabled = False
        End If
        rMsg = SHRSend(3, 0)
    End Sub

    Private Sub optRetryNone2B_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryNone2B.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone2B.Checked = True Then
            numHDCPRetryCount2B.Enabled = False
        End If
        rMsg = SHRSend(4, 0)
    End Sub

    ''' <summary>
    ''' Selects the whole text when the count box receives focus, so typing replaces the old number.
    ''' </summary>
    Private Sub numHDCPRetryCount1A_Enter(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount1A.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' Assumes the active control is the NumericUpDown and that its second child is the
            ' edit TextBox. If the cast fails or the index is out of range, the exception is
            ' discarded and nothing is selected.
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numHDCPRetryCount1A_LostFocus(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount1A.LostFocus
        ' Delegates to mNumericUpDownLostFocus with this box. There is no LoadFlag check here, so
        ' it runs at all times, including while loading.
        mNumericUpDownLostFocus(numHDCPRetryCount1A)
    End Sub

    ''' <summary>
    ''' Sends a new retry count as soon as the box value changes, but only when the count option is
    ''' the active retry mode.
    ''' </summary>
    Private Sub numHDCPRetryCount1A_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount1A.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' When always or none is checked the box is disabled, and a value change, for example
            ' one made while loading, is not sent.
            If optRetryCount1A.Checked = True Then
                ' Switching LoadFlag to InEvent makes every guarded handler ignore events raised
                ' during the send. One example is a ValueChanged caused by the value being
                ' corrected.
                LoadFlag = EnumLoadFlag.InEvent
                ' Disabling the box blocks further input until SHRSend returns. This moves focus
                ' away, which is why Focus is called afterwards.
                numHDCPRetryCount1A.Enabled = False
                ' CInt rounds the decimal Value. For example, a value of 7 on 1A sends SHRSend(1,
                ' 7).
                rMsg = SHRSend(1, CInt(numHDCPRetryCount1A.Value))
                ' Restores noEvent before re-enabling the box, so later user edits are sent again.
                LoadFlag = EnumLoadFlag.noEvent
                numHDCPRetryCount1A.Enabled = True
                numHDCPRetryCount1A.Focus()
            End If
        Catch ex As Exception
            ' Restores the flag and enables the box if the send throws. Without this, LoadFlag
            ' would stay at InEvent and every guarded handler on the form would keep exiting
            ' early.
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount1A.Enabled = True

        End Try
    End Sub

    Private Sub numHDCPRetryCount1B_Enter(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount1B.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numHDCPRetryCount1B_LostFocus(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount1B.LostFocus
        mNumericUpDownLostFocus(numHDCPRetryCount1B)
    End Sub

    ''' <summary>
    ''' Same flow as 1A, for channel 2.
    ''' </summary>
    Private Sub numHDCPRetryCount1B_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount1B.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If optRetryCount1B.Checked = True Then
                LoadFlag = EnumLoadFlag.InEvent
                numHDCPRetryCount1B.Enabled = False
                rMsg = SHRSend(2, CInt(numHDCPRetryCount1B.Value))
                LoadFlag = EnumLoadFlag.noEvent
                numHDCPRetryCount1B.Enabled = True
                numHDCPRetryCount1B.Focus()
            End If
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount1B.Enabled = True

        End Try
    End Sub

    Private Sub numHDCPRetryCount2A_Enter(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount2A.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numHDCPRetryCount2A_LostFocus(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount2A.LostFocus
        mNumericUpDownLostFocus(numHDCPRetryCount2A)
    End Sub

    ''' <summary>
    ''' Same flow for channel 3 (2A).
    ''' </summary>
    Private Sub numHDCPRetryCount2A_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount2A.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If optRetryCount2A.Checked = True Then
                LoadFlag = EnumLoadFlag.InEvent
                numHDCPRetryCount2A.Enabled = False
                rMsg = SHRSend(3, CInt(numHDCPRetryCount2A.Value))
                LoadFlag = EnumLoadFlag.noEvent
                numHDCPRetryCount2A.Enabled = True
                numHDCPRetryCount2A.Focus()
            End If
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount2A.Enabled = True

        End Try
    End Sub

    Private Sub numHDCPRetryCount2B_Enter(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount2B.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numHDCPRetryCount2B_LostFocus(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount2B.LostFocus
        mNumericUpDownLostFocus(numHDCPRetryCount2B)
    End Sub

    ''' <summary>
    ''' Same flow for channel 4 (2B).
    ''' </summary>
    Private Sub numHDCPRetryCount2B_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numHDCPRetryCount2B.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If optRetryCount2B.Checked = True Then
                LoadFlag = EnumLoadFlag.InEvent
                numHDCPRetryCount2B.Enabled = False
                rMsg = SHRSend(4, CInt(numHDCPRetryCount2B.Value))
                LoadFlag = EnumLoadFlag.noEvent
                numHDCPRetryCount2B.Enabled = True
                numHDCPRetryCount2B.Focus()
            End If
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount2B.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Always-retry for 2A, channel 3, sends -1. It disables the count box only when checked.
    ''' </summary>
    Private Sub optRetryAlways2A_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryAlways2A.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryAlways2A.Checked = True Then
            numHDCPRetryCount2A.Enabled = False
        End If
        rMsg = SHRSend(3, -1)
    End Sub

    ''' <summary>
    ''' Always-retry for 2B, channel 4, sends -1.
    ''' </summary>
    Private Sub optRetryAlways2B_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryAlways2B.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryAlways2B.Checked = True Then
            numHDCPRetryCount2B.Enabled = False
        End If
        rMsg = SHRSend(4, -1)
    End Sub

    Private Sub cmbHDCPOutputMode2B_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCPOutputMode2B.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbHDCPOutputMode2B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCPOutputMode2B.MouseWheel
        Try
            DirectCast(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the HDCP output mode for 2B as channel 4. This mirrors the 1B handler, which uses
    ''' channel 2.
    ''' </summary>
    Private Sub cmbHDCPOutputMode2B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbHDCPOutputMode2B.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With Me.cmbHDCPOutputMode2B
            .Enabled = False
            rMsg = SENSend(4, cmbHDCPOutputMode2B)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub GroupBox4_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub Label261_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Takes a channel number ahead of the usual sender and e arguments, so it cannot be attached
    ''' directly with Handles. A caller must supply the channel, for example through a lambda per
    ''' combo box. Unlike the other handlers it does not check LoadFlag, so the caller decides
    ''' whether sending during load is allowed.
    ''' </summary>
    Private Sub ComboBoxHDBaseTLomgReachMode_Changed(channelNumber As Integer, sender As Object, e As EventArgs)
        ' Casts sender to ComboBox. Any other sender type would throw InvalidCastException here.
        SendCommandSetHDBaseTLongReachModeToUnit(channelNumber, CType(sender, ComboBox))
    End Sub

    ''' <summary>
    ''' Builds the long reach mode command from the channel number and the combo's SelectedIndex. It
    ''' sends the command, stores the reply in rMsg and returns that reply.
    ''' </summary>
    Private Function SendCommandSetHDBaseTLongReachModeToUnit(channelNumber As Integer, changedIndexComboBox As ComboBox) As String
        ' The text has the form "@SOA,channel,index". For example, channel 3 with the second item
        ' selected gives "@SOA,3,1", and an empty selection would give "@SOA,3,-1". The remaining
        ' mSendMessage arguments are passed through unchanged.
        rMsg = mSendMessage("@SOA," & CStr(channelNumber) & "," & CStr(changedIndexComboBox.SelectedIndex), True, 3, True, True)
        ' Returns the same reply string that was stored in the shared rMsg.
        SendCommandSetHDBaseTLongReachModeToUnit = rMsg
    End Function

End Class
End Namespace
