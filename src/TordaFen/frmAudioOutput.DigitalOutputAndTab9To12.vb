' Event handlers for the audio tab of frmAudioOutput that turn edits in per-channel controls into
' device commands: digital output (SAO), lip sync (SLO), sampling frequency (SSF, then GFD),
' output connector (SDO), multi audio (SMD), test tone and speaker (SAT), and the analog output
' channel (SCS). Each handler does nothing unless the shared LoadFlag equals
' eFormLoadStats.Loaded, so filling controls while data loads sends nothing. Tabs 1 to 8 have
' their own handlers, while tabs 9 to 12 pass their controls and a channel number (5 to 8) to
' shared helper methods. Command strings are built as "@CMD,args" and sent through mSendMessage,
' and a reply is only acted on in the sampling frequency path.
Namespace TordaFen
Partial Public Class frmAudioOutput
    Inherits System.Windows.Forms.Form

#Region "オーディオタブ"

    ''' <summary>
    ''' Re-sends the test tone command for channel 4 when the speaker choice changes, pairing the
    ''' new speaker index with the current index of cmdTestTone4; tabs 9 to 12 do the same through
    ''' ChangedSelectedIndexByTestToneCombobox.
    ''' </summary>
    Private Sub cmbSpeeker4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSpeeker4.SelectedIndexChanged
        'テストボイス
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With cmbSpeeker4
                ' The combobox is disabled while the command is sent, so the user cannot pick
                ' another entry and start a second send before this one returns.
                .Enabled = False
                ' The reply is stored but not read, and any exception from the send is swallowed
                ' by the empty Catch.
                Dim msg As String = SATSend(4, cmdTestTone4.SelectedIndex, .SelectedIndex)
                ' Re-enabling and then calling Select puts focus back on the combobox, because
                ' disabling it moved focus away.
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub

    '================================================================================
    Private Sub numLipSync1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLipSync1.Enter
        'LipSync
        '変更禁止　2002/2/5
        If LoadFlag = eFormLoadStats.Loaded Then DirectCast(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Passes the control to mNumericUpDownLostFocus, which handles leaving the lip sync box.
    ''' </summary>
    Private Sub numLipSync1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLipSync1.LostFocus
        mNumericUpDownLostFocus(numLipSync1)
    End Sub

    ''' <summary>
    ''' Here the wheel is blocked only while data is still loading, which is the opposite of the
    ''' digital output comboboxes. The TypeOf test keeps the cast from failing when the event args
    ''' are not a HandledMouseEventArgs.
    ''' </summary>
    Private Sub numLipSync1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numLipSync1.MouseWheel
        'LipSync
        'データロード中は、処理を行わない
        If LoadFlag <> eFormLoadStats.Loaded AndAlso TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' LoadFlag is set to the literal 1 only while numLipSync1_ValueChanged sends its SLO command,
    ''' so validation is cancelled and focus stays on the box until the send has finished.
    ''' </summary>
    Private Sub numLipSync1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numLipSync1.Validating
        'LipSync
        If LoadFlag = 1 Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends the new lip sync value for channel 1 through SLOSend.
    ''' </summary>
    Private Sub numLipSync1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLipSync1.ValueChanged
        'LipSync
        'データロード中は、処理を行わない
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        With numLipSync1
            ' Setting LoadFlag to 1 for the length of the send makes the Validating handler
            ' cancel. It also makes every handler gated on Loaded skip, provided 1 is not the
            ' value of eFormLoadStats.Loaded.
            LoadFlag = 1
            ' The NumericUpDown itself is passed rather than its value, so SLOSend reads the value
            ' from the control.
            Dim msg As String = SLOSend(1, numLipSync1)
            ' Restoring Loaded after the send turns the other handlers back on.
            LoadFlag = eFormLoadStats.Loaded
        End With
    End Sub

    '================================================================================
    Public Function SAOSend(ByVal pCh As Integer, ByVal pValue As Integer) As Object
        ' The result starts as an empty string, so callers get "" whenever mSendMessage returns
        ' nothing.
        Dim outVal As Object = ""
        ' Builds the command from the channel and the selected index. For example, channel 2 with
        ' index 3 gives "@SAO,2,3". The four trailing arguments are passed to mSendMessage
        ' unchanged by every caller in this file.
        Dim ret As String = mSendMessage("@SAO," & pCh & "," & pValue, True, 3, False, True)
        ' A non-empty reply replaces the default and is returned as an Object, which callers
        ' assign to a String.
        If ret <> "" Then outVal = ret
        Return outVal
    End Function

    ''' <summary>
    ''' Arrow keys are marked handled once loaded, so they cannot step through the list and send a
    ''' command for each entry passed.
    ''' </summary>
    Private Sub cmbDigitalOutput1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDigitalOutput1.KeyDown
        'データロード中は、処理を行わない
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        ' Or is used here as a non-short-circuit Boolean OR over four key comparisons, and the
        ' result matches AndAlso-free OrElse because every comparison has no side effects.
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Once loaded, the mouse wheel is marked handled so scrolling over the closed combobox does
    ''' not change the selection and send an SAO command.
    ''' </summary>
    Private Sub cmbDigitalOutput1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbDigitalOutput1.MouseWheel
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            ' The cast throws if the args are not HandledMouseEventArgs, and the empty Catch
            ' swallows that case, so the wheel then goes through unchanged.
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends the chosen digital output index for channel 1. Tabs 2 to 8 repeat this handler with
    ''' their own channel number, and tabs 9 to 12 use ChangedSelectedIndexByDigitalOutputCombobox.
    ''' </summary>
    Private Sub cmbDigitalOutput1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput1.SelectedIndexChanged
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With cmbDigitalOutput1
                .Enabled = False
                ' The zero-based SelectedIndex goes out as the value unchanged. If the list has no
                ' selection, -1 would be sent.
                Dim msg As String = SAOSend(1, .SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub
    '================================================================================
    Private Sub cmbDigitalOutput2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDigitalOutput2.KeyDown
        'データロード中は、処理を行わない
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same wheel blocking as cmbDigitalOutput1_MouseWheel, for the second combobox.
    ''' </summary>
    Private Sub cmbDigitalOutput2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbDigitalOutput2.MouseWheel
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput2.SelectedIndexChanged
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With cmbDigitalOutput2
                .Enabled = False
                ' Channel 2 pairs with cmbDigitalOutput2. Each of comboboxes 1 to 8 uses the
                ' channel equal to its own number.
                Dim msg As String = SAOSend(2, .SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub
    '================================================================================
    Private Sub cmbDigitalOutput3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDigitalOutput3.KeyDown
        'データロード中は、処理を行わない
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbDigitalOutput3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbDigitalOutput3.MouseWheel
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput3.SelectedIndexChanged
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With cmbDigitalOutput3
                .Enabled = False
                ' Channel 3 for cmbDigitalOutput3.
                Dim msg As String = SAOSend(3, .SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub
    '================================================================================
    Private Sub cmbDigitalOutput4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDigitalOutput4.KeyDown
        'データロード中は、処理を行わない
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbDigitalOutput4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbDigitalOutput4.MouseWheel
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput4.SelectedIndexChanged
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With cmbDigitalOutput4
                .Enabled = False
                ' Channel 4 for cmbDigitalOutput4.
                Dim msg As String = SAOSend(4, .SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub
    '================================================================================
    Private Sub cmbDigitalOutput5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDigitalOutput5.KeyDown
        'データロード中は、処理を行わない
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbDigitalOutput5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbDigitalOutput5.MouseWheel
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput5.SelectedIndexChanged
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With cmbDigitalOutput5
                .Enabled = False
                ' Channel 5 for cmbDigitalOutput5. Tab 9 also sends on channel 5 through the
                ' shared helper, so both reach the same SAO channel.
                Dim msg As String = SAOSend(5, .SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub
    '================================================================================
    Private Sub cmbDigitalOutput6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDigitalOutput6.KeyDown
        'データロード中は、処理を行わない
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbDigitalOutput6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbDigitalOutput6.MouseWheel
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput6.SelectedIndexChanged
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With cmbDigitalOutput6
                .Enabled = False
                ' Channel 6, the same channel tab 10 uses.
                Dim msg As String = SAOSend(6, .SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub
    '================================================================================
    Private Sub cmbDigitalOutput7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDigitalOutput7.KeyDown
        'データロード中は、処理を行わない
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbDigitalOutput7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbDigitalOutput7.MouseWheel
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput7.SelectedIndexChanged
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With cmbDigitalOutput7
                .Enabled = False
                ' Channel 7, the same channel tab 11 uses.
                Dim msg As String = SAOSend(7, .SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub
    '================================================================================
    Private Sub cmbDigitalOutput8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDigitalOutput8.KeyDown
        'データロード中は、処理を行わない
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbDigitalOutput8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbDigitalOutput8.MouseWheel
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput8.SelectedIndexChanged
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With cmbDigitalOutput8
                .Enabled = False
                ' Channel 8, the same channel tab 12 uses.
                Dim msg As String = SAOSend(8, .SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub

#Region "LipSync"
    ''' <summary>
    ''' Shared form of numLipSync1_ValueChanged for tabs 9 to 12. It sends SLO for the given channel
    ''' and sets LoadFlag to 1 around the send, so other gated handlers skip while it runs.
    ''' </summary>
    Private Sub ChangedValueByNummericUpDownOfLipSync(numericUpDown As NumericUpDown, ByVal channelNumber As Integer) 'SLO Command
        'LipSync
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        With numericUpDown
            ' Same 1 state that numLipSync1_Validating checks, set for the length of the send.
            LoadFlag = 1
            Dim msg As String = SLOSend(channelNumber, numericUpDown)
            LoadFlag = eFormLoadStats.Loaded
        End With
    End Sub
#End Region


#Region "SSF and GFD command"
    ''' <summary>
    ''' SSF and GFD command
    ''' </summary>
    Private Sub ChangedSelectedIndexBySumplingFrequenctyCombobox(combobox As ComboBox, label As Label, ByVal channelNumber As Integer)
        ' After SSF succeeds, SetGFDSamplingFreq updates the combobox and label with the frequency
        ' the device now reports.
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            ' The selected index is turned into the value to send by looking it up in
            ' wSamplingFreq, so the list entries must line up with that table. A lookup that
            ' fails, such as index -1 with no selection, throws and is swallowed.
            Dim msg As String = SSFSend(channelNumber, wSamplingFreq(combobox.SelectedIndex))
            ' An empty reply means the change was not accepted, so the combobox and label are left
            ' as they are.
            If msg = "" Then
                '変更不可ならスルー
            Else
                ' The final True is passed to SetGFDSamplingFreq along with the combobox and label
                ' it updates.
                SetGFDSamplingFreq(channelNumber, combobox, label, True)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Sends the multi audio (SMD) selection for a channel, disabling the combobox during the send
    ''' in the same way as the digital output path.
    ''' </summary>
    Private Sub ChangedSelectedIndexByMultiAudioCombobox(combobox As ComboBox, ByVal channelNumber As Integer)    'SMD command
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With combobox
                .Enabled = False
                Dim msg As String = SMDSend(channelNumber, .SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends the output connector (SDO) for a channel. SDOSend gets the whole combobox rather than
    ''' an index, so it decides what to read from it.
    ''' </summary>
    Private Sub ChangedSelectedIndexByOutputConnectorCombobox(combobox As ComboBox, ByVal channelNumber As Integer)    'SDO command
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            ' Disabled before the With block, unlike the other helpers, but with the same effect
            ' of blocking a second pick during the send.
            combobox.Enabled = False
            With combobox
                Dim msg As String = SDOSend(channelNumber, combobox)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Both the test tone and the speaker handlers of a tab call this method, so a change to either
    ''' sends SAT with the current index of both comboboxes.
    ''' </summary>
    Private Sub ChangedSelectedIndexByTestToneCombobox(testToneCombobox As ComboBox, speekerCombobox As ComboBox, ByVal channelNumber As Integer)   'SAT command
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With testToneCombobox
                .Enabled = False
                ' Index 0 in the test tone list disables speaker selection. Any other index
                ' enables it. Changing Enabled does not raise SelectedIndexChanged, so this cannot
                ' loop back here.
                If .SelectedIndex = 0 Then
                    speekerCombobox.Enabled = False
                Else
                    speekerCombobox.Enabled = True
                End If
                ' For example, tone index 2 with speaker index 1 on tab 10 calls SATSend(6, 2, 1).
                ' With tone index 0, the speaker's last index is still sent even though its
                ' combobox is now disabled.
                Dim msg As String = SATSend(channelNumber, .SelectedIndex, speekerCombobox.SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared form of the cmbDigitalOutput1 to 8 handlers for tabs 9 to 12. It disables the
    ''' combobox, sends SAOSend with its index, then re-enables it and gives it focus again.
    ''' </summary>
    Private Sub ChangedSelectedIndexByDigitalOutputCombobox(combobox As ComboBox, ByVal channelNumber As Integer)
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            With combobox
                .Enabled = False
                Dim msg As String = SAOSend(channelNumber, .SelectedIndex)
                .Enabled = True : .Select()
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tab 9 controls map to device channel 5. Lip sync has no loading check here because the
    ''' helper checks LoadFlag itself.
    ''' </summary>
    Private Sub numLipSync9_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLipSync9.ValueChanged
        'LipSync
        'データロード中は、処理を行わない
        ChangedValueByNummericUpDownOfLipSync(numLipSync9, channelNumber:=5)
    End Sub

    ''' <summary>
    ''' Tab 9 sampling frequency goes to channel 5, and lblSampling9 is refreshed when the device
    ''' accepts it.
    ''' </summary>
    Private Sub cmbSamplingFreq9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSamplingFreq9.SelectedIndexChanged
        ' Sampling Freq
        ChangedSelectedIndexBySumplingFrequenctyCombobox(combobox:=cmbSamplingFreq9, label:=lblSampling9, channelNumber:=5)
    End Sub

    ''' <summary>
    ''' Tab 9 output connector, channel 5.
    ''' </summary>
    Private Sub cmbOutputConnector9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputConnector9.SelectedIndexChanged
        'Output connector
        ChangedSelectedIndexByOutputConnectorCombobox(combobox:=cmbOutputConnector9, channelNumber:=5)
    End Sub

    ''' <summary>
    ''' Tab 9 multi audio, channel 5.
    ''' </summary>
    Private Sub cmbMultiAudio9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMultiAudio9.SelectedIndexChanged
        'Multi Audio
        ChangedSelectedIndexByMultiAudioCombobox(combobox:=cmbMultiAudio9, channelNumber:=5)
    End Sub

    ''' <summary>
    ''' Tab 9 test tone, channel 5, with cmbSpeeker9 enabled only for tones other than index 0.
    ''' </summary>
    Private Sub cmdTestTone9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmdTestTone9.SelectedIndexChanged
        'Test Tone
        ChangedSelectedIndexByTestToneCombobox(testToneCombobox:=cmdTestTone9, speekerCombobox:=cmbSpeeker9, channelNumber:=5)
    End Sub

    ''' <summary>
    ''' Changing only the speaker still goes through the test tone helper, so the tone index is sent
    ''' again together with the new speaker index.
    ''' </summary>
    Private Sub cmbSpeeker9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSpeeker9.SelectedIndexChanged
        'Test Tone
        ChangedSelectedIndexByTestToneCombobox(testToneCombobox:=cmdTestTone9, speekerCombobox:=cmbSpeeker9, channelNumber:=5)
    End Sub

    ''' <summary>
    ''' Tab 9 digital output, channel 5.
    ''' </summary>
    Private Sub cmbDigitalOutput9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput9.SelectedIndexChanged
        'Digital Output
        ChangedSelectedIndexByDigitalOutputCombobox(combobox:=cmbDigitalOutput9, channelNumber:=5)
    End Sub
    '================================================================================
    Private Sub numLipSync10_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLipSync10.ValueChanged
        'LipSync
        'データロード中は、処理を行わない
        ChangedValueByNummericUpDownOfLipSync(numLipSync10, channelNumber:=6)
    End Sub
    ''' <summary>
    ''' Tab 10 maps to channel 6, and lblSampling10 shows the frequency after a successful change.
    ''' </summary>
    Private Sub cmbSamplingFreq10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSamplingFreq10.SelectedIndexChanged
        'Sampling Freq
        ChangedSelectedIndexBySumplingFrequenctyCombobox(combobox:=cmbSamplingFreq10, label:=lblSampling10, channelNumber:=6)
    End Sub

    Private Sub cmbOutputConnector10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputConnector10.SelectedIndexChanged
        'Output Connector
        ChangedSelectedIndexByOutputConnectorCombobox(combobox:=cmbOutputConnector10, channelNumber:=6)
    End Sub

    Private Sub cmbMultiAudio10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMultiAudio10.SelectedIndexChanged
        'Multi Audio
        ChangedSelectedIndexByMultiAudioCombobox(combobox:=cmbMultiAudio10, channelNumber:=6)
    End Sub

    ''' <summary>
    ''' Tab 10 test tone, channel 6, enabling or disabling cmbSpeeker10.
    ''' </summary>
    Private Sub cmdTestTone10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmdTestTone10.SelectedIndexChanged
        'Test Tone
        ChangedSelectedIndexByTestToneCombobox(testToneCombobox:=cmdTestTone10, speekerCombobox:=cmbSpeeker10, channelNumber:=6)
    End Sub

    ''' <summary>
    ''' Speaker change on tab 10 sends the SAT command again with the current test tone index.
    ''' </summary>
    Private Sub cmbSpeeker10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSpeeker10.SelectedIndexChanged
        'Speeker
        ChangedSelectedIndexByTestToneCombobox(testToneCombobox:=cmdTestTone10, speekerCombobox:=cmbSpeeker10, channelNumber:=6)
    End Sub

    Private Sub cmbDigitalOutput10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput10.SelectedIndexChanged
        'Digital Output
        ChangedSelectedIndexByDigitalOutputCombobox(combobox:=cmbDigitalOutput10, channelNumber:=6)
    End Sub
    '================================================================================
    Private Sub numLipSync11_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLipSync11.ValueChanged
        'LipSync
        'データロード中は、処理を行わない
        ChangedValueByNummericUpDownOfLipSync(numLipSync11, channelNumber:=7)
    End Sub

    ''' <summary>
    ''' Tab 11 maps to channel 7 and updates lblSampling11.
    ''' </summary>
    Private Sub cmbSamplingFreq11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSamplingFreq11.SelectedIndexChanged
        'Sampling Freq
        ChangedSelectedIndexBySumplingFrequenctyCombobox(combobox:=cmbSamplingFreq11, label:=lblSampling11, channelNumber:=7)
    End Sub

    Private Sub cmbOutputConnector11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputConnector11.SelectedIndexChanged
        'Output Connector
        ChangedSelectedIndexByOutputConnectorCombobox(combobox:=cmbOutputConnector11, channelNumber:=7)
    End Sub

    Private Sub cmbMultiAudio11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMultiAudio11.SelectedIndexChanged
        'Multi Audio
        ChangedSelectedIndexByMultiAudioCombobox(combobox:=cmbMultiAudio11, channelNumber:=7)
    End Sub

    ''' <summary>
    ''' Tab 11 test tone, channel 7.
    ''' </summary>
    Private Sub cmdTestTone11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmdTestTone11.SelectedIndexChanged
        'Test Tone
        ChangedSelectedIndexByTestToneCombobox(testToneCombobox:=cmdTestTone11, speekerCombobox:=cmbSpeeker11, channelNumber:=7)
    End Sub

    ''' <summary>
    ''' Speaker change on tab 11 sends SAT again for channel 7.
    ''' </summary>
    Private Sub cmbSpeeker11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSpeeker11.SelectedIndexChanged
        'Speeker
        ChangedSelectedIndexByTestToneCombobox(testToneCombobox:=cmdTestTone11, speekerCombobox:=cmbSpeeker11, channelNumber:=7)
    End Sub

    Private Sub cmbDigitalOutput11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput11.SelectedIndexChanged
        'Digital Output
        ChangedSelectedIndexByDigitalOutputCombobox(combobox:=cmbDigitalOutput11, channelNumber:=7)
    End Sub
    '================================================================================
    Private Sub numLipSync12_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLipSync12.ValueChanged
        'LipSync
        'データロード中は、処理を行わない
        ChangedValueByNummericUpDownOfLipSync(numLipSync12, channelNumber:=8)
    End Sub

    ''' <summary>
    ''' Tab 12 maps to channel 8 and updates lblSampling12.
    ''' </summary>
    Private Sub cmbSamplingFreq12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSamplingFreq12.SelectedIndexChanged
        'Sampling
        ChangedSelectedIndexBySumplingFrequenctyCombobox(combobox:=cmbSamplingFreq12, label:=lblSampling12, channelNumber:=8)
    End Sub

    Private Sub cmbOutputConnector12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputConnector12.SelectedIndexChanged
        'Output connector
        ChangedSelectedIndexByOutputConnectorCombobox(combobox:=cmbOutputConnector12, channelNumber:=8)
    End Sub

    Private Sub cmbMultiAudio12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMultiAudio12.SelectedIndexChanged
        'Multi audio
        ChangedSelectedIndexByMultiAudioCombobox(combobox:=cmbMultiAudio12, channelNumber:=8)
    End Sub

    ''' <summary>
    ''' Tab 12 test tone, channel 8.
    ''' </summary>
    Private Sub cmdTestTone12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmdTestTone12.SelectedIndexChanged
        'Test Tone
        ChangedSelectedIndexByTestToneCombobox(testToneCombobox:=cmdTestTone12, speekerCombobox:=cmbSpeeker12, channelNumber:=8)
    End Sub

    ''' <summary>
    ''' Speaker change on tab 12 sends SAT again for channel 8.
    ''' </summary>
    Private Sub cmbSpeeker12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSpeeker12.SelectedIndexChanged
        'Speeker
        ChangedSelectedIndexByTestToneCombobox(testToneCombobox:=cmdTestTone12, speekerCombobox:=cmbSpeeker12, channelNumber:=8)
    End Sub

    ''' <summary>
    ''' Tab 12 digital output, channel 8, the last of the SAO channels.
    ''' </summary>
    Private Sub cmbDigitalOutput12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDigitalOutput12.SelectedIndexChanged
        'Digital Output
        ChangedSelectedIndexByDigitalOutputCombobox(combobox:=cmbDigitalOutput12, channelNumber:=8)
    End Sub


    ''' <summary>
    ''' Rebuilds the analog output list with one entry per output from 1 to stOutputMax, so item
    ''' index i stands for output i + 1. If stOutputMax is below 1, the list is left empty.
    ''' </summary>
    Private Sub InitAnalogOutputCombobox()      'Channel list
        cmbAnalogOutput.Items.Clear()
        For wInd As Integer = 1 To stOutputMax
            ' Each entry is the STR_OUT resource text followed by the output number. For example,
            ' with stOutputMax = 3 the list holds the text with 1, 2 and 3 appended.
            cmbAnalogOutput.Items.Add(My.Resources.STR_OUT & wInd)
        Next
    End Sub

    ''' <summary>
    ''' SCS Command
    ''' </summary>
    Private Sub cmbAnalogOutput_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAnalogOutput.SelectedIndexChanged
        ' Sends the selected analog output channel. The call is skipped while loading, so filling
        ' the list at load time sends nothing.
        Try
            'データロード中は、処理を行わない
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            ' One is added to turn the zero-based list index into the output number the list
            ' shows. For example, the third entry (index 2) sends "@SCS,3".
            Dim msg As String = SCSSend(cmbAnalogOutput.SelectedIndex + 1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as SAOSend with a single value. It returns the reply, or "" when
    ''' mSendMessage returns nothing.
    ''' </summary>
    Private Function SCSSend(ByVal pValue As Integer) As Object
        Dim outVal As Object = ""
        ' Builds the command as "@SCS," followed by the output number and sends it with the same
        ' mSendMessage arguments as SAO.
        Dim ret As String = mSendMessage("@SCS," & pValue, True, 3, False, True)
        If ret <> "" Then outVal = ret
        Return outVal
    End Function

#End Region


End Class
End Namespace
