Imports System.ComponentModel

Namespace TordaFen
Partial Public Class frmVideoInput700
    Inherits System.Windows.Forms.Form

#Region "事件─────────────────────────────────"

    ''' <summary>
    ''' Runs when focus arrives on the spin box. Once all the text is selected, a typed digit
    ''' replaces the old number instead of being added to it. The text box is looked up through
    ''' Me.ActiveControl, not sender, so the selection goes to whichever control holds focus when
    ''' the event runs.
    ''' </summary>
    Private Sub numOut1In5_Enter(sender As Object, e As EventArgs) Handles numOut1In5.Enter
        Try
            ' Selects the whole text only when the form is idle. Controls(1) is taken to be the
            ' NumericUpDown's inner TextBox; if the cast fails, the exception is swallowed and
            ' nothing is selected.
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The shared helper is given the control by name, not sender, so each copy of this handler
    ''' must name its own control.
    ''' </summary>
    Private Sub numOut1In5_LostFocus(sender As Object, e As EventArgs) Handles numOut1In5.LostFocus
        Call mNumericUpDownLostFocus(numOut1In5)
    End Sub

    ''' <summary>
    ''' If e is not a HandledMouseEventArgs, the cast throws, the catch swallows it and the wheel
    ''' keeps its normal effect.
    ''' </summary>
    Private Sub numOut1In5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut1In5.MouseWheel
        Try
            ' While not idle, marking the wheel event handled stops the wheel from changing the
            ' value during a send.
            If LoadFlag <> LoadControlStatus.Loaded Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the Loading state cancels. Any other state apart from Loaded lets focus leave, although
    ''' ValueChanged still refuses to send in that state.
    ''' </summary>
    Private Sub numOut1In5_Validating(sender As Object, e As CancelEventArgs) Handles numOut1In5.Validating
        ' Cancelling validation during a send keeps focus in this control until the reply has been
        ' handled.
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Each change to the value sends one command straight away, with no separate apply step. For
    ''' example, when numOut1In5 is set to 3, SAUSend(1, 5, 3) stores 3 at gAutoSwitchingPriority(0,
    ''' 4) and sends it.
    ''' </summary>
    Private Sub numOut1In5_ValueChanged(sender As Object, e As EventArgs) Handles numOut1In5.ValueChanged
        Try
            ' Setting LoadFlag to 1 around the send stops a nested ValueChanged from sending a
            ' second command for the same edit.
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            ' LoadFlag is one field shared by every handler in this file. While any control is
            ' sending, all the others also ignore value changes, block the wheel and refuse to
            ' lose focus.
            LoadFlag = LoadControlStatus.Loading
            ' If the reply does not echo the command, SAUSend returns an empty string. The new
            ' value stays both in the control and in gAutoSwitchingPriority, because it was stored
            ' before sending.
            rMsg = SAUSend(1, 5, Convert.ToInt32(numOut1In5.Value))
            ' The flag is reset on this line after a normal return, and in the catch after a
            ' thrown send.
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            ' Without this reset, an exception would leave LoadFlag at Loading for good. Every
            ' later Validating would then be cancelled and every later ValueChanged would exit
            ' without sending.
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub

    ''' <summary>
    ''' The handlers from here on repeat the numOut1In5 set for the other controls and differ only
    ''' in the output and input numbers.
    ''' </summary>
    Private Sub numOut1In6_Enter(sender As Object, e As EventArgs) Handles numOut1In6.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut1In6_LostFocus(sender As Object, e As EventArgs) Handles numOut1In6.LostFocus
        Call mNumericUpDownLostFocus(numOut1In6)
    End Sub

    Private Sub numOut1In6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut1In6.MouseWheel
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try

    End Sub

    Private Sub numOut1In6_Validating(sender As Object, e As CancelEventArgs) Handles numOut1In6.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    Private Sub numOut1In6_ValueChanged(sender As Object, e As EventArgs) Handles numOut1In6.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' Output 1, input 6 is stored at gAutoSwitchingPriority(0, 5).
            rMsg = SAUSend(1, 6, Convert.ToInt32(numOut1In6.Value))
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub

    Private Sub numOut1In7_Enter(sender As Object, e As EventArgs) Handles numOut1In7.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut1In7_LostFocus(sender As Object, e As EventArgs) Handles numOut1In7.LostFocus
        Call mNumericUpDownLostFocus(numOut1In7)
    End Sub

    Private Sub numOut1In7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut1In7.MouseWheel
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut1In7_Validating(sender As Object, e As CancelEventArgs) Handles numOut1In7.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    Private Sub numOut1In7_ValueChanged(sender As Object, e As EventArgs) Handles numOut1In7.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' Output 1, input 7 is stored at gAutoSwitchingPriority(0, 6), the last column that
            ' the newer format sends.
            rMsg = SAUSend(1, 7, Convert.ToInt32(numOut1In7.Value))
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub

    Private Sub numOut2In2_Enter(sender As Object, e As EventArgs) Handles numOut2In2.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut2In2_LostFocus(sender As Object, e As EventArgs) Handles numOut2In2.LostFocus
        Call mNumericUpDownLostFocus(numOut2In2)
    End Sub

    Private Sub numOut2In2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut2In2.MouseWheel
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut2In2_Validating(sender As Object, e As CancelEventArgs) Handles numOut2In2.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    Private Sub numOut2In2_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In2.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' Output 2, input 2 is stored at gAutoSwitchingPriority(1, 1). The second output's
            ' controls start here, and inputs 1 and 5 to 7 of output 1 are not handled in this
            ' file before that.
            rMsg = SAUSend(2, 2, Convert.ToInt32(numOut2In2.Value))
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub

    Private Sub numOut2In3_Enter(sender As Object, e As EventArgs) Handles numOut2In3.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut2In3_LostFocus(sender As Object, e As EventArgs) Handles numOut2In3.LostFocus
        Call mNumericUpDownLostFocus(numOut2In3)
    End Sub

    Private Sub numOut2In3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut2In3.MouseWheel
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut2In3_Validating(sender As Object, e As CancelEventArgs) Handles numOut2In3.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    Private Sub numOut2In3_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In3.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' Output 2, input 3 is stored at gAutoSwitchingPriority(1, 2).
            rMsg = SAUSend(2, 3, Convert.ToInt32(numOut2In3.Value))
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub

    Private Sub numOut2In4_Enter(sender As Object, e As EventArgs) Handles numOut2In4.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut2In4_LostFocus(sender As Object, e As EventArgs) Handles numOut2In4.LostFocus
        Call mNumericUpDownLostFocus(numOut2In4)
    End Sub

    Private Sub numOut2In4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut2In4.MouseWheel
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numOut2In4_Validating(sender As Object, e As CancelEventArgs) Handles numOut2In4.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    Private Sub numOut2In4_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In4.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' Output 2, input 4 is stored at gAutoSwitchingPriority(1, 3).
            rMsg = SAUSend(2, 4, Convert.ToInt32(numOut2In4.Value))
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub

    Private Sub numOut2In5_Enter(sender As Object, e As EventArgs) Handles numOut2In5.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub numOut2In5_LostFocus(sender As Object, e As EventArgs) Handles numOut2In5.LostFocus
        Call mNumericUpDownLostFocus(numOut2In5)
    End Sub


    Private Sub numOut2In5_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut2In5.MouseWheel
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub


    Private Sub numOut2In5_Validating(sender As Object, e As CancelEventArgs) Handles numOut2In5.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub


    Private Sub numOut2In5_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In5.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' Output 2, input 5 is stored at gAutoSwitchingPriority(1, 4). The worked example in
            ' SAUSend uses this control.
            rMsg = SAUSend(2, 5, Convert.ToInt32(numOut2In5.Value))
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub


    Private Sub numOut2In6_Enter(sender As Object, e As EventArgs) Handles numOut2In6.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub numOut2In6_LostFocus(sender As Object, e As EventArgs) Handles numOut2In6.LostFocus
        Call mNumericUpDownLostFocus(numOut2In6)
    End Sub


    Private Sub numOut2In6_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut2In6.MouseWheel
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub


    Private Sub numOut2In6_Validating(sender As Object, e As CancelEventArgs) Handles numOut2In6.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub


    Private Sub numOut2In6_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In6.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' Output 2, input 6 is stored at gAutoSwitchingPriority(1, 5).
            rMsg = SAUSend(2, 6, Convert.ToInt32(numOut2In6.Value))
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub

    Private Sub numOut2In7_Enter(sender As Object, e As EventArgs) Handles numOut2In7.Enter
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub numOut2In7_LostFocus(sender As Object, e As EventArgs) Handles numOut2In7.LostFocus
        Call mNumericUpDownLostFocus(numOut2In7)
    End Sub


    Private Sub numOut2In7_MouseWheel(sender As Object, e As MouseEventArgs) Handles numOut2In7.MouseWheel
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub


    Private Sub numOut2In7_Validating(sender As Object, e As CancelEventArgs) Handles numOut2In7.Validating
        If LoadFlag = LoadControlStatus.Loading Then e.Cancel = True
    End Sub

    Private Sub numOut2In7_ValueChanged(sender As Object, e As EventArgs) Handles numOut2In7.ValueChanged
        Try
            If LoadFlag <> LoadControlStatus.Loaded Then Exit Sub
            LoadFlag = LoadControlStatus.Loading
            ' Output 2, input 7 is stored at gAutoSwitchingPriority(1, 6). In the newer format
            ' this sends the whole row 2, so it also carries input 1, which has no control in this
            ' file.
            rMsg = SAUSend(2, 7, Convert.ToInt32(numOut2In7.Value))
            LoadFlag = LoadControlStatus.Loaded
        Catch ex As Exception
            LoadFlag = LoadControlStatus.Loaded

        End Try
    End Sub

#End Region

#Region "メソッド等"

    ''' <summary>
    ''' Returns the device reply when it contains the sent command, or "" when it does not, after
    ''' showing an error in the main window's status bar.
    ''' </summary>
    Private Function SAUSend(pOutCh As Integer, pInCh As Integer, pValue As Integer)

        ' rVal starts as an empty string, so the failure branch returns "" rather than Nothing.
        Dim rVal As New Object
        rVal = ""

        ' The value must be stored before the command is built, because both formats read it back
        ' from gAutoSwitchingPriority. Indices are zero-based: output 2, input 5 is stored at (1,
        ' 4).
        gAutoSwitchingPriority(pOutCh - 1, pInCh - 1) = pValue
        ' For example, take output 2, input 5, value 3, with the rest of row 2 all zero. The older
        ' format gives "@SAU,5,2,3". The newer format gives "@SAU,2,0,0,0,0,3,0,0".
        wMsg = "@SAU," & GetSwitchingPriorityParameter(pOutCh, pInCh)
        ' The reply goes into the shared rMsg field. The calling ValueChanged handler then
        ' overwrites rMsg with this function's return value, which is the same reply on success or
        ' "" on failure.
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        ' A reply counts as success only if it contains the exact command text that was sent.
        If InStr(rMsg, wMsg) = 0 Then
            ' After the error is reported, the controls and gAutoSwitchingPriority keep the value
            ' that was not confirmed. Nothing here retries the send or restores the old value.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            ' The empty result is how a caller can tell failure from success.
            Return rVal
        End If
        ' The whole reply is returned, including any text around the echoed command.
        rVal = rMsg

        Return rVal

    End Function

    ''' <summary>
    ''' Picks the wire format for one output and input pair. It compares the device version from
    ''' GetMacineVersion with SwitchingPriorityFormatChangeVersion on every send, so the format
    ''' follows whichever device version is reported at that moment.
    ''' </summary>
    Private Function GetSwitchingPriorityParameter(pOutCh As Integer, pInCh As Integer) As String
        Dim rVal As String

        ' An equal version already uses the newer format.
        If SwitchingPriorityFormatChangeVersion <= GetMacineVersion() Then
            ' The newer format sends the whole row for the output. Changing one input therefore
            ' also resends the stored values of the other six inputs.
            rVal = GetSwitchingPriorityParameterInVersion140(pOutCh, pInCh)
        Else
            ' The older format sends only the single cell that changed.
            rVal = GetSwitchingPriorityParameterInVersion100(pOutCh, pInCh)
        End If

        Return rVal
    End Function


    ''' <summary>
    ''' The input comes first, then the output, then the value. For example, output 1, input 7 with
    ''' a stored 2 gives "7,1,2". The value is read back from gAutoSwitchingPriority, so SAUSend
    ''' must store it before calling here.
    ''' </summary>
    Private Function GetSwitchingPriorityParameterInVersion100(pOutCh As Integer, pInCh As Integer) As String

        ' The array is indexed output first, even though the text puts the input first. Mixing up
        ' that order would send or read the wrong cell.
        Return pInCh & "," & pOutCh & "," & gAutoSwitchingPriority(pOutCh - 1, pInCh - 1)

    End Function


    ''' <summary>
    ''' Gives the output number followed by seven values, for inputs 1 to 7 in order.
    ''' gAutoSwitchingPriority must therefore have at least seven columns, or building the string
    ''' throws. For example, output 1 with row values 1,2,3,4,5,6,7 gives "1,1,2,3,4,5,6,7".
    ''' </summary>
    Private Function GetSwitchingPriorityParameterInVersion140(pOutCh As Integer, pInCh As Integer) As String

        ' Inputs with no control on this form are still sent, with whatever value
        ' gAutoSwitchingPriority currently holds for them.
        Return pOutCh & "," & gAutoSwitchingPriority(pOutCh - 1, 0) & "," &
            gAutoSwitchingPriority(pOutCh - 1, 1) & "," &
            gAutoSwitchingPriority(pOutCh - 1, 2) & "," &
            gAutoSwitchingPriority(pOutCh - 1, 3) & "," &
            gAutoSwitchingPriority(pOutCh - 1, 4) & "," &
            gAutoSwitchingPriority(pOutCh - 1, 5) & "," &
            gAutoSwitchingPriority(pOutCh - 1, 6)

    End Function

#End Region

End Class
End Namespace
