' Handles user input on the audio output form for outputs 1 to 4. Each combo box or numeric box
' turns a change into a send call (SMDSend, SDOSend, SSFSend, SATSend or SLOSend), with the output
' number as the first argument, and only while LoadFlag equals eFormLoadStats.Loaded. On every
' combo box shown, arrow keys and the mouse wheel are swallowed, so only a deliberate pick from
' the list starts a send. Most combo handlers disable the box during the send and reselect it
' afterwards, while the numeric boxes set LoadFlag to 1 during their send, which makes every
' Loaded guard exit. Each output's test-tone and speaker combos are always sent together, and the
' tone selection decides whether the speaker combo is enabled.
Namespace TordaFen
Partial Public Class frmAudioOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks the wheel event as handled so scrolling over the closed list does not step the
    ''' selection and start a send. Before the form is loaded the wheel passes through untouched. If
    ''' e is not a HandledMouseEventArgs, the cast throws and the empty Catch ignores it.
    ''' </summary>
    Private Sub cmbMultiAudio1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbMultiAudio1.MouseWheel
        Try

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends output 1's multi-audio choice as its list index; for example, picking the third entry
    ''' calls SMDSend(1, 2). Nothing is sent when the change comes before LoadFlag reaches Loaded,
    ''' such as while the form fills its lists.
    ''' </summary>
    Private Sub cmbMultiAudio1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbMultiAudio1.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmbMultiAudio1
                wCom = cmbMultiAudio1
                ' The combo stays disabled while SMDSend runs, so a second pick cannot start
                ' another send for the same output. Disabling a focused control can move focus
                ' elsewhere, which is why Select is called after it is re-enabled.
                wCom.Enabled = False
                ret = SMDSend(1, wCom.SelectedIndex)
                wCom.Enabled = True
                wCom.Select()
            End With
        Catch ex As Exception
            ' If the send throws, the combo is turned back on here so it is not left disabled.
            cmbMultiAudio1.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Swallowing the four arrow keys stops them from stepping the selection, since each step would
    ''' raise SelectedIndexChanged and a separate send. Other keys pass through, and nothing is
    ''' swallowed before the form is loaded.
    ''' </summary>
    Private Sub cmbOutputConnector1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector1.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Same wheel suppression as the multi-audio combo of output 1, applied to its connector combo.
    ''' </summary>
    Private Sub cmbOutputConnector1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector1.MouseWheel
        Try

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends output 1's connector choice. Unlike the multi-audio handlers, this passes the whole
    ''' combo to SDOSend rather than its SelectedIndex.
    ''' </summary>
    Private Sub cmbOutputConnector1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbOutputConnector1.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            wCom = cmbOutputConnector1
            ' Disabled around the send and reselected afterwards, for the same reasons as the
            ' multi-audio combo.
            wCom.Enabled = False
            ret = SDOSend(1, cmbOutputConnector1)
            wCom.Enabled = True
            wCom.Select()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numLipSync2_Enter(sender As System.Object, e As System.EventArgs) Handles numLipSync2.Enter
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        ' Controls(1) of a NumericUpDown is its text edit box, and selecting all of its text lets
        ' a typed value replace the old one.
        CType(CType(sender, Control).Controls(1), System.Windows.Forms.TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' When focus leaves the box, the control is handed to the shared mNumericUpDownLostFocus.
    ''' </summary>
    Private Sub numLipSync2_LostFocus(sender As System.Object, e As System.EventArgs) Handles numLipSync2.LostFocus
        mNumericUpDownLostFocus(numLipSync2)
    End Sub

    ''' <summary>
    ''' On the numeric boxes the wheel is swallowed only while LoadFlag is not Loaded, which
    ''' includes the value 1 held during a send; once loaded, the wheel steps the value and
    ''' ValueChanged sends it. The TypeOf test avoids the failing cast that the combo handlers leave
    ''' to their Catch.
    ''' </summary>
    Private Sub numLipSync2_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles numLipSync2.MouseWheel
        If LoadFlag <> eFormLoadStats.Loaded Then
            'Disable Mouse Wheel
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    ''' <summary>
    ''' While a send holds LoadFlag at 1, cancelling validation keeps focus in this box until the
    ''' send finishes and LoadFlag returns to Loaded.
    ''' </summary>
    Private Sub numLipSync2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numLipSync2.Validating
        If LoadFlag = 1 Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Sends output 2's lip-sync setting by passing the control to SLOSend. LoadFlag is set to 1
    ''' before the call, so any ValueChanged raised during SLOSend, including one from code that
    ''' sets the value, stops at the guard. The Finally restores Loaded even if the send throws.
    ''' </summary>
    Private Sub numLipSync2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numLipSync2.ValueChanged
        Dim ret As String
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        With numLipSync2

            LoadFlag = 1
            Try
                ret = SLOSend(2, numLipSync2)
            Finally
                LoadFlag = eFormLoadStats.Loaded
            End Try

        End With
    End Sub

    Private Sub numLipSync3_Enter(sender As System.Object, e As System.EventArgs) Handles numLipSync3.Enter
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        ' The same edit-box selection as for output 2.
        CType(CType(sender, Control).Controls(1), System.Windows.Forms.TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Same hand-off to mNumericUpDownLostFocus as output 2.
    ''' </summary>
    Private Sub numLipSync3_LostFocus(sender As System.Object, e As System.EventArgs) Handles numLipSync3.LostFocus
        mNumericUpDownLostFocus(numLipSync3)
    End Sub

    ''' <summary>
    ''' Wheel is swallowed only before load or during a send, as for output 2.
    ''' </summary>
    Private Sub numLipSync3_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles numLipSync3.MouseWheel
        If LoadFlag <> eFormLoadStats.Loaded Then
            'Disable Mouse Wheel
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Holds focus in the box while its send is running.
    ''' </summary>
    Private Sub numLipSync3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numLipSync3.Validating
        If LoadFlag = 1 Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same guarded send as output 2, with 3 as the output number; the Finally brings LoadFlag back
    ''' to Loaded whether or not SLOSend throws.
    ''' </summary>
    Private Sub numLipSync3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numLipSync3.ValueChanged
        Dim ret As String
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        With numLipSync3

            LoadFlag = 1
            Try
                ret = SLOSend(3, numLipSync3)
            Finally
                LoadFlag = eFormLoadStats.Loaded
            End Try

        End With
    End Sub

    Private Sub numLipSync4_Enter(sender As System.Object, e As System.EventArgs) Handles numLipSync4.Enter
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
        ' The same edit-box selection as for output 2.
        CType(CType(sender, Control).Controls(1), System.Windows.Forms.TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Same hand-off to mNumericUpDownLostFocus as outputs 2 and 3.
    ''' </summary>
    Private Sub numLipSync4_LostFocus(sender As System.Object, e As System.EventArgs) Handles numLipSync4.LostFocus
        mNumericUpDownLostFocus(numLipSync4)
    End Sub

    ''' <summary>
    ''' Wheel is swallowed only before load or while LoadFlag is 1.
    ''' </summary>
    Private Sub numLipSync4_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles numLipSync4.MouseWheel
        If LoadFlag <> eFormLoadStats.Loaded Then
            'Disable Mouse Wheel
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Holds focus in the box while its send is running.
    ''' </summary>
    Private Sub numLipSync4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numLipSync4.Validating
        If LoadFlag = 1 Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same guarded send for output 4. Here LoadFlag goes back to Loaded by the statement after
    ''' SLOSend returns, not inside a Finally block.
    ''' </summary>
    Private Sub numLipSync4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numLipSync4.ValueChanged
        Dim ret As String
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        With numLipSync4

            LoadFlag = 1
            ret = SLOSend(4, numLipSync4)
            LoadFlag = eFormLoadStats.Loaded

        End With
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed so the sampling-frequency list changes only on a deliberate pick.
    ''' </summary>
    Private Sub cmbSamplingFreq2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbSamplingFreq2.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Stops the wheel from stepping the frequency list once the form is loaded.
    ''' </summary>
    Private Sub cmbSamplingFreq2_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbSamplingFreq2.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps the chosen list index through wSamplingFreq and sends the result for output 2; for
    ''' example, the first entry sends wSamplingFreq(0). Unlike the connector and multi-audio
    ''' combos, this combo is not disabled during the send.
    ''' </summary>
    Private Sub cmbSamplingFreq2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbSamplingFreq2.SelectedIndexChanged
        Try
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            ret = SSFSend(2, wSamplingFreq(cmbSamplingFreq2.SelectedIndex))
            ' SetGFDSamplingFreq refreshes the combo and label only when the send got a reply.
            If ret = "" Then Exit Sub

            ' The display for output 2 is refreshed after a send that got a reply.
            SetGFDSamplingFreq(2, cmbSamplingFreq2, lblSampling2, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 3's frequency list, as for output 2.
    ''' </summary>
    Private Sub cmbSamplingFreq3_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbSamplingFreq3.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 3's frequency list.
    ''' </summary>
    Private Sub cmbSamplingFreq3_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbSamplingFreq3.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same send-then-refresh flow as output 2, for output 3, with lblSampling3 as the label to
    ''' update.
    ''' </summary>
    Private Sub cmbSamplingFreq3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbSamplingFreq3.SelectedIndexChanged
        Try
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            ret = SSFSend(3, wSamplingFreq(cmbSamplingFreq3.SelectedIndex))
            ' An empty reply skips the refresh, so the combo and lblSampling3 keep showing the
            ' user's pick rather than a value read back through SetGFDSamplingFreq.
            If ret = "" Then Exit Sub

            SetGFDSamplingFreq(3, cmbSamplingFreq3, lblSampling3, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 4's frequency list.
    ''' </summary>
    Private Sub cmbSamplingFreq4_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbSamplingFreq4.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 4's frequency list.
    ''' </summary>
    Private Sub cmbSamplingFreq4_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbSamplingFreq4.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same send-then-refresh flow for output 4, with lblSampling4 as the label.
    ''' </summary>
    Private Sub cmbSamplingFreq4_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbSamplingFreq4.SelectedIndexChanged
        Try
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            ret = SSFSend(4, wSamplingFreq(cmbSamplingFreq4.SelectedIndex))
            ' An empty reply leaves the combo and lblSampling4 as the user set them.
            If ret = "" Then Exit Sub

            SetGFDSamplingFreq(4, cmbSamplingFreq4, lblSampling4, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 2's connector combo.
    ''' </summary>
    Private Sub cmbOutputConnector2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector2.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 2's connector combo.
    ''' </summary>
    Private Sub cmbOutputConnector2_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector2.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends output 2's connector choice by passing the combo itself to SDOSend, as output 1 does.
    ''' </summary>
    Private Sub cmbOutputConnector2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbOutputConnector2.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            wCom = cmbOutputConnector2
            ' Disabled around the send and reselected afterwards to get focus back.
            wCom.Enabled = False
            ret = SDOSend(2, cmbOutputConnector2)
            wCom.Enabled = True
            wCom.Select()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 3's connector combo.
    ''' </summary>
    Private Sub cmbOutputConnector3_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector3.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 3's connector combo.
    ''' </summary>
    Private Sub cmbOutputConnector3_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector3.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends output 3's connector choice through SDOSend with the combo itself.
    ''' </summary>
    Private Sub cmbOutputConnector3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbOutputConnector3.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            wCom = cmbOutputConnector3
            wCom.Enabled = False
            ret = SDOSend(3, cmbOutputConnector3)
            wCom.Enabled = True
            wCom.Select()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 4's connector combo.
    ''' </summary>
    Private Sub cmbOutputConnector4_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector4.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 4's connector combo.
    ''' </summary>
    Private Sub cmbOutputConnector4_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector4.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends output 4's connector choice through SDOSend with the combo itself.
    ''' </summary>
    Private Sub cmbOutputConnector4_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbOutputConnector4.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            wCom = cmbOutputConnector4
            wCom.Enabled = False
            ret = SDOSend(4, cmbOutputConnector4)
            wCom.Enabled = True
            wCom.Select()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 2's multi-audio combo.
    ''' </summary>
    Private Sub cmbMultiAudio2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbMultiAudio2.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 2's multi-audio combo.
    ''' </summary>
    Private Sub cmbMultiAudio2_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbMultiAudio2.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends output 2's multi-audio list index; for example, the second entry calls SMDSend(2, 1).
    ''' </summary>
    Private Sub cmbMultiAudio2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbMultiAudio2.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmbMultiAudio2
                wCom = cmbMultiAudio2
                ' The combo is locked during SMDSend so a repeated pick cannot overlap the send.
                wCom.Enabled = False
                ret = SMDSend(2, wCom.SelectedIndex)
                wCom.Enabled = True
                wCom.Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 3's multi-audio combo.
    ''' </summary>
    Private Sub cmbMultiAudio3_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbMultiAudio3.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 3's multi-audio combo.
    ''' </summary>
    Private Sub cmbMultiAudio3_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbMultiAudio3.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends output 3's multi-audio list index through SMDSend.
    ''' </summary>
    Private Sub cmbMultiAudio3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbMultiAudio3.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmbMultiAudio3
                wCom = cmbMultiAudio3
                wCom.Enabled = False
                ret = SMDSend(3, wCom.SelectedIndex)
                wCom.Enabled = True
                wCom.Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 4's multi-audio combo.
    ''' </summary>
    Private Sub cmbMultiAudio4_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbMultiAudio4.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 4's multi-audio combo.
    ''' </summary>
    Private Sub cmbMultiAudio4_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbMultiAudio4.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends output 4's multi-audio list index through SMDSend.
    ''' </summary>
    Private Sub cmbMultiAudio4_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbMultiAudio4.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmbMultiAudio4
                wCom = cmbMultiAudio4
                wCom.Enabled = False
                ret = SMDSend(4, wCom.SelectedIndex)
                wCom.Enabled = True
                wCom.Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed so the test-tone choice changes only on a deliberate pick.
    ''' </summary>
    Private Sub cmdTestTone2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdTestTone2.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 2's test-tone combo.
    ''' </summary>
    Private Sub cmdTestTone2_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdTestTone2.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends output 2's test-tone choice together with the current speaker index, because SATSend
    ''' always takes both. For example, tone index 3 with speaker index 1 calls SATSend(2, 3, 1).
    ''' </summary>
    Private Sub cmdTestTone2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmdTestTone2.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmdTestTone2
                wCom = cmdTestTone2
                wCom.Enabled = False
                ' Index 0 is the off entry, so the speaker combo is disabled because there is no
                ' tone to route; any other index enables it. Changing only Enabled leaves the
                ' speaker selection as it was and raises no send of its own.
                If wCom.SelectedIndex = 0 Then 'OFF
                    cmbSpeeker2.Enabled = False
                Else
                    cmbSpeeker2.Enabled = True
                End If
                ret = SATSend(2, wCom.SelectedIndex, cmbSpeeker2.SelectedIndex)
                wCom.Enabled = True
                wCom.Select()
            End With
        Catch ex As Exception
            ' If the send throws, the tone combo is turned back on so it is not left disabled.
            cmdTestTone2.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 3's test-tone combo.
    ''' </summary>
    Private Sub cmdTestTone3_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdTestTone3.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 3's test-tone combo.
    ''' </summary>
    Private Sub cmdTestTone3_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdTestTone3.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as output 2. An off choice at index 0 disables cmbSpeeker3, and the tone and speaker
    ''' indexes go out together in SATSend(3, ...).
    ''' </summary>
    Private Sub cmdTestTone3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmdTestTone3.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmdTestTone3
                wCom = cmdTestTone3
                wCom.Enabled = False
                If wCom.SelectedIndex = 0 Then 'OFF
                    cmbSpeeker3.Enabled = False
                Else
                    cmbSpeeker3.Enabled = True
                End If
                ret = SATSend(3, wCom.SelectedIndex, cmbSpeeker3.SelectedIndex)
                wCom.Enabled = True
                wCom.Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 4's test-tone combo.
    ''' </summary>
    Private Sub cmdTestTone4_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdTestTone4.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 4's test-tone combo.
    ''' </summary>
    Private Sub cmdTestTone4_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdTestTone4.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as output 2. Index 0 disables cmbSpeeker4, and both indexes are sent with output number
    ''' 4.
    ''' </summary>
    Private Sub cmdTestTone4_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmdTestTone4.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmdTestTone4
                wCom = cmdTestTone4
                wCom.Enabled = False
                If wCom.SelectedIndex = 0 Then 'OFF
                    cmbSpeeker4.Enabled = False
                Else
                    cmbSpeeker4.Enabled = True
                End If
                ret = SATSend(4, wCom.SelectedIndex, cmbSpeeker4.SelectedIndex)
                wCom.Enabled = True
                wCom.Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 2's speaker combo.
    ''' </summary>
    Private Sub cmbSpeeker2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbSpeeker2.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 2's speaker combo.
    ''' </summary>
    Private Sub cmbSpeeker2_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbSpeeker2.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A speaker change resends the current tone along with the new speaker; for example, tone
    ''' index 2 and speaker index 0 give SATSend(2, 2, 0). This keeps the SATSend pair consistent
    ''' whichever of the two combos changed.
    ''' </summary>
    Private Sub cmbSpeeker2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbSpeeker2.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmbSpeeker2
                wCom = cmbSpeeker2
                wCom.Enabled = False
                ret = SATSend(2, cmdTestTone2.SelectedIndex, wCom.SelectedIndex)
                wCom.Enabled = True
                wCom.Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 3's speaker combo.
    ''' </summary>
    Private Sub cmbSpeeker3_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbSpeeker3.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 3's speaker combo.
    ''' </summary>
    Private Sub cmbSpeeker3_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbSpeeker3.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resends output 3's tone index together with the new speaker index through SATSend.
    ''' </summary>
    Private Sub cmbSpeeker3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbSpeeker3.SelectedIndexChanged
        Try
            Dim wCom As System.Windows.Forms.ComboBox
            Dim ret As String

            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmbSpeeker3
                wCom = cmbSpeeker3
                wCom.Enabled = False
                ret = SATSend(3, cmdTestTone3.SelectedIndex, wCom.SelectedIndex)
                wCom.Enabled = True
                wCom.Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for output 4's speaker combo.
    ''' </summary>
    Private Sub cmbSpeeker4_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbSpeeker4.KeyDown
        If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Up _
            Or e.KeyCode = System.Windows.Forms.Keys.Down _
            Or e.KeyCode = System.Windows.Forms.Keys.Left _
            Or e.KeyCode = System.Windows.Forms.Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Wheel suppression for output 4's speaker combo. As elsewhere, a non-HandledMouseEventArgs
    ''' cast failure is absorbed by the empty Catch.
    ''' </summary>
    Private Sub cmbSpeeker4_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbSpeeker4.MouseWheel
        Try
            If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
            'Disable Mouse Wheel
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
