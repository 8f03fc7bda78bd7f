' Event handlers that turn each change on the video-output form's controls into one call to a send
' routine (SFFSend, SFTSend, SWCSend, SENSend, SHRSend, SDCSend, SCESend or HAUSend). Handlers for
' the "3" and "4" controls pass the literal 3 or 4 as the first argument. Handlers for the "2"
' controls pass 3 on IXMETOR_702 or IXMETOR_502 and 2 on any other machine type. The shared
' LoadFlag gates everything: a handler acts only while it is noEvent, and the spinner handlers set
' it to InEvent during a send so that their own write-backs do not start a second send. Controls
' are disabled around each send and then re-enabled and refocused. Lists ignore the mouse wheel
' and, while idle, the arrow keys, so a setting changes only through an explicit pick.
Imports System.ComponentModel

Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits Form

#Region " Video Switching "

    ''' <summary>
    ''' Always marks the wheel event handled, whatever LoadFlag is, so scrolling over the list never
    ''' changes the selection and never causes a send. If e is not a HandledMouseEventArgs, the cast
    ''' throws and the empty Catch ignores it.
    ''' </summary>
    Private Sub cmbVideoSwitching3_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbVideoSwitching3.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    ''' <summary>
    ''' Only selection changes made while LoadFlag is noEvent are forwarded. Code that sets the
    ''' index itself can suppress the send by giving LoadFlag another value first.
    ''' </summary>
    Private Sub cmbVideoSwitching3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbVideoSwitching3.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            With cmbVideoSwitching3
                ' Disabling the combo for the duration of SFFSend stops a second pick mid-send. A
                ' disabled control gives up focus, so Select afterwards puts focus back on it.
                .Enabled = False
                rMsg = SFFSend(3, cmbVideoSwitching3)
                .Enabled = True : .Select()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed only while LoadFlag is noEvent. This means the selection moves only
    ''' by opening the list and picking, rather than one SFFSend per arrow press. All other keys
    ''' pass through unchanged.
    ''' </summary>
    Private Sub cmbVideoSwitching4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbVideoSwitching4.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch
        End Try
    End Sub
    Private Sub cmbVideoSwitching4_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbVideoSwitching4.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    Private Sub cmbVideoSwitching4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbVideoSwitching4.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            With cmbVideoSwitching4
                .Enabled = False
                ' Output 4 mirrors output 3. The combo itself is passed, not its index or text,
                ' and the call is made with the literal 4.
                rMsg = SFFSend(4, cmbVideoSwitching4)
                .Enabled = True : .Select()
            End With
        End If
    End Sub

#End Region

