' Keeps the input-size and mask spin boxes of input channel 1 in step with the connected device,
' within ranges taken from other controls on the form. A spin box gets new Minimum and Maximum
' limits from a SetValue routine, keyed by channel number 1 to 9, each time it gains focus. The
' ValueChanged handlers then send the new setting: size changes go through SNSSend with the
' horizontal and vertical boxes together, and mask changes go through SNMSend with all four edges.
' The shared LoadFlag field gates the handlers. ValueChanged acts only in the noEvent state and
' sets InEvent while the command is sent, so events raised meanwhile return early or are
' cancelled.
Imports System.ComponentModel

Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    '*****************************************************************************
    'Category: 'Equipment setup'
    'Command: '@SNS'
    '*****************************************************************************

    '*****************************************************************************
    'Tab: 'Size/Position'
    'ToolStrip: 'Size'
    'Section: 'Input Size'
    '*****************************************************************************
    Private Sub SetValueInputSizeH(ByVal pInCh As Integer)
        ' UHD machine types look up the aspect table one slot lower (ResolutionStatus - 2) than
        ' the other types (ResolutionStatus - 1), so the same resolution status picks a different
        ' stAspect entry depending on stMachineType.
        If stMachineType = IXMETOR_701UHD OrElse
            stMachineType = IXMETOR_702UHD OrElse
            stMachineType = IXMETOR_801UHD OrElse
            stMachineType = IXMETOR_802UHD Then
            ' There is no Case Else, so a channel number outside 1 to 9 leaves every spin box
            ' unchanged.
            Select Case pInCh
                Case 1
                    ' The allowed width runs from a quarter to four times the width of the
                    ' selected aspect entry; for example, H = 1920 gives a range of 480 to 7680.
                    ' Because VB's / operator is floating division, an H that is not a multiple of
                    ' 4 gives a fractional minimum.
                    numInSizeH1.Minimum = stAspect(Output(0).ResolutionStatus - 2).H / 4
                    numInSizeH1.Maximum = stAspect(Output(0).ResolutionStatus - 2).H * 4
                Case 2
                    numInSizeH2.Minimum = stAspect(Output(0).ResolutionStatus - 2).H / 4
                    numInSizeH2.Maximum = stAspect(Output(0).ResolutionStatus - 2).H * 4
                Case 3
                    numInSizeH3.Minimum = stAspect(Output(0).ResolutionStatus - 2).H / 4
                    numInSizeH3.Maximum = stAspect(Output(0).ResolutionStatus - 2).H * 4
                Case 4
                    numInSizeH4.Minimum = stAspect(Output(0).ResolutionStatus - 2).H / 4
                    numInSizeH4.Maximum = stAspect(Output(0).ResolutionStatus - 2).H * 4
                Case 5
                    numInSizeH5.Minimum = stAspect(Output(0).ResolutionStatus - 2).H / 4
                    numInSizeH5.Maximum = stAspect(Output(0).ResolutionStatus - 2).H * 4
                Case 6
                    numInSizeH6.Minimum = stAspect(Output(0).ResolutionStatus - 2).H / 4
                    numInSizeH6.Maximum = stAspect(Output(0).ResolutionStatus - 2).H * 4
                Case 7
                    numInSizeH7.Minimum = stAspect(Output(0).ResolutionStatus - 2).H / 4
                    numInSizeH7.Maximum = stAspect(Output(0).ResolutionStatus - 2).H * 4
                Case 8
                    numInSizeH8.Minimum = stAspect(Output(0).ResolutionStatus - 2).H / 4
                    numInSizeH8.Maximum = stAspect(Output(0).ResolutionStatus - 2).H * 4
                Case 9
                    numInSizeH9.Minimum = stAspect(Output(0).ResolutionStatus - 2).H / 4
                    numInSizeH9.Maximum = stAspect(Output(0).ResolutionStatus - 2).H * 4
            End Select
        Else
            ' Same quarter-to-fourfold range as the UHD branch, but indexed with ResolutionStatus
            ' - 1. For example, status 3 reads stAspect(2) here and stAspect(1) in the UHD branch.
            Select Case pInCh
                Case 1
                    numInSizeH1.Minimum = stAspect(Output(0).ResolutionStatus - 1).H / 4
                    numInSizeH1.Maximum = stAspect(Output(0).ResolutionStatus - 1).H * 4
                Case 2
                    numInSizeH2.Minimum = stAspect(Output(0).ResolutionStatus - 1).H / 4
                    numInSizeH2.Maximum = stAspect(Output(0).ResolutionStatus - 1).H * 4
                Case 3
                    numInSizeH3.Minimum = stAspect(Output(0).ResolutionStatus - 1).H / 4
                    numInSizeH3.Maximum = stAspect(Output(0).ResolutionStatus - 1).H * 4
                Case 4
                    numInSizeH4.Minimum = stAspect(Output(0).ResolutionStatus - 1).H / 4
                    numInSizeH4.Maximum = stAspect(Output(0).ResolutionStatus - 1).H * 4
                Case 5
                    numInSizeH5.Minimum = stAspect(Output(0).ResolutionStatus - 1).H / 4
                    numInSizeH5.Maximum = stAspect(Output(0).ResolutionStatus - 1).H * 4
                Case 6
                    numInSizeH6.Minimum = stAspect(Output(0).ResolutionStatus - 1).H / 4
                    numInSizeH6.Maximum = stAspect(Output(0).ResolutionStatus - 1).H * 4
                Case 7
                    numInSizeH7.Minimum = stAspect(Output(0).ResolutionStatus - 1).H / 4
                    numInSizeH7.Maximum = stAspect(Output(0).ResolutionStatus - 1).H * 4
                Case 8
                    numInSizeH8.Minimum = stAspect(Output(0).ResolutionStatus - 1).H / 4
                    numInSizeH8.Maximum = stAspect(Output(0).ResolutionStatus - 1).H * 4
                Case 9
                    numInSizeH9.Minimum = stAspect(Output(0).ResolutionStatus - 1).H / 4
                    numInSizeH9.Maximum = stAspect(Output(0).ResolutionStatus - 1).H * 4
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Selects the whole text of the spin box when it is entered, so typing replaces the old value
    ''' instead of appending to it.
    ''' </summary>
    Private Sub numInSizeH1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInSizeH1.Enter
        Try
            ' Skips the selection while a send is in progress or while LoadFlag is in any other
            ' state than noEvent.
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            ' This relies on the active control being this NumericUpDown, with its edit box at
            ' Controls index 1. If the index or the cast fails, the exception is swallowed, so
            ' entering the box never raises an error.
            DirectCast(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    ' Mouse: 'Entering'
    ' No macro supported here
    Private Sub numInSizeH1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInSizeH1.GotFocus
        ' The limits are recomputed only here, on focus, so they reflect the output resolution at
        ' the moment the box is entered. If the current value lies outside the new range,
        ' NumericUpDown moves it into range, which raises ValueChanged and, with LoadFlag at
        ' noEvent, sends the size to the device.
        SetValueInputSizeH(1)
    End Sub
    Private Sub numInSizeH1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInSizeH1.LostFocus
        ' Leaving the box hands it to the shared mNumericUpDownLostFocus routine.
        mNumericUpDownLostFocus(numInSizeH1)
    End Sub
    ''' <summary>
    ''' The wheel is marked handled only while LoadFlag differs from noEvent. In the noEvent state a
    ''' wheel step changes the value normally and goes through ValueChanged like a typed value.
    ''' </summary>
    Private Sub numInSizeH1_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles numInSizeH1.MouseWheel
        'To prevent users from using the Scroll wheel control
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub
    ' Keyboard: 'Validating'
    ' No macro supported here
    Private Sub numInSizeH1_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numInSizeH1.Validating
        'To prevent reading errors here at the program initialization
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Sends the horizontal input size of channel 1 whenever its value changes outside of loading
    ''' or another send.
    ''' </summary>
    Private Sub numInSizeH1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numInSizeH1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            LoadFlag = EnumLoadFlag.InEvent 'To prevent reading errors here at the program initialization
            ' Disabling the box during the send stops further user edits until the device call
            ' returns.
            numInSizeH1.Enabled = False
            ' Both the horizontal and vertical boxes of channel 1 are passed, so the device always
            ' receives the pair together. The reply overwrites the shared rMsg field.
            rMsg = SNSSend(1, numInSizeH1, numInSizeV1)
            ' If SNSSend throws, the Catch skips these lines but still sets LoadFlag back to 2 and
            ' re-enables this control.
            LoadFlag = EnumLoadFlag.noEvent
            ' The box must be enabled again before Focus is called, because a disabled control
            ' cannot take focus.
            numInSizeH1.Enabled = True
            numInSizeH1.Focus()
        Catch ex As Exception
            ' On failure the box is re-enabled without refocusing, and LoadFlag returns to noEvent
            ' so later changes are still sent.
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeH1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Vertical counterpart of SetValueInputSizeH. It uses the same machine-type split of the
    ''' aspect index and the same quarter-to-fourfold range, applied to the V field. Channel numbers
    ''' outside 1 to 9 change nothing.
    ''' </summary>
    Private Sub SetValueInputSizeV(ByVal pInCh As Integer)
        If stMachineType = IXMETOR_701UHD OrElse
            stMachineType = IXMETOR_702UHD OrElse
            stMachineType = IXMETOR_801UHD OrElse
            stMachineType = IXMETOR_802UHD Then
            Select Case pInCh
                Case 1
                    ' For example, V = 1080 gives a height range of 270 to 4320.
                    numInSizeV1.Minimum = stAspect(Output(0).ResolutionStatus - 2).V / 4
                    numInSizeV1.Maximum = stAspect(Output(0).ResolutionStatus - 2).V * 4
                Case 2
                    numInSizeV2.Minimum = stAspect(Output(0).ResolutionStatus - 2).V / 4
                    numInSizeV2.Maximum = stAspect(Output(0).ResolutionStatus - 2).V * 4
                Case 3
                    numInSizeV3.Minimum = stAspect(Output(0).ResolutionStatus - 2).V / 4
                    numInSizeV3.Maximum = stAspect(Output(0).ResolutionStatus - 2).V * 4
                Case 4
                    numInSizeV4.Minimum = stAspect(Output(0).ResolutionStatus - 2).V / 4
                    numInSizeV4.Maximum = stAspect(Output(0).ResolutionStatus - 2).V * 4
                Case 5
                    numInSizeV5.Minimum = stAspect(Output(0).ResolutionStatus - 2).V / 4
                    numInSizeV5.Maximum = stAspect(Output(0).ResolutionStatus - 2).V * 4
                Case 6
                    numInSizeV6.Minimum = stAspect(Output(0).ResolutionStatus - 2).V / 4
                    numInSizeV6.Maximum = stAspect(Output(0).ResolutionStatus - 2).V * 4
                Case 7
                    numInSizeV7.Minimum = stAspect(Output(0).ResolutionStatus - 2).V / 4
                    numInSizeV7.Maximum = stAspect(Output(0).ResolutionStatus - 2).V * 4
                Case 8
                    numInSizeV8.Minimum = stAspect(Output(0).ResolutionStatus - 2).V / 4
                    numInSizeV8.Maximum = stAspect(Output(0).ResolutionStatus - 2).V * 4
                Case 9
                    numInSizeV9.Minimum = stAspect(Output(0).ResolutionStatus - 2).V / 4
                    numInSizeV9.Maximum = stAspect(Output(0).ResolutionStatus - 2).V * 4
            End Select
        Else
            Select Case pInCh
                Case 1
                    ' Non-UHD machine types read the aspect entry at ResolutionStatus - 1, the
                    ' same slot rule as in the horizontal routine.
                    numInSizeV1.Minimum = stAspect(Output(0).ResolutionStatus - 1).V / 4
                    numInSizeV1.Maximum = stAspect(Output(0).ResolutionStatus - 1).V * 4
                Case 2
                    numInSizeV2.Minimum = stAspect(Output(0).ResolutionStatus - 1).V / 4
                    numInSizeV2.Maximum = stAspect(Output(0).ResolutionStatus - 1).V * 4
                Case 3
                    numInSizeV3.Minimum = stAspect(Output(0).ResolutionStatus - 1).V / 4
                    numInSizeV3.Maximum = stAspect(Output(0).ResolutionStatus - 1).V * 4
                Case 4
                    numInSizeV4.Minimum = stAspect(Output(0).ResolutionStatus - 1).V / 4
                    numInSizeV4.Maximum = stAspect(Output(0).ResolutionStatus - 1).V * 4
                Case 5
                    numInSizeV5.Minimum = stAspect(Output(0).ResolutionStatus - 1).V / 4
                    numInSizeV5.Maximum = stAspect(Output(0).ResolutionStatus - 1).V * 4
                Case 6
                    numInSizeV6.Minimum = stAspect(Output(0).ResolutionStatus - 1).V / 4
                    numInSizeV6.Maximum = stAspect(Output(0).ResolutionStatus - 1).V * 4
                Case 7
                    numInSizeV7.Minimum = stAspect(Output(0).ResolutionStatus - 1).V / 4
                    numInSizeV7.Maximum = stAspect(Output(0).ResolutionStatus - 1).V * 4
                Case 8
                    numInSizeV8.Minimum = stAspect(Output(0).ResolutionStatus - 1).V / 4
                    numInSizeV8.Maximum = stAspect(Output(0).ResolutionStatus - 1).V * 4
                Case 9
                    numInSizeV9.Minimum = stAspect(Output(0).ResolutionStatus - 1).V / 4
                    numInSizeV9.Maximum = stAspect(Output(0).ResolutionStatus - 1).V * 4
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Selects all text on entry, like the horizontal box, and is skipped unless LoadFlag is
    ''' noEvent.
    ''' </summary>
    Private Sub numInSizeV1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInSizeV1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            DirectCast(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    ' Mouse: 'Entering'
    ' No macro supported here
    Private Sub numInSizeV1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInSizeV1.GotFocus
        ' Recomputing the height limits on focus can clamp the current value and so trigger a
        ' send, as described for the horizontal box.
        SetValueInputSizeV(1)
    End Sub
    Private Sub numInSizeV1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInSizeV1.LostFocus
        mNumericUpDownLostFocus(numInSizeV1)
    End Sub
    ''' <summary>
    ''' Same wheel rule as the horizontal box: the wheel is suppressed only while LoadFlag is not
    ''' noEvent.
    ''' </summary>
    Private Sub numInSizeV1_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles numInSizeV1.MouseWheel
        'To prevent users from using the Scroll wheel control
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub
    ' Keyboard: 'Validating'
    ' No macro supported here
    Private Sub numInSizeV1_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numInSizeV1.Validating
        'To prevent reading errors here at the program initialization
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Sends the vertical input size of channel 1, with the same LoadFlag gating and
    ''' disable-and-refocus sequence as the horizontal handler.
    ''' </summary>
    Private Sub numInSizeV1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numInSizeV1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            LoadFlag = EnumLoadFlag.InEvent 'To prevent reading errors here at the program initialization
            numInSizeV1.Enabled = False
            ' The same SNSSend call as in the horizontal handler, so a change to either box sends
            ' both current values.
            rMsg = SNSSend(1, numInSizeH1, numInSizeV1)
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeV1.Enabled = True
            numInSizeV1.Focus()
        Catch ex As Exception
            ' Restores noEvent and re-enables the box if the send throws, so the box does not stay
            ' locked.
            LoadFlag = EnumLoadFlag.noEvent
            numInSizeV1.Enabled = True

        End Try
    End Sub

    '*****************************************************************************
    'Tab: 'Size/Position'
    'ToolStrip: 'Size'
    'Section: 'Mask'
    'TableLayoutPanel: 'tlpMask'
    '*****************************************************************************
    Private Function SNMSend(ByVal pOutCh As Integer, ByVal pMaskTop As NumericUpDown,
                     ByVal pMaskLeft As NumericUpDown, ByVal pMaskRight As NumericUpDown,
                     ByVal pMaskBottom As NumericUpDown) As String

        ' Stays empty when the device replies with an error, so callers get an empty string on
        ' Nack.
        Dim sRtn As String = ""

        ' Builds the mask command in the order left, right, top, bottom, which differs from the
        ' parameter order top, left, right, bottom. For example, output 1 with top 5, left 10,
        ' right 1900 and bottom 1075 sends "@SNM,1,10,1900,5,1075".
        rMsg = mSendMessage("@SNM," & pOutCh & "," & pMaskLeft.Value & "," _
                 & pMaskRight.Value & "," & pMaskTop.Value & "," & pMaskBottom.Value, True, 3, False, True)
        ' Any reply containing "@ERR,1" counts as a rejection. InStr returns 0 for a reply without
        ' it, and also for an empty or Nothing reply, so those take the Ack branch.
        If InStr(rMsg, "@ERR,1") <> 0 Then
            'Nack
            frmMainPanel.ToolStripStatusMsg(Drawing.Color.Red, My.Resources.STR076, _
                3000)
        Else 'Ack
            ' On Ack the function returns the current value of the wMsg field, not the rMsg reply
            ' it just checked.
            sRtn = wMsg
        End If

        Return sRtn
    End Function
    ''' <summary>
    ''' Keeps the left mask edge between the channel's horizontal position and its right mask edge,
    ''' so that PosH ≤ Left ≤ Right holds whenever the box is entered.
    ''' </summary>
    Private Sub SetValueMaskLeft(ByVal pInCh As Integer)
        Select Case pInCh
            Case 1
                ' If the horizontal position is greater than the right mask edge, NumericUpDown
                ' raises Maximum to the new Minimum. The following Maximum assignment then lowers
                ' Minimum to match, so the range collapses to the right-edge value.
                numInMaskLeft1.Minimum = numInPosH1.Value
                numInMaskLeft1.Maximum = numInMaskRight1.Value
            Case 2
                numInMaskLeft2.Minimum = numInPosH2.Value
                numInMaskLeft2.Maximum = numInMaskRight2.Value
            Case 3
                numInMaskLeft3.Minimum = numInPosH3.Value
                numInMaskLeft3.Maximum = numInMaskRight3.Value
            Case 4
                numInMaskLeft4.Minimum = numInPosH4.Value
                numInMaskLeft4.Maximum = numInMaskRight4.Value
            Case 5
                numInMaskLeft5.Minimum = numInPosH5.Value
                numInMaskLeft5.Maximum = numInMaskRight5.Value
            Case 6
                numInMaskLeft6.Minimum = numInPosH6.Value
                numInMaskLeft6.Maximum = numInMaskRight6.Value
            Case 7
                numInMaskLeft7.Minimum = numInPosH7.Value
                numInMaskLeft7.Maximum = numInMaskRight7.Value
            Case 8
                numInMaskLeft8.Minimum = numInPosH8.Value
                numInMaskLeft8.Maximum = numInMaskRight8.Value
            Case 9
                numInMaskLeft9.Minimum = numInPosH9.Value
                numInMaskLeft9.Maximum = numInMaskRight9.Value
        End Select
    End Sub
    ''' <summary>
    ''' Selects all text on entry when LoadFlag is noEvent, swallowing any failure of the edit-box
    ''' cast.
    ''' </summary>
    Private Sub numInMaskLeft1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskLeft1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            DirectCast(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    ' Mouse: 'Entering'
    ' No macro supported here
    Private Sub numInMaskLeft1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskLeft1.GotFocus
        ' The left limits depend on the current position and right-edge values. They are refreshed
        ' only when this box gains focus, and any clamping raises ValueChanged.
        SetValueMaskLeft(1)
    End Sub
    Private Sub numInMaskLeft1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskLeft1.LostFocus
        mNumericUpDownLostFocus(numInMaskLeft1)
    End Sub
    ''' <summary>
    ''' Suppresses the wheel only while LoadFlag is not noEvent.
    ''' </summary>
    Private Sub numInMaskLeft1_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles numInMaskLeft1.MouseWheel
        'To prevent users from using the Scroll wheel control
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub
    ' Keyboard: 'Validating'
    ' No macro supported here
    Private Sub numInMaskLeft1_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numInMaskLeft1.Validating
        'To prevent reading errors here at the program initialization
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Sends the mask of channel 1 when the left edge changes, using the same LoadFlag guard and
    ''' disable-and-refocus sequence as the size handlers.
    ''' </summary>
    Private Sub numInMaskLeft1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskLeft1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            LoadFlag = EnumLoadFlag.InEvent 'To prevent reading errors here at the program initialization
            numInMaskLeft1.Enabled = False
            ' All four mask boxes are sent together, so the device receives the other edges'
            ' current values too. The returned string is discarded.
            SNMSend(1, numInMaskTop1, numInMaskLeft1, numInMaskRight1, numInMaskBottom1)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft1.Enabled = True
            numInMaskLeft1.Focus()
        Catch ex As Exception
            ' Returns LoadFlag to noEvent and re-enables the box if the send throws.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskLeft1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the top mask edge between the channel's vertical position and its bottom mask edge,
    ''' the vertical mirror of SetValueMaskLeft.
    ''' </summary>
    Private Sub SetValueMaskTop(ByVal pInCh As Integer)
        Select Case pInCh
            Case 1
                ' For example, PosV 40 and bottom edge 1000 limit the top edge to 40 to 1000.
                numInMaskTop1.Minimum = numInPosV1.Value
                numInMaskTop1.Maximum = numInMaskBottom1.Value
            Case 2
                numInMaskTop2.Minimum = numInPosV2.Value
                numInMaskTop2.Maximum = numInMaskBottom2.Value
            Case 3
                numInMaskTop3.Minimum = numInPosV3.Value
                numInMaskTop3.Maximum = numInMaskBottom3.Value
            Case 4
                numInMaskTop4.Minimum = numInPosV4.Value
                numInMaskTop4.Maximum = numInMaskBottom4.Value
            Case 5
                numInMaskTop5.Minimum = numInPosV5.Value
                numInMaskTop5.Maximum = numInMaskBottom5.Value
            Case 6
                numInMaskTop6.Minimum = numInPosV6.Value
                numInMaskTop6.Maximum = numInMaskBottom6.Value
            Case 7
                numInMaskTop7.Minimum = numInPosV7.Value
                numInMaskTop7.Maximum = numInMaskBottom7.Value
            Case 8
                numInMaskTop8.Minimum = numInPosV8.Value
                numInMaskTop8.Maximum = numInMaskBottom8.Value
            Case 9
                numInMaskTop9.Minimum = numInPosV9.Value
                numInMaskTop9.Maximum = numInMaskBottom9.Value
        End Select
    End Sub
    Private Sub numInMaskTop1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskTop1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            DirectCast(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    ' Mouse: 'Entering'
    ' No macro supported here
    Private Sub numInMaskTop1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskTop1.GotFocus
        ' Refreshes the top limits from the current position and bottom edge each time the box
        ' gains focus.
        SetValueMaskTop(1)
    End Sub
    Private Sub numInMaskTop1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskTop1.LostFocus
        mNumericUpDownLostFocus(numInMaskTop1)
    End Sub
    ''' <summary>
    ''' Suppresses the wheel only while LoadFlag is not noEvent.
    ''' </summary>
    Private Sub numInMaskTop1_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles numInMaskTop1.MouseWheel
        'To prevent users from using the Scroll wheel control
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub
    ' Keyboard: 'Validating'
    ' No macro supported here
    Private Sub numInMaskTop1_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numInMaskTop1.Validating
        'To prevent reading errors here at the program initialization
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Sends the full mask when the top edge changes, gated by LoadFlag in the same way as the
    ''' left-edge handler.
    ''' </summary>
    Private Sub numInMaskTop1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskTop1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            LoadFlag = EnumLoadFlag.InEvent 'To prevent reading errors here at the program initialization
            numInMaskTop1.Enabled = False
            ' Sends all four edges, not only the top, through the same SNMSend call used by the
            ' left and right handlers.
            SNMSend(1, numInMaskTop1, numInMaskLeft1, numInMaskRight1, numInMaskBottom1)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop1.Enabled = True
            numInMaskTop1.Focus()
        Catch ex As Exception
            ' Restores noEvent and re-enables the box if the send throws.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskTop1.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the right mask edge between the left mask edge and the far edge of the input area, so
    ''' that Left ≤ Right ≤ PosH + SizeH.
    ''' </summary>
    Private Sub SetValueMaskRight(ByVal pInCh As Integer)
        Select Case pInCh
            Case 1
                numInMaskRight1.Minimum = numInMaskLeft1.Value
                ' The upper limit is position plus size; for example, PosH 100 with SizeH 1920
                ' lets the right edge go up to 2020.
                numInMaskRight1.Maximum = numInPosH1.Value + numInSizeH1.Value
            Case 2
                numInMaskRight2.Minimum = numInMaskLeft2.Value
                numInMaskRight2.Maximum = numInPosH2.Value + numInSizeH2.Value
            Case 3
                numInMaskRight3.Minimum = numInMaskLeft3.Value
                numInMaskRight3.Maximum = numInPosH3.Value + numInSizeH3.Value
            Case 4
                numInMaskRight4.Minimum = numInMaskLeft4.Value
                numInMaskRight4.Maximum = numInPosH4.Value + numInSizeH4.Value
            Case 5
                numInMaskRight5.Minimum = numInMaskLeft5.Value
                numInMaskRight5.Maximum = numInPosH5.Value + numInSizeH5.Value
            Case 6
                numInMaskRight6.Minimum = numInMaskLeft6.Value
                numInMaskRight6.Maximum = numInPosH6.Value + numInSizeH6.Value
            Case 7
                numInMaskRight7.Minimum = numInMaskLeft7.Value
                numInMaskRight7.Maximum = numInPosH7.Value + numInSizeH7.Value
            Case 8
                numInMaskRight8.Minimum = numInMaskLeft8.Value
                numInMaskRight8.Maximum = numInPosH8.Value + numInSizeH8.Value
            Case 9
                numInMaskRight9.Minimum = numInMaskLeft9.Value
                numInMaskRight9.Maximum = numInPosH9.Value + numInSizeH9.Value
        End Select
    End Sub
    Private Sub numInMaskRight1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskRight1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            DirectCast(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    ' Mouse: 'Entering'
    ' No macro supported here
    Private Sub numInMaskRight1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskRight1.GotFocus
        ' Refreshes the right limits from the left edge, position and size each time the box gains
        ' focus.
        SetValueMaskRight(1)
    End Sub
    Private Sub numInMaskRight1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskRight1.LostFocus
        mNumericUpDownLostFocus(numInMaskRight1)
    End Sub
    ''' <summary>
    ''' Suppresses the wheel only while LoadFlag is not noEvent.
    ''' </summary>
    Private Sub numInMaskRight1_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles numInMaskRight1.MouseWheel
        'To prevent users from using the Scroll wheel control
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub
    ' Keyboard: 'Validating'
    ' No macro supported here
    Private Sub numInMaskRight1_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numInMaskRight1.Validating
        'To prevent reading errors here at the program initialization
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Sends the full mask when the right edge changes, under the same LoadFlag gating as the other
    ''' mask handlers.
    ''' </summary>
    Private Sub numInMaskRight1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskRight1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            LoadFlag = EnumLoadFlag.InEvent 'To prevent reading errors here at the program initialization
            numInMaskRight1.Enabled = False
            ' The right edge goes into the third field of the command string even though it is the
            ' third argument here, because SNMSend reorders the edges.
            SNMSend(1, numInMaskTop1, numInMaskLeft1, numInMaskRight1, numInMaskBottom1)
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight1.Enabled = True
            numInMaskRight1.Focus()
        Catch ex As Exception
            ' Restores noEvent and re-enables the box if the send throws.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskRight1.Enabled = True

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the bottom mask edge between the top mask edge and the lower edge of the input area,
    ''' so that Top ≤ Bottom ≤ PosV + SizeV.
    ''' </summary>
    Private Sub SetValueMaskBottom(ByVal pInCh As Integer)
        Select Case pInCh
            Case 1
                numInMaskBottom1.Minimum = numInMaskTop1.Value
                ' For example, PosV 40 with SizeV 1080 lets the bottom edge go up to 1120, while
                ' the top edge sets the minimum.
                numInMaskBottom1.Maximum = numInPosV1.Value + numInSizeV1.Value
            Case 2
                numInMaskBottom2.Minimum = numInMaskTop2.Value
                numInMaskBottom2.Maximum = numInPosV2.Value + numInSizeV2.Value
            Case 3
                numInMaskBottom3.Minimum = numInMaskTop3.Value
                numInMaskBottom3.Maximum = numInPosV3.Value + numInSizeV3.Value
            Case 4
                numInMaskBottom4.Minimum = numInMaskTop4.Value
                numInMaskBottom4.Maximum = numInPosV4.Value + numInSizeV4.Value
            Case 5
                numInMaskBottom5.Minimum = numInMaskTop5.Value
                numInMaskBottom5.Maximum = numInPosV5.Value + numInSizeV5.Value
            Case 6
                numInMaskBottom6.Minimum = numInMaskTop6.Value
                numInMaskBottom6.Maximum = numInPosV6.Value + numInSizeV6.Value
            Case 7
                numInMaskBottom7.Minimum = numInMaskTop7.Value
                numInMaskBottom7.Maximum = numInPosV7.Value + numInSizeV7.Value
            Case 8
                numInMaskBottom8.Minimum = numInMaskTop8.Value
                numInMaskBottom8.Maximum = numInPosV8.Value + numInSizeV8.Value
            Case 9
                numInMaskBottom9.Minimum = numInMaskTop9.Value
                numInMaskBottom9.Maximum = numInPosV9.Value + numInSizeV9.Value
        End Select
    End Sub
    Private Sub numInMaskBottom1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom1.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Return
            DirectCast(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    ' Mouse: 'Entering'
    ' No macro supported here
    Private Sub numInMaskBottom1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom1.GotFocus
        ' Refreshes the bottom limits from the top edge, position and size each time the box gains
        ' focus.
        SetValueMaskBottom(1)
    End Sub
    Private Sub numInMaskBottom1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numInMaskBottom1.LostFocus
        ' Leaving the box hands it to the shared mNumericUpDownLostFocus routine.
        mNumericUpDownLostFocus(numInMaskBottom1)
    End Sub
    ''' <summary>
    ''' Suppresses the wheel only while LoadFlag is not noEvent.
    ''' </summary>
    Private Sub numInMaskBottom1_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles numInMaskBottom1.MouseWheel
        'To prevent users from using the Scroll wheel control
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub
    ' Keyboard: 'Validating'
    ' No macro supported here
    Private Sub numInMaskBottom1_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles numInMaskBottom1.Validating
        'To prevent reading errors here at the program initialization
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

End Class
End Namespace
