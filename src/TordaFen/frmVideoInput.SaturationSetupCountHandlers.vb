Imports System.ComponentModel

Namespace TordaFen
Partial Public Class frmVideoInput
    Inherits Form

    ''' <summary>
    ''' LoadFlag 2 means the form is idle and taking user input. It is set to 1 during the send so
    ''' that any ValueChanged raised meanwhile is skipped and does not send a second command. It is
    ''' set back to 2 afterwards. The other saturation, setup and count handlers follow the same
    ''' pattern.
    ''' </summary>
    Private Sub numSat2_ValueChanged(sender As Object, e As EventArgs) Handles numSat2.ValueChanged
        ' Any LoadFlag other than noEvent, InEvent included, skips the whole block. A value set on
        ' the box while the form is loading or already sending therefore reaches the box without
        ' any command going out.
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' CInt rounds to the nearest integer, with halves going to the even one, so 12.5 is
            ' sent as 12 and 13.5 as 14.
            rMsg = SSTSend(2, CInt(numSat2.Value))
            ' The flag returns to noEvent whatever SSTSend returned. rMsg is only stored here, and
            ' nothing in this handler reads it to decide anything.
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    ''' <summary>
    ''' Controls(1) is taken to be the text part of the NumericUpDown. Selecting all lets
    ''' typed digits replace the old value.
    ''' </summary>
    Private Sub NumSat3_Enter(sender As Object, e As EventArgs) Handles NumSat3.Enter
        ' sender is the NumericUpDown that raised Enter, and the double cast reaches its inner
        ' TextBox. The cast is skipped while the form is not idle, so focus moved during a load
        ' leaves the text unselected.
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub NumSat3_LostFocus(sender As Object, e As EventArgs) Handles NumSat3.LostFocus
        ' The box itself is handed to mNumericUpDownLostFocus with no LoadFlag test. It runs on
        ' every loss of focus, during a send as well as while idle.
        mNumericUpDownLostFocus(NumSat3)
    End Sub
    ''' <summary>
    ''' While the form is not idle, the wheel event is marked handled, so scrolling cannot change a
    ''' value mid-send or mid-load.
    ''' </summary>
    Private Sub NumSat3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumSat3.MouseWheel
        ' The TypeOf test guards the cast, since only HandledMouseEventArgs carries a Handled
        ' flag. While idle nothing is set, so the wheel steps the value, which raises ValueChanged
        ' and a send.
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    ''' <summary>
    ''' While a send is running (LoadFlag 1), validation is cancelled. This keeps focus in the box
    ''' until the handler has reset the flag.
    ''' </summary>
    Private Sub NumSat3_Validating(sender As Object, e As CancelEventArgs) Handles NumSat3.Validating
        ' Only InEvent cancels. The idle state, and any other LoadFlag state, let validation of
        ' the typed text go ahead.
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub NumSat3_ValueChanged(sender As Object, e As EventArgs) Handles NumSat3.ValueChanged
        ' The same guard as numSat2 applies. The flag is raised before the send and lowered after
        ' it, so this pair has to stay wrapped around the SSTSend call.
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' Channel 3 is written in by hand and must match the box. Copying this block for
            ' another box means changing both the control name and this number.
            rMsg = SSTSend(3, CInt(NumSat3.Value))
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    ''' <summary>
    ''' Boxes 4 to 9 repeat the NumSat3 handler set line for line. Only the control and the channel
    ''' number given to SSTSend change.
    ''' </summary>
    Private Sub numSat4_Enter(sender As Object, e As EventArgs) Handles numSat4.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSat4_LostFocus(sender As Object, e As EventArgs) Handles numSat4.LostFocus
        mNumericUpDownLostFocus(numSat4)
    End Sub
    Private Sub numSat4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSat4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSat4_Validating(sender As Object, e As CancelEventArgs) Handles numSat4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSat4_ValueChanged(sender As Object, e As EventArgs) Handles numSat4.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' rMsg takes whatever SSTSend returns for channel 4, replacing the reply left by any
            ' earlier box or command.
            rMsg = SSTSend(4, CInt(numSat4.Value))
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSat5_Enter(sender As Object, e As EventArgs) Handles numSat5.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSat5_LostFocus(sender As Object, e As EventArgs) Handles numSat5.LostFocus
        mNumericUpDownLostFocus(numSat5)
    End Sub
    Private Sub numSat5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSat5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSat5_Validating(sender As Object, e As CancelEventArgs) Handles numSat5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSat5_ValueChanged(sender As Object, e As EventArgs) Handles numSat5.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' Each saturation box sends only its own value on its own channel. Changing numSat5
            ' never re-sends the other boxes.
            rMsg = SSTSend(5, CInt(numSat5.Value))
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSat6_Enter(sender As Object, e As EventArgs) Handles numSat6.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSat6_LostFocus(sender As Object, e As EventArgs) Handles numSat6.LostFocus
        mNumericUpDownLostFocus(numSat6)
    End Sub
    Private Sub numSat6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSat6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSat6_Validating(sender As Object, e As CancelEventArgs) Handles numSat6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSat6_ValueChanged(sender As Object, e As EventArgs) Handles numSat6.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' The value is read from numSat6 after the flag is set, so it is the number the box
            ' holds at that moment, rounded by CInt.
            rMsg = SSTSend(6, CInt(numSat6.Value))
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSat7_Enter(sender As Object, e As EventArgs) Handles numSat7.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSat7_LostFocus(sender As Object, e As EventArgs) Handles numSat7.LostFocus
        mNumericUpDownLostFocus(numSat7)
    End Sub
    Private Sub numSat7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSat7.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSat7_Validating(sender As Object, e As CancelEventArgs) Handles numSat7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSat7_ValueChanged(sender As Object, e As EventArgs) Handles numSat7.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' Channel 7 pairs with numSat7 in the same fixed way as the other boxes.
            rMsg = SSTSend(7, CInt(numSat7.Value))
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSat8_Enter(sender As Object, e As EventArgs) Handles numSat8.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSat8_LostFocus(sender As Object, e As EventArgs) Handles numSat8.LostFocus
        mNumericUpDownLostFocus(numSat8)
    End Sub
    Private Sub numSat8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSat8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSat8_Validating(sender As Object, e As CancelEventArgs) Handles numSat8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSat8_ValueChanged(sender As Object, e As EventArgs) Handles numSat8.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' While this send runs, the wheel and Validating handlers of every saturation, setup
            ' and count box see InEvent and hold their own changes off.
            rMsg = SSTSend(8, CInt(numSat8.Value))
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSat9_Enter(sender As Object, e As EventArgs) Handles numSat9.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSat9_LostFocus(sender As Object, e As EventArgs) Handles numSat9.LostFocus
        mNumericUpDownLostFocus(numSat9)
    End Sub
    Private Sub numSat9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSat9.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSat9_Validating(sender As Object, e As CancelEventArgs) Handles numSat9.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSat9_ValueChanged(sender As Object, e As EventArgs) Handles numSat9.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' The last saturation box is channel 9. The setup boxes below use the same numbering,
            ' 1 to 9, but send through SSUSend.
            rMsg = SSTSend(9, CInt(numSat9.Value))
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Function SSUSend(pCh As Integer, pValue As NumericUpDown)

        ' This empty result is what the caller gets when the echo is missing. The red status
        ' message is the only other sign of failure.
        SSUSend = ""

        ' The value is doubled and truncated toward zero. For example, 7.5 gives "@SSU,3,15" on
        ' channel 3, and 7.7 also gives 15 because Fix(15.4) is 15.
        wMsg = "@SSU," & CStr(pCh) & "," & CStr(Fix(pValue.Value * 2))
        ' rMsg and wMsg are shared form fields. This overwrites whatever an earlier command left
        ' there, and the caller overwrites rMsg again with the return value.
        rMsg = mSendMessage(wMsg, True, 3, True, True)

        ' InStr returns 0 when the command text is absent from the reply. This covers an empty
        ' reply and a reply that differs in any character.
        If InStr(rMsg, wMsg) = 0 Then
            ' When the reply lacks the echo, STR081 is shown in red with the argument 3000 passed
            ' along. The function then ends, returning the empty string assigned at its start.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ' The whole reply is returned, not just the echoed part. Only containment was tested,
            ' so any text before or after the command passes through to the caller.
            Return rMsg
        End If
    End Function

    ''' <summary>
    ''' The setup boxes share the Enter, LostFocus, MouseWheel and Validating logic of the
    ''' saturation boxes. Only ValueChanged differs, by calling mDecimal5 first and then SSUSend.
    ''' </summary>
    Private Sub numSetup1_Enter(sender As Object, e As EventArgs) Handles numSetup1.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSetup1_LostFocus(sender As Object, e As EventArgs) Handles numSetup1.LostFocus
        mNumericUpDownLostFocus(numSetup1)
    End Sub
    Private Sub numSetup1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSetup1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSetup1_Validating(sender As Object, e As CancelEventArgs) Handles numSetup1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' mDecimal5 runs before SSUSend, so the value sent is the one after mDecimal5 has acted on the
    ''' box. If it changes Value, the ValueChanged it raises is skipped because LoadFlag is already
    ''' 1.
    ''' </summary>
    Private Sub numSetup1_ValueChanged(sender As Object, e As EventArgs) Handles numSetup1.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            mDecimal5(numSetup1)
            ' The control itself is passed, not its number, so SSUSend sees the adjusted value.
            rMsg = SSUSend(1, numSetup1)
            ' After the reset, the box shows whatever value mDecimal5 left. For example, 2.5 left
            ' in numSetup1 was sent as "@SSU,1,5".
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSetup2_Enter(sender As Object, e As EventArgs) Handles numSetup2.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSetup2_LostFocus(sender As Object, e As EventArgs) Handles numSetup2.LostFocus
        mNumericUpDownLostFocus(numSetup2)
    End Sub
    Private Sub numSetup2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSetup2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSetup2_Validating(sender As Object, e As CancelEventArgs) Handles numSetup2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSetup2_ValueChanged(sender As Object, e As EventArgs) Handles numSetup2.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            mDecimal5(numSetup2)
            ' For example, if numSetup2 ends at 4.5 after mDecimal5, SSUSend sends "@SSU,2,9". It
            ' returns the reply only if the reply echoes that text.
            rMsg = SSUSend(2, numSetup2)
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub NumSetup3_Enter(sender As Object, e As EventArgs) Handles NumSetup3.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub NumSetup3_LostFocus(sender As Object, e As EventArgs) Handles NumSetup3.LostFocus
        mNumericUpDownLostFocus(NumSetup3)
    End Sub
    Private Sub NumSetup3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumSetup3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub NumSetup3_Validating(sender As Object, e As CancelEventArgs) Handles NumSetup3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub NumSetup3_ValueChanged(sender As Object, e As EventArgs) Handles NumSetup3.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            mDecimal5(NumSetup3)
            ' Channel 3 here goes to the @SSU command, a different command from the SST send of
            ' NumSat3, even though both use the number 3.
            rMsg = SSUSend(3, NumSetup3)
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSetup4_Enter(sender As Object, e As EventArgs) Handles numSetup4.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSetup4_LostFocus(sender As Object, e As EventArgs) Handles numSetup4.LostFocus
        mNumericUpDownLostFocus(numSetup4)
    End Sub
    Private Sub numSetup4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSetup4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSetup4_Validating(sender As Object, e As CancelEventArgs) Handles numSetup4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSetup4_ValueChanged(sender As Object, e As EventArgs) Handles numSetup4.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            mDecimal5(numSetup4)
            ' A value of 0.25 left by mDecimal5 would be sent as "@SSU,4,0", because Fix(0.5) is
            ' 0.
            rMsg = SSUSend(4, numSetup4)
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSetup5_Enter(sender As Object, e As EventArgs) Handles numSetup5.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSetup5_LostFocus(sender As Object, e As EventArgs) Handles numSetup5.LostFocus
        mNumericUpDownLostFocus(numSetup5)
    End Sub
    Private Sub numSetup5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSetup5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSetup5_Validating(sender As Object, e As CancelEventArgs) Handles numSetup5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSetup5_ValueChanged(sender As Object, e As EventArgs) Handles numSetup5.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            mDecimal5(numSetup5)
            ' rMsg ends holding the SSUSend result, an empty string when the echo check failed.
            ' That result replaces the reply mSendMessage stored inside SSUSend.
            rMsg = SSUSend(5, numSetup5)
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSetup6_Enter(sender As Object, e As EventArgs) Handles numSetup6.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSetup6_LostFocus(sender As Object, e As EventArgs) Handles numSetup6.LostFocus
        mNumericUpDownLostFocus(numSetup6)
    End Sub
    Private Sub numSetup6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSetup6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSetup6_Validating(sender As Object, e As CancelEventArgs) Handles numSetup6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSetup6_ValueChanged(sender As Object, e As EventArgs) Handles numSetup6.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            mDecimal5(numSetup6)
            ' The control is passed so that SSUSend reads Value after mDecimal5. Passing CInt of
            ' the value here instead would also lose the half steps that the doubling keeps.
            rMsg = SSUSend(6, numSetup6)
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSetup7_Enter(sender As Object, e As EventArgs) Handles numSetup7.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSetup7_LostFocus(sender As Object, e As EventArgs) Handles numSetup7.LostFocus
        mNumericUpDownLostFocus(numSetup7)
    End Sub
    Private Sub numSetup7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSetup7.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSetup7_Validating(sender As Object, e As CancelEventArgs) Handles numSetup7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSetup7_ValueChanged(sender As Object, e As EventArgs) Handles numSetup7.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            mDecimal5(numSetup7)
            ' Channel 7 sends twice the box value. For example, 10 is sent as "@SSU,7,20".
            rMsg = SSUSend(7, numSetup7)
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSetup8_Enter(sender As Object, e As EventArgs) Handles numSetup8.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSetup8_LostFocus(sender As Object, e As EventArgs) Handles numSetup8.LostFocus
        mNumericUpDownLostFocus(numSetup8)
    End Sub
    Private Sub numSetup8_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSetup8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSetup8_Validating(sender As Object, e As CancelEventArgs) Handles numSetup8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSetup8_ValueChanged(sender As Object, e As EventArgs) Handles numSetup8.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            mDecimal5(numSetup8)
            ' Same order as channel 1: mDecimal5, then SSUSend, with the flag held at InEvent
            ' across both.
            rMsg = SSUSend(8, numSetup8)
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    Private Sub numSetup9_Enter(sender As Object, e As EventArgs) Handles numSetup9.Enter
        If LoadFlag = EnumLoadFlag.noEvent Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numSetup9_LostFocus(sender As Object, e As EventArgs) Handles numSetup9.LostFocus
        mNumericUpDownLostFocus(numSetup9)
    End Sub
    Private Sub numSetup9_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSetup9.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSetup9_Validating(sender As Object, e As CancelEventArgs) Handles numSetup9.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSetup9_ValueChanged(sender As Object, e As EventArgs) Handles numSetup9.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            mDecimal5(numSetup9)
            ' The last setup channel. The flag reset below is what lets the next user change to
            ' any box send again.
            rMsg = SSUSend(9, numSetup9)
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    ''' <summary>
    ''' Mode 0 disables the count box, and any other mode enables it. Off uses 0 and On uses 1.
    ''' </summary>
    Private Sub SetInputVideo(pMode As Integer, pnumCount As NumericUpDown)
        ' Only Enabled is touched, so a disabled count box keeps its Value and text as they were.
        If pMode = 0 Then
            pnumCount.Enabled = False
        Else
            pnumCount.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The value sent rests only on pOff and pValue. It is 0 when pOff is true and the count
    ''' otherwise, so a count of 0 with On checked gives the same command as Off.
    ''' </summary>
    Private Function SDTSend(pCh As Integer, pOff As Boolean, pOn As Boolean, pValue As Integer) As String

        ' i holds the number placed in the command, and the If below assigns it on both branches.
        Dim i As Integer
        ' The empty string stays as the result whenever the echo check fails, matching SSUSend.
        SDTSend = ""

        ' For example, channel 2 set to On with a count of 300 sends "@SDT,2,300". With Off
        ' checked it sends "@SDT,2,0".
        If pOff Then i = 0 Else i = pValue

        ' Unlike SSUSend, the number goes out as given, with no doubling or truncation, since it
        ' is already an Integer.
        wMsg = "@SDT," & CStr(pCh) & "," & CStr(i)
        ' mSendMessage gets the same arguments as in SSUSend, and its reply overwrites the shared
        ' rMsg before the echo test.
        rMsg = mSendMessage(wMsg, True, 3, True, True)

        ' On a missing echo, the status bar turns red with STR081 and an empty string is returned.
        If InStr(rMsg, wMsg) = 0 Then
            ' After the red message the function ends and returns the empty string set at its
            ' start, which the caller stores in rMsg.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ' As in SSUSend, the full reply is returned once it contains the sent command
            ' anywhere.
            Return rMsg
        End If
    End Function

    ''' <summary>
    ''' Switching between Off and On raises CheckedChanged on both radio buttons. Each handler reads
    ''' both Checked states at the moment it runs and sends them. These handlers do not set LoadFlag
    ''' to 1 around the send.
    ''' </summary>
    Private Sub optOff1_CheckedChanged(sender As Object, e As EventArgs) Handles optOff1.CheckedChanged
        ' This handler runs both when optOff1 gains the check and when it loses it, and it
        ' disables numCount1 each time. optOn1's handler enables the box, so the box ends in
        ' whatever state the handler that runs last sets.
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' The count is still read and passed while Off is checked, but SDTSend sends 0 in its
            ' place.
            rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, CInt(numCount1.Value))
            ' The count box is disabled under Off, since the count is not sent while Off is
            ' checked. It keeps its value for when On is chosen again.
            SetInputVideo(0, numCount1)
        End If
    End Sub

    Private Sub optOn1_CheckedChanged(sender As Object, e As EventArgs) Handles optOn1.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' Once numCount1's own ValueChanged has run while idle, its value is a multiple of
            ' 100, so the count sent here is already rounded.
            rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, CInt(numCount1.Value))
            ' The count box is re-enabled, and its current value is what the command just sent.
            SetInputVideo(1, numCount1)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the saturation and setup boxes, this wraps the cast in Try. Any exception from the
    ''' index or the cast is dropped, so the only effect is that the text is not selected.
    ''' </summary>
    Private Sub numCount1_Enter(sender As Object, e As EventArgs) Handles numCount1.Enter
        Try
            ' Exit Sub inside Try leaves without selecting while the form is loading or sending.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' Me.ActiveControl is indexed here rather than sender, so the text selected belongs to
            ' whichever control holds focus when Enter runs. If that control has fewer than two
            ' children, the exception is swallowed.
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numCount1_LostFocus(sender As Object, e As EventArgs) Handles numCount1.LostFocus
        ' Same LostFocus call as the other boxes, made with no flag test.
        mNumericUpDownLostFocus(numCount1)
    End Sub
    Private Sub numCount1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numCount1.MouseWheel
        ' The wheel is blocked here too while not idle. Otherwise a scroll during a send could
        ' change the count mid-command.
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numCount1_Validating(sender As Object, e As CancelEventArgs) Handles numCount1.Validating
        ' As for the other boxes, focus is held in numCount1 only while the flag is InEvent.
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' The count is stored in steps of 100 before it is sent.
    ''' </summary>
    Private Sub numCount1_ValueChanged(sender As Object, e As EventArgs) Handles numCount1.ValueChanged
        ' With Off checked, a typed 350 is stored as 300, yet SDTSend still sends "@SDT,1,0". The
        ' box keeps 300 for when On is chosen.
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' Fix truncates toward zero. For example, 250 becomes 200 and 99 becomes 0. Assigning
            ' Value raises ValueChanged again when the number changes, and LoadFlag 1 makes that
            ' nested call return without sending.
            numCount1.Value = Fix(numCount1.Value / 100) * 100
            ' The value read here is the rounded one, so the device and the box agree.
            rMsg = SDTSend(1, optOff1.Checked, optOn1.Checked, CInt(numCount1.Value))

            ' Clearing the flag only after both the rounding assignment and SDTSend keeps the
            ' nested ValueChanged, the wheel and validation held off until the command has gone
            ' out.
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    ''' <summary>
    ''' Same as channel 1, with Off sending 0 for channel 2 and disabling numCount2.
    ''' </summary>
    Private Sub optOff2_CheckedChanged(sender As Object, e As EventArgs) Handles optOff2.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' Off for channel 2 sends "@SDT,2,0" whatever numCount2 holds.
            rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, CInt(numCount2.Value))
            ' As for channel 1, this runs both on gaining and on losing the check, and disables
            ' numCount2 each time.
            SetInputVideo(0, numCount2)
        End If
    End Sub

    Private Sub optOn2_CheckedChanged(sender As Object, e As EventArgs) Handles optOn2.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' With On checked and numCount2 at 500, this sends "@SDT,2,500".
            rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, CInt(numCount2.Value))
            ' Re-enabling the box does not re-send. The count was already sent by the SDTSend call
            ' just before.
            SetInputVideo(1, numCount2)
        End If
    End Sub

    Private Sub numCount2_Enter(sender As Object, e As EventArgs) Handles numCount2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' ActiveControl is used as in channel 1, with any index or cast failure dropped by the
            ' empty Catch.
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numCount2_LostFocus(sender As Object, e As EventArgs) Handles numCount2.LostFocus
        mNumericUpDownLostFocus(numCount2)
    End Sub
    Private Sub numCount2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numCount2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numCount2_Validating(sender As Object, e As CancelEventArgs) Handles numCount2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Same rounding to steps of 100 as channel 1. For example, 1,234 is stored and sent as 1,200.
    ''' </summary>
    Private Sub numCount2_ValueChanged(sender As Object, e As EventArgs) Handles numCount2.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' For example, 150 is stored as 100. A value already on a step, such as 300, is
            ' assigned unchanged and raises no second ValueChanged.
            numCount2.Value = Fix(numCount2.Value / 100) * 100
            ' The rounded value is read back from the box, so the device receives the same number
            ' the box shows.
            rMsg = SDTSend(2, optOff2.Checked, optOn2.Checked, CInt(numCount2.Value))

            ' The reset comes after the send, so a reply that fails the echo check still leaves
            ' the form idle and the box at its rounded value.
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    ''' <summary>
    ''' Same as channel 1 for channel 3.
    ''' </summary>
    Private Sub optOff3_CheckedChanged(sender As Object, e As EventArgs) Handles optOff3.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' Off for channel 3 sends 0 and then disables numCount3.
            rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, CInt(numCount3.Value))
            SetInputVideo(0, numCount3)
        End If
    End Sub

    Private Sub optOn3_CheckedChanged(sender As Object, e As EventArgs) Handles optOn3.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' On for channel 3 sends the current numCount3 value and then enables the box.
            rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, CInt(numCount3.Value))
            SetInputVideo(1, numCount3)
        End If
    End Sub

    Private Sub numCount3_Enter(sender As Object, e As EventArgs) Handles numCount3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' Only the focused control's second child is selected. A failure there only leaves the
            ' text unselected.
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numCount3_LostFocus(sender As Object, e As EventArgs) Handles numCount3.LostFocus
        mNumericUpDownLostFocus(numCount3)
    End Sub
    Private Sub numCount3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numCount3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numCount3_Validating(sender As Object, e As CancelEventArgs) Handles numCount3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Same rounding to steps of 100 as channel 1, for channel 3.
    ''' </summary>
    Private Sub numCount3_ValueChanged(sender As Object, e As EventArgs) Handles numCount3.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' A typed 999 becomes 900, and any value from 0 to 99 becomes 0.
            numCount3.Value = Fix(numCount3.Value / 100) * 100
            rMsg = SDTSend(3, optOff3.Checked, optOn3.Checked, CInt(numCount3.Value))

            ' The idle state returns only after the channel 3 command has been sent and its reply
            ' stored.
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    ''' <summary>
    ''' Same as channel 1 for channel 4.
    ''' </summary>
    Private Sub optOff4_CheckedChanged(sender As Object, e As EventArgs) Handles optOff4.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' Off for channel 4 sends "@SDT,4,0" and disables numCount4.
            rMsg = SDTSend(4, optOff4.Checked, optOn4.Checked, CInt(numCount4.Value))
            SetInputVideo(0, numCount4)
        End If
    End Sub

    Private Sub optOn4_CheckedChanged(sender As Object, e As EventArgs) Handles optOn4.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' On for channel 4 sends the count as it stands, which is already a step of 100 once
            ' the box's own handler has run while idle.
            rMsg = SDTSend(4, optOff4.Checked, optOn4.Checked, CInt(numCount4.Value))
            SetInputVideo(1, numCount4)
        End If
    End Sub

    Private Sub numCount4_Enter(sender As Object, e As EventArgs) Handles numCount4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' Same guarded selection as the other count boxes, returning early while not idle.
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numCount4_LostFocus(sender As Object, e As EventArgs) Handles numCount4.LostFocus
        mNumericUpDownLostFocus(numCount4)
    End Sub
    Private Sub numCount4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numCount4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numCount4_Validating(sender As Object, e As CancelEventArgs) Handles numCount4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Same rounding to steps of 100 as channel 1, for channel 4.
    ''' </summary>
    Private Sub numCount4_ValueChanged(sender As Object, e As EventArgs) Handles numCount4.ValueChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            LoadFlag = EnumLoadFlag.InEvent
            ' For example, 1,050 becomes 1,000 before it is sent on channel 4.
            numCount4.Value = Fix(numCount4.Value / 100) * 100
            rMsg = SDTSend(4, optOff4.Checked, optOn4.Checked, CInt(numCount4.Value))

            ' Clearing the flag here ends the send for channel 4 and lets the next wheel, typing
            ' or radio change through.
            LoadFlag = EnumLoadFlag.noEvent
        End If
    End Sub

    ''' <summary>
    ''' Same as channel 1 for channel 5.
    ''' </summary>
    Private Sub optOff5_CheckedChanged(sender As Object, e As EventArgs) Handles optOff5.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' Off for channel 5 sends "@SDT,5,0" and disables numCount5.
            rMsg = SDTSend(5, optOff5.Checked, optOn5.Checked, CInt(numCount5.Value))
            SetInputVideo(0, numCount5)
        End If
    End Sub

    Private Sub optOn5_CheckedChanged(sender As Object, e As EventArgs) Handles optOn5.CheckedChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            ' On for channel 5 sends numCount5's value and enables the box again.
            rMsg = SDTSend(5, optOff5.Checked, optOn5.Checked, CInt(numCount5.Value))
            SetInputVideo(1, numCount5)
        End If
    End Sub

    Private Sub numCount5_Enter(sender As Object, e As EventArgs) Handles numCount5.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' As for channels 1 to 4, selection happens only while idle, and any failure of the
            ' index or cast is dropped by the empty Catch.
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
