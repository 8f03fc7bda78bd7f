' These handlers send each edit the user makes on the form's spin boxes and drop-downs to the
' device at once, through send helpers that take a channel number. All of them share the LoadFlag
' field: most do nothing unless it equals Done, and the spin-box ValueChanged handlers set it to
' Loading for the length of a send. While it is Loading, the spin boxes' Validating handlers
' cancel and their MouseWheel handlers swallow the wheel. The drop-down handlers instead disable
' the control, call SDMSend, SENSend or SVOSend, then re-enable and reselect it. For outputs 5 and
' 6 and connector 2, the channel number depends on stMachineType.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths

	''' <summary>
	''' Selects all text in the spin box's edit child when focus enters, so typed digits replace the
	''' old value rather than being inserted into it.
	''' </summary>
	Private Sub numHDCPRetryCount3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount3.Enter
		' Does nothing while the form is loading or a send is in progress, so focus moves made by
		' code in those phases leave the text selection alone.
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub
		
		' Any failure here, such as ActiveControl being Nothing or its child at index 1 not being
		' a TextBox, jumps to the label at the end, so the handler just returns.
		On Error GoTo numHDCPRetryCount3_GotFocus_Error
		
		' Reads the form's ActiveControl rather than sender, so the selection goes to whichever
		' control the form reports as active when Enter fires.
		With ActiveControl
			DirectCast(.Controls.Item(1),System.Windows.Forms.TextBox).SelectAll()
		End With
		
numHDCPRetryCount3_GotFocus_Error: 
		
	End Sub

	''' <summary>
	''' Hands the box itself to the shared mNumericUpDownLostFocus routine, so that one routine
	''' serves every spin box on the form.
	''' </summary>
	Private Sub numHDCPRetryCount3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount3.LostFocus
		Call mNumericUpDownLostFocus(Me.numHDCPRetryCount3)
	End Sub

    ''' <summary>
    ''' Sends a retry count for channel 3 when the value changes. If optRetryCount3 is not checked,
    ''' the new value stays in the box and nothing is sent.
    ''' </summary>
    Private Sub numHDCPRetryCount3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount3.ValueChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numHDCPRetryCount3_Change_Error

        ' Worked case: with optRetryCount3 checked and the box spun to 5, the call below becomes
        ' SHRSend(3, 5).
        If optRetryCount3.Checked = True Then
            ' Setting Loading before the send makes every LoadFlag-guarded handler on the form
            ' ignore its events, and makes the Validating handlers cancel, until Done is restored
            ' two lines later.
            LoadFlag = FormLoadStatue.Loading
            ' Disabling the box blocks further edits while the command is in flight.
            numHDCPRetryCount3.Enabled = False
            ' The reply is kept in the shared rMsg field. This handler does not inspect it.
            rMsg = SHRSend(3, numHDCPRetryCount3.Value)
            LoadFlag = FormLoadStatue.Done
            numHDCPRetryCount3.Enabled = True
            ' Focus is handed back explicitly, because disabling a focused control makes WinForms
            ' move focus to another control.
            numHDCPRetryCount3.Focus()
        End If


        ' Leaves before the label, so the normal path does not run the recovery lines.
        Exit Sub

' Recovery path: an error anywhere in the send block lands here. It restores Done and re-enables
' the box so the form is not left locked, but it does not restore focus.
numHDCPRetryCount3_Change_Error:
        LoadFlag = FormLoadStatue.Done
        numHDCPRetryCount3.Enabled = True

    End Sub
	
	''' <summary>
	''' Same Enter behaviour as retry count 3, for the channel 4 box.
	''' </summary>
	Private Sub numHDCPRetryCount4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount4.Enter
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numHDCPRetryCount4_GotFocus_Error

		With ActiveControl
			DirectCast(.Controls.Item(1),System.Windows.Forms.TextBox).SelectAll()
		End With
		
numHDCPRetryCount4_GotFocus_Error: 
		
	End Sub

	''' <summary>
	''' Same shared lost-focus routine, applied to the channel 4 retry box.
	''' </summary>
	Private Sub numHDCPRetryCount4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount4.LostFocus
		Call mNumericUpDownLostFocus(Me.numHDCPRetryCount4)
	End Sub

    ''' <summary>
    ''' Mirrors the channel 3 handler. It sends only while optRetryCount4 is checked and uses
    ''' channel 4 in the SHRSend call.
    ''' </summary>
    Private Sub numHDCPRetryCount4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHDCPRetryCount4.ValueChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numHDCPRetryCount4_Change_Error
        If optRetryCount4.Checked = True Then
            ' Loading covers the send so that guarded handlers stay inert until Done is set back
            ' below.
            LoadFlag = FormLoadStatue.Loading
            numHDCPRetryCount4.Enabled = False
            rMsg = SHRSend(4, numHDCPRetryCount4.Value)
            LoadFlag = FormLoadStatue.Done
            numHDCPRetryCount4.Enabled = True
            numHDCPRetryCount4.Focus()
        End If
        Exit Sub

