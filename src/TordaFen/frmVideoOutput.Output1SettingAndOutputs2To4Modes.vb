' Handles the output-1 settings controls and the output-2 to output-4 mode controls, turning each
' user change into a comma-separated "@..." command sent through mSendMessage, with the reply kept
' in the shared field rMsg. Every handler first checks LoadFlag and acts only when it is
' EnumLoadFlag.noEvent, so values the program sets while populating the form are not echoed back
' as commands. Each change handler disables its control during the send, re-enables it and then
' puts focus back on it. The combo boxes ignore arrow keys and the mouse wheel, so only a
' deliberate pick raises SelectedIndexChanged. For the row-2 controls the channel sent depends on
' stMachineType.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Namespace TordaFen
Partial Public Class frmVideoOutput
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Snaps the speed to a multiple of ten and sends it for channel 1 through SFTSend.
	''' </summary>
	Private Sub numSwitchingSpeed1_ValueChanged(sender As Object, e As EventArgs) Handles numSwitchingSpeed1.ValueChanged
		' Skipped while the form is loading or while this handler is already running, because
		' LoadFlag is then not noEvent.
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With numSwitchingSpeed1
				
				' Writing .Value below raises ValueChanged again; marking InEvent makes that
				' nested call fail the guard, so only one command is sent per user change.
				LoadFlag = EnumLoadFlag.InEvent
				
				.Enabled = False
				
				' Fix truncates toward zero before scaling back, so 47 becomes Fix(4.7)*10 = 40,
				' 40 stays 40, and -47 becomes -40.
				numSwitchingSpeed1.Value = (Fix(numSwitchingSpeed1.Value / 10)) * 10
				rMsg = SFTSend(1, numSwitchingSpeed1)
				
				' The flag is cleared only after the send, so the rounded value written above has
				' already been absorbed without a second send.
				LoadFlag = EnumLoadFlag.noEvent
				
				.Enabled = True
				
				' Disabling the control above took focus away from it, so focus is handed back for
				' further typing or spinning.
				.Focus()
				
			End With
			
		End If
	End Sub
	
	Private Function SWCSend(pCh As Integer, pControl As PictureBox, pSwitching As ComboBox) As String
		
		Dim rSendString As String
		
		rSendString = ""
		
		rMsg = mSendMessage("@SWC," & pCh & "," & pControl.BackColor.R & "," & pControl.BackColor.G & "," & pControl.BackColor.B, True, 3, True, True)
		
		rSendString = rMsg
		
		Return rSendString
		
	End Function
	
	
	''' <summary>
	''' Opens a colour dialog seeded with the current swatch, and only when the user confirms it
	''' updates the swatch and sends the new colour for channel 1.
	''' </summary>
	Private Sub btnWipColor1_Click(sender As Object, e As EventArgs) Handles btnWipColor1.Click
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			' The button stays disabled while the modal dialog and the send run, and is re-enabled
			' whichever way the dialog closes.
			btnWipColor1.Enabled = False
			
			ColorDialog1.Color = picWipColor1.BackColor
			
			' Any result other than OK leaves the swatch unchanged and sends nothing.
			If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
				
				picWipColor1.BackColor = ColorDialog1.Color
				' The swatch's BackColor is the value SWCSend reads, so it must be set before the
				' call.
				rMsg = SWCSend(1, picWipColor1, cmbVideoSwitching1)
				
			End If
			
			btnWipColor1.Enabled = True
			
		End If
	End Sub
	
	Private Function SENSend(pCh As Integer, pControl As ComboBox) As String
		
		Dim rSendString As String
		
		rMsg = mSendMessage("@SEN," & pCh & "," & pControl.SelectedIndex, True, 3, True, True)
		
		rSendString = rMsg
		
		Return rSendString
		
	End Function
	
	''' <summary>
	''' Marks the four arrow keys as handled so they cannot step through the list and raise
	''' SelectedIndexChanged, which would send a command on every keypress.
	''' </summary>
	Private Sub cmbHDCPOutputMode1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbHDCPOutputMode1.KeyDown
		Try
			
			' While the form is loading, keys pass through untouched.
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Marks the wheel event handled so scrolling over the box does not change the selection and
	''' trigger a send.
	''' </summary>
	Private Sub cmbHDCPOutputMode1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbHDCPOutputMode1.MouseWheel
		Try
			
			' The cast succeeds only when the runtime passes HandledMouseEventArgs; if it does
			' not, the exception is swallowed and the wheel acts normally.
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Sends the new HDCP output mode index for channel 1 when the user picks an item.
	''' </summary>
	Private Sub cmbHDCPOutputMode1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHDCPOutputMode1.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbHDCPOutputMode1
				
				' Disabled during the send so the user cannot change the box again before the
				' reply arrives.
				.Enabled = False
				rMsg = SENSend(1, cmbHDCPOutputMode1)
				.Enabled = True
				
				' Select returns focus to the box, which lost it when it was disabled.
				.Select()
				
			End With
			
		End If
	End Sub
	
	
	Private Function SDCSend(pCh As Integer, pControl As ComboBox) As String
		
		Dim rSendString As String
		
		rMsg = mSendMessage("@SDC," & pCh & "," & pControl.SelectedIndex, True, 3, True, True)
		
		rSendString = rMsg
		
		Return rSendString
		
	End Function
	
	Private Sub cmbDeepColorOutput1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDeepColorOutput1.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbDeepColorOutput1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDeepColorOutput1.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Sends the deep colour index for channel 1 through SDCSend, following the same disable, send,
	''' re-enable and refocus order.
	''' </summary>
	Private Sub cmbDeepColorOutput1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDeepColorOutput1.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbDeepColorOutput1
				
				.Enabled = False
				rMsg = SDCSend(1, cmbDeepColorOutput1)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	
	Private Function SCESend(pCh As Integer, pControl As ComboBox) As String
		
		Dim rSendString As String
		
		rMsg = mSendMessage("@SCE," & pCh & "," & pControl.SelectedIndex, True, 3, True, True)
		
		rSendString = rMsg
		
		Return rSendString
		
	End Function
	
	Private Sub cmbCECConnect1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbCECConnect1.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbCECConnect1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCECConnect1.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Sends the CEC connect index for channel 1 through SCESend.
	''' </summary>
	Private Sub cmbCECConnect1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCECConnect1.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbCECConnect1
				
				.Enabled = False
				rMsg = SCESend(1, cmbCECConnect1)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Function HAUSend(pCh As Integer) As String
		
		Dim rSendString As String
		Dim sSendString As String
		
		rSendString = ""
		
		' Any answer other than Cancel goes ahead, and Cancel returns the empty string set above
		' without sending anything.
		If MsgBox(My.Resources.STR041, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) <> MsgBoxResult.Cancel Then
			
			sSendString = "@HAU," & pCh
			
			' The reply goes into the local result here, not into rMsg; the caller stores it in
			' rMsg.
			rSendString = mSendMessage(sSendString, True, 3, False, True)
			
			' InStr returns 0 when the sent text is absent, so the notice appears only when the
			' reply contains "@HAU,<ch>" somewhere in it.
			If InStr(rSendString, sSendString) <> 0 Then
				
				MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
				
			End If
			
		End If
		
		Return rSendString
		
	End Function
	
	''' <summary>
	''' Runs the confirm-and-send sequence for channel 1, with the button disabled for as long as
	''' the dialogs and the send take.
	''' </summary>
	Private Sub btnHDCP1_Click(sender As Object, e As EventArgs) Handles btnHDCP1.Click
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With btnHDCP1
				
				.Enabled = False
				rMsg = HAUSend(1)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Function SHRSend(pCh As Integer, pCount As Integer) As String
		
		Dim rSendString As String
		Dim savedLoadFlag As Integer
		
		rSendString = ""
		
		Try
			
			' Captures LoadFlag so that anything the send does to it does not outlive this call.
			savedLoadFlag = LoadFlag
			
			rMsg = mSendMessage("@SHR," & pCh & "," & pCount, True, 3, True, True)
			
			' If mSendMessage throws, this restore and the assignment below are skipped, and the
			' caller receives the empty string.
			LoadFlag = savedLoadFlag
			
			rSendString = rMsg
			
		Catch ex As Exception
			
		End Try
		
		Return rSendString
		
	End Function
	
	''' <summary>
	''' CheckedChanged fires both for the option being checked and for the one being unchecked, so
	''' one click on a different option can run two of these handlers and send two commands.
	''' </summary>
	Private Sub optRetryAlways1_CheckedChanged(sender As Object, e As EventArgs) Handles optRetryAlways1.CheckedChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			' This handler only disables the count spinner; re-enabling it is left to
			' optRetryCount1.
			If optRetryAlways1.Checked = True Then
				
				numHDCPRetryCount1.Enabled = False
				
			End If
			
			' Sends -1 for channel 1 whether this option was checked or unchecked.
			rMsg = SHRSend(1, -1)
			
		End If
	End Sub
	
	''' <summary>
	''' Enables the count spinner only while this option is checked, and sends its current value.
	''' </summary>
	Private Sub optRetryCount1_CheckedChanged(sender As Object, e As EventArgs) Handles optRetryCount1.CheckedChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			If optRetryCount1.Checked = True Then
				
				numHDCPRetryCount1.Enabled = True
				
			Else
				
				numHDCPRetryCount1.Enabled = False
				
			End If
			
			' CInt rounds the Decimal to even at halves, so 2.5 sends 2 and 3.5 sends 4.
			rMsg = SHRSend(1, CInt(numHDCPRetryCount1.Value))
			
		End If
	End Sub
	
	''' <summary>
	''' Sends 0 for channel 1, again whether the option was checked or unchecked.
	''' </summary>
	Private Sub optRetryNone1_CheckedChanged(sender As Object, e As EventArgs) Handles optRetryNone1.CheckedChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			If optRetryNone1.Checked = True Then
				
				numHDCPRetryCount1.Enabled = False
				
			End If
			
			rMsg = SHRSend(1, 0)
			
		End If
	End Sub
	
	''' <summary>
	''' The row-2, row-3 and row-4 combos from here on use the same arrow-key and mouse-wheel
	''' suppression as the output-1 combos.
	''' </summary>
	Private Sub cmbEqualizer2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqualizer2.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbEqualizer2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbEqualizer2.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Sends the equalizer index for the second row, with the channel number chosen by the machine
	''' type.
	''' </summary>
	Private Sub cmbEqualizer2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqualizer2.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbEqualizer2
				
				Dim pCh As Integer
				
				.Enabled = False
				
				' On IXMETOR_702 or IXMETOR_502 the second row is sent as channel 3, and on any
				' other type as channel 2.
				Select Case stMachineType
					Case IXMETOR_702, IXMETOR_502
						pCh = 3
					Case Else
						pCh = 2
				End Select
				
				' The return value is discarded here, so rMsg keeps whatever SEQSend itself leaves
				' in it.
				SEQSend(pCh, cmbEqualizer2)
				
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbEqualizer3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqualizer3.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbEqualizer3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbEqualizer3.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Always sends channel 3, with no machine-type check, so on the two types above rows 2 and 3
	''' address the same channel.
	''' </summary>
	Private Sub cmbEqualizer3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqualizer3.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbEqualizer3
				
				.Enabled = False
				SEQSend(3, cmbEqualizer3)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbEqualizer4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqualizer4.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbEqualizer4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbEqualizer4.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Always sends channel 4.
	''' </summary>
	Private Sub cmbEqualizer4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqualizer4.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbEqualizer4
				
				.Enabled = False
				SEQSend(4, cmbEqualizer4)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbOutputMode2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutputMode2.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbOutputMode2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputMode2.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Sends the output mode index through SDMSend, using the same machine-type channel choice as
	''' cmbEqualizer2.
	''' </summary>
	Private Sub cmbOutputMode2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputMode2.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbOutputMode2
				
				Dim pCh As Integer
				
				.Enabled = False
				
				Select Case stMachineType
					Case IXMETOR_702, IXMETOR_502
						pCh = 3
					Case Else
						pCh = 2
				End Select
				
				SDMSend(pCh, cmbOutputMode2)
				
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbOutputMode3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutputMode3.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbOutputMode3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputMode3.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Fixed channel 3; the reply is stored in rMsg, which the row-2 handlers do not do.
	''' </summary>
	Private Sub cmbOutputMode3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputMode3.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbOutputMode3
				
				.Enabled = False
				rMsg = SDMSend(3, cmbOutputMode3)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbOutputMode4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutputMode4.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbOutputMode4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputMode4.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Fixed channel 4, with the reply stored in rMsg.
	''' </summary>
	Private Sub cmbOutputMode4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputMode4.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbOutputMode4
				
				.Enabled = False
				rMsg = SDMSend(4, cmbOutputMode4)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbSyncOutput2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOutput2.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbSyncOutput2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOutput2.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Sends the sync output index through SUYSend, with the channel taken as 3 or 2 from
	''' stMachineType.
	''' </summary>
	Private Sub cmbSyncOutput2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOutput2.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbSyncOutput2
				
				Dim pCh As Integer
				
				.Enabled = False
				
				Select Case stMachineType
					Case IXMETOR_702, IXMETOR_502
						pCh = 3
					Case Else
						pCh = 2
				End Select
				
				SUYSend(pCh, cmbSyncOutput2)
				
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbSyncOutput3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOutput3.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbSyncOutput3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOutput3.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Fixed channel 3 for sync output.
	''' </summary>
	Private Sub cmbSyncOutput3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOutput3.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbSyncOutput3
				
				.Enabled = False
				rMsg = SUYSend(3, cmbSyncOutput3)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbSyncOutput4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOutput4.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbSyncOutput4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOutput4.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Fixed channel 4 for sync output.
	''' </summary>
	Private Sub cmbSyncOutput4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOutput4.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbSyncOutput4
				
				.Enabled = False
				rMsg = SUYSend(4, cmbSyncOutput4)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbVideoOutput2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbVideoOutput2.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbVideoOutput2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbVideoOutput2.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Sends the video output index through SBOSend, with the same machine-type channel choice as
	''' the other row-2 controls.
	''' </summary>
	Private Sub cmbVideoOutput2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVideoOutput2.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbVideoOutput2
				
				Dim pCh As Integer
				
				.Enabled = False
				
				Select Case stMachineType
					Case IXMETOR_702, IXMETOR_502
						pCh = 3
					Case Else
						pCh = 2
				End Select
				
				SBOSend(pCh, cmbVideoOutput2)
				
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbVideoOutput3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbVideoOutput3.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbVideoOutput3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbVideoOutput3.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Fixed channel 3 for video output.
	''' </summary>
	Private Sub cmbVideoOutput3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVideoOutput3.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbVideoOutput3
				
				.Enabled = False
				rMsg = SBOSend(3, cmbVideoOutput3)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbVideoOutput4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbVideoOutput4.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbVideoOutput4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbVideoOutput4.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Fixed channel 4 for video output.
	''' </summary>
	Private Sub cmbVideoOutput4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVideoOutput4.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbVideoOutput4
				
				.Enabled = False
				rMsg = SBOSend(4, cmbVideoOutput4)
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	Private Sub cmbVideoSwitching2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbVideoSwitching2.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	Private Sub cmbVideoSwitching2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbVideoSwitching2.MouseWheel
		Try
			
			CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
			
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Sends the video switching index through SFFSend, with the channel taken as 3 or 2 from
	''' stMachineType; the reply is discarded.
	''' </summary>
	Private Sub cmbVideoSwitching2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVideoSwitching2.SelectedIndexChanged
		If LoadFlag = EnumLoadFlag.noEvent Then
			
			With cmbVideoSwitching2
				
				Dim pCh As Integer
				
				.Enabled = False
				
				Select Case stMachineType
					Case IXMETOR_702, IXMETOR_502
						pCh = 3
					Case Else
						pCh = 2
				End Select
				
				SFFSend(pCh, cmbVideoSwitching2)
				
				.Enabled = True
				
				.Select()
				
			End With
			
		End If
	End Sub
	
	''' <summary>
	''' Blocks arrow-key changes on the row-3 video switching combo, but only when the form is not
	''' loading.
	''' </summary>
	Private Sub cmbVideoSwitching3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbVideoSwitching3.KeyDown
		Try
			
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				e.Handled = True
			End If
			
		Catch ex As Exception
			
		End Try
	End Sub
	
End Class
End Namespace