#Region " Switching Speed "

    ''' <summary>
    ''' Selecting all of the edit text on entry makes the first typed digit replace the old value.
    ''' Controls(1) of the active control is taken to be the spinner's inner TextBox. If that lookup
    ''' or cast fails, the exception is swallowed and entry proceeds with no selection.
    ''' </summary>
    Private Sub numSwitchingSpeed2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numSwitchingSpeed2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Leaving the spinner hands it to the shared mNumericUpDownLostFocus helper, which is the same
    ''' call made by every spinner in this file.
    ''' </summary>
    Private Sub numSwitchingSpeed2_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numSwitchingSpeed2.LostFocus
        mNumericUpDownLostFocus(numSwitchingSpeed2)
    End Sub
    ''' <summary>
    ''' Unlike the lists, the wheel is blocked only while LoadFlag is not noEvent. In normal use the
    ''' wheel steps the value, and each step goes through ValueChanged. The TypeOf test avoids the
    ''' failing cast that the list handlers rely on Try to absorb.
    ''' </summary>
    Private Sub numSwitchingSpeed2_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles numSwitchingSpeed2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    ''' <summary>
    ''' While ValueChanged is sending (LoadFlag is InEvent), validation is cancelled. This keeps
    ''' focus from leaving the spinner until the send finishes and LoadFlag is back to noEvent.
    ''' </summary>
    Private Sub numSwitchingSpeed2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSwitchingSpeed2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSwitchingSpeed2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numSwitchingSpeed2.ValueChanged
        ' This early exit also stops recursion. The rounding below assigns Value, which raises
        ' ValueChanged again when the number changes, but LoadFlag is already InEvent by then, so
        ' the nested call returns at once.
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With numSwitchingSpeed2
            LoadFlag = EnumLoadFlag.InEvent : .Enabled = False
            Dim SFTFormat As Integer
            ' The first SFTSend argument is 3 on IXMETOR_702 and IXMETOR_502 and 2 on every other
            ' machine type. The same choice is made in each output-2 handler of this file.
            Select Case stMachineType
                Case IXMETOR_702, IXMETOR_502
                    SFTFormat = 3
                Case Else
                    SFTFormat = 2
            End Select
            ' Truncates toward zero to a multiple of 10. For 37: 37 / 10 = 3.7, Fix gives 3, times
            ' 10 gives 30. The box then shows 30, and 30 is what SFTSend receives. A value of 40
            ' stays 40, and the assignment raises no event.
            numSwitchingSpeed2.Value = Fix(numSwitchingSpeed2.Value / 10) * 10
            SFTSend(SFTFormat, numSwitchingSpeed2)
            ' Setting LoadFlag back to noEvent before re-enabling lets later user changes through
            ' again. Focus returns the caret that disabling took away.
            LoadFlag = EnumLoadFlag.noEvent : .Enabled = True : .Focus()
        End With
    End Sub

    Private Sub numSwitchingSpeed3_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numSwitchingSpeed3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch
        End Try
    End Sub
    Private Sub numSwitchingSpeed3_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numSwitchingSpeed3.LostFocus
        mNumericUpDownLostFocus(numSwitchingSpeed3)
    End Sub
    Private Sub numSwitchingSpeed3_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles numSwitchingSpeed3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSwitchingSpeed3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSwitchingSpeed3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    Private Sub numSwitchingSpeed3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numSwitchingSpeed3.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With numSwitchingSpeed3
            LoadFlag = EnumLoadFlag.InEvent : .Enabled = False
            ' Same rounding as output 2: typing 125 gives Fix(12.5) = 12, so 120 is left in the
            ' box before the send.
            numSwitchingSpeed3.Value = Fix(numSwitchingSpeed3.Value / 10) * 10
            ' Output 3 always sends with the literal 3; the machine type is not consulted here.
            rMsg = SFTSend(3, numSwitchingSpeed3)
            LoadFlag = EnumLoadFlag.noEvent : .Enabled = True : .Focus()
        End With
    End Sub

    Private Sub numSwitchingSpeed4_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numSwitchingSpeed4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch
        End Try
    End Sub
    Private Sub numSwitchingSpeed4_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numSwitchingSpeed4.LostFocus
        mNumericUpDownLostFocus(numSwitchingSpeed4)
    End Sub
    Private Sub numSwitchingSpeed4_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles numSwitchingSpeed4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numSwitchingSpeed4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numSwitchingSpeed4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Output 4 follows the output-3 sequence exactly: guard, InEvent, disable, round, send with 4,
    ''' then noEvent, enable and focus. The rounding write must happen while InEvent is set, or it
    ''' would re-enter this handler and send twice.
    ''' </summary>
    Private Sub numSwitchingSpeed4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numSwitchingSpeed4.ValueChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With numSwitchingSpeed4
            LoadFlag = EnumLoadFlag.InEvent : .Enabled = False
            numSwitchingSpeed4.Value = Fix(numSwitchingSpeed4.Value / 10) * 10
            rMsg = SFTSend(4, numSwitchingSpeed4)
            LoadFlag = EnumLoadFlag.noEvent : .Enabled = True : .Focus()
        End With
    End Sub

#End Region

#Region " Wipe Color "

    ''' <summary>
    ''' Clicks are ignored unless LoadFlag is noEvent. The button stays disabled from before the
    ''' dialog opens until after the send returns.
    ''' </summary>
    Private Sub btnWipColor2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWipColor2.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        btnWipColor2.Enabled = False
        ' Seeding the dialog with the swatch colour makes it open on the current wipe colour. The
        ' swatch is where the colour is held here, since SWCSend is given the PictureBox, not a
        ' Color value.
        ColorDialog1.Color = picWipColor2.BackColor
        ' Cancelling the dialog leaves the swatch unchanged and sends nothing. Only OK updates the
        ' swatch and calls SWCSend.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            picWipColor2.BackColor = ColorDialog1.Color
            Dim SWCFormat As Integer
            Select Case stMachineType
                Case IXMETOR_702, IXMETOR_502
                    SWCFormat = 3
                Case Else
                    SWCFormat = 2
            End Select
            ' The output-2 video-switching combo is passed along with the swatch. The first
            ' argument follows the machine-type rule: 3 on IXMETOR_702 or IXMETOR_502, otherwise
            ' 2.
            SWCSend(SWCFormat, picWipColor2, cmbVideoSwitching2)
        End If
        btnWipColor2.Enabled = True
    End Sub
    Private Sub btnWipColor3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWipColor3.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        btnWipColor3.Enabled = False
        ColorDialog1.Color = picWipColor3.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            picWipColor3.BackColor = ColorDialog1.Color
            ' Output 3 passes the literal 3 with its own swatch and cmbVideoSwitching3. Output 4
            ' below does the same with 4 and cmbVideoSwitching4.
            rMsg = SWCSend(3, picWipColor3, cmbVideoSwitching3)
        End If
        btnWipColor3.Enabled = True
    End Sub
    Private Sub btnWipColor4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWipColor4.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        btnWipColor4.Enabled = False
        ColorDialog1.Color = picWipColor4.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            picWipColor4.BackColor = ColorDialog1.Color
            rMsg = SWCSend(4, picWipColor4, cmbVideoSwitching4)
        End If
        btnWipColor4.Enabled = True
    End Sub

#End Region

#Region " HDCP Output Mode "

    ''' <summary>
    ''' The HDCP output-mode lists use the same input policy as the switching lists: arrow keys are
    ''' eaten only while LoadFlag is noEvent, and the wheel is always eaten.
    ''' </summary>
    Private Sub cmbHDCPOutputMode2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbHDCPOutputMode2.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch
        End Try
    End Sub
    Private Sub cmbHDCPOutputMode2_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbHDCPOutputMode2.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    ''' <summary>
    ''' Changes are sent only while LoadFlag is noEvent. The list is disabled around SENSend and
    ''' then reselected so focus returns to it.
    ''' </summary>
    Private Sub cmbHDCPOutputMode2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHDCPOutputMode2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbHDCPOutputMode2
            .Enabled = False
            Dim SENFormat As Integer
            Select Case stMachineType
                Case IXMETOR_702, IXMETOR_502
                    SENFormat = 3
                Case Else
                    SENFormat = 2
            End Select
            ' The first argument follows the machine-type rule: 3 on IXMETOR_702 or IXMETOR_502, 2
            ' otherwise.
            SENSend(SENFormat, cmbHDCPOutputMode2)
            .Enabled = True : .Select()
        End With
    End Sub

    Private Sub cmbHDCPOutputMode3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbHDCPOutputMode3.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch
        End Try
    End Sub
    Private Sub cmbHDCPOutputMode3_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbHDCPOutputMode3.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    Private Sub cmbHDCPOutputMode3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHDCPOutputMode3.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbHDCPOutputMode3
            .Enabled = False
            ' Output 3 sends with the literal 3, and output 4 below with 4, independent of machine
            ' type.
            rMsg = SENSend(3, cmbHDCPOutputMode3)
            .Enabled = True : .Select()
        End With
    End Sub

    Private Sub cmbHDCPOutputMode4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbHDCPOutputMode4.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch
        End Try
    End Sub
    Private Sub cmbHDCPOutputMode4_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbHDCPOutputMode4.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    Private Sub cmbHDCPOutputMode4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHDCPOutputMode4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbHDCPOutputMode4
            .Enabled = False
            rMsg = SENSend(4, cmbHDCPOutputMode4)
            .Enabled = True : .Select()
        End With
    End Sub

#End Region

#Region " HDCP Retry "

#Region " HDCP Retry Always Checked "

    ''' <summary>
    ''' The retry options encode the mode in SHRSend's second argument: -1 for this option, 0 for
    ''' the none option, and the spinner value for the count option. CheckedChanged fires both when
    ''' the option is checked and when it is cleared. The spinner is disabled only on check, but the
    ''' send happens either way.
    ''' </summary>
    Private Sub optRetryAlways2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optRetryAlways2.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryAlways2.Checked() = True Then
            numHDCPRetryCount2.Enabled = False
        End If
        Dim SHRFormat As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_502
                SHRFormat = 3
            Case Else
                SHRFormat = 2
        End Select
        ' The format is picked by the machine-type rule; -1 is the value sent for this option.
        SHRSend(SHRFormat, -1)
    End Sub
    Private Sub optRetryAlways3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optRetryAlways3.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryAlways3.Checked() = True Then
            numHDCPRetryCount3.Enabled = False
        End If
        ' Output 3 sends with the literal 3, and output 4 below with 4, both with -1.
        rMsg = SHRSend(3, -1)
    End Sub
    Private Sub optRetryAlways4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optRetryAlways4.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryAlways4.Checked() = True Then
            numHDCPRetryCount4.Enabled = False
        End If
        rMsg = SHRSend(4, -1)
    End Sub

#End Region

#Region " HDCP Retry Count Checked "

    ''' <summary>
    ''' Checking the count option enables the spinner so a number can be entered, and clearing it
    ''' disables the spinner again. The always and none handlers only ever disable it.
    ''' </summary>
    Private Sub optRetryCount2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optRetryCount2.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryCount2.Checked() = True Then
            numHDCPRetryCount2.Enabled = True
        Else
            numHDCPRetryCount2.Enabled = False
        End If
        Dim SHRFormat As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_502
                SHRFormat = 3
            Case Else
                SHRFormat = 2
        End Select
        ' CInt converts the Decimal spinner value with banker's rounding, for example 2.5 becomes
        ' 2 and 3.5 becomes 4. The send uses whatever value the spinner holds at the moment the
        ' option changes.
        SHRSend(SHRFormat, CInt(numHDCPRetryCount2.Value))
    End Sub
    Private Sub optRetryCount3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optRetryCount3.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryCount3.Checked() = True Then
            numHDCPRetryCount3.Enabled = True
        Else
            numHDCPRetryCount3.Enabled = False
        End If
        ' The send is not conditioned on Checked, so output 3 sends its current spinner value on
        ' both check and clear of this option.
        rMsg = SHRSend(3, CInt(numHDCPRetryCount3.Value))
    End Sub
    Private Sub optRetryCount4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optRetryCount4.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryCount4.Checked() = True Then
            numHDCPRetryCount4.Enabled = True
        Else
            numHDCPRetryCount4.Enabled = False
        End If
        rMsg = SHRSend(4, CInt(numHDCPRetryCount4.Value))
    End Sub

#End Region

#Region " HDCP Retry Not Checked "

    ''' <summary>
    ''' The none option sends 0. Like the always handler, it disables the spinner only when checked
    ''' and leaves enabling to the count handler.
    ''' </summary>
    Private Sub optRetryNone2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optRetryNone2.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone2.Checked() = True Then
            numHDCPRetryCount2.Enabled = False
        End If
        Dim SHRFormat As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_502
                SHRFormat = 3
            Case Else
                SHRFormat = 2
        End Select
        ' The format is picked by the machine-type rule (3 on IXMETOR_702 or IXMETOR_502, else 2),
        ' and the value sent is 0.
        SHRSend(SHRFormat, 0)
    End Sub
    Private Sub optRetryNone3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optRetryNone3.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone3.Checked() = True Then
            numHDCPRetryCount3.Enabled = False
        End If
        rMsg = SHRSend(3, 0)
    End Sub
    Private Sub optRetryNone4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optRetryNone4.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone4.Checked() = True Then
            numHDCPRetryCount4.Enabled = False
        End If
        rMsg = SHRSend(4, 0)
    End Sub

#End Region

#End Region

#Region " Deep-Color Output "

    ''' <summary>
    ''' Deep-colour lists share the same input policy: arrow keys are eaten only while idle
    ''' (noEvent), and the wheel is always eaten whatever LoadFlag is.
    ''' </summary>
    Private Sub cmbDeepColorOutput2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbDeepColorOutput2.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch
        End Try
    End Sub
    Private Sub cmbDeepColorOutput2_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbDeepColorOutput2.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    ''' <summary>
    ''' A pick made while LoadFlag is noEvent disables the list, sends through SDCSend, then
    ''' re-enables and reselects it.
    ''' </summary>
    Private Sub cmbDeepColorOutput2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDeepColorOutput2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbDeepColorOutput2
            .Enabled = False
            Dim SDCFormat As Integer
            Select Case stMachineType
                Case IXMETOR_702, IXMETOR_502
                    SDCFormat = 3
                Case Else
                    SDCFormat = 2
            End Select
            ' The format comes from the machine-type rule: 3 on IXMETOR_702 or IXMETOR_502, 2 on
            ' any other type.
            SDCSend(SDCFormat, cmbDeepColorOutput2)
            .Enabled = True : .Select()
        End With
    End Sub

    Private Sub cmbDeepColorOutput3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbDeepColorOutput3.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch
        End Try
    End Sub
    Private Sub cmbDeepColorOutput3_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbDeepColorOutput3.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    Private Sub cmbDeepColorOutput3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDeepColorOutput3.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbDeepColorOutput3
            .Enabled = False
            ' Output 3 sends with the literal 3, and output 4 below with 4.
            rMsg = SDCSend(3, cmbDeepColorOutput3)
            .Enabled = True : .Select()
        End With
    End Sub

    Private Sub cmbDeepColorOutput4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbDeepColorOutput4.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch
        End Try
    End Sub
    Private Sub cmbDeepColorOutput4_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbDeepColorOutput4.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    Private Sub cmbDeepColorOutput4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDeepColorOutput4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbDeepColorOutput4
            .Enabled = False
            rMsg = SDCSend(4, cmbDeepColorOutput4)
            .Enabled = True : .Select()
        End With
    End Sub

#End Region

#Region " Compulsive CEC Connect "

    ''' <summary>
    ''' CEC-connect lists follow the same keyboard and wheel rules as the other lists in this file.
    ''' </summary>
    Private Sub cmbCECConnect2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbCECConnect2.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch
        End Try
    End Sub
    Private Sub cmbCECConnect2_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbCECConnect2.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    Private Sub cmbCECConnect2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCECConnect2.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbCECConnect2
            .Enabled = False
            Dim SCEFormat As Integer
            Select Case stMachineType
                Case IXMETOR_702, IXMETOR_502
                    SCEFormat = 3
                Case Else
                    SCEFormat = 2
            End Select
            ' Here the output-2 result is stored in rMsg, the same as for outputs 3 and 4. The
            ' first argument again follows the machine-type rule.
            rMsg = SCESend(SCEFormat, cmbCECConnect2)
            .Enabled = True : .Select()
        End With
    End Sub

    Private Sub cmbCECConnect3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbCECConnect3.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch
        End Try
    End Sub
    Private Sub cmbCECConnect3_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbCECConnect3.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    Private Sub cmbCECConnect3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCECConnect3.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbCECConnect3
            .Enabled = False
            ' Output 3 passes the literal 3 and its own combo; output 4 below passes 4.
            rMsg = SCESend(3, cmbCECConnect3)
            .Enabled = True : .Select()
        End With
    End Sub

    Private Sub cmbCECConnect4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbCECConnect4.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
        Catch
        End Try
    End Sub
    Private Sub cmbCECConnect4_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cmbCECConnect4.MouseWheel
        Try : CType(e, HandledMouseEventArgs).Handled = True : Catch : End Try
    End Sub
    Private Sub cmbCECConnect4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCECConnect4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbCECConnect4
            .Enabled = False
            rMsg = SCESend(4, cmbCECConnect4)
            .Enabled = True : .Select()
        End With
    End Sub