' Clears the busy state and re-enables the box if the send raised an error, so later edits still
' reach the device.
numHDCPRetryCount4_Change_Error:
        LoadFlag = FormLoadStatue.Done
        numHDCPRetryCount4.Enabled = True

    End Sub
	
	''' <summary>
	''' Selects the whole text of the vertical input size box for channel 5 on entry; errors fall
	''' through to the label and end the handler.
	''' </summary>
	Private Sub numInSizeV5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV5.Enter
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numInSizeV5_GotFocus_Error

		With ActiveControl
			DirectCast(.Controls.Item(1),System.Windows.Forms.TextBox).SelectAll()
		End With
		
numInSizeV5_GotFocus_Error: 
		
	End Sub

	''' <summary>
	''' Passes channel 5 to SetValueInputSizeV when the box gets focus. In WinForms, Enter is raised
	''' before GotFocus, so the text selection above is already done when this runs.
	''' </summary>
	Private Sub numInSizeV5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV5.GotFocus
		Call SetValueInputSizeV(5)
	End Sub

	''' <summary>
	''' Shared lost-focus handling for this box.
	''' </summary>
	Private Sub numInSizeV5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV5.LostFocus
		Call mNumericUpDownLostFocus(Me.numInSizeV5)
	End Sub

	''' <summary>
	''' While the form is not Done, the wheel is marked handled so the value cannot spin during a
	''' load or send. Once Done, the wheel changes the value normally and ValueChanged sends it.
	''' </summary>
	Private Sub numInSizeV5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInSizeV5.MouseWheel
		If LoadFlag <> FormLoadStatue.Done Then
			' Only HandledMouseEventArgs carries a Handled flag, so the type test keeps the cast
			' from failing on a plain MouseEventArgs.
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	''' <summary>
	''' Cancelling Validating while Loading keeps focus in this box, so the user cannot tab away in
	''' the middle of a send.
	''' </summary>
	Private Sub numInSizeV5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInSizeV5.Validating
		If LoadFlag = FormLoadStatue.Loading Then
			e.Cancel = True
		End If
	End Sub

    ''' <summary>
    ''' Sends the input size for channel 5 whenever the vertical value changes.
    ''' </summary>
    Private Sub numInSizeV5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV5.ValueChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numInSizeV5_Change_Error

        LoadFlag = FormLoadStatue.Loading
        numInSizeV5.Enabled = False
        ' Both the horizontal and vertical boxes of channel 5 go to SNSSend as controls, not
        ' values, so a change to the vertical size is sent together with the current horizontal
        ' one. For example, editing V5 calls SNSSend(5, numInSizeH5, numInSizeV5).
        rMsg = SNSSend(5, numInSizeH5, numInSizeV5)
        LoadFlag = FormLoadStatue.Done
        numInSizeV5.Enabled = True
        ' Restores focus that was lost when the box was disabled for the send.
        numInSizeV5.Focus()

        Exit Sub

' Recovery on error: leaves the form in Done with the box enabled, so it is not stuck in Loading.
numInSizeV5_Change_Error:
        LoadFlag = FormLoadStatue.Done
        numInSizeV5.Enabled = True

    End Sub
	
	''' <summary>
	''' Whole-text selection on entry for the channel 6 vertical size box, with the same error
	''' fall-through.
	''' </summary>
	Private Sub numInSizeV6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV6.Enter
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numInSizeV6_GotFocus_Error

		With ActiveControl
			DirectCast(.Controls.Item(1),System.Windows.Forms.TextBox).SelectAll()
		End With
		
