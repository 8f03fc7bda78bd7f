' Sends per-channel output settings to the connected device as soon as the user edits them: right
' mask edges for channels 7 to 9, bottom mask edges for channels 5 to 9, brightness, RGB contrast
' for channel 1, and a reset of channel 1 colour settings to defaults. Each numeric box follows
' one pattern. Enter selects its text, MouseWheel and Validating hold the control still while a
' send runs, and ValueChanged builds a command through SNMSend, SOBSend or SOCSend, which
' mSendMessage carries to the device. The shared LoadFlag field coordinates all of them: handlers
' act only when it is noEvent, set it to InEvent for the length of a send, and reset it
' afterwards. As a result, values that code changes during a send or a reload do not trigger
' further sends. The reset button sends the default command, then reads brightness, contrast and,
' on some machine types, gamma back into the boxes.
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

#Region "Mask right"
    ''' <summary>
    ''' Selecting the whole text on entry lets a typed number replace the old one instead of being
    ''' inserted into it. The lookup treats the active control's second child as its text box; if
    ''' that cast fails, the empty Catch ignores the failure. It is skipped while LoadFlag is not
    ''' noEvent, so focus moved by code during a send does not reselect.
    ''' </summary>
    Private Sub numInMaskRight7_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskRight7.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Passes this box's channel number, 7, to SetValueMaskRight each time the box gains focus.
    ''' </summary>
    Private Sub numInMaskRight7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight7.GotFocus
        SetValueMaskRight(7)
    End Sub
    ''' <summary>
    ''' Hands the box to the shared lost-focus routine, so every numeric box in this file ends
    ''' editing the same way.
    ''' </summary>
    Private Sub numInMaskRight7_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskRight7.LostFocus
        mNumericUpDownLostFocus(numInMaskRight7)
    End Sub
    ''' <summary>
    ''' Cancelling validation while a send is in progress keeps focus from leaving this box until
    ''' the ValueChanged handler has reset LoadFlag.
    ''' </summary>
    Private Sub numInMaskRight7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskRight7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends all four mask edges of channel 7, not just the right one, so the device gets the whole
    ''' rectangle each time. For example, changing right to 40 passes top, left, 40 and bottom, in
    ''' that argument order.
    ''' </summary>
    Private Sub numInMaskRight7_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskRight7.ValueChanged
        Try
            ' Ignores changes made while another handler or a load is in progress, which also
            ' stops the send below from re-entering through values changed by code.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            ' Disabling the box for the duration blocks further user edits until the send returns.
            numInMaskRight7.Enabled = False
            SNMSend(7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight7.Enabled = True
            ' Disabling the focused box moves focus elsewhere, so focus is put back once the box
            ' is usable again.
            numInMaskRight7.Focus()
        Catch ex As Exception
            ' On any exception the flag and the box are restored so later edits are not blocked.
            ' Focus is not restored on this path.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight7.Enabled = True
        End Try
    End Sub

    Private Sub numInMaskRight8_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskRight8.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same focus step as channel 7, with channel number 8.
    ''' </summary>
    Private Sub numInMaskRight8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight8.GotFocus
        SetValueMaskRight(8)
    End Sub
    Private Sub numInMaskRight8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight8.LostFocus
        mNumericUpDownLostFocus(numInMaskRight8)
    End Sub
    ''' <summary>
    ''' While a send or load is in progress, marking the wheel event handled keeps the NumericUpDown
    ''' from stepping its value. Outside that state the wheel works as usual and its change reaches
    ''' ValueChanged.
    ''' </summary>
    Private Sub numInMaskRight8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskRight8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Holds focus here during a send, as for the other mask boxes.
    ''' </summary>
    Private Sub numInMaskRight8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskRight8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Same guard, disable, send and restore sequence as channel 7, passing the four channel 8 edge
    ''' boxes.
    ''' </summary>
    Private Sub numInMaskRight8_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numInMaskRight8.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskRight8.Enabled = False
            SNMSend(8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight8.Enabled = True
            numInMaskRight8.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight8.Enabled = True
        End Try
    End Sub

    Private Sub numInMaskRight9_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskRight9.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Channel number 9 goes to SetValueMaskRight here.
    ''' </summary>
    Private Sub numInMaskRight9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight9.GotFocus
        SetValueMaskRight(9)
    End Sub
    Private Sub numInMaskRight9_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskRight9.LostFocus
        mNumericUpDownLostFocus(numInMaskRight9)
    End Sub
    Private Sub numInMaskRight9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskRight9.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numInMaskRight9_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskRight9.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the full channel 9 rectangle. The right box is the only one disabled, because it is
    ''' the one the user changed.
    ''' </summary>
    Private Sub numInMaskRight9_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numInMaskRight9.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskRight9.Enabled = False
            SNMSend(9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight9.Enabled = True
            numInMaskRight9.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight9.Enabled = True
        End Try
    End Sub

#End Region
    
#Region "Mask bottom"
    ''' <summary>
    ''' Bottom-edge boxes use the same text selection step on entry as the right-edge boxes.
    ''' </summary>
    Private Sub numInMaskBottom5_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom5.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' SetValueMaskBottom receives the channel number, 5 here. The bottom boxes for channels 5 to 9
    ''' differ only in this number and in the controls they pass.
    ''' </summary>
    Private Sub numInMaskBottom5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom5.GotFocus
        SetValueMaskBottom(5)
    End Sub
    Private Sub numInMaskBottom5_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom5.LostFocus
        mNumericUpDownLostFocus(numInMaskBottom5)
    End Sub
    ''' <summary>
    ''' Blocks wheel steps during a send, as for the right-edge boxes.
    ''' </summary>
    Private Sub numInMaskBottom5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskBottom5.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numInMaskBottom5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskBottom5.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' A bottom-edge change sends the same four values as a right-edge change on the same channel,
    ''' so both boxes of a channel produce identical commands.
    ''' </summary>
    Private Sub numInMaskBottom5_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numInMaskBottom5.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskBottom5.Enabled = False
            SNMSend(5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom5.Enabled = True
            numInMaskBottom5.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom5.Enabled = True
        End Try
    End Sub

    Private Sub numInMaskBottom6_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom6.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskBottom6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom6.GotFocus
        SetValueMaskBottom(6)
    End Sub
    Private Sub numInMaskBottom6_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom6.LostFocus
        mNumericUpDownLostFocus(numInMaskBottom6)
    End Sub
    Private Sub numInMaskBottom6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskBottom6.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numInMaskBottom6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskBottom6.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    Private Sub numInMaskBottom6_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numInMaskBottom6.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskBottom6.Enabled = False
            ' Channel 6 edges, in top, left, right, bottom order.
            SNMSend(6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom6.Enabled = True
            numInMaskBottom6.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom6.Enabled = True
        End Try
    End Sub

    Private Sub numInMaskBottom7_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom7.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskBottom7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom7.GotFocus
        SetValueMaskBottom(7)
    End Sub
    Private Sub numInMaskBottom7_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom7.LostFocus
        mNumericUpDownLostFocus(numInMaskBottom7)
    End Sub
    Private Sub numInMaskBottom7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskBottom7.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numInMaskBottom7_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskBottom7.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    Private Sub numInMaskBottom7_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numInMaskBottom7.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskBottom7.Enabled = False
            ' The argument list matches numInMaskRight7_ValueChanged, so either box on channel 7
            ' sends the same command.
            SNMSend(7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom7.Enabled = True
            numInMaskBottom7.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom7.Enabled = True
        End Try
    End Sub

    Private Sub numInMaskBottom8_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom8.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskBottom8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom8.GotFocus
        SetValueMaskBottom(8)
    End Sub
    Private Sub numInMaskBottom8_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom8.LostFocus
        mNumericUpDownLostFocus(numInMaskBottom8)
    End Sub
    Private Sub numInMaskBottom8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskBottom8.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numInMaskBottom8_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskBottom8.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    Private Sub numInMaskBottom8_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numInMaskBottom8.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskBottom8.Enabled = False
            ' Channel 8 edges, sent with the same argument list as the right-edge handler for
            ' channel 8.
            SNMSend(8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom8.Enabled = True
            numInMaskBottom8.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom8.Enabled = True
        End Try
    End Sub

    Private Sub numInMaskBottom9_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom9.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numInMaskBottom9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom9.GotFocus
        SetValueMaskBottom(9)
    End Sub
    Private Sub numInMaskBottom9_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom9.LostFocus
        mNumericUpDownLostFocus(numInMaskBottom9)
    End Sub
    Private Sub numInMaskBottom9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numInMaskBottom9.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numInMaskBottom9_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numInMaskBottom9.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    Private Sub numInMaskBottom9_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numInMaskBottom9.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numInMaskBottom9.Enabled = False
            ' Channel 9 edges, matching the right-edge handler for channel 9.
            SNMSend(9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom9.Enabled = True
            numInMaskBottom9.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom9.Enabled = True
        End Try
    End Sub
#End Region

#Region "Brightness"
    Private Function SOBSend(ByVal pCh As Integer, ByVal pnumBri As NumericUpDown) As String
        Dim sMsg As String = ""

        '# OSD Color Brightness [ SOB Command ] {TXSOB,1,128}
        rMsg = mSendMessage("@SOB," & pCh & "," & pnumBri.Value, True, 3, True, True)
        ' InStr returns 0 when the text is absent, so any non-zero position means the error marker
        ' appears somewhere in the reply.
        If InStr(rMsg, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            sMsg = wMsg
        End If
        Return sMsg
    End Function
    Private Sub numBri1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numBri1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numBri1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numBri1.LostFocus
        mNumericUpDownLostFocus(numBri1)
    End Sub
    ''' <summary>
    ''' Wheel steps are suppressed during a send, so the brightness value cannot move while a
    ''' command for it is in progress.
    ''' </summary>
    Private Sub numBri1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numBri1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Keeps focus on the brightness box while LoadFlag is InEvent.
    ''' </summary>
    Private Sub numBri1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBri1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Same guard, disable, send and restore sequence as the mask boxes, sending the brightness
    ''' command for channel 1.
    ''' </summary>
    Private Sub numBri1_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numBri1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numBri1.Enabled = False

            ' The returned string is discarded. Error feedback comes only from the status strip
            ' message inside SOBSend.
            SOBSend(1, numBri1)

            LoadFlag = EnumLoadFlag.noEvent
            numBri1.Enabled = True
            numBri1.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numBri1.Enabled = True
        End Try
    End Sub

    Private Sub numBri2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numBri2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numBri2_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numBri2.LostFocus
        mNumericUpDownLostFocus(numBri2)
    End Sub
    Private Sub numBri2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numBri2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numBri2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBri2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    Private Sub numBri2_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numBri2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numBri2.Enabled = False

            ' Channel 2 brightness, taken from numBri2.
            SOBSend(2, numBri2)

            LoadFlag = EnumLoadFlag.noEvent
            numBri2.Enabled = True
            numBri2.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numBri2.Enabled = True
        End Try
    End Sub

    Private Sub numBri3_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numBri3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numBri3_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numBri3.LostFocus
        mNumericUpDownLostFocus(numBri3)
    End Sub
    Private Sub numBri3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numBri3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numBri3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numBri3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    Private Sub numBri3_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numBri3.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numBri3.Enabled = False

            ' Channel 3 brightness, taken from numBri3.
            SOBSend(3, numBri3)

            LoadFlag = EnumLoadFlag.noEvent
            numBri3.Enabled = True
            numBri3.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numBri3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Selects the box's text on entry under the same LoadFlag guard as the other boxes.
    ''' </summary>
    Private Sub numBri4_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numBri4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Contrast"
    Private Function SOCSend(ByVal pCh As Integer, ByVal pnumConR As NumericUpDown, ByVal pnumConG As NumericUpDown, ByVal pnumConB As NumericUpDown) As String
        Dim sMsg As String = ""

        '# OSD Color Contrast [ SOC Command ] {TXSOC,1,128,128,128}
        rMsg = mSendMessage("@SOC," & pCh & "," & pnumConR.Value & "," & pnumConG.Value & "," & pnumConB.Value, True, 3, True, True)
        ' Any occurrence of "@ERR,1" in the reply counts as failure and leaves the result empty.
        If InStr(rMsg, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            sMsg = wMsg
        End If
        Return sMsg
    End Function
    Private Sub numConR1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numConR1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numConR1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numConR1.LostFocus
        mNumericUpDownLostFocus(numConR1)
    End Sub
    Private Sub numConR1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numConR1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numConR1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numConR1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Each of the red, green and blue handlers sends all three values for channel 1. Changing one
    ''' component therefore resends the two unchanged ones with it.
    ''' </summary>
    Private Sub numConR1_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numConR1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numConR1.Enabled = False

            SOCSend(1, numConR1, numConG1, numConB1)

            LoadFlag = EnumLoadFlag.noEvent
            numConR1.Enabled = True
            numConR1.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numConR1.Enabled = True
        End Try
    End Sub

    Private Sub numConG1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numConG1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numConG1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numConG1.LostFocus
        mNumericUpDownLostFocus(numConG1)
    End Sub
    Private Sub numConG1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numConG1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numConG1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numConG1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    Private Sub numConG1_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numConG1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numConG1.Enabled = False

            ' Same command as the red handler; only the disabled and refocused box differs.
            SOCSend(1, numConR1, numConG1, numConB1)

            LoadFlag = EnumLoadFlag.noEvent
            numConG1.Enabled = True
            numConG1.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numConG1.Enabled = True
        End Try
    End Sub

    Private Sub numConB1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numConB1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub numConB1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numConB1.LostFocus
        mNumericUpDownLostFocus(numConB1)
    End Sub
    Private Sub numConB1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numConB1.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub
    Private Sub numConB1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles numConB1.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub
    Private Sub numConB1_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles numConB1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numConB1.Enabled = False

            ' Same command again, driven by the blue box.
            SOCSend(1, numConR1, numConG1, numConB1)

            LoadFlag = EnumLoadFlag.noEvent
            numConB1.Enabled = True
            numConB1.Focus()
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numConB1.Enabled = True
        End Try
    End Sub
#End Region

#Region "Color temp"
    Private Function ODCSend(ByVal pCh As Integer, ByVal pBri As NumericUpDown, ByVal pConR As NumericUpDown, ByVal pConG As NumericUpDown, ByVal pConB As NumericUpDown, ByVal pGamma As NumericUpDown) As String
        Dim sMsg As String = ""
        Dim rMsg As String

        '# OSD Default Color [ ODC Command ] {TXODC,1}
        rMsg = mSendMessage("@ODC," & pCh, True, 3, True, True)
        If InStr(rMsg, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            ' Keeps the default command's reply as the result before rMsg is reused for the
            ' queries.
            sMsg = rMsg

            '# OSD Color Brightness [ GOB Command ] {GOB}
            rMsg = mSendMessage("@GOB", True, 3, True, True)
            If rMsg <> "" Then
                ' Setting Value on a NumericUpDown raises its ValueChanged event. The caller has
                ' set LoadFlag to InEvent, so those handlers exit without sending anything back. A
                ' value outside the box's Minimum and Maximum throws, which leaves the later reads
                ' undone.
                pBri.Value = Output(pCh - 1).Brightness

                '# OSD Color Contrast [ GOC Command ] {TXGOC,1}
                rMsg = mSendMessage("@GOC," & pCh, True, 3, True, True)
                If rMsg <> "" Then
                    ' The three contrast boxes are filled only after the brightness query returned
                    ' a non-empty reply and the contrast query did too.
                    pConR.Value = Output(pCh - 1).ContrastR
                    pConG.Value = Output(pCh - 1).ContrastG
                    pConB.Value = Output(pCh - 1).ContrastB

                    ' Gamma is queried only for the four listed machine types. On any other type
                    ' the gamma box keeps its current value.
                    Select Case stMachineType
                        Case MACHINE_TYPE.MACHINE_MOS_133, MACHINE_TYPE.MACHINE_MOS_247, MACHINE_TYPE.MACHINE_LMD_3282, MACHINE_TYPE.MACHINE_LMD_4042
                            '# OSD Set Gamma Correction [ GGM Command ] {TXGGM}
                            rMsg = mSendMessage("@GGM", True, 3, True, True)
                            If rMsg <> "" Then
                                ' The stored gamma is divided by 10 before display; for example, a
                                ' stored 22 shows as 2.2.
                                pGamma.Value = Output(pCh - 1).Gamma / 10
                            End If
                    End Select
                End If
            End If
        End If
        Return sMsg
    End Function
    ''' <summary>
    ''' Asks for confirmation with STR041 before doing anything. Cancel returns before LoadFlag
    ''' changes, so nothing is locked. After that, LoadFlag stays InEvent for the whole reset and
    ''' reload, so the box updates inside ODCSend do not send commands back to the device.
    ''' </summary>
    Private Sub btnEffect1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEffect1.Click
        Dim msClickedButton As Button

        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub

        LoadFlag = EnumLoadFlag.InEvent
        msClickedButton = btnEffect1
        msClickedButton.Enabled = False

        Try
            ' Success is judged by the returned string containing "@ODC". The empty result from
            ' the error path shows no message, because the status strip has already reported it.
            If InStr(ODCSend(1, numBri1, numConR1, numConG1, numConB1, numOutputGamma1), "@ODC") <> 0 Then
                MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
            End If
        Finally
            msClickedButton.Enabled = True
            ' Select gives focus back to the button, which lost it when it was disabled.
            msClickedButton.Select()
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
#End Region

End Class
End Namespace
