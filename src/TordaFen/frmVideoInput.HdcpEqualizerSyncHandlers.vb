' Event handlers for a video input form that turn control changes into text commands for a
' connected device. Each combo box change is sent through one of four send helpers (SHESend,
' SIQSend, SAISend, SIDSend), each of which builds "@<code>,<channel>,<value>" in the shared field
' wMsg and passes it to mSendMessage, leaving the reply in the shared field rMsg. Every handler
' that sends first checks that LoadFlag is noEvent, so values set while the form is loading or
' while another handler is running do not go to the device. The numCount5 handlers round the value
' to hundreds and send it through SDTSend. Most combo boxes also take arrow keys and mouse wheel
' events as handled, so scrolling past a control does not send a command.
Imports System.ComponentModel
Imports System.Threading.Thread

Namespace TordaFen
Partial Public Class frmVideoInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands focus loss to the shared mNumericUpDownLostFocus routine, so this control gets the
    ''' same treatment as the form's other numeric fields.
    ''' </summary>
    Private Sub numCount5_LostFocus(sender As Object, e As EventArgs) Handles numCount5.LostFocus
        mNumericUpDownLostFocus(numCount5)
    End Sub

    ''' <summary>
    ''' Marks the wheel event handled only while LoadFlag is not noEvent, so scrolling is blocked
    ''' during loading or while a handler runs. The TypeOf test keeps the cast from failing when the
    ''' event is a plain MouseEventArgs; in that case nothing is blocked.
    ''' </summary>
    Private Sub numCount5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numCount5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is Windows.Forms.HandledMouseEventArgs Then CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Cancels validation while numCount5_ValueChanged is running (LoadFlag = InEvent), so focus
    ''' cannot leave the control in the middle of that handler's send.
    ''' </summary>
    Private Sub numCount5_Validating(sender As Object, e As CancelEventArgs) Handles numCount5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs only when LoadFlag is noEvent. It then sets InEvent, so the ValueChanged raised again
    ''' when this handler writes Value returns at the guard instead of sending a second time.
    ''' </summary>
    Private Sub numCount5_ValueChanged(sender As Object, e As EventArgs) Handles numCount5.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent 'Event Handler is running.

        ' Rounds toward zero to a multiple of 100. For example 1250 gives 12.5, Fix gives 12, and
        ' the result is 1200; -150 gives -1.5, then -1, then -100. Writing the rounded value back
        ' raises ValueChanged again, and the InEvent guard stops that call.
        numCount5.Value = Fix(numCount5.Value / 100) * 100
        ' Sends channel 5 with both radio button states and the rounded value, so the device gets
        ' the value now shown in the control, not the raw value typed in.
        rMsg = SDTSend(5, optOff5.Checked, optOn5.Checked, numCount5.Value)

        ' Must run after the send, or every later handler guarded by LoadFlag would keep exiting
        ' early. Any exception from SDTSend would skip this reset.
        LoadFlag = EnumLoadFlag.noEvent
    End Sub

    Private Function SHESend(ByVal pCh As Integer, ByVal pValue As Integer) As Object
        Dim mReturn As Object = ""

        ' For example, channel 2 with value 1 gives "@SHE,2,1". The command is kept in the shared
        ' field wMsg so that the echo check below can compare against it.
        wMsg = "@SHE," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        ' InStr returns 0 when the reply does not contain the command, including when the reply is
        ' empty. That case is treated as a failure and a red status message is shown through the
        ' main panel.
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            mReturn = rMsg
        End If

        ' Callers store this value in rMsg again, so after a failure rMsg holds the empty string
        ' and no longer holds the device's raw reply.
        Return mReturn
    End Function

    ''' <summary>
    ''' While LoadFlag is noEvent, arrow keys are marked handled so they cannot step the selection
    ''' and send a command. During loading the handler exits first, so arrow keys are not blocked
    ''' then.
    ''' </summary>
    Private Sub cmbHDCP1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCP1.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Always marks the wheel handled, so wheeling over the combo box never changes its selection.
    ''' If e is not a HandledMouseEventArgs, the cast throws and the empty Catch ignores it.
    ''' </summary>
    Private Sub cmbHDCP1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbHDCP1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHDCP1.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SHESend(1, cmbHDCP1.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Same arrow key suppression as cmbHDCP1, for channel 2.
    ''' </summary>
    Private Sub cmbHDCP2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbHDCP2.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbHDCP2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbHDCP2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHDCP2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SHESend(2, cmbHDCP2.SelectedIndex)
    End Sub

    Private Sub cmbHDCP3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbHDCP3.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbHDCP3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP3.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Channel 3 of the same command. No Try block here, so an exception from SHESend reaches the
    ''' caller.
    ''' </summary>
    Private Sub cmbHDCP3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHDCP3.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SHESend(3, cmbHDCP3.SelectedIndex)
    End Sub

    Private Sub cmbHDCP4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbHDCP4.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbHDCP4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP4.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike channels 1 to 3, this handler wraps the send in Try, and the empty Catch swallows any
    ''' exception from SHESend or mSendMessage.
    ''' </summary>
    Private Sub cmbHDCP4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHDCP4.SelectedIndexChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            rMsg = SHESend(4, cmbHDCP4.SelectedIndex)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbHDCP5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbHDCP5.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbHDCP5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP5.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Channel 5 of the command, with the same exception swallowing as channel 4.
    ''' </summary>
    Private Sub cmbHDCP5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHDCP5.SelectedIndexChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            rMsg = SHESend(5, cmbHDCP5.SelectedIndex)
        Catch ex As Exception
        End Try
    End Sub

    Private Function SIQSend(ByVal pCh As Integer, ByVal pValue As Integer) As String
        Dim mReturn As String = ""

        wMsg = "@SIQ," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        ' A reply without the sent command, such as an empty or different response, counts as a
        ' failure and shows the red status message.
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            mReturn = rMsg
        End If

        Return mReturn
    End Function

    ''' <summary>
    ''' Blocks arrow keys only while LoadFlag is noEvent, the same as the HDCP combo boxes.
    ''' </summary>
    Private Sub cmbEqu1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqu1.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbEqu1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbEqu1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqu1.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SIQSend(1, cmbEqu1.SelectedIndex)
    End Sub

    Private Sub cmbEqu2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqu2.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbEqu2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbEqu2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqu2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        ' Channel 2: for example index 3 gives "@SIQ,2,3".
        rMsg = SIQSend(2, cmbEqu2.SelectedIndex)
    End Sub

    Private Sub cmbEqu3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqu3.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbEqu3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu3.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbEqu3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqu3.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SIQSend(3, cmbEqu3.SelectedIndex)
    End Sub

    Private Sub cmbEqu4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqu4.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbEqu4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu4.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the channel 5 handler wrap the send in Try, so send errors are ignored
    ''' there, while the handlers for channels 1 to 3 let them propagate.
    ''' </summary>
    Private Sub cmbEqu4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqu4.SelectedIndexChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            rMsg = SIQSend(4, cmbEqu4.SelectedIndex)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbEqu5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqu5.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbEqu5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu5.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbEqu5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqu5.SelectedIndexChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            rMsg = SIQSend(5, cmbEqu5.SelectedIndex)
        Catch ex As Exception
        End Try
    End Sub

    Private Function SAISend(ByVal pCh As Integer, ByVal pValue As Integer) As String
        Dim mReturn As String = ""

        wMsg = "@SAI," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        ' The same empty-on-failure rule as the other checked senders, so callers cannot tell a
        ' failed send from a reply that was empty.
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            mReturn = rMsg
        End If

        Return mReturn
    End Function

    ''' <summary>
    ''' The same arrow key blocking is used for the four cmbKind boxes.
    ''' </summary>
    Private Sub cmbKind6_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKind6.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbKind6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbKind6.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbKind6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind6.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SAISend(6, cmbKind6.SelectedIndex)
    End Sub

    Private Sub cmbKind7_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKind7.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbKind7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbKind7.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbKind7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind7.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        ' Channel 7 of the command, with no Try block.
        rMsg = SAISend(7, cmbKind7.SelectedIndex)
    End Sub

    Private Sub cmbKind8_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKind8.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbKind8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbKind8.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbKind8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind8.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        ' Channel 8 of the command.
        rMsg = SAISend(8, cmbKind8.SelectedIndex)
    End Sub

    Private Sub cmbKind9_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKind9.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbKind9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbKind9.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbKind9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind9.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        ' Channel 9, the last of the cmbKind group.
        rMsg = SAISend(9, cmbKind9.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Unlike the other senders, this one does not check whether the reply contains the command and
    ''' shows no status message. It returns whatever mSendMessage returned, so a failed exchange
    ''' cannot be told apart from a real reply.
    ''' </summary>
    Private Function SIDSend(ByVal pCh As Integer, ByVal pSyncOff As Integer) As String
        wMsg = "@SID," & pCh & "," & pSyncOff
        ' The arguments after the message are the same ones the other senders pass, so all command
        ' codes go through mSendMessage with the same options.
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        Return rMsg
    End Function

    ''' <summary>
    ''' The cmbSyncOff boxes use the same LoadFlag-gated arrow key blocking.
    ''' </summary>
    Private Sub cmbSyncOff1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff1.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOff1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff1.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SIDSend(1, cmbSyncOff1.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff2.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOff2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SIDSend(2, cmbSyncOff2.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff3.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOff3.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only channel 3 of this group wraps the send in Try; channels 1, 2, 4 and 5 let exceptions
    ''' propagate.
    ''' </summary>
    Private Sub cmbSyncOff3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff3.SelectedIndexChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            rMsg = SIDSend(3, cmbSyncOff3.SelectedIndex)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff4.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOff4.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        ' Channel 4 of the command, sent like channels 1 and 2.
        rMsg = SIDSend(4, cmbSyncOff4.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff5.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSyncOff5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOff5.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Channel 5, the last sync off control. The selected index is sent as is, so a cleared
    ''' selection sends -1.
    ''' </summary>
    Private Sub cmbSyncOff5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff5.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        rMsg = SIDSend(5, cmbSyncOff5.SelectedIndex)
    End Sub

End Class
End Namespace
