' Wires this form's NumericUpDown and button events to device commands for saturation, setup,
' mask-time and output/input values. The controls share one handler pattern, each using some of
' these: Enter selects the edit text, LostFocus hands off to mNumericUpDownLostFocus, MouseWheel
' is swallowed while the form is not Loaded, Validating is cancelled while it is Loading, and
' ValueChanged sends the new value through a Send helper. The shared LoadFlag field is the gate.
' Handlers act only when it is Loaded, and each send sets it to Loading for its duration, so value
' changes raised meanwhile are ignored rather than sent again. SMTSend is the one helper defined
' here: it formats an @SMT command, accepts the reply only if it echoes that command, and
' otherwise reports on the main panel status strip. Replies end up in the shared rMsg field.
Imports System.ComponentModel
Namespace TordaFen
Partial Public Class frmVideoInput700
    Inherits System.Windows.Forms.Form

#Region "Control Events"

#End Region


#Region "Setup 3 Send "



#End Region


#Region "SAT3 Send "


#End Region


#Region "SAT4 Send "


#End Region


#Region "SAT5 Send "


#End Region


    ''' <summary>
    ''' Selects the whole edit text on entry so typing replaces the value. In a WinForms
    ''' NumericUpDown, child 0 is the up/down button pair and child 1 is the text edit part, which
    ''' derives from TextBox. Nothing is selected unless LoadFlag is Loaded.
    ''' </summary>
    Private Sub numSat2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat2.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            ' Assigning a Control to a TextBox variable is an implicit narrowing. If the active
            ' control has no TextBox at child 1, the cast or the index throws, and the empty Catch
            ' leaves the selection as it was.
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each control's LostFocus goes through mNumericUpDownLostFocus with the control itself, so
    ''' any leave-time handling shared by all these fields belongs there.
    ''' </summary>
    Private Sub numSat2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat2.LostFocus
        mNumericUpDownLostFocus(numSat2)
    End Sub

    ''' <summary>
    ''' Setting e.Cancel while LoadFlag is Loading keeps focus from leaving this control until the
    ''' in-progress send or load sets the flag back to Loaded.
    ''' </summary>
    Private Sub numSat2_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numSat2.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Only changes seen while Loaded reach the device. The flag is switched to Loading before
    ''' SSTSend, so any ValueChanged raised during the send exits at the first check instead of
    ''' sending again.
    ''' </summary>
    Private Sub numSat2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat2.ValueChanged
        If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        Try
            ' Convert.ToInt32 rounds a Decimal half to even. For example, 2.5 sends 2 and 3.5
            ' sends 4. The reply replaces the shared rMsg.
            rMsg = SSTSend(2, Convert.ToInt32(numSat2.Value))
        Finally
            ' Reset after SSTSend returns, and also if that call throws.
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub



    ''' <summary>
    ''' Same select-all on entry as the other fields. The empty Catch covers an active control whose
    ''' child 1 is not a TextBox.
    ''' </summary>
    Private Sub NumSat3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSat3.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NumSat3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSat3.LostFocus
        mNumericUpDownLostFocus(NumSat3)
    End Sub

    ''' <summary>
    ''' Sends saturation channel 3 under the same Loading guard. The flag is reset by a plain
    ''' statement that runs after SSTSend returns.
    ''' </summary>
    Private Sub NumSat3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSat3.ValueChanged
        If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        ' The value is rounded to an Integer before sending, so a fractional Decimal value is not
        ' sent as is.
        rMsg = SSTSend(3, Convert.ToInt32(NumSat3.Value))
        LoadFlag = LoadControlStatus.Loaded
    End Sub



    ''' <summary>
    ''' Entry selects all text only once the form is Loaded. During loading, focus changes leave the
    ''' text untouched.
    ''' </summary>
    Private Sub numSat4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat4.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shares the common leave-time handling with every other NumericUpDown on this form.
    ''' </summary>
    Private Sub numSat4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat4.LostFocus
        mNumericUpDownLostFocus(numSat4)
    End Sub


    ''' <summary>
    ''' Channel 4 is passed as a literal first argument. The channel comes from this handler, not
    ''' from the control, so a copied handler must have its number changed.
    ''' </summary>
    Private Sub numSat4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat4.ValueChanged
        If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SSTSend(4, Convert.ToInt32(numSat4.Value))
        LoadFlag = LoadControlStatus.Loaded
    End Sub


    ''' <summary>
    ''' Selection on entry for numSat5. It uses the same child-1 TextBox lookup as the other fields.
    ''' </summary>
    Private Sub numSat5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat5.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numSat5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat5.LostFocus
        mNumericUpDownLostFocus(numSat5)
    End Sub

    ''' <summary>
    ''' Sends saturation channel 5. Any ValueChanged raised while SSTSend runs sees Loading and
    ''' returns early.
    ''' </summary>
    Private Sub numSat5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat5.ValueChanged
        If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SSTSend(5, Convert.ToInt32(numSat5.Value))
        LoadFlag = LoadControlStatus.Loaded
    End Sub



    ''' <summary>
    ''' Selection on entry for numSat7. The empty Catch swallows a failed cast or index.
    ''' </summary>
    Private Sub numSat7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat7.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numSat7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat7.LostFocus
        mNumericUpDownLostFocus(numSat7)
    End Sub

    ''' <summary>
    ''' Sends saturation channel 7 with the rounded integer value. Number 6 does not appear among
    ''' these channel literals.
    ''' </summary>
    Private Sub numSat7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSat7.ValueChanged
        If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
        LoadFlag = LoadControlStatus.Loading
        rMsg = SSTSend(7, Convert.ToInt32(numSat7.Value))
        LoadFlag = LoadControlStatus.Loaded
    End Sub


    ''' <summary>
    ''' Same select-all on entry for the setup fields. It is skipped while LoadFlag is not Loaded.
    ''' </summary>
    Private Sub numSetup1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup1.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numSetup1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup1.LostFocus
        mNumericUpDownLostFocus(numSetup1)
    End Sub

    ''' <summary>
    ''' Holds focus on numSetup1 while a send or load is in progress, as the numSat2 validation
    ''' handler does.
    ''' </summary>
    Private Sub numSetup1_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numSetup1.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' The Loaded check is written as an If block rather than an early Exit Sub. Both mDecimal5 and
    ''' SSUSend run under Loading, so a ValueChanged raised by either of them returns without a
    ''' second send.
    ''' </summary>
    Private Sub numSetup1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSetup1.ValueChanged
        If LoadFlag = LoadControlStatus.Loaded Then
            LoadFlag = LoadControlStatus.Loading
            ' mDecimal5 runs before SSUSend, so SSUSend receives the control after that call has
            ' finished with it.
            Call mDecimal5(numSetup1)
            ' SSUSend is given the control itself rather than its Value, unlike SSTSend, which
            ' takes a rounded integer.
            rMsg = SSUSend(1, numSetup1)
            LoadFlag = LoadControlStatus.Loaded
        End If
    End Sub


    ''' <summary>
    ''' Selection on entry for numSetup2, following the same pattern as numSetup1.
    ''' </summary>
    Private Sub numSetup2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup2.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numSetup2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup2.LostFocus
        mNumericUpDownLostFocus(numSetup2)
    End Sub

    Private Sub numSetup2_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numSetup2.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Setup channel 2 uses the same order: set Loading, call mDecimal5, send, then restore Loaded.
    ''' </summary>
    Private Sub numSetup2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSetup2.ValueChanged
        If LoadFlag = LoadControlStatus.Loaded Then
            LoadFlag = LoadControlStatus.Loading
            Call mDecimal5(numSetup2)
            rMsg = SSUSend(2, numSetup2)
            LoadFlag = LoadControlStatus.Loaded
        End If
    End Sub


    Private Sub NumSetup3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSetup3.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NumSetup3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumSetup3.LostFocus
        mNumericUpDownLostFocus(NumSetup3)
    End Sub

    ''' <summary>
    ''' Setup channel 3. This field has no Validating handler, so focus may leave it during a send.
    ''' </summary>
    Private Sub NumSetup3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumSetup3.ValueChanged
        If LoadFlag = LoadControlStatus.Loaded Then
            LoadFlag = LoadControlStatus.Loading
            Call mDecimal5(NumSetup3)
            rMsg = SSUSend(3, NumSetup3)
            LoadFlag = LoadControlStatus.Loaded
        End If
    End Sub


    Private Sub numSetup4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup4.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numSetup4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup4.LostFocus
        mNumericUpDownLostFocus(numSetup4)
    End Sub

    ''' <summary>
    ''' Setup channel 4 follows the same mDecimal5 then SSUSend order under the Loading guard.
    ''' </summary>
    Private Sub numSetup4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSetup4.ValueChanged
        If LoadFlag = LoadControlStatus.Loaded Then
            LoadFlag = LoadControlStatus.Loading
            Call mDecimal5(numSetup4)
            rMsg = SSUSend(4, numSetup4)
            LoadFlag = LoadControlStatus.Loaded
        End If
    End Sub


    Private Sub numSetup5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup5.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numSetup5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup5.LostFocus
        mNumericUpDownLostFocus(numSetup5)
    End Sub

    ''' <summary>
    ''' Setup channel 5, sent through SSUSend with the control after mDecimal5 has run.
    ''' </summary>
    Private Sub numSetup5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSetup5.ValueChanged
        If LoadFlag = LoadControlStatus.Loaded Then
            LoadFlag = LoadControlStatus.Loading
            Call mDecimal5(numSetup5)
            rMsg = SSUSend(5, numSetup5)
            LoadFlag = LoadControlStatus.Loaded
        End If
    End Sub


    Private Sub numSetup7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup7.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numSetup7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSetup7.LostFocus
        mNumericUpDownLostFocus(numSetup7)
    End Sub

    ''' <summary>
    ''' Setup channel 7 is the last of the setup channels. The channel literal must match the one
    ''' used by the saturation field for the same channel.
    ''' </summary>
    Private Sub numSetup7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSetup7.ValueChanged
        If LoadFlag = LoadControlStatus.Loaded Then
            LoadFlag = LoadControlStatus.Loading
            Call mDecimal5(numSetup7)
            rMsg = SSUSend(7, numSetup7)
            LoadFlag = LoadControlStatus.Loaded
        End If
    End Sub

    ''' <summary>
    ''' The default buttons call DefaultColorSend with a fixed channel and do not check LoadFlag, so
    ''' a click sends whatever the load state.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        DefaultColorSend(1)
    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        DefaultColorSend(2)
    End Sub

    ''' <summary>
    ''' Button1 sends channel 3 and Button2 sends channel 5. Their generic names do not reflect the
    ''' channel.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DefaultColorSend(3)
    End Sub

    Private Sub btn4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn4.Click
        DefaultColorSend(4)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DefaultColorSend(5)
    End Sub
    ''' <summary>
    ''' btn7 covers channel 7, matching the saturation and setup fields for that channel.
    ''' </summary>
    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        DefaultColorSend(7)
    End Sub


    ''' <summary>
    ''' Select-all on entry for the second value of mask-time channel 2.
    ''' </summary>
    Private Sub numMaskTime22_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime22.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numMaskTime22_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime22.LostFocus
        mNumericUpDownLostFocus(numMaskTime22)
    End Sub

    ''' <summary>
    ''' While not Loaded, marking the wheel event Handled stops NumericUpDown from stepping its
    ''' value. WinForms raises MouseWheel with a HandledMouseEventArgs. If a plain MouseEventArgs
    ''' arrives, the cast fails and the empty Catch lets the wheel act as usual.
    ''' </summary>
    Private Sub numMaskTime22_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numMaskTime22.MouseWheel
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Channel 2 is always sent as the pair numMaskTime21 then numMaskTime22, whichever of the two
    ''' changed, so the device gets both values each time.
    ''' </summary>
    Private Sub numMaskTime22_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime22.ValueChanged
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' The Decimal values are narrowed implicitly to SMTSend's Integer parameters, which in
            ' Visual Basic rounds half to even. For example, 2.5 becomes 2.
            rMsg = SMTSend(2, numMaskTime21.Value, numMaskTime22.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub


    Private Sub numMaskTime11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime11.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numMaskTime11_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime11.LostFocus
        mNumericUpDownLostFocus(numMaskTime11)
    End Sub

    ''' <summary>
    ''' Same wheel suppression while not Loaded for the first value of channel 1.
    ''' </summary>
    Private Sub numMaskTime11_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numMaskTime11.MouseWheel
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Channel 1 pairs numMaskTime11 as the first value with numMaskTime12 as the second.
    ''' numMaskTime12_ValueChanged makes the identical call.
    ''' </summary>
    Private Sub numMaskTime11_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime11.ValueChanged
        ' Exceptions from the send are swallowed here. If one is raised after LoadFlag is set to
        ' Loading, the flag is put back to Loaded so later changes on this form are still sent.
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            rMsg = SMTSend(1, numMaskTime11.Value, numMaskTime12.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub

    Private Function SMTSend(ByVal pCh As Integer, ByVal pValue1 As Integer, ByVal pValue2 As Integer) As Object
        ' The empty-string default is what the function returns when the reply check fails.
        ' Callers assign the result to rMsg, so after a failed send rMsg is empty.
        SMTSend = ""
        ' A pValue1 above 2147483 overflows the Integer multiplication and throws
        ' OverflowException. The mask-time callers catch it and restore LoadFlag.
        wMsg = "@SMT," & pCh & "," & ((pValue1 * 1000) + pValue2)
        ' The shared wMsg field holds the command just built, and the reply lands in the shared
        ' rMsg before it is checked.
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        ' InStr returns 0 when the sent command does not appear in the reply, and also when the
        ' reply is empty. Success therefore means the device echoed the exact command text.
        If InStr(rMsg, wMsg) = 0 Then
            ' On failure the user sees a red status message from frmMainPanel. The NumericUpDown
            ' keeps the value the user entered; nothing here reverts it.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ' On success the whole reply is returned, not only the echoed part.
            SMTSend = rMsg
        End If
    End Function

    ''' <summary>
    ''' Select-all on entry for the second value of mask-time channel 1.
    ''' </summary>
    Private Sub numMaskTime12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime12.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numMaskTime12_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime12.LostFocus
        mNumericUpDownLostFocus(numMaskTime12)
    End Sub

    ''' <summary>
    ''' Wheel input is ignored while the form is not Loaded, so scrolling over the field during
    ''' loading cannot trigger a send.
    ''' </summary>
    Private Sub numMaskTime12_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numMaskTime12.MouseWheel
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends channel 1 with numMaskTime11 first and this control second, the same order as
    ''' numMaskTime11_ValueChanged.
    ''' </summary>
    Private Sub numMaskTime12_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime12.ValueChanged
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            rMsg = SMTSend(1, numMaskTime11.Value, numMaskTime12.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            ' Puts the flag back to Loaded if SMTSend throws. Without this, every later
            ' ValueChanged on the form would exit at the Loaded check.
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub


    ''' <summary>
    ''' Select-all on entry for the first value of mask-time channel 2.
    ''' </summary>
    Private Sub numMaskTime21_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime21.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numMaskTime21_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime21.LostFocus
        mNumericUpDownLostFocus(numMaskTime21)
    End Sub

    ''' <summary>
    ''' Wheel suppression for numMaskTime21, identical to the other mask-time fields.
    ''' </summary>
    Private Sub numMaskTime21_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numMaskTime21.MouseWheel
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends channel 2 as the pair numMaskTime21 then numMaskTime22, matching
    ''' numMaskTime22_ValueChanged so the order never depends on which field changed.
    ''' </summary>
    Private Sub numMaskTime21_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMaskTime21.ValueChanged
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            rMsg = SMTSend(2, numMaskTime21.Value, numMaskTime22.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded
        End Try

    End Sub

#Region "Output2"

    ''' <summary>
    ''' Select-all on entry for the output 2 field, using the same child-1 TextBox lookup.
    ''' </summary>
    Private Sub numOut2In1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut2In1.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOut2In1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut2In1.LostFocus
        mNumericUpDownLostFocus(numOut2In1)
    End Sub

    ''' <summary>
    ''' Stops the wheel from changing the value while not Loaded, so no SAUSend can start during
    ''' loading.
    ''' </summary>
    Private Sub numOut2In1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOut2In1.MouseWheel
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps focus here while LoadFlag is Loading, as on the other output fields.
    ''' </summary>
    Private Sub numOut2In1_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numOut2In1.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' SAUSend gets two fixed leading arguments, 2 then 1, followed by the control's Value. There
    ''' is no Convert.ToInt32 step here, unlike the saturation sends.
    ''' </summary>
    Private Sub numOut2In1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut2In1.ValueChanged
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            rMsg = SAUSend(2, 1, numOut2In1.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            ' If SAUSend throws after the flag became Loading, the flag is restored so the rest of
            ' the form keeps sending.
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub


#End Region

#Region "Output1"
    ''' <summary>
    ''' Select-all on entry for numOut1In1.
    ''' </summary>
    Private Sub numOut1In1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1In1.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut1In1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1In1.LostFocus
        mNumericUpDownLostFocus(numOut1In1)
    End Sub

    ''' <summary>
    ''' Wheel suppression while not Loaded for numOut1In1.
    ''' </summary>
    Private Sub numOut1In1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOut1In1.MouseWheel
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut1In1_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numOut1In1.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends with the leading arguments 1 and 1. The second number is the only thing that changes
    ''' across the four Output1 fields.
    ''' </summary>
    Private Sub numOut1In1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1In1.ValueChanged
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            rMsg = SAUSend(1, 1, numOut1In1.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub

    ''' <summary>
    ''' Select-all on entry for numOut1In2.
    ''' </summary>
    Private Sub numOut1In2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1In2.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOut1In2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1In2.LostFocus
        mNumericUpDownLostFocus(numOut1In2)
    End Sub

    Private Sub numOut1In2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOut1In2.MouseWheel
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOut1In2_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numOut1In2.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends with the leading arguments 1 and 2 under the same Loading guard, restoring Loaded on
    ''' an exception.
    ''' </summary>
    Private Sub numOut1In2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1In2.ValueChanged
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            rMsg = SAUSend(1, 2, numOut1In2.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub


    ''' <summary>
    ''' Select-all on entry for numOut1in3. The control name uses a lower-case "in", and the Handles
    ''' clauses follow it.
    ''' </summary>
    Private Sub numOut1in3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1in3.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOut1in3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1in3.LostFocus
        mNumericUpDownLostFocus(numOut1in3)
    End Sub

    Private Sub numOut1in3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOut1in3.MouseWheel
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOut1in3_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numOut1in3.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends with the leading arguments 1 and 3. Any ValueChanged raised during the send is ignored
    ''' because the flag is Loading.
    ''' </summary>
    Private Sub numOut1in3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1in3.ValueChanged
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            rMsg = SAUSend(1, 3, numOut1in3.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub



    ''' <summary>
    ''' Select-all on entry for numOut1In4.
    ''' </summary>
    Private Sub numOut1In4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1In4.Enter
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            Dim txtBx As TextBox
            txtBx = Me.ActiveControl.Controls(1)
            txtBx.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOut1In4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1In4.LostFocus
        mNumericUpDownLostFocus(numOut1In4)
    End Sub

    Private Sub numOut1In4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numOut1In4.MouseWheel
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOut1In4_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numOut1In4.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends with the leading arguments 1 and 4, the last of the Output1 fields. The Catch puts
    ''' LoadFlag back to Loaded so a failed send does not block the form.
    ''' </summary>
    Private Sub numOut1In4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOut1In4.ValueChanged
        Try
            If Me.LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            rMsg = SAUSend(1, 4, numOut1In4.Value)
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded
        End Try
    End Sub
#End Region

End Class
End Namespace