numInSizeV6_GotFocus_Error: 
		
	End Sub

	''' <summary>
	''' Channel 6 is passed to SetValueInputSizeV on focus.
	''' </summary>
	Private Sub numInSizeV6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV6.GotFocus
		Call SetValueInputSizeV(6)
	End Sub

	Private Sub numInSizeV6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV6.LostFocus
		Call mNumericUpDownLostFocus(Me.numInSizeV6)
	End Sub

	''' <summary>
	''' The wheel is suppressed outside Done, as for channel 5.
	''' </summary>
	Private Sub numInSizeV6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInSizeV6.MouseWheel
		If LoadFlag <> FormLoadStatue.Done Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	''' <summary>
	''' Holds focus in the box while Loading by cancelling validation.
	''' </summary>
	Private Sub numInSizeV6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInSizeV6.Validating
		If LoadFlag = FormLoadStatue.Loading Then
			e.Cancel = True
		End If
	End Sub

    ''' <summary>
    ''' Sends the channel 6 pair of size boxes through SNSSend, under the same Loading and disable
    ''' wrapper as channel 5.
    ''' </summary>
    Private Sub numInSizeV6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV6.ValueChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numInSizeV6_Change_Error

        LoadFlag = FormLoadStatue.Loading
        numInSizeV6.Enabled = False
        rMsg = SNSSend(6, numInSizeH6, numInSizeV6)
        LoadFlag = FormLoadStatue.Done
        numInSizeV6.Enabled = True
        numInSizeV6.Focus()

        Exit Sub

' Resets LoadFlag and re-enables the box if the send failed.
numInSizeV6_Change_Error:
        LoadFlag = FormLoadStatue.Done
        numInSizeV6.Enabled = True

    End Sub
	
	''' <summary>
	''' Entry selection for the channel 7 vertical size box.
	''' </summary>
	Private Sub numInSizeV7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV7.Enter
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numInSizeV7_GotFocus_Error

		With ActiveControl
			DirectCast(.Controls.Item(1),System.Windows.Forms.TextBox).SelectAll()
		End With
		
numInSizeV7_GotFocus_Error: 
		
	End Sub

	''' <summary>
	''' Channel 7 is handed to SetValueInputSizeV on focus.
	''' </summary>
	Private Sub numInSizeV7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV7.GotFocus
		Call SetValueInputSizeV(7)
	End Sub

	Private Sub numInSizeV7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV7.LostFocus
		Call mNumericUpDownLostFocus(Me.numInSizeV7)
	End Sub

	''' <summary>
	''' Blocks wheel changes unless the form is Done.
	''' </summary>
	Private Sub numInSizeV7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInSizeV7.MouseWheel
		If LoadFlag <> FormLoadStatue.Done Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	''' <summary>
	''' Keeps focus here during a Loading phase.
	''' </summary>
	Private Sub numInSizeV7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInSizeV7.Validating
		If LoadFlag = FormLoadStatue.Loading Then
			e.Cancel = True
		End If
	End Sub

    ''' <summary>
    ''' Sends channel 7's horizontal and vertical boxes together when the vertical value changes.
    ''' </summary>
    Private Sub numInSizeV7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV7.ValueChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numInSizeV7_Change_Error

        LoadFlag = FormLoadStatue.Loading
        numInSizeV7.Enabled = False
        rMsg = SNSSend(7, numInSizeH7, numInSizeV7)
        LoadFlag = FormLoadStatue.Done
        numInSizeV7.Enabled = True
        numInSizeV7.Focus()

        Exit Sub

