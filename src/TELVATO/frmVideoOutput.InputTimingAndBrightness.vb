' Event handlers that turn edits on per-channel input-timing controls and on the first output
' brightness spinner into device commands. The timing controls cover position, size, mask edges,
' input aspect, aspect process and overscan, and each channel is named by the number passed to a
' send helper. Each edit handler returns at once unless the shared LoadFlag equals 2, so values
' set while LoadFlag holds another value send nothing. A handler disables its control, calls one
' send helper synchronously with the channel number and either the controls or a selected index,
' then re-enables the control, and spinners are selected again. The Auto buttons check
' gTimeOutFlag first, then hold LoadFlag at 0 around IASSend so that control changes made during
' that call do not trigger sends of their own. Replies land in the shared rMsg field, and the next
' send overwrites them.
Imports System.Net.Sockets
Imports System.Data.SqlTypes
Imports System.Data.OleDb


Namespace TELVATO
Partial Public Class frmVideoOutput
    Inherits Form

#Region "Event"
#Region "Controls"

    ''' <summary>
    ''' With LoadFlag at 2, each change of the channel 2 bottom mask spinner sends one command for
    ''' channel 2, whether the change comes from the arrows, typing or code.
    ''' </summary>
    Private Sub numInMaskBottom2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom2.ValueChanged
        'Set Input Mask Position Bottom
        If LoadFlag <> 2 Then Exit Sub
        ' Disabling the spinner while the synchronous send runs stops a second change to it
        ' mid-send. In WinForms, disabling the focused control moves focus away, which is why
        ' Select follows re-enabling.
        numInMaskBottom2.Enabled = False
        ' All four mask edges of channel 2 go out together, so the command carries the current
        ' top, left, right and bottom values and not just the edited one.
        Dim Msg As String = SNMSend(2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2)
        numInMaskBottom2.Enabled = True
        ' Puts focus back on the spinner that lost it when disabled, so the user can keep stepping
        ' it with the arrow keys.
        numInMaskBottom2.Select()
    End Sub

    ''' <summary>
    ''' Focus handler for channel 3's bottom mask. It has no LoadFlag guard, so
    ''' SetValueMaskBottom(3) runs on every focus, even while LoadFlag is 0.
    ''' </summary>
    Private Sub numInMaskBottom3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom3.GotFocus
        'Set Value Input Mask Position Bottom
        SetValueMaskBottom(3)
    End Sub

    ''' <summary>
    ''' Same sequence as channel 2: guard, disable, send the full mask set, re-enable, refocus.
    ''' </summary>
    Private Sub numInMaskBottom3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom3.ValueChanged
        'Set Input Mask Position Bottom
        If LoadFlag <> 2 Then Exit Sub
        numInMaskBottom3.Enabled = False
        ' The channel number and the digit on every passed control must agree. Mixing them would
        ' pair channel 3 with another channel's values.
        Dim Msg As String = SNMSend(3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3)
        numInMaskBottom3.Enabled = True
        ' Select runs after Enabled is set back to True, because a disabled control cannot take
        ' focus.
        numInMaskBottom3.Select()
    End Sub

    ''' <summary>
    ''' Channel 4 counterpart of the focus handler above, also unguarded.
    ''' </summary>
    Private Sub numInMaskBottom4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom4.GotFocus
        'Set Value Input Mask Position Bottom
        SetValueMaskBottom(4)
    End Sub

    ''' <summary>
    ''' Channel 4 bottom mask edit. Any of the four mask spinners of channel 4 ends in the same
    ''' SNMSend call.
    ''' </summary>
    Private Sub numInMaskBottom4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom4.ValueChanged
        'Set Input Mask Position Bottom
        If LoadFlag <> 2 Then Exit Sub
        numInMaskBottom4.Enabled = False
        ' Sends top, left, right and bottom of channel 4 as one set, in that argument order.
        Dim Msg As String = SNMSend(4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4)
        numInMaskBottom4.Enabled = True
        numInMaskBottom4.Select()
    End Sub

    ''' <summary>
    ''' Auto for channel 2. It hands IASSend eleven channel 2 controls (H/V position, H/V size, four
    ''' mask edges, input aspect, aspect process, overscan) plus True.
    ''' </summary>
    Private Sub btnInAuto2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInAuto2.Click
        'Auto Input Signal
        If LoadFlag <> 2 Then Exit Sub
        ' Only the Auto handlers check gTimeOutFlag. When it is set, the critical STR003 box is
        ' shown and the handler leaves before touching LoadFlag or the button.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) : Exit Sub
        End If
        ' LoadFlag 0 makes every guarded handler on the form return at once, for all channels,
        ' until it is set back to 2. So if IASSend writes into the passed spinners or combos,
        ' their change handlers send nothing back.
        LoadFlag = 0
        ' Disabling the button blocks a second click while IASSend runs.
        btnInAuto2.Enabled = False
        ' The reply is stored in rMsg, overwriting any earlier reply.
        rMsg = IASSend(2, numInPosH2, numInPosV2, numInSizeH2, numInSizeV2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, _
        numInMaskBottom2, cmbInputAspect2, cmbAspectProcess2, numOverScan2, True)
        btnInAuto2.Enabled = True
        ' LoadFlag returns to 2 only after IASSend returns normally. There is no Try/Finally here,
        ' so an exception from IASSend leaves LoadFlag at 0 and the button disabled.
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Auto for channel 3, with the same timeout check, LoadFlag hold and button lock as channel 2.
    ''' </summary>
    Private Sub btnInAuto3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInAuto3.Click
        'Auto Input Signal
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) : Exit Sub
        End If
        ' Must come before IASSend so that control updates made during the call are ignored by the
        ' ValueChanged handlers.
        LoadFlag = 0
        btnInAuto3.Enabled = False
        ' All eleven controls passed must be channel 3's, matching the first argument.
        rMsg = IASSend(3, numInPosH3, numInPosV3, numInSizeH3, numInSizeV3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, _
        numInMaskBottom3, cmbInputAspect3, cmbAspectProcess3, numOverScan3, True)
        btnInAuto3.Enabled = True
        ' Restoring 2 re-arms every guarded handler on the form.
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Auto for channel 4, same sequence.
    ''' </summary>
    Private Sub btnInAuto4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInAuto4.Click
        'Auto Input Signal
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) : Exit Sub
        End If
        ' Holds all guarded handlers inert while channel 4's controls may be refreshed.
        LoadFlag = 0
        btnInAuto4.Enabled = False
        rMsg = IASSend(4, numInPosH4, numInPosV4, numInSizeH4, numInSizeV4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, _
        numInMaskBottom4, cmbInputAspect4, cmbAspectProcess4, numOverScan4, True)
        btnInAuto4.Enabled = True
        ' Set last, after the button is re-enabled, so edits resume only once the call has
        ' finished.
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Sends channel 5's input aspect as the combo's SelectedIndex, not the item text. Reordering
    ''' or inserting items therefore changes what each choice sends.
    ''' </summary>
    Private Sub cmbInputAspect5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputAspect5.SelectedIndexChanged
        'Set Input Aspect
        If LoadFlag <> 2 Then Exit Sub
        ' Disables the combo during the send. Combos are not refocused afterwards, unlike the
        ' spinners.
        cmbInputAspect5.Enabled = False
        ' SelectedIndex is -1 when nothing is selected. There is no check here, so -1 would be
        ' passed to SAPSend as it is.
        rMsg = SAPSend(5, cmbInputAspect5.SelectedIndex)
        cmbInputAspect5.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 6 input aspect, same index-based send.
    ''' </summary>
    Private Sub cmbInputAspect6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputAspect6.SelectedIndexChanged
        'Set Input Aspect
        If LoadFlag <> 2 Then Exit Sub
        cmbInputAspect6.Enabled = False
        ' Channel number 6 is fixed in the call and must match the combo's digit.
        rMsg = SAPSend(6, cmbInputAspect6.SelectedIndex)
        cmbInputAspect6.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 7 input aspect.
    ''' </summary>
    Private Sub cmbInputAspect7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputAspect7.SelectedIndexChanged
        'Set Input Aspect
        If LoadFlag <> 2 Then Exit Sub
        cmbInputAspect7.Enabled = False
        rMsg = SAPSend(7, cmbInputAspect7.SelectedIndex)
        cmbInputAspect7.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 8 input aspect.
    ''' </summary>
    Private Sub cmbInputAspect8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputAspect8.SelectedIndexChanged
        'Set Input Aspect
        If LoadFlag <> 2 Then Exit Sub
        cmbInputAspect8.Enabled = False
        rMsg = SAPSend(8, cmbInputAspect8.SelectedIndex)
        cmbInputAspect8.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 9 input aspect.
    ''' </summary>
    Private Sub cmbInputAspect9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputAspect9.SelectedIndexChanged
        'Set Input Aspect
        If LoadFlag <> 2 Then Exit Sub
        cmbInputAspect9.Enabled = False
        rMsg = SAPSend(9, cmbInputAspect9.SelectedIndex)
        cmbInputAspect9.Enabled = True
    End Sub

    ''' <summary>
    ''' Aspect process for channel 5, sent through SARSend as the selected index. The same
    ''' item-order rule as input aspect applies.
    ''' </summary>
    Private Sub cmbAspectProcess5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAspectProcess5.SelectedIndexChanged
        'Set Aspect Process
        If LoadFlag <> 2 Then Exit Sub
        cmbAspectProcess5.Enabled = False
        ' Index 0 is the first item in the combo's list, so the list order defines the codes sent.
        rMsg = SARSend(5, cmbAspectProcess5.SelectedIndex)
        cmbAspectProcess5.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 6 aspect process.
    ''' </summary>
    Private Sub cmbAspectProcess6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAspectProcess6.SelectedIndexChanged
        'Set Aspect Process
        If LoadFlag <> 2 Then Exit Sub
        cmbAspectProcess6.Enabled = False
        rMsg = SARSend(6, cmbAspectProcess6.SelectedIndex)
        cmbAspectProcess6.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 7 aspect process.
    ''' </summary>
    Private Sub cmbAspectProcess7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAspectProcess7.SelectedIndexChanged
        'Set Aspect Process
        If LoadFlag <> 2 Then Exit Sub
        cmbAspectProcess7.Enabled = False
        rMsg = SARSend(7, cmbAspectProcess7.SelectedIndex)
        cmbAspectProcess7.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 8 aspect process.
    ''' </summary>
    Private Sub cmbAspectProcess8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAspectProcess8.SelectedIndexChanged
        'Set Aspect Process
        If LoadFlag <> 2 Then Exit Sub
        cmbAspectProcess8.Enabled = False
        rMsg = SARSend(8, cmbAspectProcess8.SelectedIndex)
        cmbAspectProcess8.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 9 aspect process.
    ''' </summary>
    Private Sub cmbAspectProcess9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAspectProcess9.SelectedIndexChanged
        'Set Aspect Process
        If LoadFlag <> 2 Then Exit Sub
        cmbAspectProcess9.Enabled = False
        rMsg = SARSend(9, cmbAspectProcess9.SelectedIndex)
        cmbAspectProcess9.Enabled = True
    End Sub

    ''' <summary>
    ''' Overscan for channel 5. SOVSend gets the spinner itself rather than its Value.
    ''' </summary>
    Private Sub numOverScan5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOverScan5.ValueChanged
        'Set Overscan
        If LoadFlag <> 2 Then Exit Sub
        ' Disabled during the send. Unlike the other spinners here, the overscan spinner is not
        ' re-selected afterwards.
        numOverScan5.Enabled = False
        rMsg = SOVSend(5, numOverScan5)
        numOverScan5.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 6 overscan.
    ''' </summary>
    Private Sub numOverScan6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOverScan6.ValueChanged
        'Set Overscan
        If LoadFlag <> 2 Then Exit Sub
        numOverScan6.Enabled = False
        rMsg = SOVSend(6, numOverScan6)
        numOverScan6.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 7 overscan.
    ''' </summary>
    Private Sub numOverScan7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOverScan7.ValueChanged
        'Set Overscan
        If LoadFlag <> 2 Then Exit Sub
        numOverScan7.Enabled = False
        rMsg = SOVSend(7, numOverScan7)
        numOverScan7.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 8 overscan.
    ''' </summary>
    Private Sub numOverScan8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOverScan8.ValueChanged
        'Set Overscan
        If LoadFlag <> 2 Then Exit Sub
        numOverScan8.Enabled = False
        rMsg = SOVSend(8, numOverScan8)
        numOverScan8.Enabled = True
    End Sub

    ''' <summary>
    ''' Channel 9 overscan.
    ''' </summary>
    Private Sub numOverScan9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOverScan9.ValueChanged
        'Set Overscan
        If LoadFlag <> 2 Then Exit Sub
        numOverScan9.Enabled = False
        rMsg = SOVSend(9, numOverScan9)
        numOverScan9.Enabled = True
    End Sub

    ''' <summary>
    ''' Auto for channel 5, same sequence as channels 2 to 4.
    ''' </summary>
    Private Sub btnInAuto5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInAuto5.Click
        'Auto Input Signal
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) : Exit Sub
        End If
        ' From here until IASSend returns, edits on any channel send nothing.
        LoadFlag = 0
        btnInAuto5.Enabled = False
        rMsg = IASSend(5, numInPosH5, numInPosV5, numInSizeH5, numInSizeV5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, _
        numInMaskBottom5, cmbInputAspect5, cmbAspectProcess5, numOverScan5, True)
        btnInAuto5.Enabled = True
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Auto for channel 6.
    ''' </summary>
    Private Sub btnInAuto6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInAuto6.Click
        'Auto Input Signal
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) : Exit Sub
        End If
        LoadFlag = 0
        btnInAuto6.Enabled = False
        rMsg = IASSend(6, numInPosH6, numInPosV6, numInSizeH6, numInSizeV6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, _
        numInMaskBottom6, cmbInputAspect6, cmbAspectProcess6, numOverScan6, True)
        btnInAuto6.Enabled = True
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Auto for channel 7.
    ''' </summary>
    Private Sub btnInAuto7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInAuto7.Click
        'Auto Input Signal
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) : Exit Sub
        End If
        LoadFlag = 0
        btnInAuto7.Enabled = False
        rMsg = IASSend(7, numInPosH7, numInPosV7, numInSizeH7, numInSizeV7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, _
        numInMaskBottom7, cmbInputAspect7, cmbAspectProcess7, numOverScan7, True)
        btnInAuto7.Enabled = True
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Auto for channel 8.
    ''' </summary>
    Private Sub btnInAuto8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInAuto8.Click
        'Auto Input Signal
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) : Exit Sub
        End If
        LoadFlag = 0
        btnInAuto8.Enabled = False
        rMsg = IASSend(8, numInPosH8, numInPosV8, numInSizeH8, numInSizeV8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, _
        numInMaskBottom8, cmbInputAspect8, cmbAspectProcess8, numOverScan8, True)
        btnInAuto8.Enabled = True
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Auto for channel 9.
    ''' </summary>
    Private Sub btnInAuto9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInAuto9.Click
        'Auto Input Signal
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) : Exit Sub
        End If
        LoadFlag = 0
        btnInAuto9.Enabled = False
        ' The aspect combos and the overscan spinner are passed too, so their handlers are also
        ' held off by LoadFlag 0.
        rMsg = IASSend(9, numInPosH9, numInPosV9, numInSizeH9, numInSizeV9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, _
        numInMaskBottom9, cmbInputAspect9, cmbAspectProcess9, numOverScan9, True)
        btnInAuto9.Enabled = True
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Focus on channel 5's horizontal position calls SetInputPosHValue(5). It is unguarded and
    ''' runs before any edit.
    ''' </summary>
    Private Sub numInPosH5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH5.GotFocus
        SetInputPosHValue(5)
    End Sub

    ''' <summary>
    ''' Changing horizontal position sends both H and V through SNPSend, so the two values of
    ''' channel 5 always travel as a pair.
    ''' </summary>
    Private Sub numInPosH5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInPosH5.ValueChanged
        'Set Input Position H
        If LoadFlag <> 2 Then Exit Sub
        numInPosH5.Enabled = False
        rMsg = SNPSend(5, numInPosH5, numInPosV5)
        numInPosH5.Enabled = True
        ' Refocuses so repeated arrow steps keep going to this spinner.
        numInPosH5.Select()
    End Sub

    ''' <summary>
    ''' Channel 6 horizontal position focus.
    ''' </summary>
    Private Sub numInPosH6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH6.GotFocus
        SetInputPosHValue(6)
    End Sub

    ''' <summary>
    ''' Channel 6 horizontal position edit. It sends H6 and V6 together.
    ''' </summary>
    Private Sub numInPosH6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInPosH6.ValueChanged
        'Set Input Position H
        If LoadFlag <> 2 Then Exit Sub
        numInPosH6.Enabled = False
        rMsg = SNPSend(6, numInPosH6, numInPosV6)
        numInPosH6.Enabled = True
        numInPosH6.Select()
    End Sub

    ''' <summary>
    ''' Channel 7 horizontal position focus.
    ''' </summary>
    Private Sub numInPosH7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH7.GotFocus
        SetInputPosHValue(7)
    End Sub

    ''' <summary>
    ''' Channel 7 horizontal position edit.
    ''' </summary>
    Private Sub numInPosH7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInPosH7.ValueChanged
        'Set Input Position H
        If LoadFlag <> 2 Then Exit Sub
        numInPosH7.Enabled = False
        rMsg = SNPSend(7, numInPosH7, numInPosV7)
        numInPosH7.Enabled = True
        numInPosH7.Select()
    End Sub

    ''' <summary>
    ''' Channel 8 horizontal position focus.
    ''' </summary>
    Private Sub numInPosH8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH8.GotFocus
        SetInputPosHValue(8)
    End Sub

    ''' <summary>
    ''' Channel 8 horizontal position edit.
    ''' </summary>
    Private Sub numInPosH8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInPosH8.ValueChanged
        'Set Input Position H
        If LoadFlag <> 2 Then Exit Sub
        numInPosH8.Enabled = False
        rMsg = SNPSend(8, numInPosH8, numInPosV8)
        numInPosH8.Enabled = True
        numInPosH8.Select()
    End Sub

    ''' <summary>
    ''' Channel 9 horizontal position focus.
    ''' </summary>
    Private Sub numInPosH9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosH9.GotFocus
        SetInputPosHValue(9)
    End Sub

    ''' <summary>
    ''' Channel 9 horizontal position edit.
    ''' </summary>
    Private Sub numInPosH9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInPosH9.ValueChanged
        'Set Input Position H
        If LoadFlag <> 2 Then Exit Sub
        numInPosH9.Enabled = False
        rMsg = SNPSend(9, numInPosH9, numInPosV9)
        numInPosH9.Enabled = True
        numInPosH9.Select()
    End Sub

    ''' <summary>
    ''' Focus on channel 5's vertical position calls SetInputPosVValue(5).
    ''' </summary>
    Private Sub numInPosV5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosV5.GotFocus
        SetInputPosVValue(5)
    End Sub

    ''' <summary>
    ''' The vertical handler makes the same SNPSend call as the horizontal one. H is still passed
    ''' first and V second, whichever spinner changed.
    ''' </summary>
    Private Sub numInPosV5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInPosV5.ValueChanged
        'Set Input Position V
        If LoadFlag <> 2 Then Exit Sub
        numInPosV5.Enabled = False
        ' Argument order is H then V, so swapping them would exchange the two axes.
        rMsg = SNPSend(5, numInPosH5, numInPosV5)
        numInPosV5.Enabled = True
        numInPosV5.Select()
    End Sub

    ''' <summary>
    ''' Channel 6 vertical position focus.
    ''' </summary>
    Private Sub numInPosV6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosV6.GotFocus
        SetInputPosVValue(6)
    End Sub

    ''' <summary>
    ''' Channel 6 vertical position edit.
    ''' </summary>
    Private Sub numInPosV6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInPosV6.ValueChanged
        'Set Input Position V
        If LoadFlag <> 2 Then Exit Sub
        numInPosV6.Enabled = False
        rMsg = SNPSend(6, numInPosH6, numInPosV6)
        numInPosV6.Enabled = True
        numInPosV6.Select()
    End Sub

    ''' <summary>
    ''' Channel 7 vertical position focus.
    ''' </summary>
    Private Sub numInPosV7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosV7.GotFocus
        SetInputPosVValue(7)
    End Sub

    ''' <summary>
    ''' Channel 7 vertical position edit.
    ''' </summary>
    Private Sub numInPosV7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInPosV7.ValueChanged
        'Set Input Position V
        If LoadFlag <> 2 Then Exit Sub
        numInPosV7.Enabled = False
        rMsg = SNPSend(7, numInPosH7, numInPosV7)
        numInPosV7.Enabled = True
        numInPosV7.Select()
    End Sub

    ''' <summary>
    ''' Channel 8 vertical position focus.
    ''' </summary>
    Private Sub numInPosV8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosV8.GotFocus
        SetInputPosVValue(8)
    End Sub

    ''' <summary>
    ''' Channel 8 vertical position edit.
    ''' </summary>
    Private Sub numInPosV8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInPosV8.ValueChanged
        'Set Input Position V
        If LoadFlag <> 2 Then Exit Sub
        numInPosV8.Enabled = False
        rMsg = SNPSend(8, numInPosH8, numInPosV8)
        numInPosV8.Enabled = True
        numInPosV8.Select()
    End Sub

    ''' <summary>
    ''' Channel 9 vertical position focus.
    ''' </summary>
    Private Sub numInPosV9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInPosV9.GotFocus
        SetInputPosVValue(9)
    End Sub

    ''' <summary>
    ''' Channel 9 vertical position edit.
    ''' </summary>
    Private Sub numInPosV9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInPosV9.ValueChanged
        'Set Input Position V
        If LoadFlag <> 2 Then Exit Sub
        numInPosV9.Enabled = False
        rMsg = SNPSend(9, numInPosH9, numInPosV9)
        numInPosV9.Enabled = True
        numInPosV9.Select()
    End Sub

    ''' <summary>
    ''' Focus on channel 5's horizontal size calls SetValueInputSizeH(5), without a guard.
    ''' </summary>
    Private Sub numInSizeH5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeH5.GotFocus
        'Input Size H
        SetValueInputSizeH(5)
    End Sub

    ''' <summary>
    ''' A horizontal size change sends both H and V size of channel 5 through SNSSend.
    ''' </summary>
    Private Sub numInSizeH5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInSizeH5.ValueChanged
        'Set Input Size
        If LoadFlag <> 2 Then Exit Sub
        numInSizeH5.Enabled = False
        ' H comes first, then V. Both are read from the spinners at send time.
        rMsg = SNSSend(5, numInSizeH5, numInSizeV5)
        numInSizeH5.Enabled = True
        numInSizeH5.Select()
    End Sub

    ''' <summary>
    ''' Channel 6 horizontal size focus.
    ''' </summary>
    Private Sub numInSizeH6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeH6.GotFocus
        'Input Size H
        SetValueInputSizeH(6)
    End Sub

    ''' <summary>
    ''' Channel 6 horizontal size edit.
    ''' </summary>
    Private Sub numInSizeH6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInSizeH6.ValueChanged
        'Set Input Size
        If LoadFlag <> 2 Then Exit Sub
        numInSizeH6.Enabled = False
        rMsg = SNSSend(6, numInSizeH6, numInSizeV6)
        numInSizeH6.Enabled = True
        numInSizeH6.Select()
    End Sub

    ''' <summary>
    ''' Channel 7 horizontal size focus.
    ''' </summary>
    Private Sub numInSizeH7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeH7.GotFocus
        'Input Size H
        SetValueInputSizeH(7)
    End Sub

    ''' <summary>
    ''' Channel 7 horizontal size edit.
    ''' </summary>
    Private Sub numInSizeH7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInSizeH7.ValueChanged
        'Set Input Size
        If LoadFlag <> 2 Then Exit Sub
        numInSizeH7.Enabled = False
        rMsg = SNSSend(7, numInSizeH7, numInSizeV7)
        numInSizeH7.Enabled = True
        numInSizeH7.Select()
    End Sub

    ''' <summary>
    ''' Channel 8 horizontal size focus.
    ''' </summary>
    Private Sub numInSizeH8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeH8.GotFocus
        'Input Size H
        SetValueInputSizeH(8)
    End Sub

    ''' <summary>
    ''' Channel 8 horizontal size edit.
    ''' </summary>
    Private Sub numInSizeH8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInSizeH8.ValueChanged
        'Set Input Size
        If LoadFlag <> 2 Then Exit Sub
        numInSizeH8.Enabled = False
        rMsg = SNSSend(8, numInSizeH8, numInSizeV8)
        numInSizeH8.Enabled = True
        numInSizeH8.Select()
    End Sub

    ''' <summary>
    ''' Channel 9's size is handled here through its vertical spinner, with SetValueInputSizeV(9) on
    ''' focus.
    ''' </summary>
    Private Sub numInSizeV9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInSizeV9.GotFocus
        'Input Size V
        SetValueInputSizeV(9)
    End Sub

    ''' <summary>
    ''' Even though the vertical spinner triggers it, SNSSend still gets H9 and V9 as a pair.
    ''' </summary>
    Private Sub numInSizeV9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInSizeV9.ValueChanged
        'Set Input Size
        If LoadFlag <> 2 Then Exit Sub
        numInSizeV9.Enabled = False
        rMsg = SNSSend(9, numInSizeH9, numInSizeV9)
        numInSizeV9.Enabled = True
        numInSizeV9.Select()
    End Sub

    ''' <summary>
    ''' Focus on channel 5's left mask calls SetValueMaskLeft(5).
    ''' </summary>
    Private Sub numInMaskLeft5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskLeft5.GotFocus
        'Set Value Input Mask Position Left
        SetValueMaskLeft(5)
    End Sub

    ''' <summary>
    ''' Editing the left edge resends all four mask edges of channel 5.
    ''' </summary>
    Private Sub numInMaskLeft5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskLeft5.ValueChanged
        'Set Input Mask Position Left
        If LoadFlag <> 2 Then Exit Sub
        numInMaskLeft5.Enabled = False
        ' Argument order is top, left, right, bottom, the same in every mask handler.
        Dim Msg As String = SNMSend(5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5)
        numInMaskLeft5.Enabled = True
        numInMaskLeft5.Select()
    End Sub

    ''' <summary>
    ''' Channel 6 left mask focus.
    ''' </summary>
    Private Sub numInMaskLeft6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskLeft6.GotFocus
        'Set Value Input Mask Position Left
        SetValueMaskLeft(6)
    End Sub

    ''' <summary>
    ''' Channel 6 left mask edit.
    ''' </summary>
    Private Sub numInMaskLeft6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskLeft6.ValueChanged
        'Set Input Mask Position Left
        If LoadFlag <> 2 Then Exit Sub
        numInMaskLeft6.Enabled = False
        Dim Msg As String = SNMSend(6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6)
        numInMaskLeft6.Enabled = True
        numInMaskLeft6.Select()
    End Sub

    ''' <summary>
    ''' Channel 7 left mask focus.
    ''' </summary>
    Private Sub numInMaskLeft7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskLeft7.GotFocus
        'Set Value Input Mask Position Left
        SetValueMaskLeft(7)
    End Sub

    ''' <summary>
    ''' Channel 7 left mask edit.
    ''' </summary>
    Private Sub numInMaskLeft7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskLeft7.ValueChanged
        'Set Input Mask Position Left
        If LoadFlag <> 2 Then Exit Sub
        numInMaskLeft7.Enabled = False
        Dim Msg As String = SNMSend(7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7)
        numInMaskLeft7.Enabled = True
        numInMaskLeft7.Select()
    End Sub

    ''' <summary>
    ''' Channel 8 left mask focus.
    ''' </summary>
    Private Sub numInMaskLeft8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskLeft8.GotFocus
        'Set Value Input Mask Position Left
        SetValueMaskLeft(8)
    End Sub

    ''' <summary>
    ''' Channel 8 left mask edit.
    ''' </summary>
    Private Sub numInMaskLeft8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskLeft8.ValueChanged
        'Set Input Mask Position Left
        If LoadFlag <> 2 Then Exit Sub
        numInMaskLeft8.Enabled = False
        Dim Msg As String = SNMSend(8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8)
        numInMaskLeft8.Enabled = True
        numInMaskLeft8.Select()
    End Sub

    ''' <summary>
    ''' Channel 9 left mask focus.
    ''' </summary>
    Private Sub numInMaskLeft9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskLeft9.GotFocus
        'Set Value Input Mask Position Left
        SetValueMaskLeft(9)
    End Sub

    ''' <summary>
    ''' Channel 9 left mask edit.
    ''' </summary>
    Private Sub numInMaskLeft9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskLeft9.ValueChanged
        'Set Input Mask Position Left
        If LoadFlag <> 2 Then Exit Sub
        numInMaskLeft9.Enabled = False
        Dim Msg As String = SNMSend(9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9)
        numInMaskLeft9.Enabled = True
        numInMaskLeft9.Select()
    End Sub

    ''' <summary>
    ''' Focus on channel 5's top mask calls SetValueMaskTop(5).
    ''' </summary>
    Private Sub numInMaskTop5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskTop5.GotFocus
        'Set Value Input Mask Position Top
        SetValueMaskTop(5)
    End Sub

    ''' <summary>
    ''' Editing the top edge resends the full four-edge mask of channel 5.
    ''' </summary>
    Private Sub numInMaskTop5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskTop5.ValueChanged
        'Set Input Mask Position Top
        If LoadFlag <> 2 Then Exit Sub
        numInMaskTop5.Enabled = False
        Dim Msg As String = SNMSend(5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5)
        numInMaskTop5.Enabled = True
        numInMaskTop5.Select()
    End Sub

    ''' <summary>
    ''' Channel 6 top mask focus.
    ''' </summary>
    Private Sub numInMaskTop6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskTop6.GotFocus
        'Set Value Input Mask Position Top
        SetValueMaskTop(6)
    End Sub

    ''' <summary>
    ''' Channel 6 top mask edit.
    ''' </summary>
    Private Sub numInMaskTop6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskTop6.ValueChanged
        'Set Input Mask Position Top
        If LoadFlag <> 2 Then Exit Sub
        numInMaskTop6.Enabled = False
        Dim Msg As String = SNMSend(6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6)
        numInMaskTop6.Enabled = True
        numInMaskTop6.Select()
    End Sub

    ''' <summary>
    ''' Channel 7 top mask focus.
    ''' </summary>
    Private Sub numInMaskTop7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskTop7.GotFocus
        'Set Value Input Mask Position Top
        SetValueMaskTop(7)
    End Sub

    ''' <summary>
    ''' Channel 7 top mask edit.
    ''' </summary>
    Private Sub numInMaskTop7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskTop7.ValueChanged
        'Set Input Mask Position Top
        If LoadFlag <> 2 Then Exit Sub
        numInMaskTop7.Enabled = False
        Dim Msg As String = SNMSend(7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7)
        numInMaskTop7.Enabled = True
        numInMaskTop7.Select()
    End Sub

    ''' <summary>
    ''' Channel 8 top mask focus.
    ''' </summary>
    Private Sub numInMaskTop8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskTop8.GotFocus
        'Set Value Input Mask Position Top
        SetValueMaskTop(8)
    End Sub

    ''' <summary>
    ''' Channel 8 top mask edit.
    ''' </summary>
    Private Sub numInMaskTop8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskTop8.ValueChanged
        'Set Input Mask Position Top
        If LoadFlag <> 2 Then Exit Sub
        numInMaskTop8.Enabled = False
        Dim Msg As String = SNMSend(8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8)
        numInMaskTop8.Enabled = True
        numInMaskTop8.Select()
    End Sub

    ''' <summary>
    ''' Channel 9 top mask focus.
    ''' </summary>
    Private Sub numInMaskTop9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskTop9.GotFocus
        'Set Value Input Mask Position Top
        SetValueMaskTop(9)
    End Sub

    ''' <summary>
    ''' Channel 9 top mask edit.
    ''' </summary>
    Private Sub numInMaskTop9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskTop9.ValueChanged
        'Set Input Mask Position Top
        If LoadFlag <> 2 Then Exit Sub
        numInMaskTop9.Enabled = False
        Dim Msg As String = SNMSend(9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9)
        numInMaskTop9.Enabled = True
        numInMaskTop9.Select()
    End Sub

    ''' <summary>
    ''' Focus on channel 5's right mask calls SetValueMaskRight(5).
    ''' </summary>
    Private Sub numInMaskRight5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight5.GotFocus
        'Set Value Input Mask Position Right
        SetValueMaskRight(5)
    End Sub

    ''' <summary>
    ''' Editing the right edge resends all four mask edges of channel 5.
    ''' </summary>
    Private Sub numInMaskRight5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskRight5.ValueChanged
        'Set Input Mask Position Right
        If LoadFlag <> 2 Then Exit Sub
        numInMaskRight5.Enabled = False
        Dim Msg As String = SNMSend(5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5)
        numInMaskRight5.Enabled = True
        numInMaskRight5.Select()
    End Sub

    ''' <summary>
    ''' Channel 6 right mask focus.
    ''' </summary>
    Private Sub numInMaskRight6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight6.GotFocus
        'Set Value Input Mask Position Right
        SetValueMaskRight(6)
    End Sub

    ''' <summary>
    ''' Channel 6 right mask edit.
    ''' </summary>
    Private Sub numInMaskRight6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskRight6.ValueChanged
        'Set Input Mask Position Right
        If LoadFlag <> 2 Then Exit Sub
        numInMaskRight6.Enabled = False
        Dim Msg As String = SNMSend(6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6)
        numInMaskRight6.Enabled = True
        numInMaskRight6.Select()
    End Sub

    ''' <summary>
    ''' Channel 7 right mask focus.
    ''' </summary>
    Private Sub numInMaskRight7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight7.GotFocus
        'Set Value Input Mask Position Right
        SetValueMaskRight(7)
    End Sub

    ''' <summary>
    ''' Channel 7 right mask edit.
    ''' </summary>
    Private Sub numInMaskRight7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskRight7.ValueChanged
        'Set Input Mask Position Right
        If LoadFlag <> 2 Then Exit Sub
        numInMaskRight7.Enabled = False
        Dim Msg As String = SNMSend(7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7)
        numInMaskRight7.Enabled = True
        numInMaskRight7.Select()
    End Sub

    ''' <summary>
    ''' Channel 8 right mask focus.
    ''' </summary>
    Private Sub numInMaskRight8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight8.GotFocus
        'Set Value Input Mask Position Right
        SetValueMaskRight(8)
    End Sub

    ''' <summary>
    ''' Channel 8 right mask edit.
    ''' </summary>
    Private Sub numInMaskRight8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskRight8.ValueChanged
        'Set Input Mask Position Right
        If LoadFlag <> 2 Then Exit Sub
        numInMaskRight8.Enabled = False
        Dim Msg As String = SNMSend(8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8)
        numInMaskRight8.Enabled = True
        numInMaskRight8.Select()
    End Sub

    ''' <summary>
    ''' Channel 9 right mask focus.
    ''' </summary>
    Private Sub numInMaskRight9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskRight9.GotFocus
        'Set Value Input Mask Position Right
        SetValueMaskRight(9)
    End Sub

    ''' <summary>
    ''' Channel 9 right mask edit.
    ''' </summary>
    Private Sub numInMaskRight9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskRight9.ValueChanged
        'Set Input Mask Position Right
        If LoadFlag <> 2 Then Exit Sub
        numInMaskRight9.Enabled = False
        Dim Msg As String = SNMSend(9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9)
        numInMaskRight9.Enabled = True
        numInMaskRight9.Select()
    End Sub

    ''' <summary>
    ''' Focus on channel 5's bottom mask calls SetValueMaskBottom(5).
    ''' </summary>
    Private Sub numInMaskBottom5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom5.GotFocus
        'Set Value Input Mask Position Bottom
        SetValueMaskBottom(5)
    End Sub

    ''' <summary>
    ''' Editing the bottom edge resends the full mask of channel 5.
    ''' </summary>
    Private Sub numInMaskBottom5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom5.ValueChanged
        'Set Input Mask Position Bottom
        If LoadFlag <> 2 Then Exit Sub
        numInMaskBottom5.Enabled = False
        Dim Msg As String = SNMSend(5, numInMaskTop5, numInMaskLeft5, numInMaskRight5, numInMaskBottom5)
        numInMaskBottom5.Enabled = True
        numInMaskBottom5.Select()
    End Sub

    ''' <summary>
    ''' Channel 6 bottom mask focus.
    ''' </summary>
    Private Sub numInMaskBottom6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom6.GotFocus
        'Set Value Input Mask Position Bottom
        SetValueMaskBottom(6)
    End Sub

    ''' <summary>
    ''' Channel 6 bottom mask edit.
    ''' </summary>
    Private Sub numInMaskBottom6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom6.ValueChanged
        'Set Input Mask Position Bottom
        If LoadFlag <> 2 Then Exit Sub
        numInMaskBottom6.Enabled = False
        Dim Msg As String = SNMSend(6, numInMaskTop6, numInMaskLeft6, numInMaskRight6, numInMaskBottom6)
        numInMaskBottom6.Enabled = True
        numInMaskBottom6.Select()
    End Sub

    ''' <summary>
    ''' Channel 7 bottom mask focus.
    ''' </summary>
    Private Sub numInMaskBottom7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom7.GotFocus
        'Set Value Input Mask Position Bottom
        SetValueMaskBottom(7)
    End Sub

    ''' <summary>
    ''' Channel 7 bottom mask edit.
    ''' </summary>
    Private Sub numInMaskBottom7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom7.ValueChanged
        'Set Input Mask Position Bottom
        If LoadFlag <> 2 Then Exit Sub
        numInMaskBottom7.Enabled = False
        Dim Msg As String = SNMSend(7, numInMaskTop7, numInMaskLeft7, numInMaskRight7, numInMaskBottom7)
        numInMaskBottom7.Enabled = True
        numInMaskBottom7.Select()
    End Sub

    ''' <summary>
    ''' Channel 8 bottom mask focus.
    ''' </summary>
    Private Sub numInMaskBottom8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom8.GotFocus
        'Set Value Input Mask Position Bottom
        SetValueMaskBottom(8)
    End Sub

    ''' <summary>
    ''' Channel 8 bottom mask edit.
    ''' </summary>
    Private Sub numInMaskBottom8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom8.ValueChanged
        'Set Input Mask Position Bottom
        If LoadFlag <> 2 Then Exit Sub
        numInMaskBottom8.Enabled = False
        Dim Msg As String = SNMSend(8, numInMaskTop8, numInMaskLeft8, numInMaskRight8, numInMaskBottom8)
        numInMaskBottom8.Enabled = True
        numInMaskBottom8.Select()
    End Sub

    ''' <summary>
    ''' Channel 9 bottom mask focus.
    ''' </summary>
    Private Sub numInMaskBottom9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numInMaskBottom9.GotFocus
        'Set Value Input Mask Position Bottom
        SetValueMaskBottom(9)
    End Sub

    ''' <summary>
    ''' Channel 9 bottom mask edit.
    ''' </summary>
    Private Sub numInMaskBottom9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInMaskBottom9.ValueChanged
        'Set Input Mask Position Bottom
        If LoadFlag <> 2 Then Exit Sub
        numInMaskBottom9.Enabled = False
        Dim Msg As String = SNMSend(9, numInMaskTop9, numInMaskLeft9, numInMaskRight9, numInMaskBottom9)
        numInMaskBottom9.Enabled = True
        numInMaskBottom9.Select()
    End Sub

