' Handlers that forward edits made on the video input form to a connected device as text commands
' of the form "@XXX,channel,value", one command per control and channel. Combo boxes and numeric
' boxes pass their channel number and selected index or value to small send functions, which build
' the command text in the shared field wMsg and pass it to mSendMessage. The reply lands in the
' shared field rMsg. Every handler first checks LoadFlag and acts only when it equals
' LoadControlStatus.Loaded. Code that changes many controls at once sets LoadFlag to another value
' first, so those changes are not sent back to the device. Arrow keys and the mouse wheel are
' blocked on the combo boxes, so a selection changes only by an explicit pick.
Imports System.ComponentModel

Namespace TordaFen
Partial Public Class frmVideoInput700
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the new selection for channel 3 through SIQSend, passing the zero-based SelectedIndex
    ''' as the value. Changes made while LoadFlag is not Loaded are ignored, which covers the form
    ''' filling itself.
    ''' </summary>
    Private Sub cmbEqu3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqu3.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SIQSend(3, cmbEqu3.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Marks arrow keys as handled so they cannot step the combo box to a neighbouring item, which
    ''' would send a command on every key press. The guard lets arrows through while the form is
    ''' loading, and the empty Catch drops any error.
    ''' </summary>
    Private Sub cmbEqu4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqu4.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            ' Or evaluates all four comparisons, which is harmless here because each one only
            ' reads KeyCode.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stops wheel scrolling over the combo box from changing its selection. Unlike the key
    ''' handler, it has no LoadFlag guard.
    ''' </summary>
    Private Sub cmbEqu4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbEqu4.MouseWheel
        Try
            ' The mouse wheel event arrives as MouseEventArgs, so it is cast to
            ' HandledMouseEventArgs to reach Handled. If the cast fails, the exception is
            ' swallowed and the wheel acts normally.
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Channel 4 counterpart of the channel 3 handler, sending SelectedIndex through SIQSend.
    ''' </summary>
    Private Sub cmbEqu4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqu4.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SIQSend(4, cmbEqu4.SelectedIndex)

    End Sub

    Private Sub cmbEqu5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqu5.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbEqu5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbEqu5.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Channel 5 counterpart, sending SelectedIndex through SIQSend.
    ''' </summary>
    Private Sub cmbEqu5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqu5.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SIQSend(5, cmbEqu5.SelectedIndex)

    End Sub
    Private Function SAISend(ByVal pCh As Integer, ByVal pValue As Integer) As String
        Const CNS As String = "@SAI," '[Syntax] @SAI,<Ch>,<Kind>
        SAISend = ""
        ' pValue is the combo box's SelectedIndex. For example, channel 6 with index 2 builds
        ' "@SAI,6,2".
        wMsg = CNS & pCh & "," & pValue
        ' Overwrites the shared rMsg, and the calling handler then overwrites it again with this
        ' function's return value. After a failed echo check, rMsg therefore holds "" rather than
        ' the raw reply.
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        ' InStr returns the 1-based position of wMsg in rMsg, or 0 when it is absent. A reply such
        ' as "...@SAI,6,2..." passes. An empty reply, or one that echoes a different channel or
        ' value, fails.
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SAISend = rMsg
        End If
    End Function

    ''' <summary>
    ''' Same arrow-key blocking as the other combo boxes, applied to cmbKind6.
    ''' </summary>
    Private Sub cmbKind6_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKind6.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbKind6_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbKind6.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends channel 6's selected kind through SAISend. On a failed echo check the user sees the
    ''' status strip message, and the combo keeps the new selection.
    ''' </summary>
    Private Sub cmbKind6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind6.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SAISend(6, cmbKind6.SelectedIndex)

    End Sub

    Private Sub cmbKind7_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKind7.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbKind7_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbKind7.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Channel 7 counterpart of the cmbKind6 handler.
    ''' </summary>
    Private Sub cmbKind7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind7.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SAISend(7, cmbKind7.SelectedIndex)

    End Sub

    Private Function SIDSend(ByVal pCh As Integer, ByVal pSyncOff As Integer) As String

        wMsg = "@SID," & pCh & "," & pSyncOff
        rMsg = mSendMessage(wMsg, True, 3, True, True)

        SIDSend = rMsg

    End Function
    Private Function SINSend(ByVal pSyncOff As Integer) As String ' Analog,Digital(Sync On Off)
        wMsg = "@SIN," & pSyncOff
        rMsg = mSendMessage(wMsg, True, 3, False, True)

        SINSend = rMsg
    End Function
    ''' <summary>
    ''' Arrow-key blocking for the channel 1 sync combo. The same pattern repeats for channels 2 to
    ''' 7 below.
    ''' </summary>
    Private Sub cmbSyncOff1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff1.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff1.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each cmbSyncOffN handler sends its own channel number N with the selected index through
    ''' SIDSend. The reply stored in rMsg is not inspected afterward.
    ''' </summary>
    Private Sub cmbSyncOff1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff1.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SIDSend(1, cmbSyncOff1.SelectedIndex)

    End Sub

    Private Sub cmbSyncOff2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff2.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff2.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff2.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SIDSend(2, cmbSyncOff2.SelectedIndex)

    End Sub

    Private Sub cmbSyncOff3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff3.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff3.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff3.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SIDSend(3, cmbSyncOff3.SelectedIndex)

    End Sub
    Private Sub cmbSyncOff4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff4.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff4.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff4.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SIDSend(4, cmbSyncOff4.SelectedIndex)

    End Sub

    Private Sub cmbSyncOff5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff5.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff5.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff5.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SIDSend(5, cmbSyncOff5.SelectedIndex)

    End Sub
    Private Sub cmbSyncOff6_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff6.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff6_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff6.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff6.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SIDSend(6, cmbSyncOff6.SelectedIndex)

    End Sub

    Private Sub cmbSyncOff7_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOff7.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff7_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOff7.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSyncOff7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOff7.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SIDSend(7, cmbSyncOff7.SelectedIndex)

    End Sub
    ''' <summary>
    ''' Closes the form only once loading has finished, so a click during the initial fill does
    ''' nothing.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        Me.Close()

    End Sub

    ''' <summary>
    ''' Switches the device to digital input and then reloads the form to match. CheckedChanged also
    ''' fires on the option button that becomes unchecked, and the Checked test keeps that event
    ''' from sending a command.
    ''' </summary>
    Private Sub optDigital_CheckedChanged(sender As Object, e As EventArgs) Handles optDigital.CheckedChanged

        If LoadFlag <> LoadControlStatus.Loaded OrElse Not optDigital.Checked Then Exit Sub

        ' Only a non-empty reply triggers the reload. An empty reply leaves the option button
        ' checked even though the device was not switched.
        If SINSend(1) <> "" Then
            ' Takes LoadFlag off Loaded while the refresh runs. Every guarded handler in this
            ' class then exits early, so controls rewritten by GetVideoInputCommand2 and
            ' SetDigital send nothing back to the device.
            LoadFlag = 0
            ' GetVideoInputCommand2 runs before SetDigital, with the flag already lowered.
            GetVideoInputCommand2()

            SetDigital(1)
            ' Restored only inside the success branch, because LoadFlag was changed only there.
            LoadFlag = LoadControlStatus.Loaded
        End If


    End Sub
    ''' <summary>
    ''' Mirror of the digital handler: it sends 0 instead of 1 and calls SetDigital(0).
    ''' </summary>
    Private Sub optAnalog_CheckedChanged(sender As Object, e As EventArgs) Handles optAnalog.CheckedChanged

        If LoadFlag <> LoadControlStatus.Loaded OrElse Not optAnalog.Checked Then Exit Sub

        ' The refresh steps match the digital branch: lower the flag, reload, apply the mode, then
        ' restore Loaded.
        If SINSend(0) <> "" Then
            LoadFlag = 0
            GetVideoInputCommand2()
            SetDigital(0)
            LoadFlag = LoadControlStatus.Loaded
        End If


    End Sub
    ''' <summary>
    ''' Arrow-key blocking for cmbKind5, the same as for cmbKind6 and cmbKind7.
    ''' </summary>
    Private Sub cmbKind5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbKind5.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbKind5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbKind5.MouseWheel
        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends channel 5's selected kind through SAISend with the same echo check.
    ''' </summary>
    Private Sub cmbKind5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind5.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub

        rMsg = SAISend(5, cmbKind5.SelectedIndex)

    End Sub
    Private Function SFLSend(ByVal pCh As Integer, ByVal pValue As Integer)
        SFLSend = ""
        wMsg = "@SFL," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        ' The same InStr echo test as SAISend. A timeout or an empty reply yields 0 and takes the
        ' error branch.
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SFLSend = rMsg
        End If
    End Function
    ''' <summary>
    ''' Selects the number's text when the box gains focus, so typing replaces it. The code takes
    ''' the active control's second child to be the edit box, and any out-of-range index or failed
    ''' cast is swallowed by the empty Catch.
    ''' </summary>
    Private Sub numSharpness1_Enter(sender As Object, e As EventArgs) Handles numSharpness1.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            ' Uses Me.ActiveControl rather than sender, so it depends on this box already being
            ' the form's active control when Enter fires.
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Delegates focus-loss handling to mNumericUpDownLostFocus, which runs whatever the value of
    ''' LoadFlag is.
    ''' </summary>
    Private Sub numSharpness1_LostFocus(sender As Object, e As EventArgs) Handles numSharpness1.LostFocus
        mNumericUpDownLostFocus(numSharpness1)
    End Sub

    ''' <summary>
    ''' While LoadFlag is Loading, for example during a send from ValueChanged, cancelling
    ''' validation keeps focus on this box until the send completes.
    ''' </summary>
    Private Sub numSharpness1_Validating(sender As Object, e As CancelEventArgs) Handles numSharpness1.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True : Exit Sub
    End Sub
    ''' <summary>
    ''' Sends the new sharpness for channel 1 through SFLSend. CInt rounds the decimal Value using
    ''' banker's rounding, so 2.5 becomes 2.
    ''' </summary>
    Private Sub numSharpness1_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness1.ValueChanged

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        ' Lowering the flag to Loading blocks re-entry into this and the other guarded handlers,
        ' and makes the Validating handler cancel focus changes while the command is in flight.
        LoadFlag = LoadControlStatus.Loading
        rMsg = SFLSend(1, CInt(numSharpness1.Value))
        ' Restored unconditionally after the send. SFLSend does not throw on a failed echo and
        ' only shows a message, so this line is reached in both cases.
        LoadFlag = LoadControlStatus.Loaded

    End Sub

    ''' <summary>
    ''' Channel 2 copy of the sharpness handlers. Enter, LostFocus, Validating and ValueChanged
    ''' follow the same pattern as channel 1.
    ''' </summary>
    Private Sub numSharpness2_Enter(sender As Object, e As EventArgs) Handles numSharpness2.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numSharpness2_LostFocus(sender As Object, e As EventArgs) Handles numSharpness2.LostFocus
        mNumericUpDownLostFocus(numSharpness2)
    End Sub

    Private Sub numSharpness2_Validating(sender As Object, e As CancelEventArgs) Handles numSharpness2.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True : Exit Sub
    End Sub
    Private Sub numSharpness2_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness2.ValueChanged

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SFLSend(2, CInt(numSharpness2.Value))
        LoadFlag = LoadControlStatus.Loaded

    End Sub
    ''' <summary>
    ''' Channel 3 sharpness box. It has no Validating handler, so focus can leave it while a send is
    ''' in progress.
    ''' </summary>
    Private Sub numSharpness3_Enter(sender As Object, e As EventArgs) Handles numSharpness3.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numSharpness3_LostFocus(sender As Object, e As EventArgs) Handles numSharpness3.LostFocus
        mNumericUpDownLostFocus(numSharpness3)
    End Sub

    ''' <summary>
    ''' The same Loading-guarded send as channel 1, with channel number 3.
    ''' </summary>
    Private Sub numSharpness3_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness3.ValueChanged

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SFLSend(3, CInt(numSharpness3.Value))
        LoadFlag = LoadControlStatus.Loaded

    End Sub
    Private Sub numSharpness4_Enter(sender As Object, e As EventArgs) Handles numSharpness4.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numSharpness4_LostFocus(sender As Object, e As EventArgs) Handles numSharpness4.LostFocus
        mNumericUpDownLostFocus(numSharpness4)
    End Sub

    ''' <summary>
    ''' Sends channel 4's sharpness through SFLSend.
    ''' </summary>
    Private Sub numSharpness4_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness4.ValueChanged

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SFLSend(4, CInt(numSharpness4.Value))
        LoadFlag = LoadControlStatus.Loaded

    End Sub
    Private Sub numSharpness5_Enter(sender As Object, e As EventArgs) Handles numSharpness5.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numSharpness5_LostFocus(sender As Object, e As EventArgs) Handles numSharpness5.LostFocus
        mNumericUpDownLostFocus(numSharpness5)
    End Sub

    ''' <summary>
    ''' Sends channel 5's sharpness through SFLSend.
    ''' </summary>
    Private Sub numSharpness5_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness5.ValueChanged

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SFLSend(5, CInt(numSharpness5.Value))
        LoadFlag = LoadControlStatus.Loaded

    End Sub
    Private Sub numSharpness6_Enter(sender As Object, e As EventArgs) Handles numSharpness6.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numSharpness6_LostFocus(sender As Object, e As EventArgs) Handles numSharpness6.LostFocus
        mNumericUpDownLostFocus(numSharpness6)
    End Sub

    ''' <summary>
    ''' Sends channel 6's sharpness through SFLSend.
    ''' </summary>
    Private Sub numSharpness6_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness6.ValueChanged

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SFLSend(6, CInt(numSharpness6.Value))
        LoadFlag = LoadControlStatus.Loaded

    End Sub
    Private Sub numSharpness7_Enter(sender As Object, e As EventArgs) Handles numSharpness7.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numSharpness7_LostFocus(sender As Object, e As EventArgs) Handles numSharpness7.LostFocus
        mNumericUpDownLostFocus(numSharpness7)
    End Sub

    ''' <summary>
    ''' Sends channel 7's sharpness, the last of the seven numeric sharpness channels.
    ''' </summary>
    Private Sub numSharpness7_ValueChanged(sender As Object, e As EventArgs) Handles numSharpness7.ValueChanged

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SFLSend(7, CInt(numSharpness7.Value))
        LoadFlag = LoadControlStatus.Loaded

    End Sub
    ''' <summary>
    ''' Brightness boxes repeat the sharpness pattern, but they send through SBRSend instead of
    ''' SFLSend.
    ''' </summary>
    Private Sub numBright1_Enter(sender As Object, e As EventArgs) Handles numBright1.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numBright1_LostFocus(sender As Object, e As EventArgs) Handles numBright1.LostFocus
        mNumericUpDownLostFocus(numBright1)
    End Sub

    ''' <summary>
    ''' Cancels validation only during the Loading window set by ValueChanged, the same as for the
    ''' sharpness boxes.
    ''' </summary>
    Private Sub numBright1_Validating(sender As Object, e As CancelEventArgs) Handles numBright1.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True : Exit Sub
    End Sub
    ''' <summary>
    ''' Sends the channel 1 brightness as an integer through SBRSend, with LoadFlag held at Loading
    ''' for the duration of the call.
    ''' </summary>
    Private Sub numBright1_ValueChanged(sender As Object, e As EventArgs) Handles numBright1.ValueChanged

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SBRSend(1, CInt(numBright1.Value))
        LoadFlag = LoadControlStatus.Loaded

    End Sub

    Private Sub numBright2_Enter(sender As Object, e As EventArgs) Handles numBright2.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numBright2_LostFocus(sender As Object, e As EventArgs) Handles numBright2.LostFocus
        mNumericUpDownLostFocus(numBright2)
    End Sub

    Private Sub numBright2_Validating(sender As Object, e As CancelEventArgs) Handles numBright2.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True : Exit Sub
    End Sub
    ''' <summary>
    ''' Channel 2 brightness send, using the same flag handling.
    ''' </summary>
    Private Sub numBright2_ValueChanged(sender As Object, e As EventArgs) Handles numBright2.ValueChanged

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SBRSend(2, CInt(numBright2.Value))
        LoadFlag = LoadControlStatus.Loaded

    End Sub

    Private Sub numBright3_Enter(sender As Object, e As EventArgs) Handles numBright3.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numBright3_LostFocus(sender As Object, e As EventArgs) Handles numBright3.LostFocus
        mNumericUpDownLostFocus(numBright3)
    End Sub

    ''' <summary>
    ''' Channel 3 brightness send. This box has no Validating handler.
    ''' </summary>
    Private Sub numBright3_ValueChanged(sender As Object, e As EventArgs) Handles numBright3.ValueChanged

        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SBRSend(3, CInt(numBright3.Value))
        LoadFlag = LoadControlStatus.Loaded

    End Sub

    ''' <summary>
    ''' Selects all the text when the channel 4 brightness box gains focus, using the same
    ''' second-child lookup as the other numeric boxes.
    ''' </summary>
    Private Sub numBright4_Enter(sender As Object, e As EventArgs) Handles numBright4.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBox As TextBox = Me.ActiveControl.Controls(1) : txtBox.SelectAll()
        Catch ex As Exception

        End Try

    End Sub

End Class
End Namespace