' Failure path: restores Done and enables the box again.
numInSizeV7_Change_Error:
        LoadFlag = FormLoadStatue.Done
        numInSizeV7.Enabled = True

    End Sub
	
	''' <summary>
	''' Entry selection for the channel 8 vertical size box.
	''' </summary>
	Private Sub numInSizeV8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV8.Enter
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numInSizeV8_GotFocus_Error

		With ActiveControl
			DirectCast(.Controls.Item(1),System.Windows.Forms.TextBox).SelectAll()
		End With
		
numInSizeV8_GotFocus_Error: 
		
	End Sub

	''' <summary>
	''' Channel 8 is handed to SetValueInputSizeV on focus.
	''' </summary>
	Private Sub numInSizeV8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV8.GotFocus
		Call SetValueInputSizeV(8)
	End Sub

	Private Sub numInSizeV8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV8.LostFocus
		Call mNumericUpDownLostFocus(Me.numInSizeV8)
	End Sub

	''' <summary>
	''' Wheel input is ignored while a load or send is in progress.
	''' </summary>
	Private Sub numInSizeV8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInSizeV8.MouseWheel
		If LoadFlag <> FormLoadStatue.Done Then
			If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		End If
	End Sub

	''' <summary>
	''' Cancels validation during Loading, so focus stays put.
	''' </summary>
	Private Sub numInSizeV8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInSizeV8.Validating
		If LoadFlag = FormLoadStatue.Loading Then
			e.Cancel = True
		End If
	End Sub

    ''' <summary>
    ''' Sends the channel 8 size pair. The flow matches channels 5 to 7.
    ''' </summary>
    Private Sub numInSizeV8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV8.ValueChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numInSizeV8_Change_Error

        LoadFlag = FormLoadStatue.Loading
        numInSizeV8.Enabled = False
        rMsg = SNSSend(8, numInSizeH8, numInSizeV8)
        LoadFlag = FormLoadStatue.Done
        numInSizeV8.Enabled = True
        numInSizeV8.Focus()

        Exit Sub

' Restores the idle state after a failed send.
numInSizeV8_Change_Error:
        LoadFlag = FormLoadStatue.Done
        numInSizeV8.Enabled = True

    End Sub
	
	''' <summary>
	''' Entry selection for the horizontal size box of channel 9. It is the horizontal box here,
	''' unlike the vertical boxes of channels 5 to 8 above.
	''' </summary>
	Private Sub numInSizeH9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeH9.Enter
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numInSizeH9_GotFocus_Error

		With ActiveControl
			DirectCast(.Controls.Item(1),System.Windows.Forms.TextBox).SelectAll()
		End With
		
numInSizeH9_GotFocus_Error: 
		
	End Sub

	''' <summary>
	''' Uses the horizontal counterpart, SetValueInputSizeH, with channel 9.
	''' </summary>
	Private Sub numInSizeH9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeH9.GotFocus
		Call SetValueInputSizeH(9)
	End Sub

	Private Sub numInSizeH9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeH9.LostFocus
		Call mNumericUpDownLostFocus(Me.numInSizeH9)
	End Sub

    ''' <summary>
    ''' Suppresses the wheel outside the Done state, as for the vertical boxes.
    ''' </summary>
    Private Sub numInSizeH9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInSizeH9.MouseWheel
        If LoadFlag <> FormLoadStatue.Done Then
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

	''' <summary>
	''' Keeps focus in the box while Loading.
	''' </summary>
	Private Sub numInSizeH9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numInSizeH9.Validating
		If LoadFlag = FormLoadStatue.Loading Then
			e.Cancel = True
		End If
	End Sub

    ''' <summary>
    ''' Changing the horizontal value also sends both boxes of channel 9, so SNSSend always receives
    ''' the H and V controls in that order whichever one was edited.
    ''' </summary>
    Private Sub numInSizeH9_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeH9.ValueChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo numInSizeH9_Change_Error

        LoadFlag = FormLoadStatue.Loading
        numInSizeH9.Enabled = False
        rMsg = SNSSend(9, numInSizeH9, numInSizeV9)
        LoadFlag = FormLoadStatue.Done
        numInSizeH9.Enabled = True
        numInSizeH9.Focus()

        Exit Sub

