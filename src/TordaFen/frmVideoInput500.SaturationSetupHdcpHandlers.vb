' Forwards edits on this video input form's saturation, setup, count, HDCP, color space and sync
' controls to the device as text commands of the form "@CMD,channel,value". Each command group has
' a Send function that writes the command into the shared wMsg, sends it through mSendMessage and,
' except for SIDSend, accepts the reply only if it contains the sent text, otherwise showing a red
' status message and returning an empty string. Event handlers read a control, call the matching
' Send function and keep the result in the shared rMsg. The shared LoadFlag gates the flow: change
' handlers act only when it is noEvent, and numeric handlers set it to InEvent while sending so
' their own write-backs are not resent and wheel and validation input is held off.
Namespace TordaFen
Partial Public Class frmVideoInput500
	Inherits System.Windows.Forms.Form

	Private Function SSTSend(ByVal pCh As Integer, pValue As Integer) As String

		' The empty default is what a failed check returns, because Exit Function leaves the
		' function value as already assigned.
		SSTSend = ""
		wMsg = "@SST," & pCh & "," & pValue
		rMsg = mSendMessage(wMsg, True, 3, False, True)
		' InStr returns 0 only when the sent command text appears nowhere in the reply, so an echo
		' with extra text around it still counts as success.
		If InStr(rMsg, wMsg) = 0 Then
			frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
			Exit Function
		End If

		SSTSend = rMsg
	End Function

	''' <summary>
	''' Child 1 of a NumericUpDown is its edit box, so selecting all of its text lets a typed number
	''' replace the old one; this is skipped while LoadFlag is not noEvent, so focus changes during
	''' loading or sending leave the text alone.
	''' </summary>
	Private Sub numSat2_Enter(sender As System.Object, e As System.EventArgs) Handles numSat2.Enter
		If LoadFlag = EnumLoadFlag.noEvent Then
			CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
		End If
	End Sub

	''' <summary>
	''' Focus-loss handling for every numeric box is delegated to mNumericUpDownLostFocus, passing
	''' the control itself.
	''' </summary>
	Private Sub numSat2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat2.LostFocus
		mNumericUpDownLostFocus(numSat2)
	End Sub

	''' <summary>
	''' While loading or sending (LoadFlag not noEvent) wheel input is marked handled so it cannot
	''' change the value mid-operation; the TypeOf test avoids an invalid cast when the arguments
	''' are a plain MouseEventArgs.
	''' </summary>
	Private Sub numSat2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numSat2.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	''' <summary>
	''' Cancelling validation while InEvent keeps focus on this box until the running handler has
	''' restored LoadFlag.
	''' </summary>
	Private Sub numSat2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSat2.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub numSat2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSat2.ValueChanged
		' Values set while LoadFlag is not noEvent, such as those loaded from the device, are
		' ignored so they are not echoed back as commands.
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		' InEvent blocks re-entry from this and other handlers and activates the wheel and
		' validation guards until the flag is reset two lines below.
		LoadFlag = EnumLoadFlag.InEvent
		' The Decimal value is narrowed to the Integer parameter, so a fractional entry is rounded
		' before it is sent.
		rMsg = SSTSend(2, numSat2.Value)
		LoadFlag = EnumLoadFlag.noEvent
	End Sub

	''' <summary>
	''' Same select-all behaviour as the channel 2 saturation box.
	''' </summary>
	Private Sub NumSat3_Enter(sender As System.Object, e As System.EventArgs) Handles NumSat3.Enter
		If LoadFlag = EnumLoadFlag.noEvent Then
			CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
		End If
	End Sub

	Private Sub NumSat3_LostFocus(sender As Object, e As System.EventArgs) Handles NumSat3.LostFocus
		mNumericUpDownLostFocus(NumSat3)
	End Sub

	Private Sub NumSat3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumSat3.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	Private Sub NumSat3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumSat3.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub NumSat3_ValueChanged(sender As Object, e As System.EventArgs) Handles NumSat3.ValueChanged

		' Channel 3 saturation uses the same guarded send as channel 2, with channel number 3.
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		LoadFlag = EnumLoadFlag.InEvent
		rMsg = SSTSend(3, NumSat3.Value)
		LoadFlag = EnumLoadFlag.noEvent
	End Sub

	''' <summary>
	''' Same select-all behaviour for the channel 4 saturation box.
	''' </summary>
	Private Sub numSat4_Enter(sender As System.Object, e As System.EventArgs) Handles numSat4.Enter
		If LoadFlag = EnumLoadFlag.noEvent Then
			CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
		End If
	End Sub

	Private Sub numSat4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat4.LostFocus
		mNumericUpDownLostFocus(numSat4)
	End Sub

	Private Sub numSat4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numSat4.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	Private Sub numSat4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSat4.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub numSat4_ValueChanged(sender As Object, e As System.EventArgs) Handles numSat4.ValueChanged

		' Channel 4 saturation, same guarded send with channel number 4.
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		LoadFlag = EnumLoadFlag.InEvent
		rMsg = SSTSend(4, numSat4.Value)
		LoadFlag = EnumLoadFlag.noEvent
	End Sub

	Private Sub numSat5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat5.LostFocus
		mNumericUpDownLostFocus(numSat5)
	End Sub

	''' <summary>
	''' Same wheel guard as the other saturation boxes.
	''' </summary>
	Private Sub numSat5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numSat5.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	Private Sub numSat5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSat5.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub numSat5_ValueChanged(sender As Object, e As System.EventArgs) Handles numSat5.ValueChanged

		' Channel 5 saturation, same guarded send with channel number 5.
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		LoadFlag = EnumLoadFlag.InEvent
		rMsg = SSTSend(5, numSat5.Value)
		LoadFlag = EnumLoadFlag.noEvent
	End Sub


	'Setup
	'send order
	Private Function SSUSend(ByVal pCh As Integer, ByVal pValue As NumericUpDown)

		' Sends a setup value for one channel in half steps and reads the control itself rather
		' than a number; the reply check and failure handling match SSTSend.
		SSUSend = ""
		' The value is doubled and truncated toward zero by Fix, so 3.5 is sent as 7, -1.5 as -3,
		' and an unrounded 3.7 as 7.
		wMsg = "@SSU," & pCh & "," & Fix(pValue.Value * 2)
		rMsg = mSendMessage(wMsg, True, 3, False, True)
		If InStr(rMsg, wMsg) = 0 Then
			frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
			Exit Function
		End If

		SSUSend = rMsg
	End Function

	''' <summary>
	''' Same select-all behaviour as the saturation boxes, for the channel 2 setup box.
	''' </summary>
	Private Sub numSetup2_Enter(sender As System.Object, e As System.EventArgs) Handles numSetup2.Enter
		If LoadFlag = EnumLoadFlag.noEvent Then
			CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
		End If
	End Sub

	Private Sub numSetup2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup2.LostFocus
		mNumericUpDownLostFocus(numSetup2)
	End Sub

	''' <summary>
	''' Same wheel guard: wheel input is dropped while LoadFlag is not noEvent.
	''' </summary>
	Private Sub numSetup2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numSetup2.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	Private Sub numSetup2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSetup2.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub numSetup2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSetup2.ValueChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		LoadFlag = EnumLoadFlag.InEvent
		' Since LoadFlag is already InEvent, any value mDecimal5 writes back re-enters this
		' handler only to exit at the guard, and SSUSend reads the control afterwards, so it sends
		' the value mDecimal5 leaves.
		mDecimal5(numSetup2)	'set step 0.5
		rMsg = SSUSend(2, numSetup2)
		LoadFlag = EnumLoadFlag.noEvent
	End Sub

	''' <summary>
	''' Same select-all behaviour for the channel 3 setup box.
	''' </summary>
	Private Sub NumSetup3_Enter(sender As System.Object, e As System.EventArgs) Handles NumSetup3.Enter
		If LoadFlag = EnumLoadFlag.noEvent Then
			CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
		End If
	End Sub

	Private Sub NumSetup3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSetup3.LostFocus
		mNumericUpDownLostFocus(NumSetup3)
	End Sub

	Private Sub NumSetup3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumSetup3.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	Private Sub NumSetup3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumSetup3.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub NumSetup3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumSetup3.ValueChanged
		' Channel 3 setup follows the same adjust-then-send order as channel 2.
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		LoadFlag = EnumLoadFlag.InEvent
		mDecimal5(NumSetup3)	'set step 0.5
		rMsg = SSUSend(3, NumSetup3)
		LoadFlag = EnumLoadFlag.noEvent
	End Sub

	''' <summary>
	''' Same select-all behaviour for the channel 4 setup box.
	''' </summary>
	Private Sub numSetup4_Enter(sender As System.Object, e As System.EventArgs) Handles numSetup4.Enter
		If LoadFlag = EnumLoadFlag.noEvent Then
			CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
		End If
	End Sub

	Private Sub numSetup4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup4.LostFocus
		mNumericUpDownLostFocus(numSetup4)
	End Sub

	Private Sub numSetup4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numSetup4.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	Private Sub numSetup4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSetup4.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub numSetup4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSetup4.ValueChanged
		' Channel 4 setup, same adjust-then-send order.
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		LoadFlag = EnumLoadFlag.InEvent
		mDecimal5(numSetup4)	'set step 0.5
		rMsg = SSUSend(4, numSetup4)
		LoadFlag = EnumLoadFlag.noEvent
	End Sub

	Private Sub numSetup5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup5.LostFocus
		mNumericUpDownLostFocus(numSetup5)
	End Sub

	''' <summary>
	''' Same wheel guard for the channel 5 setup box.
	''' </summary>
	Private Sub numSetup5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numSetup5.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	Private Sub numSetup5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSetup5.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub numSetup5_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSetup5.ValueChanged
		' Channel 5 setup, same adjust-then-send order.
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		LoadFlag = EnumLoadFlag.InEvent
		mDecimal5(numSetup5)	'set step 0.5
		rMsg = SSUSend(5, numSetup5)
		LoadFlag = EnumLoadFlag.noEvent
	End Sub

	''' <summary>
	''' Mode 0 disables the given count box; any other mode, not only 1, enables it.
	''' </summary>
	Private Sub SetInputVideo(pMode As Integer, pnumCount As NumericUpDown)
		If pMode = 0 Then
			pnumCount.Enabled = False
		Else
			pnumCount.Enabled = True
		End If
	End Sub

	Private Function SDTSend(ByVal pCh As Integer, ByVal pOff As Boolean, ByVal pOn As Boolean, pValue As Integer) As String
		Dim temp As Integer

		SDTSend = ""
		If pOff Then temp = 0 Else temp = pValue
		wMsg = "@SDT," & pCh & "," & temp
		rMsg = mSendMessage(wMsg, True, 3, False, True)
		If InStr(rMsg, wMsg) = 0 Then
			frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
			Exit Function
		End If

		SDTSend = rMsg
	End Function

	''' <summary>
	''' CheckedChanged runs both when this option becomes checked and when it becomes unchecked, so
	''' the command carries the Checked states of that moment and numCount1 is disabled each time.
	''' </summary>
	Private Sub optOff1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOff1.CheckedChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, numCount1.Value)
		SetInputVideo(0, numCount1)
	End Sub

	''' <summary>
	''' The On option sends first and then enables numCount1 so a count can be entered.
	''' </summary>
	Private Sub optOn1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOn1.CheckedChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, numCount1.Value)
		SetInputVideo(1, numCount1)
	End Sub

	''' <summary>
	''' Same select-all behaviour for the channel 1 count box.
	''' </summary>
	Private Sub numCount1_Enter(sender As System.Object, e As System.EventArgs) Handles numCount1.Enter
		If LoadFlag = EnumLoadFlag.noEvent Then
			CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
		End If
	End Sub

	Private Sub numCount1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount1.LostFocus
		mNumericUpDownLostFocus(numCount1)
	End Sub

	''' <summary>
	''' Same wheel guard for the count box.
	''' </summary>
	Private Sub numCount1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numCount1.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	Private Sub numCount1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numCount1.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub numCount1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numCount1.ValueChanged
		' The Try makes sure LoadFlag returns to noEvent even if a step throws, so the form is not
		' left locked in InEvent.
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			' Rounds down to a multiple of 100 toward zero: 1250 gives Fix(12.5) * 100 = 1200, and
			' -1250 gives -1200; this write re-raises ValueChanged, which exits at the guard.
			numCount1.Value = Fix(numCount1.Value / 100) * 100
			rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, numCount1.Value)
			LoadFlag = EnumLoadFlag.noEvent

		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent

		End Try
	End Sub

	''' <summary>
	''' Channel 2 Off option: same send-then-disable steps as channel 1.
	''' </summary>
	Private Sub optOff2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOff2.CheckedChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, numCount2.Value)
		SetInputVideo(0, numCount2)
	End Sub

	''' <summary>
	''' Channel 2 On option: same send-then-enable steps as channel 1.
	''' </summary>
	Private Sub optOn2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOn2.CheckedChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, numCount2.Value)
		SetInputVideo(1, numCount2)
	End Sub

	Private Sub numCount2_Enter(sender As System.Object, e As System.EventArgs) Handles numCount2.Enter
		If LoadFlag = EnumLoadFlag.noEvent Then
			CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
		End If
	End Sub

	Private Sub numCount2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount2.LostFocus
		mNumericUpDownLostFocus(numCount2)
	End Sub

	Private Sub numCount2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numCount2.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	Private Sub numCount2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numCount2.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub numCount2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numCount2.ValueChanged
		' Channel 2 count: same round-to-100, send and flag reset as channel 1.
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			numCount2.Value = Fix(numCount2.Value / 100) * 100
			rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, numCount2.Value)
			LoadFlag = EnumLoadFlag.noEvent

		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent

		End Try
	End Sub

	''' <summary>
	''' Channel 3 Off option: same send-then-disable steps.
	''' </summary>
	Private Sub optOff3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOff3.CheckedChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, numCount3.Value)
		SetInputVideo(0, numCount3)
	End Sub

	''' <summary>
	''' Channel 3 On option: same send-then-enable steps.
	''' </summary>
	Private Sub optOn3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optOn3.CheckedChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, numCount3.Value)
		SetInputVideo(1, numCount3)
	End Sub

	Private Sub numCount3_Enter(sender As System.Object, e As System.EventArgs) Handles numCount3.Enter
		If LoadFlag = EnumLoadFlag.noEvent Then
			CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
		End If
	End Sub

	Private Sub numCount3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount3.LostFocus
		mNumericUpDownLostFocus(numCount3)
	End Sub

	Private Sub numCount3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numCount3.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	Private Sub numCount3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numCount3.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub

	Private Sub numCount3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numCount3.ValueChanged
		' Channel 3 count: same round-to-100, send and flag reset as channel 1.
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			numCount3.Value = Fix(numCount3.Value / 100) * 100
			rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, numCount3.Value)
			LoadFlag = EnumLoadFlag.noEvent

		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent

		End Try
	End Sub

	'HDCP Setting
	Private Function SHESend(ByVal pCh As Integer, pValue As Integer)

		' Sends an HDCP setting per channel as "@SHE,ch,value" with the same echo check, status
		' message and empty-string result on failure as the other senders.
		SHESend = ""
		wMsg = "@SHE," & pCh & "," & pValue
		rMsg = mSendMessage(wMsg, True, 3, False, True)
		If InStr(rMsg, wMsg) = 0 Then
			frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
			Exit Function
		End If

		SHESend = rMsg
	End Function

	''' <summary>
	''' Only when LoadFlag is noEvent are the four arrow keys marked handled, so the user cannot
	''' step through items, which would send one command per step.
	''' </summary>
	Private Sub cmbHDCP1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCP1.KeyDown
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Unlike the numeric boxes, wheel input is swallowed here regardless of LoadFlag; DirectCast
	''' throws if the arguments are not HandledMouseEventArgs, and the empty Catch ignores that.
	''' </summary>
	Private Sub cmbHDCP1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP1.MouseWheel
		Try
			DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' The item index is sent as is, so the first item sends 0 and a cleared selection would send
	''' -1; LoadFlag is not raised because nothing is written back to the box.
	''' </summary>
	Private Sub cmbHDCP1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbHDCP1.SelectedIndexChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SHESend(1, cmbHDCP1.SelectedIndex)
	End Sub

	''' <summary>
	''' Same arrow-key handling as the channel 1 HDCP box.
	''' </summary>
	Private Sub cmbHDCP2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCP2.KeyDown
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

		Catch ex As Exception

		End Try
	End Sub

	Private Sub cmbHDCP2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP2.MouseWheel
		Try
			DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Channel 2 HDCP setting, sent as its item index.
	''' </summary>
	Private Sub cmbHDCP2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbHDCP2.SelectedIndexChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SHESend(2, cmbHDCP2.SelectedIndex)
	End Sub

	Private Sub cmbHDCP3_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCP3.KeyDown
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Same unconditional wheel suppression as the other HDCP boxes.
	''' </summary>
	Private Sub cmbHDCP3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCP3.MouseWheel
		Try
			DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Channel 3 HDCP setting, sent as its item index.
	''' </summary>
	Private Sub cmbHDCP3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbHDCP3.SelectedIndexChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SHESend(3, cmbHDCP3.SelectedIndex)
	End Sub

	'Setup-Color Space
	Private Function SIQSend(ByVal pCh As Integer, pValue As Integer) As String

		' Sends a color space choice per channel as "@SIQ,ch,value", using the same echo check and
		' failure handling.
		SIQSend = ""
		wMsg = "@SIQ," & pCh & "," & pValue
		rMsg = mSendMessage(wMsg, True, 3, False, True)
		If InStr(rMsg, wMsg) = 0 Then
			frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
			Exit Function
		End If

		SIQSend = rMsg
	End Function

	''' <summary>
	''' Same arrow-key handling as the HDCP boxes.
	''' </summary>
	Private Sub cmbEqu1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbEqu1.KeyDown
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Wheel input is always swallowed, as for the HDCP boxes.
	''' </summary>
	Private Sub cmbEqu1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu1.MouseWheel
		Try
			DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

		Catch ex As Exception

		End Try
	End Sub

	Private Sub cmbEqu1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbEqu1.SelectedIndexChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SIQSend(1, cmbEqu1.SelectedIndex)
	End Sub

	''' <summary>
	''' Same arrow-key handling for the channel 2 color space box.
	''' </summary>
	Private Sub cmbEqu2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbEqu2.KeyDown
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

		Catch ex As Exception

		End Try
	End Sub

	Private Sub cmbEqu2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu2.MouseWheel
		Try
			DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

		Catch ex As Exception

		End Try
	End Sub

	Private Sub cmbEqu2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbEqu2.SelectedIndexChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		' Channel 2 color space, sent as its item index.
		rMsg = SIQSend(2, cmbEqu2.SelectedIndex)
	End Sub

	Private Sub cmbEqu3_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbEqu3.KeyDown
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Same unconditional wheel suppression for the channel 3 color space box.
	''' </summary>
	Private Sub cmbEqu3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEqu3.MouseWheel
		Try
			DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

		Catch ex As Exception

		End Try
	End Sub

	Private Sub cmbEqu3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbEqu3.SelectedIndexChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		' Channel 3 color space, sent as its item index.
		rMsg = SIQSend(3, cmbEqu3.SelectedIndex)
	End Sub

	Private Function SAISend(ByVal pCh As Integer, pValue As Integer) As String

		' Sends "@SAI,ch,value" with the same echo check and empty-string result on failure as
		' SSTSend.
		SAISend = ""
		wMsg = "@SAI," & pCh & "," & pValue
		rMsg = mSendMessage(wMsg, True, 3, False, True)
		If InStr(rMsg, wMsg) = 0 Then
			frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
			Exit Function
		End If

		SAISend = rMsg
	End Function

	'Setup_Sync OFF

	Private Function SIDSend(ByVal pCh As Integer, pSyncOff As Integer) As String

		' Unlike the other senders, no echo check, empty default or status message is applied:
		' whatever mSendMessage returns is passed back as the result.
		wMsg = "@SID," & pCh & "," & pSyncOff
		rMsg = mSendMessage(wMsg, True, 3, False, True)

		SIDSend = rMsg
	End Function

	''' <summary>
	''' Same arrow-key handling as the other combo boxes.
	''' </summary>
	Private Sub cmbSyncOff1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbSyncOff1.KeyDown
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Wheel input is always swallowed on the sync combo box.
	''' </summary>
	Private Sub cmbSyncOff1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSyncOff1.MouseWheel
		Try
			DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

		Catch ex As Exception

		End Try
	End Sub

	Private Sub cmbSyncOff1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSyncOff1.SelectedIndexChanged
		If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
		rMsg = SIDSend(1, cmbSyncOff1.SelectedIndex)
	End Sub

End Class
End Namespace
