Namespace TELVATO
Partial Public Class frmVideoInput
    Inherits Form

    ''' <summary>
    ''' Handles the green contrast box for input 9 by passing all three of that input's contrast
    ''' boxes to SCOSend. Whatever SCOSend returns replaces the shared rMsg.
    ''' </summary>
    Private Sub numContGreen9_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContGreen9.ValueChanged
        ' Changes reach the device only when LoadFlag is 2. In any other state the control can
        ' change, including from code, without a command being sent.
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        ' Every change resends all three values for input 9, so the other two go out as they
        ' currently stand.
        rMsg = SCOSend(9, Convert.ToInt32(numContRed9.Value), Convert.ToInt32(numContGreen9.Value), Convert.ToInt32(numContBlue9.Value))
    End Sub
    ''' <summary>
    ''' Makes the same call as the green handler with the same arguments. Only the event source
    ''' differs, so the command carries no trace of which box changed.
    ''' </summary>
    Private Sub numContBlue9_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numContBlue9.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SCOSend(9, Convert.ToInt32(numContRed9.Value), Convert.ToInt32(numContGreen9.Value), Convert.ToInt32(numContBlue9.Value))
    End Sub
    ''' <summary>
    ''' Builds one hue command for a channel and sends it. It returns the device's reply when that
    ''' reply contains the command, and an empty string otherwise. The other checked senders in this
    ''' form follow the same flow and differ only in their command prefix and in how the value is
    ''' formed.
    ''' </summary>
    Private Function SHUSend(ByVal pCh As Integer, ByVal pValue As Integer)
        ' Starting from an empty result means every path that skips the Else branch returns "",
        ' which is what callers see after a failed send.
        SHUSend = ""
        ' wMsg is a shared field that keeps its text until the next send. The echo check below
        ' compares the reply against it.
        wMsg = "@SHU," & pCh & "," & pValue
        ' The reply overwrites the shared rMsg, and the caller then overwrites it again with this
        ' function's result. After a failed send, rMsg therefore holds "".
        rMsg = mSendMessage(wMsg, True, 3, True)
        ' Success is judged only by finding the exact command text inside the reply. InStr returns
        ' 0 both when the echo is missing and when the reply is empty. Either case shows the red
        ' status message and returns "".
        If (InStr(rMsg, wMsg) = 0) Then
            ' Every sender here that checks the echo uses this same red status call with STR081
            ' and 3000, so the user sees the same failure message whichever command failed.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ' The whole reply is returned, not just the echoed part, so any extra text the device
            ' sends around the echo reaches the caller.
            SHUSend = rMsg
        End If
    End Function
    ''' <summary>
    ''' Each hue handler passes the digit in its control's name as the channel, for example 1 here.
    ''' Rewiring a control to another channel needs both the Handles clause and this number changed
    ''' together.
    ''' </summary>
    Private Sub numHue1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHue1.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        ' Convert.ToInt32 on a Decimal rounds to the nearest whole number, with halves going to
        ' the even side. So 2.5 sends 2 and 3.5 sends 4. The setup level is the only control
        ' scaled differently.
        rMsg = SHUSend(1, Convert.ToInt32(numHue1.Value))
    End Sub
    Private Sub numHue2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHue2.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHUSend(2, Convert.ToInt32(numHue2.Value))
    End Sub

    ''' <summary>
    ''' The event wiring comes only from the Handles clause, so this method runs for NumHue3 alone
    ''' and always sends channel 3.
    ''' </summary>
    Private Sub NumHue3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumHue3.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHUSend(3, Convert.ToInt32(NumHue3.Value))
    End Sub

    Private Sub numHue4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHue4.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHUSend(4, Convert.ToInt32(numHue4.Value))
    End Sub

    Private Sub numHue5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHue5.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHUSend(5, Convert.ToInt32(numHue5.Value))
    End Sub

    Private Sub numHue6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHue6.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHUSend(6, Convert.ToInt32(numHue6.Value))

    End Sub

    Private Sub numHue7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHue7.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHUSend(7, Convert.ToInt32(numHue7.Value))

    End Sub

    Private Sub numHue8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHue8.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHUSend(8, Convert.ToInt32(numHue8.Value))

    End Sub

    ''' <summary>
    ''' Hue for input 9 is sent on its own, separately from the three contrast values for input 9.
    ''' Neither command waits for or depends on the other.
    ''' </summary>
    Private Sub numHue9_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHue9.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHUSend(9, Convert.ToInt32(numHue9.Value))

    End Sub

    ''' <summary>
    ''' Sends a saturation command with the same flow as SHUSend: an empty result first, the command
    ''' built into wMsg, and the reply kept only when it contains that exact text.
    ''' </summary>
    Private Function SSTSend(ByVal pCh As Integer, ByVal pValue As Integer) As String
        SSTSend = ""
        ' Channel 4 with value 20 gives "@SST,4,20".
        wMsg = "@SST," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, True)
        If (InStr(rMsg, wMsg) = 0) Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SSTSend = rMsg
        End If
    End Function

    ''' <summary>
    ''' Saturation is rounded by Convert.ToInt32 before the command is built, the same way hue is.
    ''' Only the setup level goes through the doubling in SSUSend.
    ''' </summary>
    Private Sub numSat1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat1.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSTSend(1, Convert.ToInt32(numSat1.Value))

    End Sub

    Private Sub numSat2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat2.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSTSend(2, Convert.ToInt32(numSat2.Value))
    End Sub

    Private Sub NumSat3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSat3.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSTSend(3, Convert.ToInt32(NumSat3.Value))

    End Sub

    Private Sub numSat4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat4.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSTSend(4, Convert.ToInt32(numSat4.Value))

    End Sub

    ''' <summary>
    ''' The channel number again comes from the control's digit. numSat5 always sends to channel 5.
    ''' </summary>
    Private Sub numSat5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat5.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSTSend(5, Convert.ToInt32(numSat5.Value))

    End Sub

    Private Sub numSat6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat6.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSTSend(6, Convert.ToInt32(numSat6.Value))

    End Sub

    Private Sub numSat7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat7.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSTSend(7, Convert.ToInt32(numSat7.Value))

    End Sub

    Private Sub numSat8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat8.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSTSend(8, Convert.ToInt32(numSat8.Value))

    End Sub

    Private Sub numSat9_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat9.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSTSend(9, Convert.ToInt32(numSat9.Value))

    End Sub

    ''' <summary>
    ''' Takes the control rather than a number, so the doubling and truncation happen in one place.
    ''' The value used is read from the box at the moment of sending.
    ''' </summary>
    Private Function SSUSend(ByVal pCh As Integer, ByVal pValue As NumericUpDown)
        SSUSend = ""
        ' The setup value is doubled and then truncated toward zero, so 7.5 goes out as 15, 7.3 as
        ' 14 and -1.3 as -2. Any two displayed values within the same half step send the same
        ' number.
        wMsg = "@SSU," & pCh & "," & Fix(pValue.Value * 2)
        ' The echo check compares the reply against the doubled text. A box showing 7.5 on channel
        ' 2 therefore needs "@SSU,2,15" in the reply to count as a success.
        rMsg = mSendMessage(wMsg, True, 3, True)
        If (InStr(rMsg, wMsg) = 0) Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SSUSend = rMsg
        End If
    End Function

    ''' <summary>
    ''' Passes the NumericUpDown itself rather than its value. SSUSend reads Value during the call,
    ''' so the number sent is the one the box holds once this event fires.
    ''' </summary>
    Private Sub numSetup1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup1.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSUSend(1, numSetup1)

    End Sub

    Private Sub numSetup2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup2.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSUSend(2, numSetup2)

    End Sub

    Private Sub NumSetup3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSetup3.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSUSend(3, NumSetup3)

    End Sub

    Private Sub numSetup4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup4.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSUSend(4, numSetup4)

    End Sub

    Private Sub numSetup5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup5.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSUSend(5, numSetup5)

    End Sub

    Private Sub numSetup6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup6.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSUSend(6, numSetup6)

    End Sub

    Private Sub numSetup7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup7.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSUSend(7, numSetup7)

    End Sub

    Private Sub numSetup8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup8.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSUSend(8, numSetup8)

    End Sub

    ''' <summary>
    ''' Like every handler in this form, the setup handler for input 9 sends nothing unless LoadFlag
    ''' is 2.
    ''' </summary>
    Private Sub numSetup9_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup9.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SSUSend(9, numSetup9)

    End Sub

    ''' <summary>
    ''' A mode of 0 disables the control and any other value enables it. Only Enabled changes; the
    ''' value is left as it was.
    ''' </summary>
    Private Sub SetInputVideo(ByVal pMode As Integer, ByVal pnumCount As NumericUpDown)

        ' In this form, Off handlers pass only 0 and On handlers pass only 1.
        If (pMode = 0) Then
            pnumCount.Enabled = False
        Else
            pnumCount.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends the timing state of one input: 0 when Off is checked, otherwise the count. The result
    ''' follows the same rule as the other checked senders: the reply if it echoes the command,
    ''' otherwise an empty string.
    ''' </summary>
    Private Function SDTSend(ByVal pCh As Integer, ByVal pOff As Boolean, ByVal pOn As Boolean, ByVal pValue As Integer) As String
        SDTSend = ""
        Dim pV As Integer

        ' Only pOff decides which value goes out. With Off checked, the count is ignored, so
        ' turning Off sends 0 whatever the count box shows.
        Select Case pOff
            Case True
                pV = 0
            Case Else
                ' pValue already arrives as an Integer rounded by the caller's Convert.ToInt32.
                ' This conversion and the Fix below therefore leave it unchanged.
                pV = Convert.ToInt32(pValue)
        End Select
        wMsg = "@SDT," & pCh & "," & Fix(pV)
        rMsg = mSendMessage(wMsg, True, 3, True)
        ' A Select Case on the InStr position works the same as the If used in the other senders.
        ' Position 0 means the command text was not found in the reply.
        Select Case InStr(rMsg, wMsg)
            Case 0
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Case Else
                SDTSend = rMsg
        End Select
    End Function

    ''' <summary>
    ''' CheckedChanged fires when the button is cleared as well as when it is checked, so this
    ''' handler runs on both transitions. SDTSend reads optOff1.Checked at that moment, so the value
    ''' sent matches the button's new state. The count box, however, is disabled in both cases.
    ''' </summary>
    Private Sub optOff1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOff1.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, Convert.ToInt32(numCount1.Value))
        ' The command goes out before the count box is disabled. The matching On handler
        ' re-enables it with mode 1.
        SetInputVideo(0, numCount1)
    End Sub

    ''' <summary>
    ''' This handler also runs when On is cleared. It then sends using the current Off state and
    ''' still passes mode 1, which enables the count box.
    ''' </summary>
    Private Sub optOn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOn1.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, Convert.ToInt32(numCount1.Value))
        ' Re-enables the count box so the timing value can be edited and sent again.
        SetInputVideo(1, numCount1)
    End Sub

    ''' <summary>
    ''' ValueChanged fires on any change to Value, including a change from code. A user cannot edit
    ''' the box while it is disabled, but setting Value from code still triggers a send.
    ''' </summary>
    Private Sub numCount1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount1.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ' Changing the count resends the current Off state as well, so while Off is checked this
        ' sends 0 again rather than the new count.
        rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, Convert.ToInt32(numCount1.Value))

    End Sub

    ''' <summary>
    ''' Input 2 follows the input 1 pattern exactly; only the channel number and the controls
    ''' differ.
    ''' </summary>
    Private Sub optOff2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOff2.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, Convert.ToInt32(numCount2.Value))
        SetInputVideo(0, numCount2)
    End Sub

    Private Sub optOn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOn2.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, Convert.ToInt32(numCount2.Value))
        SetInputVideo(1, numCount2)
    End Sub

    Private Sub numCount2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount2.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, Convert.ToInt32(numCount2.Value))

    End Sub

    Private Sub optOff3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOff3.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, Convert.ToInt32(numCount3.Value))
        SetInputVideo(0, numCount3)
    End Sub

    Private Sub optOn3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOn3.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, Convert.ToInt32(numCount3.Value))
        SetInputVideo(1, numCount3)
    End Sub

    Private Sub numCount3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount3.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, Convert.ToInt32(numCount3.Value))

    End Sub


    ''' <summary>
    ''' Disabling after the send does not change what was sent. SDTSend takes its values from the
    ''' radio states and the count's Value, and neither of these depends on the box's Enabled flag.
    ''' </summary>
    Private Sub optOff4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOff4.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(4, optOff4.Checked, optOn4.Checked, Convert.ToInt32(numCount4.Value))
        SetInputVideo(0, numCount4)
    End Sub

    Private Sub optOn4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOn4.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(4, optOff4.Checked, optOn4.Checked, Convert.ToInt32(numCount4.Value))
        SetInputVideo(1, numCount4)
    End Sub

    Private Sub numCount4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount4.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(4, optOff4.Checked, optOn4.Checked, Convert.ToInt32(numCount4.Value))

    End Sub


    Private Sub optOff5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOff5.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(5, optOff5.Checked, optOn5.Checked, Convert.ToInt32(numCount5.Value))
        SetInputVideo(0, numCount5)
    End Sub

    ''' <summary>
    ''' The count box is re-enabled whether or not the send succeeded, because this handler ignores
    ''' SDTSend's result apart from storing it in rMsg.
    ''' </summary>
    Private Sub optOn5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOn5.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SDTSend(5, optOff5.Checked, optOn5.Checked, Convert.ToInt32(numCount5.Value))
        SetInputVideo(1, numCount5)
    End Sub

    Private Sub numCount5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount5.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(5, optOff5.Checked, optOn5.Checked, Convert.ToInt32(numCount5.Value))

    End Sub


    ''' <summary>
    ''' Sends an HDCP setting with the same echo rule as the other checked senders. In this form it
    ''' is called for channels 1 to 8, always with a combo's SelectedIndex.
    ''' </summary>
    Private Function SHESend(ByVal pCh As Integer, ByVal pValue As Integer)
        SHESend = ""
        ' Channel 5 with the third item selected gives "@SHE,5,2", because combo indexes start at
        ' 0.
        wMsg = "@SHE," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, True)
        If (InStr(rMsg, wMsg) = 0) Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SHESend = rMsg
        End If

    End Function

    Private Sub cmbHDCP1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP1.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ' The list position itself is the protocol value, so reordering or inserting items in this
        ' combo changes what the device receives. With nothing selected the index is -1, and
        ' "@SHE,1,-1" would be sent.
        rMsg = SHESend(1, cmbHDCP1.SelectedIndex)
    End Sub

    ''' <summary>
    ''' As with input 1, the position of each item in cmbHDCP2 is the number the device receives.
    ''' </summary>
    Private Sub cmbHDCP2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP2.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SHESend(2, cmbHDCP2.SelectedIndex)
    End Sub

    Private Sub cmbHDCP3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP3.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SHESend(3, cmbHDCP3.SelectedIndex)
    End Sub

    Private Sub cmbHDCP4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP4.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SHESend(4, cmbHDCP4.SelectedIndex)
    End Sub

    Private Sub cmbHDCP5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHDCP5.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SHESend(5, cmbHDCP5.SelectedIndex)
    End Sub


    Private Function SIQSend(ByVal pCh As Integer, ByVal pValue As Integer) As String
        SIQSend = ""
        ' Channel 7 with the first item selected gives "@SIQ,7,0".
        wMsg = "@SIQ," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, True)
        If (InStr(rMsg, wMsg) = 0) Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SIQSend = rMsg
        End If
    End Function

    Private Sub cmbEqu1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqu1.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ' As with HDCP, the combo index is sent unchanged, so the item order must match the
        ' device's numbering.
        rMsg = SIQSend(1, cmbEqu1.SelectedIndex)
    End Sub

    Private Sub cmbEqu2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqu2.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIQSend(2, cmbEqu2.SelectedIndex)
    End Sub

    Private Sub cmbEqu3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqu3.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ' Channel 3's index goes out unchanged, the same as for every other equalizer combo in
        ' this form.
        rMsg = SIQSend(3, cmbEqu3.SelectedIndex)
    End Sub

    Private Sub cmbEqu4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqu4.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIQSend(4, cmbEqu4.SelectedIndex)
    End Sub

    Private Sub cmbEqu5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEqu5.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIQSend(5, cmbEqu5.SelectedIndex)
    End Sub

    Private Function SAISend(ByVal pCh As Integer, ByVal pValue As Integer) As String
        SAISend = ""
        ' Channel 8 with the second item selected gives "@SAI,8,1".
        wMsg = "@SAI," & pCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, True)
        If (InStr(rMsg, wMsg) = 0) Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SAISend = rMsg
        End If
    End Function

    Private Sub cmbKind6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKind6.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ' Input kind has controls only for inputs 6 to 9. The index is sent as the value.
        rMsg = SAISend(6, cmbKind6.SelectedIndex)

    End Sub

    Private Sub cmbKind7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKind7.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ' The cmbKind7 index becomes the @SAI value for channel 7 without any mapping.
        rMsg = SAISend(7, cmbKind7.SelectedIndex)
    End Sub

    Private Sub cmbKind8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKind8.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SAISend(8, cmbKind8.SelectedIndex)
    End Sub

    Private Sub cmbKind9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKind9.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SAISend(9, cmbKind9.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Unlike every other sender here, the reply is not checked against the command and no status
    ''' message is shown. The reply is returned as is, so a device that answers nothing gives the
    ''' user no warning.
    ''' </summary>
    Private Function SIDSend(ByVal pCh As Integer, ByVal pSyncOff As Integer) As String
        ' wMsg is still overwritten, so after this call the shared field holds the @SID command,
        ' even though nothing here compares the reply against it.
        wMsg = "@SID," & pCh & "," & pSyncOff
        rMsg = mSendMessage(wMsg, True, 3, True)
        ' The caller stores this result back into rMsg, so rMsg ends up holding the raw reply
        ' whether or not the device echoed the command.
        SIDSend = rMsg
    End Function

    Private Sub cmbSyncOff1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff1.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ' The sync-off index goes out unchanged, and no failure message appears if the device does
        ' not echo it.
        rMsg = SIDSend(1, cmbSyncOff1.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff2.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ' Input 2's sync-off index is sent the same way as input 1's, with no echo check.
        rMsg = SIDSend(2, cmbSyncOff2.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff3.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIDSend(3, cmbSyncOff3.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff4.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIDSend(4, cmbSyncOff4.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff5.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIDSend(5, cmbSyncOff5.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff6.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ' Channel 6 is also written by cmbSyncOff6_2, so a later change there can replace the
        ' value this handler sent.
        rMsg = SIDSend(6, cmbSyncOff6.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff7.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIDSend(7, cmbSyncOff7.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff8.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIDSend(8, cmbSyncOff8.SelectedIndex)
    End Sub

    Private Sub cmbSyncOff9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyncOff9.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIDSend(9, cmbSyncOff9.SelectedIndex)
    End Sub


    ''' <summary>
    ''' OK closes the window only when LoadFlag is 2. In any other state the click is ignored.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' No settings are sent when the form closes. Each control already sent its value at the
        ' moment it changed, so Close only ends the dialog.
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        Close()
    End Sub

    '6,7,8
    Private Sub optOff6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOff6.CheckedChanged
        ' Like the Off handlers for inputs 1 to 5, this runs when the button is checked and when
        ' it is cleared, and it passes mode 0 to SetInputVideo either way.
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SDTSend(6, optOff6.Checked, optOn6.Checked, Convert.ToInt32(numCount6.Value))
        ' Inputs 6 to 8 follow the same Off and On pattern as inputs 1 to 5: send first, then
        ' disable the count box.
        SetInputVideo(0, numCount6)

    End Sub

    Private Sub optOff7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOff7.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SDTSend(7, optOff7.Checked, optOn7.Checked, Convert.ToInt32(numCount7.Value))
        SetInputVideo(0, numCount7)
    End Sub

    ''' <summary>
    ''' Input 8's Off handler sends through SDTSend before disabling numCount8, the same order used
    ''' for every other input.
    ''' </summary>
    Private Sub optOff8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOff8.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(8, optOff8.Checked, optOn8.Checked, Convert.ToInt32(numCount8.Value))
        SetInputVideo(0, numCount8)
    End Sub

    ''' <summary>
    ''' The On handlers for inputs 6 to 8 follow the three Off handlers in the file. Their order
    ''' here has no effect, because each one is wired by its own Handles clause.
    ''' </summary>
    Private Sub optOn6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOn6.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(6, optOff6.Checked, optOn6.Checked, Convert.ToInt32(numCount6.Value))
        ' Re-enables the count box for input 6 after sending.
        SetInputVideo(1, numCount6)
    End Sub

    ''' <summary>
    ''' Input 7 sends through SDTSend first and then passes mode 1, so numCount7 is enabled after
    ''' the attempt whatever the reply was.
    ''' </summary>
    Private Sub optOn7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOn7.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(7, optOff7.Checked, optOn7.Checked, Convert.ToInt32(numCount7.Value))
        SetInputVideo(1, numCount7)
    End Sub

    Private Sub optOn8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOn8.CheckedChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(8, optOff8.Checked, optOn8.Checked, Convert.ToInt32(numCount8.Value))
        SetInputVideo(1, numCount8)
    End Sub

    ''' <summary>
    ''' While Off is checked, a count change on input 6 sends 0, the same as for inputs 1 to 5.
    ''' </summary>
    Private Sub numCount6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCount6.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(6, optOff6.Checked, optOn6.Checked, Convert.ToInt32(numCount6.Value))
    End Sub

    Private Sub numCount7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCount7.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(7, optOff7.Checked, optOn7.Checked, Convert.ToInt32(numCount7.Value))
    End Sub

    Private Sub numCount8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCount8.ValueChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SDTSend(8, optOff8.Checked, optOn8.Checked, Convert.ToInt32(numCount8.Value))
    End Sub

    ''' <summary>
    ''' HDCP for inputs 6 to 8 goes through the same SHESend and uses the same index-as-value rule
    ''' as inputs 1 to 5.
    ''' </summary>
    Private Sub cmbHDCP6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHDCP6.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHESend(6, cmbHDCP6.SelectedIndex)
    End Sub

    Private Sub cmbHDCP7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHDCP7.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHESend(7, cmbHDCP7.SelectedIndex)
    End Sub

    Private Sub cmbHDCP8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHDCP8.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If
        rMsg = SHESend(8, cmbHDCP8.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Inputs 6 to 8 call SIQSend in the same way as inputs 1 to 5, with the combo index sent
    ''' unchanged.
    ''' </summary>
    Private Sub cmbEqu6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEqu6.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIQSend(6, cmbEqu6.SelectedIndex)

    End Sub

    Private Sub cmbEqu7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEqu7.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIQSend(7, cmbEqu7.SelectedIndex)
    End Sub

    Private Sub cmbEqu8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEqu8.SelectedIndexChanged
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIQSend(8, cmbEqu8.SelectedIndex)
    End Sub
    ''' <summary>
    ''' This combo and cmbSyncOff6 both send to channel 6, so whichever was changed last decides the
    ''' device setting. Nothing here keeps the two combos in step.
    ''' </summary>
    Private Sub cmbSyncOff6_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSyncOff6_2.SelectedIndexChanged
        ' Both channel-6 combos send their raw index, so the same index in either combo produces
        ' the same command. An item placed at a different position in this list would send a
        ' different value.
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIDSend(6, cmbSyncOff6_2.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Shares channel 7 with cmbSyncOff7. The last change from either combo wins.
    ''' </summary>
    Private Sub cmbSyncOff7_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSyncOff7_2.SelectedIndexChanged
        ' cmbSyncOff7_2's index is sent to channel 7 with no echo check and no failure message,
        ' the same as cmbSyncOff7.
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIDSend(7, cmbSyncOff7_2.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Shares channel 8 with cmbSyncOff8. The last change from either combo wins.
    ''' </summary>
    Private Sub cmbSyncOff8_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSyncOff8_2.SelectedIndexChanged
        ' cmbSyncOff8_2's index goes out to channel 8 unchanged. A change to this combo leaves
        ' cmbSyncOff8's displayed selection as it was.
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        rMsg = SIDSend(8, cmbSyncOff8_2.SelectedIndex)
    End Sub

End Class
End Namespace
