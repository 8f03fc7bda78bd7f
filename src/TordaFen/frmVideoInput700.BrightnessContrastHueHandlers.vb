' Wires the form's numeric up-down boxes so that an edited value is sent straight away through
' SBRSend, SCOSend, SHUSend or SSTSend, with the first argument giving the number used for that
' control's group. Every handler shares the form-level LoadFlag, and a send goes out only when
' LoadFlag is Loaded. Each ValueChanged handler sets LoadFlag to Loading for the length of its
' send and then back to Loaded. That gate also silences the Enter text selection and, where a
' Validating handler exists, stops focus from leaving a box mid-send. LostFocus on every box hands
' the box to the shared mNumericUpDownLostFocus.
Option Strict Off
Option Explicit On
Namespace TordaFen
Partial Public Class frmVideoInput700
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Passes the box itself rather than its value, so mNumericUpDownLostFocus works with whichever
	''' control lost focus; the same one-line forwarding repeats for every box below.
	''' </summary>
	Private Sub numBright4_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numBright4.LostFocus
		Call mNumericUpDownLostFocus(numBright4)
	End Sub
	''' <summary>
	''' Runs on every change to numBright4's Value, whether it comes from typing, the arrows or
	''' code, so the LoadFlag check is the only thing that decides whether a send happens.
	''' </summary>
	Private Sub numBright4_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numBright4.ValueChanged
		' Returns without sending unless LoadFlag is exactly Loaded, so a value assigned while the
		' flag holds any other state changes the box but sends nothing.
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		' Marks a send as in progress before the call, so a ValueChanged raised on any box while
		' SBRSend runs sees Loading and returns at once instead of starting a nested send.
		LoadFlag = LoadControlStatus.Loading
		' Sends with 4 and the box's current Decimal value; with Option Strict Off any conversion
		' to the routine's parameter types is implicit. The result replaces whatever rMsg held
		' before.
		rMsg = SBRSend(4, numBright4.Value)
		' Reopens the gate only after the send call has returned, so later edits are sent again.
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' On entering the box, selects all of its text so typing replaces the old number instead of
	''' adding to it.
	''' </summary>
	Private Sub numBright5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numBright5.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			' Uses the form's ActiveControl and takes its second child as the edit text box; if
			' ActiveControl has fewer than two children, or that child is not a TextBox, the index
			' or cast throws and the empty Catch discards it, so nothing gets selected and nothing
			' else happens.
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	''' <summary>
	''' Same forwarding as for numBright4, for numBright5.
	''' </summary>
	Private Sub numBright5_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numBright5.LostFocus
		Call mNumericUpDownLostFocus(numBright5)
	End Sub
	''' <summary>
	''' Same gate-send-reopen pattern as numBright4, with 5 as the first argument.
	''' </summary>
	Private Sub numBright5_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numBright5.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Example: typing 120 into numBright5 while Loaded leads to SBRSend(5, 120), with its
		' result stored in rMsg.
		rMsg = SBRSend(5, numBright5.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' Same select-all-on-enter behaviour as numBright5, guarded by the same LoadFlag check.
	''' </summary>
	Private Sub numBright7_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numBright7.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numBright7_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numBright7.LostFocus
		Call mNumericUpDownLostFocus(numBright7)
	End Sub
	''' <summary>
	''' The numbers used with SBRSend in this file are 4, 5 and 7; numBright7 uses 7.
	''' </summary>
	Private Sub numBright7_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numBright7.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SBRSend(7, numBright7.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' The contrast boxes come in groups of red, green and blue that share one number; each box
	''' selects its text on entry in the same way as the brightness boxes.
	''' </summary>
	Private Sub numContRed1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed1.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContRed1_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed1.LostFocus
		Call mNumericUpDownLostFocus(numContRed1)
	End Sub
	''' <summary>
	''' Keeps focus on numContRed1 while a send is running.
	''' </summary>
	Private Sub numContRed1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles numContRed1.Validating
		' Setting Cancel to True makes Windows Forms refuse the focus change and keep focus in the
		' box, so focus cannot move to another control mid-send; once LoadFlag is Loaded again,
		' validation passes.
		If LoadFlag = LoadControlStatus.Loading Then eventArgs.Cancel = True
	End Sub
	''' <summary>
	''' A change to any one of the three group-1 contrast boxes resends the whole red, green and
	''' blue set, not just the value that changed.
	''' </summary>
	Private Sub numContRed1_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed1.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Reads all three boxes at send time; for example, with Red1 = 30, Green1 = 50 and Blue1 =
		' 70, editing Red1 to 35 leads to SCOSend(1, 35, 50, 70).
		rMsg = SCOSend(1, numContRed1.Value, numContGreen1.Value, numContBlue1.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' Same select-all-on-enter behaviour for the green box of group 1.
	''' </summary>
	Private Sub numContGreen1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen1.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContGreen1_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen1.LostFocus
		Call mNumericUpDownLostFocus(numContGreen1)
	End Sub
	''' <summary>
	''' Same focus hold during a send as numContRed1_Validating.
	''' </summary>
	Private Sub numContGreen1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles numContGreen1.Validating
		If LoadFlag = LoadControlStatus.Loading Then eventArgs.Cancel = True
	End Sub
	''' <summary>
	''' Identical in effect to numContRed1_ValueChanged: whichever of the three boxes changed, the
	''' call and its arguments are the same.
	''' </summary>
	Private Sub numContGreen1_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen1.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Argument order stays red, green, blue regardless of which box raised the event; for
		' example, Green1 moving from 50 to 60 with Red1 = 35 and Blue1 = 70 leads to SCOSend(1,
		' 35, 60, 70).
		rMsg = SCOSend(1, numContRed1.Value, numContGreen1.Value, numContBlue1.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' Same select-all-on-enter behaviour for the blue box of group 1.
	''' </summary>
	Private Sub numContBlue1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue1.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContBlue1_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue1.LostFocus
		Call mNumericUpDownLostFocus(numContBlue1)
	End Sub
	''' <summary>
	''' Completes the group-1 set: the red, green and blue boxes of group 1 each hold focus during a
	''' send.
	''' </summary>
	Private Sub numContBlue1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles numContBlue1.Validating
		If LoadFlag = LoadControlStatus.Loading Then eventArgs.Cancel = True
	End Sub
	''' <summary>
	''' A blue-only edit still resends red and green, because SCOSend always receives all three
	''' current values.
	''' </summary>
	Private Sub numContBlue1_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue1.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(1, numContRed1.Value, numContGreen1.Value, numContBlue1.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' Group 2 repeats the group-1 contrast wiring with its own three boxes.
	''' </summary>
	Private Sub numContRed2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed2.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContRed2_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed2.LostFocus
		Call mNumericUpDownLostFocus(numContRed2)
	End Sub
	''' <summary>
	''' Keeps numContRed2 focused while LoadFlag is Loading, as in group 1.
	''' </summary>
	Private Sub numContRed2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles numContRed2.Validating
		If LoadFlag = LoadControlStatus.Loading Then eventArgs.Cancel = True
	End Sub
	''' <summary>
	''' Sends the group-2 set only when LoadFlag is Loaded, and blocks nested sends while SCOSend
	''' runs.
	''' </summary>
	Private Sub numContRed2_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed2.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Uses 2 as the group number and reads the three group-2 boxes, never those of another
		' group, so every box of a group sends the same triple.
		rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numContGreen2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen2.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContGreen2_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen2.LostFocus
		Call mNumericUpDownLostFocus(numContGreen2)
	End Sub
	Private Sub numContGreen2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles numContGreen2.Validating
		If LoadFlag = LoadControlStatus.Loading Then eventArgs.Cancel = True
	End Sub
	''' <summary>
	''' Same as numContRed2_ValueChanged; the green box produces the same call.
	''' </summary>
	Private Sub numContGreen2_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen2.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numContBlue2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue2.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContBlue2_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue2.LostFocus
		Call mNumericUpDownLostFocus(numContBlue2)
	End Sub
	Private Sub numContBlue2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles numContBlue2.Validating
		If LoadFlag = LoadControlStatus.Loading Then eventArgs.Cancel = True
	End Sub
	''' <summary>
	''' Same as numContRed2_ValueChanged; editing Blue2 to 0 with Red2 = 10 and Green2 = 20 leads to
	''' SCOSend(2, 10, 20, 0).
	''' </summary>
	Private Sub numContBlue2_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue2.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(2, numContRed2.Value, numContGreen2.Value, numContBlue2.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' Group 3's boxes are named with a capital N (NumContRed3 and so on); the Handles clauses must
	''' match those exact field names.
	''' </summary>
	Private Sub NumContRed3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumContRed3.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub NumContRed3_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumContRed3.LostFocus
		Call mNumericUpDownLostFocus(NumContRed3)
	End Sub
	''' <summary>
	''' Group-3 handlers have only Enter, LostFocus and ValueChanged, so nothing here cancels a
	''' focus change while a group-3 send runs.
	''' </summary>
	Private Sub NumContRed3_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumContRed3.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Same red, green, blue triple send as in groups 1 and 2, with 3 as the group number.
		rMsg = SCOSend(3, NumContRed3.Value, NumContGreen3.Value, NumContBlue3.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub NumContGreen3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumContGreen3.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub NumContGreen3_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumContGreen3.LostFocus
		Call mNumericUpDownLostFocus(NumContGreen3)
	End Sub
	''' <summary>
	''' Same as NumContRed3_ValueChanged, raised by the green box.
	''' </summary>
	Private Sub NumContGreen3_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumContGreen3.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(3, NumContRed3.Value, NumContGreen3.Value, NumContBlue3.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub NumContBlue3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumContBlue3.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub NumContBlue3_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumContBlue3.LostFocus
		Call mNumericUpDownLostFocus(NumContBlue3)
	End Sub
	''' <summary>
	''' Same as NumContRed3_ValueChanged, raised by the blue box.
	''' </summary>
	Private Sub NumContBlue3_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumContBlue3.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(3, NumContRed3.Value, NumContGreen3.Value, NumContBlue3.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' Group 4 follows the group-3 form: Enter, LostFocus and ValueChanged only.
	''' </summary>
	Private Sub numContRed4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed4.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContRed4_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed4.LostFocus
		Call mNumericUpDownLostFocus(numContRed4)
	End Sub
	''' <summary>
	''' Any group-4 edit resends all three group-4 values under the LoadFlag gate.
	''' </summary>
	Private Sub numContRed4_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed4.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Example: Red4 = 1, Green4 = 2 and Blue4 = 3 lead to SCOSend(4, 1, 2, 3) after any one of
		' the three changes.
		rMsg = SCOSend(4, numContRed4.Value, numContGreen4.Value, numContBlue4.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numContGreen4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen4.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContGreen4_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen4.LostFocus
		Call mNumericUpDownLostFocus(numContGreen4)
	End Sub
	''' <summary>
	''' Same as numContRed4_ValueChanged, raised by the green box.
	''' </summary>
	Private Sub numContGreen4_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen4.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(4, numContRed4.Value, numContGreen4.Value, numContBlue4.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numContBlue4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue4.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContBlue4_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue4.LostFocus
		Call mNumericUpDownLostFocus(numContBlue4)
	End Sub
	''' <summary>
	''' Same as numContRed4_ValueChanged, raised by the blue box.
	''' </summary>
	Private Sub numContBlue4_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue4.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(4, numContRed4.Value, numContGreen4.Value, numContBlue4.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' Group 5 repeats the group-4 contrast wiring.
	''' </summary>
	Private Sub numContRed5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed5.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContRed5_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed5.LostFocus
		Call mNumericUpDownLostFocus(numContRed5)
	End Sub
	''' <summary>
	''' Gates and sends the group-5 triple in the same way as the other contrast groups.
	''' </summary>
	Private Sub numContRed5_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed5.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Uses 5 as the group number with the three group-5 boxes in red, green, blue order.
		rMsg = SCOSend(5, numContRed5.Value, numContGreen5.Value, numContBlue5.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numContGreen5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen5.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContGreen5_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen5.LostFocus
		Call mNumericUpDownLostFocus(numContGreen5)
	End Sub
	Private Sub numContGreen5_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen5.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(5, numContRed5.Value, numContGreen5.Value, numContBlue5.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numContBlue5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue5.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContBlue5_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue5.LostFocus
		Call mNumericUpDownLostFocus(numContBlue5)
	End Sub
	''' <summary>
	''' Same as numContRed5_ValueChanged, raised by the blue box.
	''' </summary>
	Private Sub numContBlue5_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue5.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(5, numContRed5.Value, numContGreen5.Value, numContBlue5.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' The contrast group after 5 uses 7; no box in this file uses 6 with any of the send routines.
	''' </summary>
	Private Sub numContRed7_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed7.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContRed7_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed7.LostFocus
		Call mNumericUpDownLostFocus(numContRed7)
	End Sub
	''' <summary>
	''' Gates and sends the group-7 triple in the same way as the other contrast groups.
	''' </summary>
	Private Sub numContRed7_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContRed7.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Uses 7 as the group number with the red, green and blue boxes of group 7.
		rMsg = SCOSend(7, numContRed7.Value, numContGreen7.Value, numContBlue7.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numContGreen7_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen7.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContGreen7_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen7.LostFocus
		Call mNumericUpDownLostFocus(numContGreen7)
	End Sub
	Private Sub numContGreen7_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContGreen7.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(7, numContRed7.Value, numContGreen7.Value, numContBlue7.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numContBlue7_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue7.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numContBlue7_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue7.LostFocus
		Call mNumericUpDownLostFocus(numContBlue7)
	End Sub
	''' <summary>
	''' Same as numContRed7_ValueChanged, raised by the blue box.
	''' </summary>
	Private Sub numContBlue7_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numContBlue7.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SCOSend(7, numContRed7.Value, numContGreen7.Value, numContBlue7.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' Each hue box has a single value, so its handlers follow the brightness pattern rather than
	''' the three-value contrast one.
	''' </summary>
	Private Sub numHue1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue1.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numHue1_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue1.LostFocus
		Call mNumericUpDownLostFocus(numHue1)
	End Sub
	''' <summary>
	''' Holds focus in numHue1 while any send is in progress, as the group-1 contrast boxes do.
	''' </summary>
	Private Sub numHue1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles numHue1.Validating
		If LoadFlag = LoadControlStatus.Loading Then eventArgs.Cancel = True
	End Sub
	''' <summary>
	''' Sends only when Loaded, and blocks nested sends during SHUSend.
	''' </summary>
	Private Sub numHue1_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue1.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Passes 1 and the single hue value; for example, setting numHue1 to -10 leads to
		' SHUSend(1, -10), if the box's range allows that value.
		rMsg = SHUSend(1, numHue1.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numHue2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue2.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numHue2_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue2.LostFocus
		Call mNumericUpDownLostFocus(numHue2)
	End Sub
	Private Sub numHue2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles numHue2.Validating
		If LoadFlag = LoadControlStatus.Loading Then eventArgs.Cancel = True
	End Sub
	''' <summary>
	''' Same gate-send-reopen pattern as numHue1, with 2 as the first argument.
	''' </summary>
	Private Sub numHue2_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue2.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' The result replaces the one stored in rMsg by any earlier send, since every handler
		' writes the same field.
		rMsg = SHUSend(2, numHue2.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' NumHue3 is named with a capital N like the group-3 contrast boxes; its Enter handler selects
	''' text in the same way.
	''' </summary>
	Private Sub NumHue3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumHue3.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub NumHue3_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumHue3.LostFocus
		Call mNumericUpDownLostFocus(NumHue3)
	End Sub
	''' <summary>
	''' The hue boxes for 3, 4, 5 and 7 have no Validating handler, so focus can move away from them
	''' during a send.
	''' </summary>
	Private Sub NumHue3_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumHue3.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Sends 3 with NumHue3's value, gated by LoadFlag in the same way as the other hue boxes.
		rMsg = SHUSend(3, NumHue3.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numHue4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue4.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numHue4_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue4.LostFocus
		Call mNumericUpDownLostFocus(numHue4)
	End Sub
	''' <summary>
	''' Same hue send pattern with 4.
	''' </summary>
	Private Sub numHue4_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue4.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SHUSend(4, numHue4.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numHue5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue5.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numHue5_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue5.LostFocus
		Call mNumericUpDownLostFocus(numHue5)
	End Sub
	''' <summary>
	''' Same hue send pattern with 5.
	''' </summary>
	Private Sub numHue5_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue5.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SHUSend(5, numHue5.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	Private Sub numHue7_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue7.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numHue7_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue7.LostFocus
		Call mNumericUpDownLostFocus(numHue7)
	End Sub
	''' <summary>
	''' Same hue send pattern with 7, matching the numbers used by the brightness and contrast
	''' boxes.
	''' </summary>
	Private Sub numHue7_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numHue7.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		rMsg = SHUSend(7, numHue7.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
	''' <summary>
	''' numSat1 is the only box in this file sent through SSTSend; it selects its text on entry in
	''' the same way as the others.
	''' </summary>
	Private Sub numSat1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numSat1.Enter
		Try
			If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
			CType(ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
		Catch eventExceptione As System.Exception
		End Try
	End Sub
	Private Sub numSat1_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numSat1.LostFocus
		Call mNumericUpDownLostFocus(numSat1)
	End Sub
	''' <summary>
	''' Holds focus in numSat1 while a send is in progress, matching numHue1 and the group-1
	''' contrast boxes.
	''' </summary>
	Private Sub numSat1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles numSat1.Validating
		If LoadFlag = LoadControlStatus.Loading Then eventArgs.Cancel = True
	End Sub
	''' <summary>
	''' Follows the same LoadFlag gate as every other ValueChanged handler here, so a change made
	''' while another send is running is not sent.
	''' </summary>
	Private Sub numSat1_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numSat1.ValueChanged
		If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
		LoadFlag = LoadControlStatus.Loading
		' Passes 1 and the box's single value, and the result goes to rMsg as with the other send
		' routines.
		rMsg = SSTSend(1, numSat1.Value)
		LoadFlag = LoadControlStatus.Loaded
	End Sub
End Class
End Namespace
