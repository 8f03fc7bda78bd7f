' Validates and applies the edits to one command entry on a settings form, and keeps track of
' whether the form holds unapplied changes. CheckMe checks the shared fields first, then the
' fields for the link type chosen in cmbPort. It stops at the first bad field, shows a message and
' moves focus there. SendMe is refused while gTimeOutFlag is set; otherwise it runs CheckMe, saves
' entry gCmdEditNo - 1, builds that entry's command message, refreshes the list forms that are
' flagged open and clears the change flag. Change handlers mark the form dirty only when LoadFlag
' is 2, so filling the controls while loading does not count as an edit.
Imports System.Data.OleDb
Namespace TELVATO
Partial Public Class frmCmd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 1 when every check passes and 0 otherwise. Setting the result to 0 first means each
    ''' early Exit Function reports failure. The checks run in a fixed order, so the user sees one
    ''' message for the first bad field.
    ''' </summary>
    Private Function CheckMe() As Integer
        CheckMe = 0
        Dim i As Integer


        ' An empty memo is rejected, and focus goes back to the memo box.
        If txMemo.Text = "" Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txMemo.Select()
            Exit Function
        End If

        ' Any comma anywhere in the memo text makes it invalid.
        If InStr(txMemo.Text, ",") <> 0 Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txMemo.Select()
            Exit Function
        End If

        ' Any nonzero result from Chk_HanZenString in mode 1 is treated as invalid memo text.
        If Chk_HanZenString(txMemo.Text, 1) <> 0 Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txMemo.Select()
            Exit Function
        End If

        ' Index 0 of cmbPort counts as no selection. The Select Case below branches on indices 1
        ' to 3.
        If cmbPort.SelectedIndex = 0 Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            cmbPort.Select()
            Exit Function
        End If

        ' IsNumeric is checked before Val so that text that is not a number never reaches the
        ' range test. Fractions are not rejected. For example, "12.5" passes because Val gives
        ' 12.5, which lies inside 0 to 999999.
        If IsNumeric(txDary.Text) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txDary.Select()
            Exit Function
        Else
            If Val(txDary.Text) < 0 Or Val(txDary.Text) > 999999 Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                txDary.Select()
                Exit Function
            End If
        End If

        ' The timeout follows the same numeric-then-range pattern, with an inclusive range of 0 to
        ' 99999.
        If IsNumeric(txTimeout.Text) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txTimeout.Select()
            Exit Function
        Else
            If Val(txTimeout.Text) < 0 Or Val(txTimeout.Text) > 99999 Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                txTimeout.Select()
                Exit Function
            End If
        End If


        ' The retry count is read from the combo's Text, so a typed value is checked as well as a
        ' picked one. It must be within 0 to 99.
        If IsNumeric(cmbRetryCount.Text) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            cmbRetryCount.Select()
            Exit Function
        Else
            If Val(cmbRetryCount.Text) < 0 Or Val(cmbRetryCount.Text) > 99 Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                cmbRetryCount.Select()
                Exit Function
            End If
        End If

        ' The interval uses the same inclusive range of 0 to 99999 as the timeout.
        If IsNumeric(txInterval.Text) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txInterval.Select()
            Exit Function
        Else
            If Val(txInterval.Text) < 0 Or Val(txInterval.Text) > 99999 Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                txInterval.Select()
                Exit Function
            End If
        End If

        ' The link-specific rules depend on the port index. Index 0 has already been rejected
        ' above.
        Select Case cmbPort.SelectedIndex
            Case 1 ''PC link
                ' At least one of the 19 port check boxes must be ticked. If none is, the error
                ' branch below moves focus to chkPort19.
                If chkPort1.Checked Or chkPort2.Checked Or _
                chkPort3.Checked Or chkPort4.Checked Or _
                chkPort5.Checked Or chkPort6.Checked Or _
                chkPort7.Checked Or chkPort8.Checked Or _
                chkPort9.Checked Or chkPort10.Checked Or _
                chkPort11.Checked Or chkPort12.Checked Or _
                chkPort13.Checked Or chkPort14.Checked Or _
                chkPort15.Checked Or chkPort16.Checked Or _
                chkPort17.Checked Or chkPort18.Checked Or chkPort19.Checked Then
                    ' A size of 0 is rejected whenever ports are selected.
                    If cmbSize.Value = 0 Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        cmbSize.Select()
                        Exit Function
                    End If
                    ' Each of boxes 1 to 30 must pass mCheckHEX2, in order. The first failure ends
                    ' validation with CheckMe still returning 0.
                    If mCheckHEX2(txAscii1) = False Then Exit Function
                    If mCheckHEX2(txAscii2) = False Then Exit Function
                    If mCheckHEX2(txAscii3) = False Then Exit Function
                    If mCheckHEX2(txAscii4) = False Then Exit Function
                    If mCheckHEX2(txAscii5) = False Then Exit Function
                    If mCheckHEX2(txAscii6) = False Then Exit Function
                    If mCheckHEX2(txAscii7) = False Then Exit Function
                    If mCheckHEX2(txAscii8) = False Then Exit Function
                    If mCheckHEX2(txAscii9) = False Then Exit Function
                    If mCheckHEX2(txAscii10) = False Then Exit Function
                    If mCheckHEX2(txAscii11) = False Then Exit Function
                    If mCheckHEX2(txAscii12) = False Then Exit Function
                    If mCheckHEX2(txAscii13) = False Then Exit Function
                    If mCheckHEX2(txAscii14) = False Then Exit Function
                    If mCheckHEX2(txAscii15) = False Then Exit Function
                    If mCheckHEX2(txAscii16) = False Then Exit Function
                    If mCheckHEX2(txAscii17) = False Then Exit Function
                    If mCheckHEX2(txAscii18) = False Then Exit Function
                    If mCheckHEX2(txAscii19) = False Then Exit Function
                    If mCheckHEX2(txAscii20) = False Then Exit Function
                    If mCheckHEX2(txAscii21) = False Then Exit Function
                    If mCheckHEX2(txAscii22) = False Then Exit Function
                    If mCheckHEX2(txAscii23) = False Then Exit Function
                    If mCheckHEX2(txAscii24) = False Then Exit Function
                    If mCheckHEX2(txAscii25) = False Then Exit Function
                    If mCheckHEX2(txAscii26) = False Then Exit Function
                    If mCheckHEX2(txAscii27) = False Then Exit Function
                    If mCheckHEX2(txAscii28) = False Then Exit Function
                    If mCheckHEX2(txAscii29) = False Then Exit Function
                    If mCheckHEX2(txAscii30) = False Then Exit Function
                    ' Box 31 is checked only when delimiter index 1 is chosen. When display index
                    ' 0 is chosen, cmbDisplay's handler forces the delimiter to index 0 and the
                    ' box to "00", so the box is skipped here.
                    If cmbDelimiter.SelectedIndex = 1 Then
                        If mCheckHEX2(txAscii31) = False Then Exit Function
                    End If
                Else
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    chkPort19.Select()
                    Exit Function
                End If
            Case 2 'Sirius link
                ' When stMachineType is 10, this branch uses the same eight-combo CEC rule as the
                ' KVS macro branch. Other machine types use the nine CC combos.
                If stMachineType = 10 Then
                    ' The entry is rejected only if all eight CEC combos sit at index 0, meaning
                    ' at least one must be set.
                    If cmbCEC1.SelectedIndex = 0 And cmbCEC2.SelectedIndex = 0 And cmbCEC3.SelectedIndex = 0 And cmbCEC4.SelectedIndex = 0 And _
                       cmbCEC1B.SelectedIndex = 0 And cmbCEC2B.SelectedIndex = 0 And cmbCEC3B.SelectedIndex = 0 And cmbCEC4B.SelectedIndex = 0 Then

                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        cmbCEC1.Select()
                        Exit Function
                    End If
                Else
                    ' The entry is rejected only when all nine CC combos are at index 3. One combo
                    ' at any other index is enough to pass.
                    If cmbCC1.SelectedIndex = 3 And cmbCC2.SelectedIndex = 3 And cmbCC3.SelectedIndex = 3 And cmbCC4.SelectedIndex = 3 And cmbCC5.SelectedIndex = 3 And cmbCC6.SelectedIndex = 3 And cmbCC7.SelectedIndex = 3 And cmbCC8.SelectedIndex = 3 And cmbCC9.SelectedIndex = 3 Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        cmbCC1.Select()
                        Exit Function
                    End If
                    ' A pulse box is validated only when its CC combo is at index 0 or 1. At
                    ' indices 2 and 3 the CC handlers disable the box and set it to 0, so it is
                    ' skipped.
                    Select Case cmbCC1.SelectedIndex
                        Case 0, 1
                            If CheckPalse(txPalse1) = False Then Exit Function
                    End Select
                    Select Case cmbCC2.SelectedIndex
                        Case 0, 1
                            If CheckPalse(txPalse2) = False Then Exit Function
                    End Select
                    Select Case cmbCC3.SelectedIndex
                        Case 0, 1
                            If CheckPalse(txPalse3) = False Then Exit Function
                    End Select
                    Select Case cmbCC4.SelectedIndex
                        Case 0, 1
                            If CheckPalse(txPalse4) = False Then Exit Function
                    End Select
                    Select Case cmbCC5.SelectedIndex
                        Case 0, 1
                            If CheckPalse(txPalse5) = False Then Exit Function
                    End Select
                    Select Case cmbCC6.SelectedIndex
                        Case 0, 1
                            If CheckPalse(txPalse6) = False Then Exit Function
                    End Select
                    Select Case cmbCC7.SelectedIndex
                        Case 0, 1
                            If CheckPalse(txPalse7) = False Then Exit Function
                    End Select
                    Select Case cmbCC8.SelectedIndex
                        Case 0, 1
                            If CheckPalse(txPalse8) = False Then Exit Function
                    End Select
                    Select Case cmbCC9.SelectedIndex
                        Case 0, 1
                            If CheckPalse(txPalse9) = False Then Exit Function
                    End Select
                End If
            Case 3 'KVS macro
                If cmbCEC1.SelectedIndex = 0 And cmbCEC2.SelectedIndex = 0 And cmbCEC3.SelectedIndex = 0 And cmbCEC4.SelectedIndex = 0 And _
                       cmbCEC1B.SelectedIndex = 0 And cmbCEC2B.SelectedIndex = 0 And cmbCEC3B.SelectedIndex = 0 And cmbCEC4B.SelectedIndex = 0 Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    cmbCEC1.Select()
                    Exit Function
                End If

        End Select
        ' This is reached only after every applicable check has passed.
        CheckMe = 1
    End Function

    ''' <summary>
    ''' Returns True only when the timeout gate, validation, saving and message building all
    ''' succeed. Every early exit leaves the default False.
    ''' </summary>
    Private Function SendMe() As Boolean
        Dim ret As String
        Dim i As Integer
        ' While gTimeOutFlag is set, nothing is validated or saved.
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Function
        End If

        SendMe = False

        If CheckMe() = 0 Then Exit Function

        ' The entry is saved before its message is built, so mSetCommandMessage works from the
        ' values just written. Both calls use the same index, gCmdEditNo - 1.
        Call SaveMe(gCmdEditNo - 1)

        ret = mSetCommandMessage(gCmdEditNo - 1)

        ' mSetCommandMessage signals failure with an empty string. Any non-empty result counts as
        ' success.
        If ret <> "" Then ''OK

            ' Each list form is refreshed only when its gTaskFlag entry is True, which keeps it in
            ' step with the saved entry.
            If gTaskFlag(1) = True Then Call frmCmdLink.DisplayCmdList()
            If gTaskFlag(2) = True Then Call frmCmdList.DisplayCmdList()

        Else
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Function
        End If

        ' The change flag is cleared only on success. A failed apply leaves the form marked dirty,
        ' so OK will still ask before closing.
        SendMe = True
        mClearDiffFlag(DiffFlag, btnApply)
    End Function

    ''' <summary>
    ''' Double-clicking a grid cell does the same as pressing Insert.
    ''' </summary>
    Private Sub grdPJ_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPJ.CellDoubleClick
        btnInsert.PerformClick()
    End Sub


    ''' <summary>
    ''' Indices 2 and 3 disable pulse box 1 and reset it to 0, which matches CheckMe skipping pulse
    ''' checks for those indices. Assigning 0 to Text stores the string "0".
    ''' </summary>
    Private Sub cmbCC1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
        If cmbCC1.SelectedIndex = 2 Or cmbCC1.SelectedIndex = 3 Then
            txPalse1.Enabled = False
            txPalse1.Text = 0
        Else
            txPalse1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same pulse-enable rule as cmbCC1, for pair 2.
    ''' </summary>
    Private Sub cmbCC2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
        If cmbCC2.SelectedIndex = 2 Or cmbCC2.SelectedIndex = 3 Then
            txPalse2.Enabled = False
            txPalse2.Text = 0
        Else
            txPalse2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule for pair 3.
    ''' </summary>
    Private Sub cmbCC3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC3.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
        If cmbCC3.SelectedIndex = 2 Or cmbCC3.SelectedIndex = 3 Then
            txPalse3.Enabled = False
            txPalse3.Text = 0
        Else
            txPalse3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule for pair 4.
    ''' </summary>
    Private Sub cmbCC4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC4.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
        If cmbCC4.SelectedIndex = 2 Or cmbCC4.SelectedIndex = 3 Then
            txPalse4.Enabled = False
            txPalse4.Text = 0
        Else
            txPalse4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule for pair 5.
    ''' </summary>
    Private Sub cmbCC5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC5.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
        If cmbCC5.SelectedIndex = 2 Or cmbCC5.SelectedIndex = 3 Then
            txPalse5.Enabled = False
            txPalse5.Text = 0
        Else
            txPalse5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule for pair 6.
    ''' </summary>
    Private Sub cmbCC6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC6.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
        If cmbCC6.SelectedIndex = 2 Or cmbCC6.SelectedIndex = 3 Then
            txPalse6.Enabled = False
            txPalse6.Text = 0
        Else
            txPalse6.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule for pair 7.
    ''' </summary>
    Private Sub cmbCC7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC7.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
        If cmbCC7.SelectedIndex = 2 Or cmbCC7.SelectedIndex = 3 Then
            txPalse7.Enabled = False
            txPalse7.Text = 0
        Else
            txPalse7.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule for pair 8.
    ''' </summary>
    Private Sub cmbCC8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC8.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
        If cmbCC8.SelectedIndex = 2 Or cmbCC8.SelectedIndex = 3 Then
            txPalse8.Enabled = False
            txPalse8.Text = 0
        Else
            txPalse8.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule for pair 9.
    ''' </summary>
    Private Sub cmbCC9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC9.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
        If cmbCC9.SelectedIndex = 2 Or cmbCC9.SelectedIndex = 3 Then
            txPalse9.Enabled = False
            txPalse9.Text = 0
        Else
            txPalse9.Enabled = True
        End If
    End Sub

    Private Sub chkPort7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Clicking a port check box switches cmbPort to index 1, so the port-box rules in CheckMe
    ''' apply. The index is set only when it differs, so SelectedIndexChanged is not raised again.
    ''' </summary>
    Private Sub chkPort7_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort11.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1

    End Sub

    Private Sub chkPort8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort12.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1

    End Sub

    Private Sub chkPort9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort13.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort14.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort19.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort7.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort1.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort2.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort8.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort9.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort10.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Focus, key and text events of box 31 are routed to the shared txAscii helpers, the same way
    ''' as for the other ASCII boxes.
    ''' </summary>
    Private Sub txAscii31_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii31.GotFocus
        txAsciiGotFoucus(txAscii31)
    End Sub

    Private Sub txAscii31_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii31.KeyPress
        ' Typed letters are upper-cased as they are entered. Pasted text is not affected by this
        ' handler.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Leaving the box calls the helper with mode 1 and label lblAscii31. Text changes below use
    ''' mode 0.
    ''' </summary>
    Private Sub txAscii31_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii31.LostFocus
        txAsciiLostFoucus(lblAscii31, txAscii31, 1)
    End Sub

    Private Sub txAscii31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii31.TextChanged
        txAsciiLostFoucus(lblAscii31, txAscii31, 0)
    End Sub

    ''' <summary>
    ''' Display index 0 locks the delimiter at index 0 and box 31 at "00" and enables the receive
    ''' panel. Any other display index does the reverse, enabling the delimiter and box 31 and
    ''' disabling the panel.
    ''' </summary>
    Private Sub cmbDisplay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDisplay.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
        If cmbDisplay.SelectedIndex = 0 Then
            cmbDelimiter.Enabled = False
            cmbDelimiter.SelectedIndex = 0
            txAscii31.Text = "00"
            txAscii31.Enabled = False
            pnlRecv.Enabled = True

        Else
            cmbDelimiter.Enabled = True
            txAscii31.Enabled = True
            pnlRecv.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Colors the position labels to show the chosen size. The first loop paints labels 0 to Value
    ''' blue, then the second repaints Value to 29 black. For Value 5, labels 0 to 4 end up blue and
    ''' labels 5 to 29 black.
    ''' </summary>
    Private Sub cmbSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)

        ' Any exception, such as an index beyond the end of stlblControl, is discarded, and
        ' coloring stops where it failed.
        Try

            For i As Integer = 0 To CInt(cmbSize.Value)
                stlblControl(i).ForeColor = Color.Blue
            Next

            For i As Integer = CInt(cmbSize.Value) To 29
                stlblControl(i).ForeColor = Color.Black
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' With no pending changes, OK just closes. With changes, the user confirms first, then SendMe
    ''' runs. On success a notice is shown and the form closes. On failure an error is shown and the
    ''' form stays open for correction.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If LoadFlag <> 2 Then Exit Sub

        If DiffFlag = True Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        Else
            Me.Close()
            Exit Sub
        End If

        Dim ret As Boolean

        ret = SendMe()

        If ret = True Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Me.Close()
        Else
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Closes without calling SendMe, so unapplied edits are not saved here.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If LoadFlag <> 2 Then Exit Sub

        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the edits but keeps the form open. The result is not used, because SendMe and
    ''' CheckMe show their own failure messages.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If LoadFlag <> 2 Then Exit Sub

        Dim ret As Boolean

        ret = SendMe()
    End Sub

    ''' <summary>
    ''' Any memo edit made after loading marks the form dirty and updates btnApply through
    ''' mSetDiffFlag.
    ''' </summary>
    Private Sub txMemo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txMemo.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Marks the form dirty on a delay-text change made after loading.
    ''' </summary>
    Private Sub txDary_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Ticking or unticking a port box after loading marks the form dirty. The following
    ''' CheckedChanged handlers do the same for the other boxes named in their Handles clauses.
    ''' </summary>
    Private Sub chkPort1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort2.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort7.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort8.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort9.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort10.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort11.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort12.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort13.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort14.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort19.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Marks the form dirty when the timeout text changes after loading.
    ''' </summary>
    Private Sub txTimeout_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Marks the form dirty when the retry-count text changes after loading.
    ''' </summary>
    Private Sub cmbRetryCount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Marks the form dirty when the interval text changes after loading.
    ''' </summary>
    Private Sub txInterval_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Changing the next-step selection after loading marks the form dirty.
    ''' </summary>
    Private Sub cmbNext_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNext.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

End Class
End Namespace