#End Region
#Region "SET VIDEO OUTPUT BRIGHTNESS"

    Private Function SOBSend(ByVal pCh As Integer, ByVal pnumBri As NumericUpDown) As String
        ' Starts empty, so the function returns an empty string when the reply reports an error.
        Dim Msg As String = ""
        ' The reply goes into the shared rMsg field. The flags True, 3 and True are passed to
        ' mSendMessage as they are.
        rMsg = mSendMessage("@SOB," & pCh & "," & pnumBri.Value, True, 3, True)
        ' InStr gives the 1-based position of "@ERR,1" or 0, and VB treats any non-zero position
        ' as True. A reply containing that text anywhere, for example "@ERR,1" itself at position
        ' 1, takes the error branch.
        If InStr(rMsg, "@ERR,1") Then
            ' Shows the STR076 text in red on the main panel's status strip, with 3000 passed as
            ' the last argument.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            ' On any other reply, returns the shared wMsg field, which this method does not set.
            Msg = wMsg
        End If
        Return Msg
    End Function

    ''' <summary>
    ''' Output brightness for channel 1. It uses the same LoadFlag guard as the input handlers, so
    ''' brightness values set while LoadFlag is not 2 send nothing.
    ''' </summary>
    Private Sub numBri1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numBri1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Inside the With block, the leading-dot members refer to numBri1.
        With numBri1
            .Enabled = False
            ' The spinner is passed whole, and SOBSend reads its Value when building the command.
            Dim Msg As String = SOBSend(1, numBri1)
            .Enabled = True
            ' Refocuses the spinner after re-enabling, because disabling it moved focus away.
            .Select()
        End With
    End Sub

#End Region
#End Region
End Class
End Namespace
