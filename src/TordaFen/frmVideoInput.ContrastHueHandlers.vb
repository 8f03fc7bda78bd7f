Namespace TordaFen
Partial Public Class frmVideoInput
    Inherits Form

#Region "   Windows Form Designer generated code "

#End Region

#Region "   m - Module-level mVariables "

#End Region

#Region "   Form-level Events "

#End Region

#Region "   Form-level Methods "


#End Region

#Region "   Form-level Routines "

#End Region

#Region "   User Routines "

#End Region

#Region "   General Events "

#End Region

#Region "   == Video Settings =="

#Region "   Video Outputs"
    ''' <summary>
    ''' The up-down that raised Enter keeps its edit box at
    ''' child index 1. Selecting the text lets typed digits replace the old value.
    ''' </summary>
    Private Sub numContGreen5_Enter(sender As Object, e As EventArgs) Handles numContGreen5.Enter
        ' Text is selected only in the idle state, so focus changes made while loading or sending
        ' leave the text untouched.
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        ' The With block works on whichever up-down raised Enter, so the body is identical across
        ' all the handlers below; a sender that is not a Control would fail the cast.
        With CType(sender, Control)
            ' If child 1 is not a TextBox the cast throws InvalidCastException. Example: with 45
            ' shown, tabbing in highlights 45, and typing 7 leaves 7 rather than 457.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    ''' <summary>
    ''' Runs every time focus is lost, whatever LoadFlag is.
    ''' </summary>
    Private Sub numContGreen5_LostFocus(sender As Object, e As EventArgs) Handles numContGreen5.LostFocus
        ' The control is passed by its field, not through sender, so the helper always receives
        ' numContGreen5 however the event was raised.
        mNumericUpDownLostFocus(numContGreen5)
    End Sub

    ''' <summary>
    ''' Setting Handled on the wheel event stops the up-down from stepping its value. So the wheel
    ''' changes a value only when LoadFlag is 2, and no ValueChanged arises from it while loading or
    ''' sending.
    ''' </summary>
    Private Sub numContGreen5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen5.MouseWheel
        ' At noEvent the up-down keeps its default wheel stepping, and that step raises
        ' ValueChanged, which then sends.
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' The signature only promises MouseEventArgs. The wheel can be swallowed only when the
        ' runtime object is the HandledMouseEventArgs subclass; otherwise the step still happens.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    ''' <summary>
    ''' Validating runs when focus tries to leave. Cancelling it only while LoadFlag is 1 keeps
    ''' focus on this control until the current send has finished.
    ''' </summary>
    Private Sub numContGreen5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen5.Validating
        ' At noEvent, and at any value other than InEvent, validation is left alone and focus
        ' moves normally.
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        ' A cancelled Validating also keeps the Validated event from firing for this focus change.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' One contrast command carries all three colours of a channel. So a change to any one colour
    ''' resends the current red, green and blue together, read from the channel-5 controls.
    ''' </summary>
    Private Sub numContGreen5_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen5.ValueChanged
        ' The three locals hold the whole channel as Integers so that one call can carry them
        ' together.
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        ' At any LoadFlag other than 2, for example while the form loads values or a send is
        ' running, the change is not sent to the device.
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

        ' LoadFlag 1 marks a send in progress. The guard above only acts at 2, so value changes
        ' raised while this send runs do not start a second send. Values other than 1 or 2 block
        ' sending too.
        LoadFlag = EnumLoadFlag.InEvent

        ' Value is Decimal. Assigning it to Integer rounds to the nearest whole number, with ties
        ' going to even: 12.5 becomes 12 and 13.5 becomes 14.
        wRed = numContRed5.Value
        ' The control that raised the event is read like the others; by the time ValueChanged
        ' fires, its Value already holds the new number.
        wGreen = numContGreen5.Value
        ' Example: red 10, green changed to 20, blue 30 results in SCOSend(5, 10, 20, 30).
        wBlue = numContBlue5.Value
        ' The channel number passed must match the suffix of the controls read above. A mismatch
        ' would write one channel's colours to another.
        rMsg = SCOSend(5, wRed, wGreen, wBlue)

        ' Restoring 2 re-enables sending, the mouse wheel and Enter text selection, and lets focus
        ' leave again. If it is skipped, every handler here stays inert.
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContBlue5_Enter(sender As Object, e As EventArgs) Handles numContBlue5.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' Same selection as for green: only at noEvent is the edit text highlighted, so a
            ' typed value replaces it.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContBlue5_LostFocus(sender As Object, e As EventArgs) Handles numContBlue5.LostFocus
        ' No LoadFlag guard here, so the helper also runs if focus is lost while a send is marked
        ' in progress.
        mNumericUpDownLostFocus(numContBlue5)
    End Sub

    Private Sub numContBlue5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue5.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Swallowing the wheel while a send runs keeps the displayed blue equal to the value being
        ' sent.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContBlue5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue5.Validating
        ' Within this file LoadFlag becomes InEvent only inside a ValueChanged handler, just
        ' before a send, so this cancel applies only during that window.
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same rule as green: a blue change resends all three channel-5 colours.
    ''' </summary>
    Private Sub numContBlue5_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue5.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        ' Example: when the form sets numContBlue5.Value while LoadFlag holds a load state, this
        ' returns at once and nothing reaches the device.
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        ' The flag is set before the reads and the send, so any ValueChanged raised during them
        ' stops at the guard above instead of sending again.
        LoadFlag = EnumLoadFlag.InEvent

        ' Red and green go out unchanged alongside the new blue.
        wRed = numContRed5.Value
        wGreen = numContGreen5.Value
        wBlue = numContBlue5.Value
        ' rMsg is a field shared with SHUSend and SSTSend, so after any send it holds the result
        ' of the most recent one.
        rMsg = SCOSend(5, wRed, wGreen, wBlue)

        ' This line runs only if SCOSend returns normally; an exception from it leaves LoadFlag at
        ' InEvent.
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContRed6_Enter(sender As Object, e As EventArgs) Handles numContRed6.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' A control that is Entered during a load or send keeps its text unselected, even
            ' after the flag returns to noEvent.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContRed6_LostFocus(sender As Object, e As EventArgs) Handles numContRed6.LostFocus
        ' Each up-down hands itself to the same helper, so any change there affects every
        ' contrast, hue and saturation control here.
        mNumericUpDownLostFocus(numContRed6)
    End Sub

    Private Sub numContRed6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed6.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Marking the event handled affects only this wheel notch; the next notch is checked
        ' against LoadFlag again.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContRed6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed6.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        ' The check is for InEvent exactly, so load states set elsewhere never hold focus in
        ' place.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Channel 6: reads the channel-6 controls and sends to channel 6.
    ''' </summary>
    Private Sub numContRed6_ValueChanged(sender As Object, e As EventArgs) Handles numContRed6.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        ' Channel 6 follows the same guard, flag and send order as channel 5.
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent

        ' Example: red 0, green 128, blue 255 on the channel-6 controls results in SCOSend(6, 0,
        ' 128, 255).
        wRed = numContRed6.Value
        wGreen = numContGreen6.Value
        wBlue = numContBlue6.Value

        ' The first argument must stay 6 to match the numCont…6 controls read just above.
        rMsg = SCOSend(6, wRed, wGreen, wBlue)

        ' Returning to noEvent also re-enables Enter selection and wheel stepping on every control
        ' in this file.
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContGreen6_Enter(sender As Object, e As EventArgs) Handles numContGreen6.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' Highlights the green-6 edit text so that typed digits replace the old value.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContGreen6_LostFocus(sender As Object, e As EventArgs) Handles numContGreen6.LostFocus
        mNumericUpDownLostFocus(numContGreen6)
    End Sub

    Private Sub numContGreen6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen6.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Wheel events over green 6 during a send are dropped, not queued, so they never turn into
        ' a later send.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContGreen6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen6.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    Private Sub numContGreen6_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen6.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        ' A green-6 change set by code while LoadFlag is not noEvent is shown on screen but not
        ' sent.
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent

        wRed = numContRed6.Value
        wGreen = numContGreen6.Value
        ' Blue is read after green, so a green edit sends the blue value as it stood at that
        ' moment.
        wBlue = numContBlue6.Value
        rMsg = SCOSend(6, wRed, wGreen, wBlue)

        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContBlue6_Enter(sender As Object, e As EventArgs) Handles numContBlue6.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' Child 1 is taken to be the edit box here, as in every Enter handler in this file.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContBlue6_LostFocus(sender As Object, e As EventArgs) Handles numContBlue6.LostFocus
        mNumericUpDownLostFocus(numContBlue6)
    End Sub

    Private Sub numContBlue6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue6.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Only a HandledMouseEventArgs can be swallowed; any other argument type leaves the wheel
        ' working.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContBlue6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue6.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    Private Sub numContBlue6_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue6.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        ' The flag is set immediately after the guard, before any control is read.
        LoadFlag = EnumLoadFlag.InEvent

        wRed = numContRed6.Value
        wGreen = numContGreen6.Value
        wBlue = numContBlue6.Value
        ' The channel-6 colours are sent together: red and green as they stand and blue as just
        ' changed.
        rMsg = SCOSend(6, wRed, wGreen, wBlue)

        ' Without this reset, every later ValueChanged in the file would stop at its guard.
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    ''' <summary>
    ''' Channel 7 follows the same Enter, LostFocus, wheel and Validating rules as channel 5.
    ''' </summary>
    Private Sub numContRed7_Enter(sender As Object, e As EventArgs) Handles numContRed7.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' Highlighting happens on Enter only, so clicking into text that already has focus
            ' keeps the caret where it is.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContRed7_LostFocus(sender As Object, e As EventArgs) Handles numContRed7.LostFocus
        ' The LostFocus helper receives the channel-7 red control directly.
        mNumericUpDownLostFocus(numContRed7)
    End Sub

    Private Sub numContRed7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed7.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContRed7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed7.Validating
        ' Cancel only while a send is flagged; otherwise red 7 gives up focus normally.
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Channel 7: reads the channel-7 controls and sends to channel 7.
    ''' </summary>
    Private Sub numContRed7_ValueChanged(sender As Object, e As EventArgs) Handles numContRed7.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        ' The guard and this assignment run back to back, so a second ValueChanged arriving during
        ' this send finds InEvent and returns.
        LoadFlag = EnumLoadFlag.InEvent

        ' A fractional value such as 7.5 becomes 8 and 6.5 becomes 6, because of the half-to-even
        ' rule.
        wRed = numContRed7.Value
        wGreen = numContGreen7.Value
        wBlue = numContBlue7.Value
        ' The channel argument 7 matches the numCont…7 controls read above.
        rMsg = SCOSend(7, wRed, wGreen, wBlue)

        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContGreen7_Enter(sender As Object, e As EventArgs) Handles numContGreen7.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContGreen7_LostFocus(sender As Object, e As EventArgs) Handles numContGreen7.LostFocus
        mNumericUpDownLostFocus(numContGreen7)
    End Sub

    Private Sub numContGreen7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen7.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Wheel input is dropped whenever LoadFlag is not noEvent, including load states set
        ' outside this file.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContGreen7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen7.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    Private Sub numContGreen7_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen7.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent

        wRed = numContRed7.Value
        wGreen = numContGreen7.Value
        wBlue = numContBlue7.Value
        ' Green 7 sends all three channel-7 colours, the same as red 7 and blue 7.
        rMsg = SCOSend(7, wRed, wGreen, wBlue)

        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContBlue7_Enter(sender As Object, e As EventArgs) Handles numContBlue7.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContBlue7_LostFocus(sender As Object, e As EventArgs) Handles numContBlue7.LostFocus
        mNumericUpDownLostFocus(numContBlue7)
    End Sub

    Private Sub numContBlue7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue7.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Swallowed whenever LoadFlag is anything other than noEvent.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContBlue7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue7.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    Private Sub numContBlue7_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue7.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent

        wRed = numContRed7.Value
        wGreen = numContGreen7.Value
        wBlue = numContBlue7.Value
        ' Example: red 5, green 5, blue changed to 9 gives SCOSend(7, 5, 5, 9).
        rMsg = SCOSend(7, wRed, wGreen, wBlue)

        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContRed8_Enter(sender As Object, e As EventArgs) Handles numContRed8.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' Selecting on Enter only when idle means focus moved by code while loading does not
            ' highlight text.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContRed8_LostFocus(sender As Object, e As EventArgs) Handles numContRed8.LostFocus
        mNumericUpDownLostFocus(numContRed8)
    End Sub

    Private Sub numContRed8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed8.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Wheel steps are blocked during a send so that the shown red 8 cannot drift from the
        ' value being sent.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContRed8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed8.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Channel 8: reads the channel-8 controls and sends to channel 8.
    ''' </summary>
    Private Sub numContRed8_ValueChanged(sender As Object, e As EventArgs) Handles numContRed8.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        ' Channel 8 uses the same one-at-a-time send rule: the flag is taken here and released
        ' after SCOSend.
        LoadFlag = EnumLoadFlag.InEvent

        wRed = numContRed8.Value
        wGreen = numContGreen8.Value
        wBlue = numContBlue8.Value
        ' If any of the three reads referred to another channel's control, that channel's value
        ' would be sent to channel 8.
        rMsg = SCOSend(8, wRed, wGreen, wBlue)

        ' The flag goes back to noEvent whether or not SCOSend reported success, because no result
        ' is checked here.
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContGreen8_Enter(sender As Object, e As EventArgs) Handles numContGreen8.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContGreen8_LostFocus(sender As Object, e As EventArgs) Handles numContGreen8.LostFocus
        mNumericUpDownLostFocus(numContGreen8)
    End Sub

    Private Sub numContGreen8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen8.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContGreen8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen8.Validating
        ' Holding focus here while LoadFlag is InEvent keeps the user on green 8 until the running
        ' handler resets the flag.
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    Private Sub numContGreen8_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen8.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent

        wRed = numContRed8.Value
        wGreen = numContGreen8.Value
        wBlue = numContBlue8.Value
        ' The SCOSend result replaces rMsg, overwriting whatever reply was stored before.
        rMsg = SCOSend(8, wRed, wGreen, wBlue)

        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContBlue8_Enter(sender As Object, e As EventArgs) Handles numContBlue8.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContBlue8_LostFocus(sender As Object, e As EventArgs) Handles numContBlue8.LostFocus
        mNumericUpDownLostFocus(numContBlue8)
    End Sub

    Private Sub numContBlue8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue8.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Same wheel rule as the other contrast up-downs.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContBlue8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue8.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    Private Sub numContBlue8_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue8.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent

        wRed = numContRed8.Value
        wGreen = numContGreen8.Value
        wBlue = numContBlue8.Value
        ' Blue 8 sends the full channel-8 triple.
        rMsg = SCOSend(8, wRed, wGreen, wBlue)

        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContRed9_Enter(sender As Object, e As EventArgs) Handles numContRed9.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' Typing into the highlighted text replaces the whole value in one step.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContRed9_LostFocus(sender As Object, e As EventArgs) Handles numContRed9.LostFocus
        mNumericUpDownLostFocus(numContRed9)
    End Sub

    Private Sub numContRed9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContRed9.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' No send can start from the wheel while LoadFlag is not noEvent.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContRed9_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContRed9.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Channel 9: reads the channel-9 controls and sends to channel 9.
    ''' </summary>
    Private Sub numContRed9_ValueChanged(sender As Object, e As EventArgs) Handles numContRed9.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent

        wRed = numContRed9.Value
        wGreen = numContGreen9.Value
        wBlue = numContBlue9.Value
        ' Channel 9 is the last contrast channel handled in this file; its red, green and blue
        ' handlers all call SCOSend with 9.
        rMsg = SCOSend(9, wRed, wGreen, wBlue)

        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContGreen9_Enter(sender As Object, e As EventArgs) Handles numContGreen9.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContGreen9_LostFocus(sender As Object, e As EventArgs) Handles numContGreen9.LostFocus
        mNumericUpDownLostFocus(numContGreen9)
    End Sub

    Private Sub numContGreen9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContGreen9.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Wheel steps over green 9 are ignored during a send or while loading.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContGreen9_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContGreen9.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub

    Private Sub numContGreen9_ValueChanged(sender As Object, e As EventArgs) Handles numContGreen9.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent

        wRed = numContRed9.Value
        wGreen = numContGreen9.Value
        wBlue = numContBlue9.Value
        ' Example: red 1, green changed to 2, blue 3 gives SCOSend(9, 1, 2, 3).
        rMsg = SCOSend(9, wRed, wGreen, wBlue)

        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numContBlue9_Enter(sender As Object, e As EventArgs) Handles numContBlue9.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numContBlue9_LostFocus(sender As Object, e As EventArgs) Handles numContBlue9.LostFocus
        mNumericUpDownLostFocus(numContBlue9)
    End Sub

    Private Sub numContBlue9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numContBlue9.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numContBlue9_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numContBlue9.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        ' A cancelled Validating keeps blue 9 focused until LoadFlag leaves InEvent.
        e.Cancel = True
    End Sub

    Private Sub numContBlue9_ValueChanged(sender As Object, e As EventArgs) Handles numContBlue9.ValueChanged
        Dim wRed As Integer
        Dim wGreen As Integer
        Dim wBlue As Integer

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent

        wRed = numContRed9.Value
        wGreen = numContGreen9.Value
        wBlue = numContBlue9.Value
        rMsg = SCOSend(9, wRed, wGreen, wBlue)

        ' Releasing the flag here closes the last contrast send path in the file.
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

#End Region

#End Region

#Region "   HUE Outputs"

    ''' <summary>
    ''' Sends one hue value for one channel and returns the device reply, or "" if the reply does
    ''' not echo the command. The return type is Object, but it always holds a String here.
    ''' </summary>
    Private Function SHUSend(ByVal pCh As Integer, pValue As Integer) As Object
        ' write hue
        SHUSend = ""
        '   save message
        wMsg = "@SHU," & pCh & "," & pValue
        ' The reply is accepted only if it contains the exact command text, wherever it appears.
        ' This is a containment test, not equality, so a reply holding "@SHU,1,10" also passes for
        ' "@SHU,1,1". InStr returns 0 when the reply is empty or Nothing, which counts as a
        ' failure.
        rMsg = mSendMessage(wMsg, True, 3, True, True)

        '   test for correct response
        If InStr(rMsg, wMsg) = 0 Then
            ' On a failed or unechoed reply the operator sees a red status-bar message and the
            ' function returns "". The caller then stores that "" in rMsg, overwriting the device
            ' reply.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            ' Exit Function returns the value last given to the function name, here the "" set on
            ' entry; wMsg still holds the command that failed.
            Exit Function
        End If
        ' Only reached when the echo check passed.
        SHUSend = rMsg
    End Function

    Private Sub numHue1_Enter(sender As Object, e As EventArgs) Handles numHue1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' Hue up-downs use the same child-1 TextBox selection as the contrast controls.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numHue1_LostFocus(sender As Object, e As EventArgs) Handles numHue1.LostFocus
        ' Hue controls share the LostFocus helper with the contrast and saturation controls.
        mNumericUpDownLostFocus(numHue1)
    End Sub

    Private Sub numHue1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue1.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Swallowing the wheel stops a hue step from raising ValueChanged while LoadFlag is not
        ' noEvent.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numHue1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        ' Same focus hold as the contrast controls while a send is flagged.
        e.Cancel = True
    End Sub


    ''' <summary>
    ''' The Decimal Value is converted to SHUSend's Integer parameter, rounding half to even. The
    ''' hue number in the handler name is the channel sent.
    ''' </summary>
    Private Sub numHue1_ValueChanged(sender As Object, e As EventArgs) Handles numHue1.ValueChanged

        ' Hue sends one value per channel, so unlike contrast no sibling controls are read.
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' For example, numHue1 at 12 sends "@SHU,1,12".
        rMsg = SHUSend(1, numHue1.Value)
        ' The flag returns to noEvent even when SHUSend returned "" after a failed echo.
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numHue2_Enter(sender As Object, e As EventArgs) Handles numHue2.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numHue2_LostFocus(sender As Object, e As EventArgs) Handles numHue2.LostFocus
        mNumericUpDownLostFocus(numHue2)
    End Sub

    Private Sub numHue2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue2.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numHue2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue2.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub


    Private Sub numHue2_ValueChanged(sender As Object, e As EventArgs) Handles numHue2.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' Example: numHue2 at 30 sends "@SHU,2,30"; a reply containing that text is stored in
        ' rMsg, any other reply leaves rMsg as "".
        rMsg = SHUSend(2, numHue2.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    ''' <summary>
    ''' The control name starts with a capital N here and must stay as spelled for Handles to bind.
    ''' </summary>
    Private Sub NumHue3_Enter(sender As Object, e As EventArgs) Handles NumHue3.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' Selection runs on the control that raised Enter, here NumHue3.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub NumHue3_LostFocus(sender As Object, e As EventArgs) Handles NumHue3.LostFocus
        mNumericUpDownLostFocus(NumHue3)
    End Sub

    Private Sub NumHue3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumHue3.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub NumHue3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumHue3.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub


    ''' <summary>
    ''' Sends to channel 3 using the NumHue3 control.
    ''' </summary>
    Private Sub NumHue3_ValueChanged(sender As Object, e As EventArgs) Handles NumHue3.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' The Handles clause and this line both name NumHue3, so renaming the control means
        ' changing both.
        rMsg = SHUSend(3, NumHue3.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numHue4_Enter(sender As Object, e As EventArgs) Handles numHue4.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numHue4_LostFocus(sender As Object, e As EventArgs) Handles numHue4.LostFocus
        mNumericUpDownLostFocus(numHue4)
    End Sub

    Private Sub numHue4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue4.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numHue4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue4.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub


    Private Sub numHue4_ValueChanged(sender As Object, e As EventArgs) Handles numHue4.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' A fractional value such as 4.5 reaches SHUSend as 4 and 5.5 as 6, because of the
        ' half-to-even conversion into pValue.
        rMsg = SHUSend(4, numHue4.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numHue5_Enter(sender As Object, e As EventArgs) Handles numHue5.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numHue5_LostFocus(sender As Object, e As EventArgs) Handles numHue5.LostFocus
        mNumericUpDownLostFocus(numHue5)
    End Sub

    Private Sub numHue5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue5.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numHue5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue5.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub


    Private Sub numHue5_ValueChanged(sender As Object, e As EventArgs) Handles numHue5.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' Channel 5 hue goes out as "@SHU,5,value", separate from the channel-5 contrast triple
        ' that SCOSend sends.
        rMsg = SHUSend(5, numHue5.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numHue6_Enter(sender As Object, e As EventArgs) Handles numHue6.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numHue6_LostFocus(sender As Object, e As EventArgs) Handles numHue6.LostFocus
        mNumericUpDownLostFocus(numHue6)
    End Sub

    Private Sub numHue6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue6.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numHue6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue6.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub


    Private Sub numHue6_ValueChanged(sender As Object, e As EventArgs) Handles numHue6.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' Each hue send is one call to SHUSend; a failed echo shows the red status message and
        ' leaves rMsg as "".
        rMsg = SHUSend(6, numHue6.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numHue7_Enter(sender As Object, e As EventArgs) Handles numHue7.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numHue7_LostFocus(sender As Object, e As EventArgs) Handles numHue7.LostFocus

        ' No LoadFlag guard, so the helper also runs while a hue send is in progress.
        mNumericUpDownLostFocus(numHue7)
    End Sub

    Private Sub numHue7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue7.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numHue7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue7.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub


    Private Sub numHue7_ValueChanged(sender As Object, e As EventArgs) Handles numHue7.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' Example: numHue7 at 0 sends "@SHU,7,0".
        rMsg = SHUSend(7, numHue7.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numHue8_Enter(sender As Object, e As EventArgs) Handles numHue8.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numHue8_LostFocus(sender As Object, e As EventArgs) Handles numHue8.LostFocus

        mNumericUpDownLostFocus(numHue8)
    End Sub

    Private Sub numHue8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue8.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Same wheel rule as every other up-down in this file.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numHue8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue8.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub


    Private Sub numHue8_ValueChanged(sender As Object, e As EventArgs) Handles numHue8.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' The shared rMsg now holds either the echoed hue reply or "".
        rMsg = SHUSend(8, numHue8.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    Private Sub numHue9_Enter(sender As Object, e As EventArgs) Handles numHue9.Enter

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numHue9_LostFocus(sender As Object, e As EventArgs) Handles numHue9.LostFocus

        mNumericUpDownLostFocus(numHue9)
    End Sub

    Private Sub numHue9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHue9.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numHue9_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numHue9.Validating

        ' Focus stays on numHue9 only while LoadFlag is InEvent.
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub


    Private Sub numHue9_ValueChanged(sender As Object, e As EventArgs) Handles numHue9.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' numHue9 is the last hue channel handled here.
        rMsg = SHUSend(9, numHue9.Value)
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

#End Region

#Region "   Saturation Outputs"

    Private Function SSTSend(ByVal pCh As Integer, pValue As Integer) As String
        ' write saturation
        SSTSend = ""
        '   save message
        wMsg = "@SST," & pCh & "," & pValue
        ' The reply must contain the exact command text. An empty or Nothing reply fails the
        ' check.
        rMsg = mSendMessage(wMsg, True, 3, True, True)

        '   test for correct response
        If InStr(rMsg, wMsg) = 0 Then
            ' On failure the caller's rMsg becomes "" and the status bar shows the same red
            ' message as for hue.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            ' The function keeps the "" assigned on entry, and rMsg in the caller becomes "".
            Exit Function
        End If
        ' Reached only when the reply contains the command: for "@SST,2,40" a reply holding
        ' "@SST,2,400" also passes, while "@SST,2,4" does not.
        SSTSend = rMsg
    End Function

    Private Sub numSat1_Enter(sender As Object, e As EventArgs) Handles numSat1.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' Saturation up-downs select their edit text in the same way as the hue and contrast
            ' controls.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numSat1_LostFocus(sender As Object, e As EventArgs) Handles numSat1.LostFocus
        mNumericUpDownLostFocus(numSat1)
    End Sub

    Private Sub numSat1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSat1.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Swallowing the wheel during a send keeps numSat1 from stepping.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    Private Sub numSat1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numSat1.Validating
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        e.Cancel = True
    End Sub


    ''' <summary>
    ''' While LoadFlag is 1 further changes are ignored, so only one saturation send runs at a time.
    ''' </summary>
    Private Sub numSat1_ValueChanged(sender As Object, e As EventArgs) Handles numSat1.ValueChanged

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        ' numSat1 always targets channel 1. The Decimal value is rounded half to even into the
        ' Integer parameter.
        rMsg = SSTSend(1, numSat1.Value)
        ' As in the other handlers, the reset runs only if SSTSend returns normally.
        LoadFlag = EnumLoadFlag.noEvent

    End Sub

    ''' <summary>
    ''' numSat2 follows the same Enter, LostFocus, wheel and Validating rules as the other up-downs.
    ''' </summary>
    Private Sub numSat2_Enter(sender As Object, e As EventArgs) Handles numSat2.Enter
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With CType(sender, Control)
            ' Highlights numSat2's edit text when it is entered with LoadFlag at noEvent.
            CType(.Controls(1), TextBox).SelectAll()
        End With
    End Sub

    Private Sub numSat2_LostFocus(sender As Object, e As EventArgs) Handles numSat2.LostFocus
        ' numSat2 passes itself to the same LostFocus helper as the other up-downs.
        mNumericUpDownLostFocus(numSat2)
    End Sub

    Private Sub numSat2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSat2.MouseWheel
        If LoadFlag = EnumLoadFlag.noEvent Then Exit Sub
        ' Only a HandledMouseEventArgs can be marked handled; other argument types leave the wheel
        ' stepping.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled() = True
    End Sub

    ''' <summary>
    ''' Cancelling here keeps focus on numSat2 while a send from another control is marked in
    ''' progress.
    ''' </summary>
    Private Sub numSat2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numSat2.Validating
        ' With LoadFlag at noEvent this returns at once, and the validation is not cancelled.
        If LoadFlag <> EnumLoadFlag.InEvent Then Exit Sub
        ' A cancelled validation also suppresses numSat2's Validated event for this attempt.
        e.Cancel = True
    End Sub

#End Region


End Class
End Namespace