' On error, puts the form back to Done and re-enables the horizontal box.
numInSizeH9_Change_Error:
        LoadFlag = FormLoadStatue.Done
        numInSizeH9.Enabled = True

    End Sub
	
	''' <summary>
	''' The form closes only when LoadFlag is Done. A click during loading or a pending send falls
	''' through the Select Case and does nothing.
	''' </summary>
	Private Sub OK_Button_Click(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles OK_Button.Click
		Select Case LoadFlag
			Case FormLoadStatue.Done
				Me.Close()
		End Select
	End Sub
	
	''' <summary>
	''' Marks the four arrow keys as handled on the output mode 5 drop-down, and lets every other
	''' key pass. Each selection change on this control sends a command at once in
	''' SelectedIndexChanged.
	''' </summary>
	Private Sub cmbOutputMode5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputMode5.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbOutputMode5_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbOutputMode5_KeyDown_Error:

    End Sub
	
	''' <summary>
	''' Marks every wheel event on this drop-down as handled, whatever the LoadFlag state, unlike
	''' the spin boxes. If e is not a HandledMouseEventArgs, the DirectCast throws and the handler
	''' exits through the label.
	''' </summary>
	Private Sub cmbOutputMode5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputMode5.MouseWheel
		On Error GoTo cmbOutputMode5_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbOutputMode5_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' Sends the chosen output mode through SDMSend. Unlike the spin boxes, it does not set
    ''' LoadFlag to Loading during the send, and it has no error handler.
    ''' </summary>
    Private Sub cmbOutputMode5_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbOutputMode5.SelectedIndexChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbOutputMode5
            Dim index As Integer
            ' The channel depends on the machine: all four HD4X29 variants, including the S and r
            ' forms, use channel 2, and every other type uses 5. For example, rHD4X29S gives
            ' SDMSend(2, cmbOutputMode5).
            Select Case stMachineType
                Case MachineTypes.HD4X29, MachineTypes.rHD4X29, MachineTypes.HD4X29S, MachineTypes.rHD4X29S
                    index = 2
                Case Else
                    index = 5
            End Select
            ' Disables the drop-down for the duration of the send, then re-enables it and calls
            ' Select to give it focus again.
            .Enabled = False
            rMsg = SDMSend(index, cmbOutputMode5)
            .Enabled = True
            .Select()
        End With
    End Sub
	
	Private Sub cmbOutputMode6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputMode6.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbOutputMode6_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbOutputMode6_KeyDown_Error:

    End Sub
	
	Private Sub cmbOutputMode6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputMode6.MouseWheel
		On Error GoTo cmbOutputMode6_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbOutputMode6_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' The channel is worked out before the LoadFlag check. Only HD4X29 and rHD4X29 map to 4 here;
    ''' the S variants fall to Case Else and use 6, so HD4X29S gives SDMSend(6, cmbOutputMode6).
    ''' </summary>
    Private Sub cmbOutputMode6_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbOutputMode6.SelectedIndexChanged
        Dim index As Integer
        Select Case stMachineType
			Case MachineTypes.HD4X29, MachineTypes.rHD4X29
                index = 4
            Case Else
                index = 6
        End Select
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbOutputMode6
            .Enabled = False
            rMsg = SDMSend(index, cmbOutputMode6)
            .Enabled = True
            .Select()
        End With
    End Sub
	''' <summary>
	''' Arrow keys are marked handled on the output mode 7 drop-down while the form is Done.
	''' </summary>
	Private Sub cmbOutputMode7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputMode7.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbOutputMode7_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbOutputMode7_KeyDown_Error:

    End Sub
	
	''' <summary>
	''' Every wheel event on this drop-down is marked handled.
	''' </summary>
	Private Sub cmbOutputMode7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputMode7.MouseWheel
		On Error GoTo cmbOutputMode7_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbOutputMode7_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' Output mode 7 always goes to channel 7, whatever the machine type.
    ''' </summary>
    Private Sub cmbOutputMode7_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbOutputMode7.SelectedIndexChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbOutputMode7
            .Enabled = False
            rMsg = SDMSend(7, cmbOutputMode7)
            .Enabled = True
            .Select()
        End With
    End Sub
	''' <summary>
	''' Arrow-key handling as for the other mode drop-downs.
	''' </summary>
	Private Sub cmbOutputMode8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputMode8.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbOutputMode8_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbOutputMode8_KeyDown_Error:

    End Sub
	
	''' <summary>
	''' Wheel events are marked handled.
	''' </summary>
	Private Sub cmbOutputMode8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputMode8.MouseWheel
		On Error GoTo cmbOutputMode8_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbOutputMode8_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' Output mode 8 always uses channel 8.
    ''' </summary>
    Private Sub cmbOutputMode8_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbOutputMode8.SelectedIndexChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbOutputMode8
            .Enabled = False
            rMsg = SDMSend(8, cmbOutputMode8)
            .Enabled = True
            .Select()
        End With
    End Sub
	''' <summary>
	''' Arrow-key handling for the HDCP mode 5 drop-down.
	''' </summary>
	Private Sub cmbHDCPOutputMode5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCPOutputMode5.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbHDCPOutputMode5_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbHDCPOutputMode5_KeyDown_Error:

    End Sub
	
	''' <summary>
	''' Marks wheel events handled; a cast failure exits through the label.
	''' </summary>
	Private Sub cmbHDCPOutputMode5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCPOutputMode5.MouseWheel
		On Error GoTo cmbHDCPOutputMode5_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbHDCPOutputMode5_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' Sends the HDCP mode through SENSend, using the same machine-type mapping as output mode 5:
    ''' channel 2 for the four HD4X29 variants and 5 otherwise.
    ''' </summary>
    Private Sub cmbHDCPOutputMode5_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbHDCPOutputMode5.SelectedIndexChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbHDCPOutputMode5
            Dim index As Integer
            Select Case stMachineType
                Case MachineTypes.HD4X29, MachineTypes.rHD4X29, MachineTypes.HD4X29S, MachineTypes.rHD4X29S
                    index = 2
                Case Else
                    index = 5
            End Select
            .Enabled = False
            rMsg = SENSend(index, cmbHDCPOutputMode5)
            .Enabled = True
            .Select()
        End With
    End Sub
	
	''' <summary>
	''' Arrow-key handling for the HDCP mode 6 drop-down.
	''' </summary>
	Private Sub cmbHDCPOutputMode6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCPOutputMode6.KeyDown
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbHDCPOutputMode6_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbHDCPOutputMode6_KeyDown_Error:

    End Sub
	
	''' <summary>
	''' Wheel events are marked handled.
	''' </summary>
	Private Sub cmbHDCPOutputMode6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCPOutputMode6.MouseWheel
		On Error GoTo cmbHDCPOutputMode6_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbHDCPOutputMode6_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' Same mapping as output mode 6: HD4X29 and rHD4X29 use channel 4, and all other types,
    ''' including the S variants, use 6.
    ''' </summary>
    Private Sub cmbHDCPOutputMode6_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbHDCPOutputMode6.SelectedIndexChanged
        Dim index As Integer
        Select Case stMachineType
			Case MachineTypes.HD4X29, MachineTypes.rHD4X29
                index = 4
            Case Else
                index = 6
        End Select
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbHDCPOutputMode6
            .Enabled = False
            rMsg = SENSend(index, cmbHDCPOutputMode6)
            .Enabled = True
            .Select()
        End With
    End Sub
	''' <summary>
	''' Arrow-key handling for the HDCP mode 7 drop-down.
	''' </summary>
	Private Sub cmbHDCPOutputMode7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCPOutputMode7.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbHDCPOutputMode7_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbHDCPOutputMode7_KeyDown_Error:

    End Sub
	
	''' <summary>
	''' Wheel events are marked handled.
	''' </summary>
	Private Sub cmbHDCPOutputMode7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCPOutputMode7.MouseWheel
		On Error GoTo cmbHDCPOutputMode7_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbHDCPOutputMode7_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' HDCP mode 7 is always sent on channel 7.
    ''' </summary>
    Private Sub cmbHDCPOutputMode7_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbHDCPOutputMode7.SelectedIndexChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbHDCPOutputMode7
            .Enabled = False
            rMsg = SENSend(7, cmbHDCPOutputMode7)
            .Enabled = True
            .Select()
        End With
    End Sub
	''' <summary>
	''' Arrow-key handling for the HDCP mode 8 drop-down.
	''' </summary>
	Private Sub cmbHDCPOutputMode8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbHDCPOutputMode8.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbHDCPOutputMode8_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbHDCPOutputMode8_KeyDown_Error:

    End Sub
	
	''' <summary>
	''' Wheel events are marked handled.
	''' </summary>
	Private Sub cmbHDCPOutputMode8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbHDCPOutputMode8.MouseWheel
		On Error GoTo cmbHDCPOutputMode8_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbHDCPOutputMode8_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' HDCP mode 8 is always sent on channel 8.
    ''' </summary>
    Private Sub cmbHDCPOutputMode8_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbHDCPOutputMode8.SelectedIndexChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbHDCPOutputMode8
            .Enabled = False
            rMsg = SENSend(8, cmbHDCPOutputMode8)
            .Enabled = True
            .Select()
        End With
    End Sub
	
	Private Function SVOSend(ByVal pCh As Integer, ByVal pValue As Integer) As String		
		rMsg = mSendMessage("@SVO," & pCh & "," & pValue, True, 3, True, True)
		
		SVOSend = rMsg
	End Function

	
	''' <summary>
	''' Arrow keys are marked handled on the connector 1 drop-down while the form is Done.
	''' </summary>
	Private Sub cmbOutputConnector1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector1.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbOutputConnector1_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbOutputConnector1_KeyDown_Error:

    End Sub
	
	''' <summary>
	''' Wheel events on the connector 1 drop-down are always marked handled.
	''' </summary>
	Private Sub cmbOutputConnector1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector1.MouseWheel
		On Error GoTo cmbOutputConnector1_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbOutputConnector1_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' Sends the selected item's position as the value, so the order of the items must match the
    ''' values the device expects. A SelectedIndex of -1, meaning no selection, would be sent as it
    ''' stands.
    ''' </summary>
    Private Sub cmbOutputConnector1_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbOutputConnector1.SelectedIndexChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbOutputConnector1
            .Enabled = False
            rMsg = SVOSend(1, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
	''' <summary>
	''' Arrow-key handling for the connector 2 drop-down.
	''' </summary>
	Private Sub cmbOutputConnector2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector2.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbOutputConnector2_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbOutputConnector2_KeyDown_Error:

    End Sub
	
	''' <summary>
	''' Wheel events are marked handled.
	''' </summary>
	Private Sub cmbOutputConnector2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector2.MouseWheel
		On Error GoTo cmbOutputConnector2_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbOutputConnector2_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' Connector 2 uses channel 3 on HD4X29 and rHD4X29 and channel 2 otherwise. On those two
    ''' machines it therefore shares channel 3 with connector 3's handler.
    ''' </summary>
    Private Sub cmbOutputConnector2_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbOutputConnector2.SelectedIndexChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbOutputConnector2
            Dim index As Integer
            .Enabled = False
            Select Case stMachineType
                Case MachineTypes.HD4X29, MachineTypes.rHD4X29
                    index = 3
                Case Else
                    index = 2
            End Select
            ' The return value is discarded here, but SVOSend has already written the reply to
            ' rMsg.
            SVOSend(index, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
	''' <summary>
	''' Arrow-key handling for the connector 3 drop-down.
	''' </summary>
	Private Sub cmbOutputConnector3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector3.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbOutputConnector3_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbOutputConnector3_KeyDown_Error:

    End Sub
	
	''' <summary>
	''' Wheel events are marked handled.
	''' </summary>
	Private Sub cmbOutputConnector3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputConnector3.MouseWheel
		On Error GoTo cmbOutputConnector3_MouseWheel_ExitSub
		
		DirectCast(e,System.Windows.Forms.HandledMouseEventArgs).Handled = True
		
cmbOutputConnector3_MouseWheel_ExitSub: 
	End Sub

    ''' <summary>
    ''' Connector 3 is always sent on channel 3, with the selected position as its value.
    ''' </summary>
    Private Sub cmbOutputConnector3_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmbOutputConnector3.SelectedIndexChanged
        If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        With cmbOutputConnector3
            .Enabled = False
            rMsg = SVOSend(3, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
	''' <summary>
	''' Arrow-key handling for the connector 4 drop-down, guarded by LoadFlag as for the other
	''' drop-downs.
	''' </summary>
	Private Sub cmbOutputConnector4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector4.KeyDown
		If LoadFlag <> FormLoadStatue.Done Then Exit Sub

        On Error GoTo cmbOutputConnector4_KeyDown_Error

        If e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Left Or e.KeyCode = System.Windows.Forms.Keys.Right Then
            e.Handled = True
        End If

        Exit Sub

cmbOutputConnector4_KeyDown_Error:

    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
End Class
End Namespace