#End Region

#Region " HDCP Authentication Setup "

#Region " Force authentication on startup "

    ''' <summary>
    ''' HAUSend receives only the number, with no control. That number comes from the machine-type
    ''' rule for this button and is the literal 3 or 4 for the other two buttons. The button is
    ''' disabled only for the duration of the call and is then reselected.
    ''' </summary>
    Private Sub btnHDCP2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHDCP2.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With btnHDCP2
            .Enabled = False
            Dim HAUFormat As Integer
            Select Case stMachineType
                Case IXMETOR_702, IXMETOR_502
                    HAUFormat = 3
                Case Else
                    HAUFormat = 2
            End Select
            HAUSend(HAUFormat)
            .Enabled = True : .Select()
        End With
    End Sub
    Private Sub btnHDCP3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHDCP3.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With btnHDCP3
            .Enabled = False
            ' Output 3 uses the literal 3, and output 4 below uses 4, whatever the machine type.
            rMsg = HAUSend(3)
            .Enabled = True : .Select()
        End With
    End Sub
    Private Sub btnHDCP4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHDCP4.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With btnHDCP4
            .Enabled = False
            rMsg = HAUSend(4)
            .Enabled = True : .Select()
        End With
    End Sub

#End Region

#Region " HDCP Retry Count "

    ''' <summary>
    ''' Output 1's retry spinner has the same select-all-on-entry behaviour as the speed spinners.
    ''' Failures of the child lookup are swallowed.
    ''' </summary>
    Private Sub numHDCPRetryCount1_Enter(sender As Object, e As EventArgs) Handles numHDCPRetryCount1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch
        End Try
    End Sub
    Private Sub numHDCPRetryCount1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numHDCPRetryCount1.LostFocus
        mNumericUpDownLostFocus(numHDCPRetryCount1)
    End Sub
    ''' <summary>
    ''' Value changes are sent only while the count option is selected. With another retry option
    ''' selected, edits stay in the control and are not sent from here.
    ''' </summary>
    Private Sub numHDCPRetryCount1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numHDCPRetryCount1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If optRetryCount1.Checked Then
                ' InEvent makes every noEvent-guarded handler return early during SHRSend, and
                ' disabling the spinner blocks further input until the send returns.
                LoadFlag = EnumLoadFlag.InEvent : numHDCPRetryCount1.Enabled = False
                rMsg = SHRSend(1, CInt(numHDCPRetryCount1.Value))
                LoadFlag = EnumLoadFlag.noEvent : numHDCPRetryCount1.Enabled = True : numHDCPRetryCount1.Focus()
            End If
        Catch
            ' If anything in the Try throws, this puts LoadFlag back to noEvent and re-enables the
            ' spinner. Without it, LoadFlag could remain InEvent, and every guarded handler here
            ' would keep exiting early.
            LoadFlag = EnumLoadFlag.noEvent : numHDCPRetryCount1.Enabled = True
        End Try
    End Sub

    Private Sub numHDCPRetryCount2_Enter(sender As Object, e As EventArgs) Handles numHDCPRetryCount2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch
        End Try
    End Sub
    Private Sub numHDCPRetryCount2_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numHDCPRetryCount2.LostFocus
        mNumericUpDownLostFocus(numHDCPRetryCount2)
    End Sub
    Private Sub numHDCPRetryCount2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numHDCPRetryCount2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If optRetryCount2.Checked Then
                ' The format is settled by the machine-type rule before LoadFlag is changed, so
                ' only the send itself runs under InEvent.
                Dim SHRFormat As Integer
                Select Case stMachineType
                    Case IXMETOR_702, IXMETOR_502
                        SHRFormat = 3
                    Case Else
                        SHRFormat = 2
                End Select
                LoadFlag = EnumLoadFlag.InEvent : numHDCPRetryCount2.Enabled = False
                SHRSend(SHRFormat, CInt(numHDCPRetryCount2.Value))
                ' Focus is returned only on success. The Catch path below restores the flag and
                ' the enabled state but does not refocus.
                LoadFlag = EnumLoadFlag.noEvent : numHDCPRetryCount2.Enabled = True : numHDCPRetryCount2.Focus()
            End If
        Catch
            LoadFlag = EnumLoadFlag.noEvent : numHDCPRetryCount2.Enabled = True
        End Try
    End Sub

#End Region

#End Region

End Class
End Namespace
