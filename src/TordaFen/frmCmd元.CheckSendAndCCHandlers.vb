' Validates the form's fields and, when all pass, saves the entry and builds its message, while
' the combo handlers keep the pulse boxes in step with the choices the validator reads. SendMe is
' the entry point and runs its steps in a fixed order: the gTimeOutFlag guard, CheckMe, SaveMe,
' mSetCommandMessage, then the list refreshes. CheckMe stops at the first bad field, shows STR004
' and puts focus on that control. Each cmbCC handler disables and zeroes its txPalse box at index
' 2 or 3, which is exactly when CheckMe skips CheckPalse for that box. SelectedIndexChanged marks
' DiffFlag and btnApply only while LoadFlag is 2, and a successful SendMe clears them.
Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 1 only when every check passes and 0 at the first failure. The order of the checks
    ''' decides which control gets focus when several fields are wrong at once.
    ''' </summary>
    Private Function CheckMe() As Integer
        ' Set to 0 up front so each Exit Function below returns failure without another
        ' assignment.
        CheckMe = 0
        ' An empty memo is rejected before any other field is looked at.
        If txMemo.Text = "" Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txMemo.Select()
            Exit Function
        End If

        ' InStr gives the 1-based position, or 0 when the character is absent, so any comma or
        ' tilde makes the test nonzero. For example, "A,B" gives 2 and is rejected.
        If InStr(txMemo.Text, ",") Or InStr(txMemo.Text, "~") Then   'Add 10/07/09
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txMemo.Select()
            Exit Function
        End If

        ' A True result from Chk_HanZenString with argument 1 rejects the memo in the same way as
        ' the character test above.
        If Chk_HanZenString(txMemo.Text, 1) Then   'Add 10/07/09
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txMemo.Select()
            Exit Function
        End If

        ' IsNumeric runs before the range test because Val alone turns text such as "abc" into 0,
        ' which would pass the 0 lower bound.
        If IsNumeric(txDary.Text) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txDary.Select()
            Exit Function
        End If

        ' Both bounds are inclusive, so 0 through 999999 pass. "1000000" fails here, and "-5"
        ' passes IsNumeric but fails the lower bound.
        If Val(txDary.Text) < 0 Or Val(txDary.Text) > 999999 Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txDary.Select()
            Exit Function
        End If

        ' The timeout gets the same numeric-then-range pattern as txDary.
        If IsNumeric(txTimeout.Text) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txTimeout.Select()
            Exit Function
        End If

        ' Timeout is limited to 0 through 99999, so "100000" is rejected.
        If Val(txTimeout.Text) < 0 Or Val(txTimeout.Text) > 99999 Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txTimeout.Select()
            Exit Function
        End If

        ' The retry count is read from the combo's Text, so a typed value is checked as well as a
        ' picked one.
        If IsNumeric(cmbRetryCount.Text) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            cmbRetryCount.Select()
            Exit Function
        End If

        ' The retry count must be 0 through 99, so "100" sends focus back to cmbRetryCount.
        If Val(cmbRetryCount.Text) < 0 Or Val(cmbRetryCount.Text) > 99 Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            cmbRetryCount.Select()
            Exit Function
        End If

        ' The interval is checked like the timeout: numeric first, then the range.
        If IsNumeric(txInterval.Text) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txInterval.Select()
            Exit Function
        End If

        ' The interval is limited to 0 through 99999.
        If Val(txInterval.Text) < 0 Or Val(txInterval.Text) > 99999 Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txInterval.Select()
            Exit Function
        End If

        ' The remaining checks depend on cmbPort.SelectedIndex. Any index other than 0, 1 or 2,
        ' including -1 with nothing selected, adds no check and falls through to success.
        Select Case cmbPort.SelectedIndex
            Case 0
                ' If even one of the nineteen port boxes is checked, the size and ASCII fields
                ' must be validated.
                If chkPort1.Checked Or chkPort2.Checked Or chkPort3.Checked Or chkPort4.Checked Or _
                    chkPort5.Checked Or chkPort6.Checked Or chkPort7.Checked Or chkPort8.Checked Or _
                    chkPort9.Checked Or chkPort10.Checked Or chkPort11.Checked Or chkPort12.Checked Or _
                    chkPort13.Checked Or chkPort14.Checked Or chkPort15.Checked Or chkPort16.Checked Or _
                    chkPort17.Checked Or chkPort18.Checked Or chkPort19.Checked Then
                    ' A size of 0 is rejected.
                    If cmbSize.Value = 0 Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        cmbSize.Select()
                        Exit Function
                    End If

                    ' txAscii1 through txAscii30 are checked in order, and the first False ends
                    ' CheckMe with 0. CheckMe shows no message or focus change of its own for
                    ' these failures.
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
                    ' txAscii31 is validated only when cmbDelimiter is at index 1. At any other
                    ' index, its content does not affect the result.
                    If cmbDelimiter.SelectedIndex = 1 Then
                        If mCheckHEX2(txAscii31) = False Then Exit Function
                    End If
                Else
                    ' With no port box checked, the command is accepted only when
                    ' TargetToIXMETOR6208SeriesAndHasCheckedPort returns True. The same size and ASCII
                    ' checks then apply. Otherwise focus goes to chkPort19.
                    If TargetToIXMETOR6208SeriesAndHasCheckedPort() Then

                        ' These are the same size and ASCII checks as in the checked-port branch,
                        ' repeated for this path.
                        If cmbSize.Value = 0 Then
                            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                            cmbSize.Select()
                            Exit Function
                        End If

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
                        If cmbDelimiter.SelectedIndex = 1 Then
                            If mCheckHEX2(txAscii31) = False Then Exit Function
                        End If
                    Else
                        ' With no box checked and the helper returning False, the user gets STR004
                        ' and focus lands on the last port box.
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        chkPort19.Select()
                        Exit Function
                    End If
                End If

            Case 1
                ' For port index 1, the rule depends on stMachineType. A machine type not listed
                ' below gets no further check and passes.
                Select Case stMachineType
                    Case EMachine.MS65B
                        ' Rejected only when all eight CEC combos sit at index 0, so at least one
                        ' of cmbCEC1 to 4 or cmbCEC1B to 4B must be moved off index 0.
                        If cmbCEC1.SelectedIndex = 0 And cmbCEC2.SelectedIndex = 0 And _
                            cmbCEC3.SelectedIndex = 0 And cmbCEC4.SelectedIndex = 0 And _
                            cmbCEC1B.SelectedIndex = 0 And cmbCEC2B.SelectedIndex = 0 And _
                            cmbCEC3B.SelectedIndex = 0 And cmbCEC4B.SelectedIndex = 0 Then
                            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                            cmbCEC1.Select()
                            Exit Function
                        End If
                    Case EMachine.MS65B12, EMachine.MD65B12
                        ' For these types, only the first pair counts: cmbCEC1 or cmbCEC1B must be
                        ' off index 0.
                        If cmbCEC1.SelectedIndex = 0 And cmbCEC1B.SelectedIndex = 0 Then
                            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                            cmbCEC1.Select()
                            Exit Function
                        End If
                    Case EMachine.MD65B126, EMachine.MS65B126
                        ' For these types, the first two pairs count: any one of the four combos
                        ' off index 0 passes.
                        If cmbCEC1.SelectedIndex = 0 And cmbCEC2.SelectedIndex = 0 And _
                           cmbCEC1B.SelectedIndex = 0 And cmbCEC2B.SelectedIndex = 0 Then
                            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                            cmbCEC1.Select()
                            Exit Function
                        End If

                    Case EMachine.SD040E_D, EMachine.SD046E_D, EMachine.SA130E_D, EMachine.SA135E_D, _
                         EMachine.MD121CT, EMachine.MM121CT, EMachine.MM121CT_D, EMachine.MM135CT, _
                         EMachine.MMC1200, EMachine.MDX
                        ' Rejected when all nine cmbCC combos are at index 3. A single combo at
                        ' another index lets the pulse checks below run.
                        If cmbCC1.SelectedIndex = 3 And cmbCC2.SelectedIndex = 3 And _
                           cmbCC3.SelectedIndex = 3 And cmbCC4.SelectedIndex = 3 And _
                           cmbCC5.SelectedIndex = 3 And cmbCC6.SelectedIndex = 3 And _
                           cmbCC7.SelectedIndex = 3 And cmbCC8.SelectedIndex = 3 And _
                           cmbCC9.SelectedIndex = 3 Then
                            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                            cmbCC1.Select()
                            Exit Function
                        End If
                        ' A pulse box is checked only when its combo is at 0 or 1. At 2 or 3 the
                        ' SelectedIndexChanged handler has already disabled the box and set it to
                        ' 0. For example, cmbCC1 at 1 with bad txPalse1 text fails, while cmbCC1
                        ' at 2 passes whatever the text.
                        Select Case cmbCC1.SelectedIndex
                            Case 0, 1
                                If CheckPalse(txPalse1) = False Then Exit Function
                        End Select
                        ' Same pulse rule for the second combo and txPalse2, then likewise through
                        ' the ninth pair below.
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
                        ' This is the last pulse check; passing it leaves the machine-type branch
                        ' and reaches the success assignment.
                        Select Case cmbCC9.SelectedIndex
                            Case 0, 1
                                If CheckPalse(txPalse9) = False Then Exit Function
                        End Select
                End Select

            Case 2
                ' Port index 2 applies the eight-CEC rule without looking at stMachineType.
                If cmbCEC1.SelectedIndex = 0 And cmbCEC2.SelectedIndex = 0 And _
                    cmbCEC3.SelectedIndex = 0 And cmbCEC4.SelectedIndex = 0 And _
                    cmbCEC1B.SelectedIndex = 0 And cmbCEC2B.SelectedIndex = 0 And _
                    cmbCEC3B.SelectedIndex = 0 And cmbCEC4B.SelectedIndex = 0 Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    cmbCEC1.Select()
                    Exit Function
                End If
        End Select

        '*********** ALL OK ***********
        CheckMe = 1
    End Function

    ''' <summary>
    ''' Returns True only after validation passes, SaveMe runs and mSetCommandMessage returns a
    ''' non-empty string. Any earlier exit returns False.
    ''' </summary>
    Private Function SendMe() As Boolean
        SendMe = False

        ' While gTimeOutFlag is set, STR003 is shown and nothing is validated or saved.
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Function
        End If

        SendMe = False
        ' A failed CheckMe returns before SaveMe, so nothing from an invalid form is saved.
        If CheckMe() = 0 Then Exit Function

        '***** MUST CHANGE FOR EACH EDIT SCREEN *****
        SaveMe(gCmdEditNo - 1)

        'MESSAGE MAKING
        If mSetCommandMessage(gCmdEditNo - 1) = "" Then Exit Function

        '******** UPDATE SCREEN *******
        If gTaskFlag(TASK_CMDLINK) = True Then frmCmdLink.DisplayCmdList()
        ' Each list form is refreshed only when its gTaskFlag entry is set. The refreshes run
        ' after SaveMe, so they show the data just saved.
        If gTaskFlag(TASK_CMDLIST) = True Then frmCmdList.DisplayCmdList()
        ' Reached only when mSetCommandMessage returned a non-empty string. An empty result
        ' returns False even though SaveMe has already run for index gCmdEditNo - 1 (edit number 3
        ' gives index 2).
        SendMe = True
        ' Cleared only on success; every failure path leaves DiffFlag and btnApply marked, so
        ' unsent changes stay flagged.
        mClearDiffFlag(DiffFlag, btnApply)
    End Function

    ''' <summary>
    ''' A double-click on a grid cell goes through btnInsert's click handling, so both actions share
    ''' one code path.
    ''' </summary>
    Private Sub grdPJ_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPJ.CellDoubleClick
        btnInsert.PerformClick()
    End Sub

    ''' <summary>
    ''' While LoadFlag is 2, arrow keys are swallowed, so this combo's selection cannot be stepped
    ''' from the keyboard. At any other LoadFlag value the keys pass through.
    ''' </summary>
    Private Sub cmbCC1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCC1.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
               Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marking the wheel event handled stops the wheel from scrolling through items. A failed cast
    ''' is caught and ignored.
    ''' </summary>
    Private Sub cmbCC1_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCC1.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Acts only while LoadFlag is 2, so index changes made while LoadFlag has another value
    ''' neither mark DiffFlag nor touch txPalse1.
    ''' </summary>
    Private Sub cmbCC1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC1.SelectedIndexChanged
        If LoadFlag = 2 Then
            mSetDiffFlag(DiffFlag, btnApply)
            Select Case cmbCC1.SelectedIndex
                ' Index 2 or 3 disables txPalse1 and sets its text to "0", which is when CheckMe
                ' skips CheckPalse. Index 0 or 1 re-enables the box but leaves the "0" in place.
                Case 2, 3
                    txPalse1.Enabled = False
                    txPalse1.Text = 0
                Case Else
                    txPalse1.Enabled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same arrow-key suppression as cmbCC1, gated on LoadFlag being 2.
    ''' </summary>
    Private Sub cmbCC2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCC2.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
               Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Wheel suppression for cmbCC2, with cast failures swallowed.
    ''' </summary>
    Private Sub cmbCC2_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCC2.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps txPalse2 in step with cmbCC2 in the same way as the first pair: disabled and "0" at
    ''' index 2 or 3.
    ''' </summary>
    Private Sub cmbCC2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC2.SelectedIndexChanged
        If LoadFlag = 2 Then
            mSetDiffFlag(DiffFlag, btnApply)
            Select Case cmbCC2.SelectedIndex
                Case 2, 3
                    txPalse2.Enabled = False
                    txPalse2.Text = 0
                Case Else
                    txPalse2.Enabled = True
            End Select
        End If
    End Sub

    Private Sub cmbCC3_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles cmbCC3.Invalidated

    End Sub

    ''' <summary>
    ''' Arrow keys are swallowed for cmbCC3 only while LoadFlag is 2.
    ''' </summary>
    Private Sub cmbCC3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCC3.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
               Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The wheel is suppressed for cmbCC3 whatever the LoadFlag value.
    ''' </summary>
    Private Sub cmbCC3_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCC3.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Index 2 or 3 zeroes and disables txPalse3, matching the skipped CheckPalse call in CheckMe.
    ''' </summary>
    Private Sub cmbCC3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC3.SelectedIndexChanged
        If LoadFlag = 2 Then
            mSetDiffFlag(DiffFlag, btnApply)
            Select Case cmbCC3.SelectedIndex
                Case 2, 3
                    txPalse3.Enabled = False
                    txPalse3.Text = 0
                Case Else
                    txPalse3.Enabled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Keyboard stepping is blocked for cmbCC4 under the same LoadFlag condition.
    ''' </summary>
    Private Sub cmbCC4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCC4.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
               Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCC4_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCC4.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' txPalse4 follows cmbCC4: disabled and "0" at index 2 or 3, editable otherwise.
    ''' </summary>
    Private Sub cmbCC4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC4.SelectedIndexChanged
        If LoadFlag = 2 Then
            mSetDiffFlag(DiffFlag, btnApply)
            Select Case cmbCC4.SelectedIndex
                Case 2, 3
                    txPalse4.Enabled = False
                    txPalse4.Text = 0
                Case Else
                    txPalse4.Enabled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Arrow-key suppression for cmbCC5.
    ''' </summary>
    Private Sub cmbCC5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCC5.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
               Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCC5_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCC5.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' txPalse5 follows cmbCC5 by the same index rule, and DiffFlag is marked first.
    ''' </summary>
    Private Sub cmbCC5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC5.SelectedIndexChanged
        If LoadFlag = 2 Then
            mSetDiffFlag(DiffFlag, btnApply)
            Select Case cmbCC5.SelectedIndex
                Case 2, 3
                    txPalse5.Enabled = False
                    txPalse5.Text = 0
                Case Else
                    txPalse5.Enabled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Arrow-key suppression for cmbCC6.
    ''' </summary>
    Private Sub cmbCC6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCC6.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
               Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCC6_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCC6.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' txPalse6 follows cmbCC6; at 2 or 3 its value is forced to "0".
    ''' </summary>
    Private Sub cmbCC6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC6.SelectedIndexChanged
        If LoadFlag = 2 Then
            mSetDiffFlag(DiffFlag, btnApply)
            Select Case cmbCC6.SelectedIndex
                Case 2, 3
                    txPalse6.Enabled = False
                    txPalse6.Text = 0
                Case Else
                    txPalse6.Enabled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Arrow-key suppression for cmbCC7.
    ''' </summary>
    Private Sub cmbCC7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCC7.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
               Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCC7_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCC7.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' txPalse7 follows cmbCC7 by the same index rule.
    ''' </summary>
    Private Sub cmbCC7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC7.SelectedIndexChanged
        If LoadFlag = 2 Then
            mSetDiffFlag(DiffFlag, btnApply)
            Select Case cmbCC7.SelectedIndex
                Case 2, 3
                    txPalse7.Enabled = False
                    txPalse7.Text = 0
                Case Else
                    txPalse7.Enabled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Arrow-key suppression for cmbCC8.
    ''' </summary>
    Private Sub cmbCC8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCC8.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
               Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCC8_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCC8.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' txPalse8 follows cmbCC8 by the same index rule.
    ''' </summary>
    Private Sub cmbCC8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC8.SelectedIndexChanged
        If LoadFlag = 2 Then
            mSetDiffFlag(DiffFlag, btnApply)
            Select Case cmbCC8.SelectedIndex
                Case 2, 3
                    txPalse8.Enabled = False
                    txPalse8.Text = 0
                Case Else
                    txPalse8.Enabled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Arrow-key suppression for cmbCC9, the last of the nine combos.
    ''' </summary>
    Private Sub cmbCC9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCC9.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
               Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCC9_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCC9.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' txPalse9 follows cmbCC9, closing the set that CheckMe's nine pulse checks depend on.
    ''' </summary>
    Private Sub cmbCC9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCC9.SelectedIndexChanged
        If LoadFlag = 2 Then
            mSetDiffFlag(DiffFlag, btnApply)
            Select Case cmbCC9.SelectedIndex
                Case 2, 3
                    txPalse9.Enabled = False
                    txPalse9.Text = 0
                Case Else
                    txPalse9.Enabled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' txAscii31 gets the same focus handling as the helper gives the other ASCII boxes.
    ''' </summary>
    Private Sub txAscii31_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii31.GotFocus
        txAsciiGotFoucus(txAscii31)
    End Sub

    ''' <summary>
    ''' Each typed character is uppercased before it reaches the box, so typing "a" enters "A".
    ''' </summary>
    Private Sub txAscii31_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii31.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' LostFocus passes 1 and TextChanged passes 0 to the same helper with lblAscii31; that value
    ''' is the only difference between the two calls.
    ''' </summary>
    Private Sub txAscii31_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii31.LostFocus
        txAsciiLostFoucus(lblAscii31, txAscii31, 1)
    End Sub

    ''' <summary>
    ''' Runs the helper on every edit, so lblAscii31 is updated as the user types, not only when
    ''' focus leaves.
    ''' </summary>
    Private Sub txAscii31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii31.TextChanged
        txAsciiLostFoucus(lblAscii31, txAscii31, 0)
    End Sub

End Class
End Namespace
