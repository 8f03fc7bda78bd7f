' Event handlers for a set of numeric up-down controls that hold the horizontal and vertical size
' and the top, left, right and bottom mask values of outputs 2 to 4. Every control uses the same
' set of handlers: Enter selects its text, GotFocus and LostFocus pass to shared form helpers,
' MouseWheel and Validating are blocked while an update runs, and ValueChanged sends the new value
' on. The shared LoadFlag field works as a guard. ValueChanged only proceeds when LoadFlag is
' noEvent, holds it at InEvent during the send, and restores it on both the normal and the
' exception path. Size handlers store the value into Output at the control number minus one and
' then call SOSSend. Mask handlers pass every mask, position and size control of that output to
' SOMSend.
Namespace TordaFen
Partial Public Class frmVideoOutput
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Horizontal size of output 3. The value is stored in Output(2) because the Output index is
	''' the output number minus one. Then both size controls of output 3 are sent through SOSSend.
	''' </summary>
	Private Sub NumSizeH3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeH3.ValueChanged
		Try
			' Does nothing unless LoadFlag is noEvent. It is not noEvent when code already holding
			' the guard changes this value, for example during another handler's send.
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			' The guard is claimed before anything else. A ValueChanged raised on any guarded
			' control while the send runs then exits at its first check instead of sending again.
			LoadFlag = EnumLoadFlag.InEvent
			' Disabling the edited control blocks further user input until the send returns.
			NumSizeH3.Enabled = False
			Output(2).SizeH = NumSizeH3.Value
			' The result is stored in the form field rMsg and not checked here. Both the
			' horizontal and vertical controls are passed, so the unchanged vertical value travels
			' with the new horizontal one.
			rMsg = SOSSend(3, NumSizeH3, NumSizeV3)
			LoadFlag = EnumLoadFlag.noEvent
			' Disabling the active control can move focus elsewhere, so Focus puts the user back
			' on the field they edited.
			NumSizeH3.Enabled = True : NumSizeH3.Focus()
		Catch ex As Exception
			' If anything throws, the guard and the control are restored so the form is not left
			' stuck in InEvent. Focus is not restored on this path, and rMsg keeps whatever it
			' held before.
			LoadFlag = EnumLoadFlag.noEvent
			NumSizeH3.Enabled = True
		End Try
	End Sub
	
	''' <summary>
	''' Selects the whole text when the control is entered, so typing replaces the old number. It
	''' acts on Me.ActiveControl rather than sender and expects child index 1 to be the
	''' TextBox-derived edit part of a numeric up-down. If either does not hold, the cast or the
	''' index throws and the empty Catch discards the error.
	''' </summary>
	Private Sub NumSizeH4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeH4.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	''' <summary>
	''' Passes output number 4 to SetValueOutputSizeH, the same number the ValueChanged handler
	''' passes to SOSSend.
	''' </summary>
	Private Sub NumSizeH4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeH4.GotFocus
		SetValueOutputSizeH(4)
	End Sub
	
	''' <summary>
	''' Losing focus hands the control itself to the shared helper mNumericUpDownLostFocus.
	''' </summary>
	Private Sub NumSizeH4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeH4.LostFocus
		mNumericUpDownLostFocus(NumSizeH4)
	End Sub
	
	''' <summary>
	''' While an update runs, marking the wheel event as handled stops the up-down control from
	''' stepping its value, so a scroll during a send cannot start a second change. Outside an
	''' update the wheel works normally. The type test is needed because only HandledMouseEventArgs
	''' carries a Handled flag.
	''' </summary>
	Private Sub NumSizeH4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumSizeH4.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	''' <summary>
	''' Cancelling validation while LoadFlag is InEvent stops focus from leaving the control while
	''' its value is being sent.
	''' </summary>
	Private Sub NumSizeH4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumSizeH4.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Example: setting this control to 1920 writes 1920 into Output(3).SizeH and then calls
	''' SOSSend with output number 4.
	''' </summary>
	Private Sub NumSizeH4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeH4.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumSizeH4.Enabled = False
			Output(3).SizeH = NumSizeH4.Value
			' The vertical handler of output 4 makes this same call with the same control pair. An
			' edit to either control therefore sends the current horizontal and vertical values
			' together.
			rMsg = SOSSend(4, NumSizeH4, NumSizeV4)
			LoadFlag = EnumLoadFlag.noEvent
			NumSizeH4.Enabled = True : NumSizeH4.Focus()
		Catch ex As Exception
			' Clears the guard even when the send fails, so later edits on any guarded control
			' still take effect.
			LoadFlag = EnumLoadFlag.noEvent
			NumSizeH4.Enabled = True
		End Try
	End Sub
	
	''' <summary>
	''' The vertical size fields select all their text on entry in the same way. Errors from an
	''' unexpected child layout are swallowed.
	''' </summary>
	Private Sub NumSizeV2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV2.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	''' <summary>
	''' Vertical size controls call SetValueOutputSizeV with their output number, while horizontal
	''' ones call SetValueOutputSizeH.
	''' </summary>
	Private Sub NumSizeV2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV2.GotFocus
		SetValueOutputSizeV(2)
	End Sub
	
	Private Sub NumSizeV2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV2.LostFocus
		mNumericUpDownLostFocus(NumSizeV2)
	End Sub
	
	''' <summary>
	''' Scrolling is blocked only while the shared flag shows work in progress.
	''' </summary>
	Private Sub NumSizeV2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumSizeV2.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumSizeV2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumSizeV2.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Vertical counterpart of the size handlers. The new value goes into the SizeV member of the
	''' Output entry, while SOSSend still receives both controls.
	''' </summary>
	Private Sub NumSizeV2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV2.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumSizeV2.Enabled = False
			' Output(1) belongs to output 2. For instance, NumSizeV2 set to 1080 leaves
			' Output(1).SizeV at 1080 before the send.
			Output(1).SizeV = NumSizeV2.Value
			' The horizontal control comes first in the call, in the same order the horizontal
			' handlers use.
			rMsg = SOSSend(2, NumSizeH2, NumSizeV2)
			LoadFlag = EnumLoadFlag.noEvent
			NumSizeV2.Enabled = True : NumSizeV2.Focus()
		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent
			NumSizeV2.Enabled = True
		End Try
	End Sub
	
	Private Sub NumSizeV3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV3.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	Private Sub NumSizeV3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV3.GotFocus
		SetValueOutputSizeV(3)
	End Sub
	
	Private Sub NumSizeV3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV3.LostFocus
		mNumericUpDownLostFocus(NumSizeV3)
	End Sub
	
	Private Sub NumSizeV3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumSizeV3.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	''' <summary>
	''' Validation is cancelled only for InEvent; any other non-noEvent state lets focus move.
	''' </summary>
	Private Sub NumSizeV3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumSizeV3.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' The V3 handler writes Output(2), the same entry the H3 handler writes, so both halves of
	''' output 3 share one record.
	''' </summary>
	Private Sub NumSizeV3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV3.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumSizeV3.Enabled = False
			Output(2).SizeV = NumSizeV3.Value
			rMsg = SOSSend(3, NumSizeH3, NumSizeV3)
			' The guard is released only after SOSSend returns, so all guarded handlers stay
			' blocked for the whole send.
			LoadFlag = EnumLoadFlag.noEvent
			NumSizeV3.Enabled = True : NumSizeV3.Focus()
		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent
			NumSizeV3.Enabled = True
		End Try
	End Sub
	
	Private Sub NumSizeV4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV4.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	Private Sub NumSizeV4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV4.GotFocus
		SetValueOutputSizeV(4)
	End Sub
	
	Private Sub NumSizeV4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV4.LostFocus
		mNumericUpDownLostFocus(NumSizeV4)
	End Sub
	
	Private Sub NumSizeV4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumSizeV4.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumSizeV4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumSizeV4.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Vertical size of output 4: it writes Output(3) and sends with output number 4.
	''' </summary>
	Private Sub NumSizeV4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSizeV4.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumSizeV4.Enabled = False
			Output(3).SizeV = NumSizeV4.Value
			rMsg = SOSSend(4, NumSizeH4, NumSizeV4)
			LoadFlag = EnumLoadFlag.noEvent
			NumSizeV4.Enabled = True : NumSizeV4.Focus()
		Catch ex As Exception
			' On failure, Output(3).SizeV already holds the new value even if the send threw,
			' because the assignment comes before SOSSend.
			LoadFlag = EnumLoadFlag.noEvent
			NumSizeV4.Enabled = True
		End Try
	End Sub
	
	''' <summary>
	''' The mask controls follow the same event pattern as the size controls, starting with
	''' select-all on entry.
	''' </summary>
	Private Sub NumMaskLeft2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft2.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	''' <summary>
	''' Each mask side has its own focus helper, here SetValueOutputMaskLeft, called with the output
	''' number.
	''' </summary>
	Private Sub NumMaskLeft2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft2.GotFocus
		SetValueOutputMaskLeft(2)
	End Sub
	
	Private Sub NumMaskLeft2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft2.LostFocus
		mNumericUpDownLostFocus(NumMaskLeft2)
	End Sub
	
	Private Sub NumMaskLeft2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskLeft2.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	''' <summary>
	''' Like the size fields, focus cannot leave a mask field during a send.
	''' </summary>
	Private Sub NumMaskLeft2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskLeft2.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Mask handlers do not write into Output here. They pass the output number and all eight
	''' controls of that output to SOMSend, so a change to any one side sends top, left, right,
	''' bottom, both positions and both sizes together.
	''' </summary>
	Private Sub NumMaskLeft2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft2.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumMaskLeft2.Enabled = False
			' The arguments go in this order: top, left, right, bottom, horizontal and vertical
			' position, then horizontal and vertical size. Every mask handler of the same output
			' makes this identical call. Unlike the SOSSend result, the return value is discarded.
			SOMSend(2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2)
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskLeft2.Enabled = True : NumMaskLeft2.Focus()
		Catch ex As Exception
			' Restores the guard and the control after a failed send; focus is left where it is.
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskLeft2.Enabled = True
		End Try
	End Sub
	
	Private Sub NumMaskLeft3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft3.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	Private Sub NumMaskLeft3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft3.GotFocus
		SetValueOutputMaskLeft(3)
	End Sub
	
	Private Sub NumMaskLeft3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft3.LostFocus
		mNumericUpDownLostFocus(NumMaskLeft3)
	End Sub
	
	Private Sub NumMaskLeft3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskLeft3.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumMaskLeft3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskLeft3.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Left mask of output 3: the same flow, using the output-3 control set.
	''' </summary>
	Private Sub NumMaskLeft3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft3.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumMaskLeft3.Enabled = False
			' Output number 3 pairs with the controls suffixed 3. Mixing suffixes here would send
			' another output's values.
			SOMSend(3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3)
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskLeft3.Enabled = True : NumMaskLeft3.Focus()
		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskLeft3.Enabled = True
		End Try
	End Sub
	
	Private Sub NumMaskLeft4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft4.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	Private Sub NumMaskLeft4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft4.GotFocus
		SetValueOutputMaskLeft(4)
	End Sub
	
	Private Sub NumMaskLeft4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft4.LostFocus
		mNumericUpDownLostFocus(NumMaskLeft4)
	End Sub
	
	Private Sub NumMaskLeft4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskLeft4.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumMaskLeft4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskLeft4.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Example: changing the left mask of output 4 from 10 to 12 calls SOMSend(4, ...) with the
	''' current values of all eight output-4 controls, of which only NumMaskLeft4 changed.
	''' </summary>
	Private Sub NumMaskLeft4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft4.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumMaskLeft4.Enabled = False
			SOMSend(4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4)
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskLeft4.Enabled = True : NumMaskLeft4.Focus()
		Catch ex As Exception
			' Without this reset, LoadFlag would stay InEvent and every later ValueChanged on the
			' form would exit at its guard.
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskLeft4.Enabled = True
		End Try
	End Sub
	
	''' <summary>
	''' The top mask field selects its text on entry only when no update holds the guard.
	''' </summary>
	Private Sub NumMaskTop2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop2.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	''' <summary>
	''' The top mask fields call SetValueOutputMaskTop with the output they belong to.
	''' </summary>
	Private Sub NumMaskTop2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop2.GotFocus
		SetValueOutputMaskTop(2)
	End Sub
	
	Private Sub NumMaskTop2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop2.LostFocus
		mNumericUpDownLostFocus(NumMaskTop2)
	End Sub
	
	Private Sub NumMaskTop2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskTop2.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumMaskTop2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskTop2.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' The top, left, right and bottom handlers of output 2 differ only in which control they
	''' disable and refocus. The SOMSend call itself is the same.
	''' </summary>
	Private Sub NumMaskTop2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop2.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			' Only the edited control is disabled. The other mask fields stay enabled, but their
			' ValueChanged handlers exit early while LoadFlag is InEvent.
			NumMaskTop2.Enabled = False
			SOMSend(2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2)
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskTop2.Enabled = True : NumMaskTop2.Focus()
		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskTop2.Enabled = True
		End Try
	End Sub
	
	Private Sub NumMaskTop3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop3.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	Private Sub NumMaskTop3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop3.GotFocus
		SetValueOutputMaskTop(3)
	End Sub
	
	Private Sub NumMaskTop3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop3.LostFocus
		mNumericUpDownLostFocus(NumMaskTop3)
	End Sub
	
	Private Sub NumMaskTop3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskTop3.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumMaskTop3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskTop3.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Top mask of output 3 sends the full output-3 set, just as the left mask does.
	''' </summary>
	Private Sub NumMaskTop3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop3.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumMaskTop3.Enabled = False
			SOMSend(3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3)
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskTop3.Enabled = True : NumMaskTop3.Focus()
		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskTop3.Enabled = True
		End Try
	End Sub
	
	Private Sub NumMaskTop4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop4.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	Private Sub NumMaskTop4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop4.GotFocus
		SetValueOutputMaskTop(4)
	End Sub
	
	Private Sub NumMaskTop4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop4.LostFocus
		mNumericUpDownLostFocus(NumMaskTop4)
	End Sub
	
	''' <summary>
	''' Wheel input is swallowed only during an active update.
	''' </summary>
	Private Sub NumMaskTop4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskTop4.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumMaskTop4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskTop4.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Top mask of output 4, using output number 4 and the output-4 controls.
	''' </summary>
	Private Sub NumMaskTop4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop4.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumMaskTop4.Enabled = False
			SOMSend(4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4)
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskTop4.Enabled = True : NumMaskTop4.Focus()
		Catch ex As Exception
			' Resetting the flag in Catch matters because LoadFlag is shared. A stuck InEvent
			' would silence every guarded ValueChanged on the form and keep wheel and validation
			' blocked.
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskTop4.Enabled = True
		End Try
	End Sub
	
	''' <summary>
	''' The right mask fields select their text on entry like the others.
	''' </summary>
	Private Sub NumMaskRight2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight2.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	''' <summary>
	''' Right-side fields call SetValueOutputMaskRight with their output number.
	''' </summary>
	Private Sub NumMaskRight2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight2.GotFocus
		SetValueOutputMaskRight(2)
	End Sub
	
	Private Sub NumMaskRight2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight2.LostFocus
		mNumericUpDownLostFocus(NumMaskRight2)
	End Sub
	
	Private Sub NumMaskRight2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskRight2.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumMaskRight2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskRight2.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Right mask of output 2. Any side change re-sends the whole mask rectangle with position and
	''' size.
	''' </summary>
	Private Sub NumMaskRight2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight2.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumMaskRight2.Enabled = False
			SOMSend(2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2)
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskRight2.Enabled = True : NumMaskRight2.Focus()
		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskRight2.Enabled = True
		End Try
	End Sub
	
	Private Sub NumMaskRight3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight3.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	Private Sub NumMaskRight3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight3.GotFocus
		SetValueOutputMaskRight(3)
	End Sub
	
	Private Sub NumMaskRight3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight3.LostFocus
		mNumericUpDownLostFocus(NumMaskRight3)
	End Sub
	
	Private Sub NumMaskRight3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskRight3.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumMaskRight3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskRight3.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Right mask of output 3: the same SOMSend(3, ...) call as the other output-3 sides.
	''' </summary>
	Private Sub NumMaskRight3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight3.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumMaskRight3.Enabled = False
			SOMSend(3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3)
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskRight3.Enabled = True : NumMaskRight3.Focus()
		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskRight3.Enabled = True
		End Try
	End Sub
	
	Private Sub NumMaskRight4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight4.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	Private Sub NumMaskRight4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight4.GotFocus
		SetValueOutputMaskRight(4)
	End Sub
	
	Private Sub NumMaskRight4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight4.LostFocus
		mNumericUpDownLostFocus(NumMaskRight4)
	End Sub
	
	Private Sub NumMaskRight4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskRight4.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumMaskRight4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskRight4.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Right mask of output 4; it ends in the same SOMSend(4, ...) call as the left and top
	''' handlers.
	''' </summary>
	Private Sub NumMaskRight4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight4.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumMaskRight4.Enabled = False
			SOMSend(4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4)
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskRight4.Enabled = True : NumMaskRight4.Focus()
		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskRight4.Enabled = True
		End Try
	End Sub
	
	''' <summary>
	''' The bottom mask fields select their text on entry when the guard is free.
	''' </summary>
	Private Sub NumMaskBottom2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom2.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	''' <summary>
	''' Bottom-side fields call SetValueOutputMaskBottom with their output number.
	''' </summary>
	Private Sub NumMaskBottom2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom2.GotFocus
		SetValueOutputMaskBottom(2)
	End Sub
	
	Private Sub NumMaskBottom2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom2.LostFocus
		mNumericUpDownLostFocus(NumMaskBottom2)
	End Sub
	
	Private Sub NumMaskBottom2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskBottom2.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumMaskBottom2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskBottom2.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Bottom mask of output 2, which completes the four sides for that output, all sending through
	''' one SOMSend(2, ...) call.
	''' </summary>
	Private Sub NumMaskBottom2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom2.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumMaskBottom2.Enabled = False
			SOMSend(2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2)
			LoadFlag = EnumLoadFlag.noEvent
			' Focus returns to the bottom field once the send has finished without error.
			NumMaskBottom2.Enabled = True : NumMaskBottom2.Focus()
		Catch ex As Exception
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskBottom2.Enabled = True
		End Try
	End Sub
	
	Private Sub NumMaskBottom3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom3.Enter
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
		Catch ex As Exception
		End Try
	End Sub
	
	Private Sub NumMaskBottom3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom3.GotFocus
		SetValueOutputMaskBottom(3)
	End Sub
	
	Private Sub NumMaskBottom3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom3.LostFocus
		mNumericUpDownLostFocus(NumMaskBottom3)
	End Sub
	
	Private Sub NumMaskBottom3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumMaskBottom3.MouseWheel
		If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
	End Sub
	
	Private Sub NumMaskBottom3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskBottom3.Validating
		If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
	End Sub
	
	''' <summary>
	''' Bottom mask of output 3. As with the other sides, the control's value reaches SOMSend only
	''' through the control reference, not through Output.
	''' </summary>
	Private Sub NumMaskBottom3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom3.ValueChanged
		Try
			If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
			LoadFlag = EnumLoadFlag.InEvent
			NumMaskBottom3.Enabled = False
			SOMSend(3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3)
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskBottom3.Enabled = True : NumMaskBottom3.Focus()
		Catch ex As Exception
			' If the send throws, the guard is cleared and the field re-enabled without
			' refocusing.
			LoadFlag = EnumLoadFlag.noEvent
			NumMaskBottom3.Enabled = True
		End Try
	End Sub
End Class
End Namespace
