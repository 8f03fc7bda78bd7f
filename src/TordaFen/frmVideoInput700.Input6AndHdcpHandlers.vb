' Turns edits on channel 6 colour controls, per-channel on/off and count controls for channels 1
' to 5, and HDCP and equalizer drop-downs into text commands of the form "@XXX,channel,value" sent
' through mSendMessage. Each Send helper writes its command into the shared wMsg, sends it, and
' accepts the reply only when the reply contains the command text; otherwise it posts a red status
' message. The reply, or an empty string on failure, ends up in the shared rMsg. Handlers act only
' while LoadFlag is Loaded, and those that write control values switch it to Loading during the
' send so their own ValueChanged events return at once. Numeric boxes select their text on entry,
' and drop-downs ignore arrow keys and the mouse wheel, so only a deliberate pick sends a command.
Namespace TordaFen
Partial Public Class frmVideoInput700
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Focus loss goes to the shared mNumericUpDownLostFocus routine, as it does for every numeric
    ''' box in this file.
    ''' </summary>
    Private Sub numContGreen6_LostFocus(sender As Object, e As System.EventArgs) Handles numContGreen6.LostFocus
        mNumericUpDownLostFocus(numContGreen6)
    End Sub

    Private Sub numContGreen6_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numContGreen6.ValueChanged
        ' Returns unless the form is fully Loaded, so values set while the form fills its
        ' controls, or while another send is running, are not sent.
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        ' Setting Loading before the send means any ValueChanged raised while the command is in
        ' flight stops at its first check instead of sending a second command.
        LoadFlag = LoadControlStatus.Loading
        ' All three contrast boxes for channel 6 are read, so changing one colour passes red,
        ' green and blue together to SCOSend.
        rMsg = SCOSend(6, numContRed6.Value, numContGreen6.Value, numContBlue6.Value)
        LoadFlag = LoadControlStatus.Loaded
    End Sub
    ''' <summary>
    ''' Handles entering the box the same way as every other numeric box here.
    ''' </summary>
    Private Sub numContBlue6_Enter(sender As Object, e As System.EventArgs) Handles numContBlue6.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            ' Controls(1) of a NumericUpDown is its editing text box, and selecting all of its
            ' text lets typing replace the value. Any exception from the index or the cast is
            ' swallowed, so entering the box never raises an error.
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numContBlue6_LostFocus(sender As Object, e As System.EventArgs) Handles numContBlue6.LostFocus
        mNumericUpDownLostFocus(numContBlue6)
    End Sub

    Private Sub numContBlue6_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numContBlue6.ValueChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SCOSend(6, numContRed6.Value, numContGreen6.Value, numContBlue6.Value)
        LoadFlag = LoadControlStatus.Loaded
    End Sub
    Private Function SHUSend(pCh As Integer, pValue As Integer)
        Dim wString As String = ""
        wMsg = "@SHU," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        ' InStr is 1-based and gives 0 when the command text is absent, so a reply that does not
        ' echo the command counts as a failure.
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            wString = rMsg
        End If
        ' Callers store this in rMsg, which overwrites the raw reply that mSendMessage just put
        ' there with either the same reply or "".
        Return wString
    End Function

    Private Sub numHue6_Enter(sender As Object, e As System.EventArgs) Handles numHue6.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numHue6_LostFocus(sender As Object, e As System.EventArgs) Handles numHue6.LostFocus
        mNumericUpDownLostFocus(numHue6)
    End Sub

    Private Sub numHue6_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numHue6.ValueChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        ' The hue box value is passed as the Integer parameter, so any fraction in it is converted
        ' before it is placed in the command.
        rMsg = SHUSend(6, numHue6.Value)
        LoadFlag = LoadControlStatus.Loaded
    End Sub
    Private Function SSTSend(pCh As Integer, pValue As Integer) As String
        Dim wString As String = ""
        wMsg = "@SST," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            wString = rMsg
        End If
        Return wString
    End Function

    Private Sub numSat6_Enter(sender As Object, e As System.EventArgs) Handles numSat6.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numSat6_LostFocus(sender As Object, e As System.EventArgs) Handles numSat6.LostFocus
        mNumericUpDownLostFocus(numSat6)
    End Sub

    Private Sub numSat6_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSat6.ValueChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        ' The saturation value goes to SSTSend for channel 6, guarded by Loading in the same way
        ' as the other value handlers.
        rMsg = SSTSend(6, numSat6.Value)
        LoadFlag = LoadControlStatus.Loaded
    End Sub
    ''' <summary>
    ''' Takes the control itself rather than its value, and sends twice the value truncated toward
    ''' zero by Fix. For example, 2.5 gives 5, 2.7 gives 5.4 and then 5, and -1.3 gives -2.6 and
    ''' then -2.
    ''' </summary>
    Private Function SSUSend(pCh As Integer, pValue As NumericUpDown)
        Dim wString As String = ""
        ' Fix drops the fraction instead of rounding, so the box value is effectively sent in
        ' steps of one half.
        wMsg = "@SSU," & pCh & "," & Fix(pValue.Value * 2)
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            wString = rMsg
        End If
        Return wString
    End Function

    Private Sub numSetup6_Enter(sender As Object, e As System.EventArgs) Handles numSetup6.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numSetup6_LostFocus(sender As Object, e As System.EventArgs) Handles numSetup6.LostFocus
        mNumericUpDownLostFocus(numSetup6)
    End Sub

    Private Sub numSetup6_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSetup6.ValueChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        ' mDecimal5 runs on the box before SSUSend reads its Value, so whatever it does to the
        ' value is reflected in the command.
        mDecimal5(numSetup6)
        rMsg = SSUSend(6, numSetup6)
        LoadFlag = LoadControlStatus.Loaded
    End Sub
    ''' <summary>
    ''' Mode 0 disables the count box and any other mode enables it. The on/off handlers use this to
    ''' tie the box's availability to the last radio button that changed.
    ''' </summary>
    Private Sub SetInputVideo(pMode As Integer, pnumCount As NumericUpDown)
        If pMode = 0 Then
            pnumCount.Enabled = False
        Else
            pnumCount.Enabled = True
        End If
    End Sub
    Private Function SDTSend(pCh As Integer, pOff As Boolean, pOn As Boolean, pValue As Integer) As String
        Dim wString As String = ""
        Dim wValue As Integer
        ' The Off state takes priority: the count is ignored and 0 is sent, whatever pValue holds.
        If pOff = True Then wValue = 0 Else wValue = pValue
        wMsg = "@SDT," & pCh & "," & wValue
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            wString = rMsg
        End If
        Return wString
    End Function

    ''' <summary>
    ''' Runs whenever optOff1 changes state, whether it becomes checked or unchecked. It resends
    ''' channel 1 using the current radio states and count, then disables numCount1.
    ''' </summary>
    Private Sub optOff1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOff1.CheckedChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, numCount1.Value)
        SetInputVideo(0, numCount1)
    End Sub

    ''' <summary>
    ''' The matching handler for optOn1 sends the same command built from the same current states,
    ''' then enables numCount1.
    ''' </summary>
    Private Sub optOn1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOn1.CheckedChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, numCount1.Value)
        SetInputVideo(1, numCount1)
    End Sub

    Private Sub numCount1_Enter(sender As Object, e As System.EventArgs) Handles numCount1.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numCount1_LostFocus(sender As Object, e As System.EventArgs) Handles numCount1.LostFocus
        mNumericUpDownLostFocus(numCount1)
    End Sub

    ''' <summary>
    ''' While a send is in progress (Loading), validation is cancelled, which keeps focus in
    ''' numCount1 until the handler restores Loaded.
    ''' </summary>
    Private Sub numCount1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numCount1.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Only channel 1 has this Validating guard and a status message in its catch block; the count
    ''' handlers for channels 2 to 5 otherwise follow the same steps.
    ''' </summary>
    Private Sub numCount1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numCount1.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' Rounds the count down to a multiple of 100: 1250 / 100 = 12.5, Fix gives 12, and 12
            ' * 100 = 1200. Writing Value raises ValueChanged again, but that call returns at once
            ' because LoadFlag is Loading.
            numCount1.Value = Fix(numCount1.Value / 100) * 100
            ' The command uses the rounded value, which the box now shows, so the display and the
            ' sent count agree.
            rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, numCount1.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            ' Restoring Loaded here stops a failed rounding or send from leaving every handler on
            ' the form permanently blocked.
            LoadFlag = LoadControlStatus.Loaded
            ' Shows the same red STR081 message that the Send helpers use when a reply does not
            ' match.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        End Try
    End Sub

    Private Sub optOff2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOff2.CheckedChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, numCount2.Value)
        SetInputVideo(0, numCount2)
    End Sub

    Private Sub optOn2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOn2.CheckedChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, numCount2.Value)
        SetInputVideo(1, numCount2)
    End Sub

    Private Sub numCount2_Enter(sender As Object, e As System.EventArgs) Handles numCount2.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numCount2_LostFocus(sender As Object, e As System.EventArgs) Handles numCount2.LostFocus
        mNumericUpDownLostFocus(numCount2)
    End Sub

    Private Sub numCount2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numCount2.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            numCount2.Value = Fix(numCount2.Value / 100) * 100
            rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, numCount2.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            ' Unlike channel 1, a failure here only restores LoadFlag and shows no status message.
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub

    Private Sub optOff3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOff3.CheckedChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, numCount3.Value)
        ' Off disables the channel 3 count box, as it does for the other channels.
        SetInputVideo(0, numCount3)
    End Sub

    Private Sub optOn3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOn3.CheckedChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, numCount3.Value)
        SetInputVideo(1, numCount3)
    End Sub

    Private Sub numCount3_Enter(sender As Object, e As System.EventArgs) Handles numCount3.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numCount3_LostFocus(sender As Object, e As System.EventArgs) Handles numCount3.LostFocus
        mNumericUpDownLostFocus(numCount3)
    End Sub

    Private Sub numCount3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numCount3.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            numCount3.Value = Fix(numCount3.Value / 100) * 100
            ' Channel 3 follows the channel 1 sequence: round to a multiple of 100, then send
            ' through SDTSend.
            rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, numCount3.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub

    Private Sub optOff4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOff4.CheckedChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        rMsg = SDTSend(4, optOff4.Checked, optOn4.Checked, numCount4.Value)
        SetInputVideo(0, numCount4)
    End Sub

    Private Sub optOn4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOn4.CheckedChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        rMsg = SDTSend(4, optOff4.Checked, optOn4.Checked, numCount4.Value)
        ' Enabling numCount4 lets the user edit the count that an On state sends.
        SetInputVideo(1, numCount4)
    End Sub


    Private Sub numCount4_Enter(sender As Object, e As System.EventArgs) Handles numCount4.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numCount4_LostFocus(sender As Object, e As System.EventArgs) Handles numCount4.LostFocus
        mNumericUpDownLostFocus(numCount4)
    End Sub

    Private Sub numCount4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numCount4.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' The same round-down to a multiple of 100 applies to channel 4, with a re-entry guard
            ' via LoadFlag.
            numCount4.Value = Fix(numCount4.Value / 100) * 100
            rMsg = SDTSend(4, optOff4.Checked, optOn4.Checked, numCount4.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub

    Private Sub optOff5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOff5.CheckedChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        rMsg = SDTSend(5, optOff5.Checked, optOn5.Checked, numCount5.Value)
        SetInputVideo(0, numCount5)
    End Sub

    Private Sub optOn5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOn5.CheckedChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        rMsg = SDTSend(5, optOff5.Checked, optOn5.Checked, numCount5.Value)
        ' Channel 5 On resends the current count and enables its box.
        SetInputVideo(1, numCount5)
    End Sub

    Private Sub numCount5_Enter(sender As Object, e As System.EventArgs) Handles numCount5.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numCount5_LostFocus(sender As Object, e As System.EventArgs) Handles numCount5.LostFocus
        mNumericUpDownLostFocus(numCount5)
    End Sub

    Private Sub numCount5_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numCount5.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' Channel 5 rounds its count in the same way as channels 1 to 4 before sending.
            numCount5.Value = Fix(numCount5.Value / 100) * 100
            rMsg = SDTSend(5, optOff5.Checked, optOn5.Checked, numCount5.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub
    Private Function SHESend(pCh As Integer, pValue As Integer)
        Dim wString As String = ""
        wMsg = "@SHE," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            wString = rMsg
        End If
        Return wString
    End Function

    Private Sub cmbHDCP1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCP1.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            ' While Loaded, arrow keys are marked handled so they cannot step the selection and
            ' trigger a send; a pick must be made from the list.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbHDCP1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP1.MouseWheel
        Try
            ' Marking the wheel event handled stops scrolling from changing the selection. This
            ' runs whatever the LoadFlag state, and a failed cast is ignored.
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbHDCP1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP1.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        ' The list position itself is the value sent. For example, the third item sends
        ' "@SHE,1,2", and an empty selection (-1) would send "@SHE,1,-1".
        rMsg = SHESend(1, cmbHDCP1.SelectedIndex)
    End Sub

    Private Sub cmbHDCP2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCP2.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbHDCP2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP2.MouseWheel
        Try
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbHDCP2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP2.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        ' Channel 2 HDCP selection is sent by index in the same way as channel 1.
        rMsg = SHESend(2, cmbHDCP2.SelectedIndex)
    End Sub

    Private Sub cmbHDCP3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCP3.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbHDCP3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP3.MouseWheel
        Try
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbHDCP3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP3.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        ' Channel 3 uses the same index-to-command mapping.
        rMsg = SHESend(3, cmbHDCP3.SelectedIndex)
    End Sub

    Private Sub cmbHDCP4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCP4.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbHDCP4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP4.MouseWheel
        Try
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbHDCP4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP4.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        ' Channel 4 sends its HDCP index through SHESend.
        rMsg = SHESend(4, cmbHDCP4.SelectedIndex)
    End Sub

    Private Sub cmbHDCP5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCP5.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbHDCP5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP5.MouseWheel
        Try
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbHDCP5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP5.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        ' Channel 5 completes the HDCP drop-downs, each of which passes its own channel number.
        rMsg = SHESend(5, cmbHDCP5.SelectedIndex)
    End Sub
    Private Function SIQSend(pCh As Integer, pValue As Integer) As String
        Dim wString As String = ""
        wMsg = "@SIQ," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        If InStr(rMsg, wMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            wString = rMsg
        End If
        Return wString
    End Function

    Private Sub cmbEqu1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbEqu1.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            ' Blocks arrow keys for the equalizer list, just as it does for the HDCP lists.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbEqu1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu1.MouseWheel
        Try
            ' Suppresses wheel changes to the equalizer selection; any cast error is swallowed.
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbEqu1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqu1.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        ' The equalizer index for channel 1 goes to SIQSend, with the same -1 result when nothing
        ' is selected.
        rMsg = SIQSend(1, cmbEqu1.SelectedIndex)
    End Sub

    Private Sub cmbEqu2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbEqu2.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbEqu2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu2.MouseWheel
        Try
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbEqu2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqu2.SelectedIndexChanged
        If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        ' Channel 2 sends its equalizer index in the same way.
        rMsg = SIQSend(2, cmbEqu2.SelectedIndex)
    End Sub

    Private Sub cmbEqu3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbEqu3.KeyDown
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            ' Channel 3 applies the same arrow-key block while Loaded.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbEqu3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu3.MouseWheel
        Try
            ' Channel 3 also ignores the mouse wheel, so its selection changes only by a direct
            ' pick.
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
