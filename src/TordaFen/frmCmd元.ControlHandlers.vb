' Event handlers for the frmCmd元 settings form. Most of them first check that LoadFlag is 2 and
' then pass DiffFlag and btnApply to mSetDiffFlag, so only changes made while LoadFlag holds 2 are
' recorded. btnOK, btnApply and btnCancel decide whether SendMe runs and whether the form closes,
' and btnOK reads DiffFlag to choose between closing at once and asking first. The combo boxes
' swallow the mouse wheel at all times, and the arrow keys while LoadFlag is 2, so scrolling or
' arrowing over them leaves the selection alone. The lblAsciiN text boxes hold character names
' that lblAsciiLostFoucus looks up in stAsciiCode, writing the code into the paired txAsciiN box
' and possibly raising cmbSize, whose value cmbSize_SelectedIndexChanged shows by colouring the
' stlblControl labels.
Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets Handled for Up, Down, Left and Right, which stops the combo box's own key processing
    ''' from moving the selection. Other keys, and every key while LoadFlag is not 2, pass through
    ''' unchanged. The handlers for cmbNext and cmbDelimiter below follow the same pattern.
    ''' </summary>
    Private Sub cmbDisplay_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDisplay.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Casts the wheel arguments to HandledMouseEventArgs and sets Handled, so turning the wheel
    ''' over the box is not applied to its selection. There is no LoadFlag test, so the wheel is
    ''' suppressed at every stage. If the arguments are not of that type, the cast throws, the empty
    ''' Catch swallows it, and the event stays unhandled.
    ''' </summary>
    Private Sub cmbDisplay_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDisplay.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Records the change, then switches the dependent controls between two layouts according to
    ''' the chosen cmbDisplay index.
    ''' </summary>
    Private Sub cmbDisplay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDisplay.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
        ' Index 0 fixes the delimiter at index 0 and byte 31 at "00", locks both inputs and their
        ' label, and enables pnlRecv. Any other index unlocks the delimiter and byte-31 inputs and
        ' disables pnlRecv. After this handler, pnlRecv and the delimiter inputs are therefore
        ' never enabled together.
        If cmbDisplay.SelectedIndex = 0 Then  '選択中を選択
            cmbDelimiter.Enabled = False
            ' Changing the index can raise cmbDelimiter_SelectedIndexChanged, which only records
            ' the change a second time.
            cmbDelimiter.SelectedIndex = 0
            txAscii31.Text = "00"
            txAscii31.Enabled = False         '31バイト目
            pnlRecv.Enabled = True
            cmbDelimiter.Enabled = False
            txAscii31.Enabled = False         '31バイト目
            lblAscii31.Enabled = False
        Else
            ' The fixed "00" written in the index-0 branch stays in txAscii31 here until the user
            ' edits it.
            cmbDelimiter.Enabled = True
            txAscii31.Enabled = True
            lblAscii31.Enabled = True
            pnlRecv.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Colours the thirty stlblControl labels (indices 0 to 29) from cmbSize.Value. The final
    ''' colouring is blue below the size and black from the size upward. For example, a size of 5
    ''' gives labels 0–4 blue and 5–29 black, and a size of 0 leaves all of them black. Any
    ''' exception is swallowed by the empty Catch.
    ''' </summary>
    Private Sub cmbSize_SelectedIndexChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
        Try
            Dim lsSize As Integer
            lsSize = Convert.ToInt32(cmbSize.Value)
            Dim i As Integer = 0
            ' The loop runs through the size index itself, so one label more than the final blue
            ' range is painted here.
            For i = 0 To lsSize
                stlblControl(i).ForeColor = Color.Blue
            Next

            ' The second pass starts at the size, not size + 1. This repaints the label the For
            ' loop last turned blue, which is why that index ends black.
            i = Convert.ToInt32(cmbSize.Value)
            While i <= 29
                stlblControl(i).ForeColor = Color.Black
                i = i + 1
            End While

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' There are three outcomes. With DiffFlag unset, the form closes without sending. With it set,
    ''' the user confirms with OK/Cancel, and Cancel keeps the form open with nothing sent. After
    ''' OK, the form closes only if SendMe returns True.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If LoadFlag <> 2 Then Exit Sub
        ' DiffFlag is the only test of whether anything was edited, so an edit that did not pass
        ' through mSetDiffFlag closes the form without being sent.
        If DiffFlag Then
            If MsgBox(My.Resources.STR013, vbOKCancel + vbQuestion) = MsgBoxResult.Cancel Then Exit Sub  '変更された内容を適用しますか
        Else
            Me.Close()
            Exit Sub
        End If
        ' When SendMe returns False, no message is shown and the form stays open with the user's
        ' values intact.
        If SendMe() Then   '送信処理
            MsgBox(My.Resources.STR002, vbInformation)   '一致しました。
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without sending and without asking, even when DiffFlag is set.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends without closing. Unlike btnOK, it asks no confirmation, does not check DiffFlag, and
    ''' ignores the Boolean that SendMe returns.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If LoadFlag <> 2 Then Exit Sub
        SendMe()        '送信処理
    End Sub

    ''' <summary>
    ''' Only records that the memo changed. Like the other plain change handlers below, it does
    ''' nothing unless LoadFlag is 2.
    ''' </summary>
    Private Sub txMemo_TextChanged(sender As Object, e As EventArgs) Handles txMemo.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' This handler, along with txTimeout_TextChanged, cmbRetryCount_TextChanged,
    ''' txInterval_TextChanged and cmbSize_SelectedIndexChanged, has no Handles clause. It runs only
    ''' for events it is attached to with AddHandler.
    ''' </summary>
    Private Sub txDary_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Each chkPortN handler from here down to chkPort19 only records the change. Nothing here
    ''' reacts to which box was toggled or to its new state.
    ''' </summary>
    Private Sub chkPort1_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort2_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort2.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort7_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort7.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort8_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort8.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort9_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort9.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort10_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort10.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort11_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort11.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort12_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort12.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort13_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort13.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort14_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort14.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort19_CheckedChanged(sender As Object, e As EventArgs) Handles chkPort19.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Only records the change. The text is not parsed or range-checked here.
    ''' </summary>
    Private Sub txTimeout_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRetryCount_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txInterval_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub


    ''' <summary>
    ''' Same arrow-key suppression as cmbDisplay_KeyDown, applied to cmbNext.
    ''' </summary>
    Private Sub cmbNext_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbNext.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same unconditional wheel suppression as for cmbDisplay.
    ''' </summary>
    Private Sub cmbNext_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbNext.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike cmbDisplay, a new cmbNext selection changes no other control; it is only recorded.
    ''' </summary>
    Private Sub cmbNext_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNext.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Same arrow-key suppression for cmbDelimiter. The box can also be disabled by
    ''' cmbDisplay_SelectedIndexChanged, which then takes no keys at all.
    ''' </summary>
    Private Sub cmbDelimiter_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDelimiter.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same wheel suppression for cmbDelimiter.
    ''' </summary>
    Private Sub cmbDelimiter_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDelimiter.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Also fires when cmbDisplay_SelectedIndexChanged forces index 0, provided the index actually
    ''' changes.
    ''' </summary>
    Private Sub cmbDelimiter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDelimiter.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' rdoStay and rdoStop only record the change. The choice between them is not examined here.
    ''' </summary>
    Private Sub rdoStay_CheckedChanged(sender As Object, e As EventArgs) Handles rdoStay.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub rdoStop_CheckedChanged(sender As Object, e As EventArgs) Handles rdoStop.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' cmbCEC1 to cmbCEC4 each pair a wheel blocker with a handler that only records the change.
    ''' </summary>
    Private Sub cmbCEC1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCEC1.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCEC1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCEC1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbCEC2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCEC2.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Behaves like the other CEC handlers, except that any exception from mSetDiffFlag is
    ''' swallowed by the Catch.
    ''' </summary>
    Private Sub cmbCEC2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCEC2.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then Exit Sub
            mSetDiffFlag(DiffFlag, btnApply)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCEC3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCEC3.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCEC3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCEC3.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbCEC4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCEC4.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCEC4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCEC4.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txPalse1 to txPalse9 only record the change. The text is not validated here.
    ''' </summary>
    Private Sub txPalse1_TextChanged(sender As Object, e As EventArgs) Handles txPalse1.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPalse2_TextChanged(sender As Object, e As EventArgs) Handles txPalse2.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPalse3_TextChanged(sender As Object, e As EventArgs) Handles txPalse3.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPalse4_TextChanged(sender As Object, e As EventArgs) Handles txPalse4.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPalse5_TextChanged(sender As Object, e As EventArgs) Handles txPalse5.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPalse6_TextChanged(sender As Object, e As EventArgs) Handles txPalse6.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPalse7_TextChanged(sender As Object, e As EventArgs) Handles txPalse7.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPalse8_TextChanged(sender As Object, e As EventArgs) Handles txPalse8.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPalse9_TextChanged(sender As Object, e As EventArgs) Handles txPalse9.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Normalises the character name typed in pLabel and copies the matching code from stAsciiCode
    ''' into pTextbox. pMode 1 is passed from LostFocus and 0 from TextChanged. The method also
    ''' records the change and may raise cmbSize. The whole body is wrapped in an empty Catch, so a
    ''' failed lookup or comparison leaves the boxes as they are.
    ''' </summary>
    Private Sub lblAsciiLostFoucus(pLabel As TextBox, ByVal pTextbox As TextBox, ByVal pMode As Integer)
        Try
            If LoadFlag <> 2 Then Exit Sub
            mSetDiffFlag(DiffFlag, btnApply)

            ' A lone space is rewritten as the name "SP" before the lookup, so a space is never
            ' searched for as itself.
            If pLabel.Text = " " Then pLabel.Text = "SP"
            ' An empty box becomes "NUL" only on focus loss. While typing (pMode 0) it stays
            ' empty, so the user can clear it and type a new name without "NUL" appearing
            ' mid-edit.
            If pMode = 1 AndAlso pLabel.Text = "" Then pLabel.Text = "NUL"

            ' Names of two or more characters are upper-cased, so "lf" and "LF" look up the same
            ' row, while a single character keeps its case. The assignment raises TextChanged and
            ' re-enters this method, but that pass assigns the same string again and the nesting
            ' stops there.
            If Len(pLabel.Text) > 1 Then pLabel.Text = UCase(pLabel.Text)

            ' Scans all 128 rows, comparing column 1 with the name and copying column 0 into
            ' pTextbox. The first match wins. With no match, pTextbox keeps its previous text.
            For i As Integer = 0 To 127
                If stAsciiCode(i, 1) = pLabel.Text Then
                    pTextbox.Text = stAsciiCode(i, 0)
                    Exit For
                End If
            Next

            ' cmbSize can change only when pTextbox now differs from previousValue. For example, a
            ' Tag of 12 with a size of 8 raises the size to 12. A Tag of 5 with a size of 8, or
            ' any Tag once the size is 30, leaves the size unchanged. This path only ever enlarges
            ' the size.
            If previousValue <> pTextbox.Text Then
                If stActiveControl.Tag > cmbSize.Value AndAlso cmbSize.Value < 30 Then                    'サイズ更新
                    cmbSize.Value = stActiveControl.Tag
                End If
            End If
            ' Puts the caret after the last character, because the reassignments above can return
            ' it to the start and further typing would then land in front of the existing text.
            pLabel.SelectionStart = Len(pLabel.Text)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Each lblAsciiN box pairs with txAsciiN through three handlers. GotFocus calls
    ''' lblAsciiGotFoucus. LostFocus resolves the name with pMode 1, which turns an empty box into
    ''' "NUL". TextChanged resolves it with pMode 0 on every keystroke.
    ''' </summary>
    Private Sub lblAscii1_GotFocus(sender As Object, e As EventArgs) Handles lblAscii1.GotFocus
        Call lblAsciiGotFoucus(lblAscii1, txAscii1)
    End Sub

    ''' <summary>
    ''' This LostFocus handler has no LoadFlag test of its own, but lblAsciiLostFoucus makes the
    ''' same test first, so it behaves like the others.
    ''' </summary>
    Private Sub lblAscii1_LostFocus(sender As Object, e As EventArgs) Handles lblAscii1.LostFocus
        Call lblAsciiLostFoucus(lblAscii1, txAscii1, 1)
    End Sub

    ''' <summary>
    ''' The outer LoadFlag test repeats the one inside lblAsciiLostFoucus. Either test alone blocks
    ''' resolving while LoadFlag is not 2.
    ''' </summary>
    Private Sub lblAscii1_TextChanged(sender As Object, e As EventArgs) Handles lblAscii1.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii1, txAscii1, 0)
    End Sub

    Private Sub lblAscii2_GotFocus(sender As Object, e As EventArgs) Handles lblAscii2.GotFocus
        Call lblAsciiGotFoucus(lblAscii2, txAscii2)
    End Sub

    ''' <summary>
    ''' From lblAscii2 onward, LostFocus tests LoadFlag before calling. Focus changes while LoadFlag
    ''' is not 2 never turn an empty box into "NUL".
    ''' </summary>
    Private Sub lblAscii2_LostFocus(sender As Object, e As EventArgs) Handles lblAscii2.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii2, txAscii2, 1)
    End Sub

    Private Sub lblAscii2_TextChanged(sender As Object, e As EventArgs) Handles lblAscii2.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii2, txAscii2, 0)
    End Sub

    Private Sub lblAscii3_GotFocus(sender As Object, e As EventArgs) Handles lblAscii3.GotFocus
        Call lblAsciiGotFoucus(lblAscii3, txAscii3)
    End Sub

    Private Sub lblAscii3_LostFocus(sender As Object, e As EventArgs) Handles lblAscii3.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii3, txAscii3, 1)
    End Sub

    Private Sub lblAscii3_TextChanged(sender As Object, e As EventArgs) Handles lblAscii3.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii3, txAscii3, 0)
    End Sub

    Private Sub lblAscii4_GotFocus(sender As Object, e As EventArgs) Handles lblAscii4.GotFocus
        Call lblAsciiGotFoucus(lblAscii4, txAscii4)
    End Sub

    Private Sub lblAscii4_LostFocus(sender As Object, e As EventArgs) Handles lblAscii4.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii4, txAscii4, 1)
    End Sub

    Private Sub lblAscii4_TextChanged(sender As Object, e As EventArgs) Handles lblAscii4.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii4, txAscii4, 0)
    End Sub

    Private Sub lblAscii5_GotFocus(sender As Object, e As EventArgs) Handles lblAscii5.GotFocus
        Call lblAsciiGotFoucus(lblAscii5, txAscii5)
    End Sub

    Private Sub lblAscii5_LostFocus(sender As Object, e As EventArgs) Handles lblAscii5.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii5, txAscii5, 1)
    End Sub

    Private Sub lblAscii5_TextChanged(sender As Object, e As EventArgs) Handles lblAscii5.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii5, txAscii5, 0)
    End Sub

    Private Sub lblAscii6_GotFocus(sender As Object, e As EventArgs) Handles lblAscii6.GotFocus
        Call lblAsciiGotFoucus(lblAscii6, txAscii6)
    End Sub

    Private Sub lblAscii6_LostFocus(sender As Object, e As EventArgs) Handles lblAscii6.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii6, txAscii6, 1)
    End Sub

    Private Sub lblAscii6_TextChanged(sender As Object, e As EventArgs) Handles lblAscii6.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii6, txAscii6, 0)
    End Sub

    Private Sub lblAscii7_GotFocus(sender As Object, e As EventArgs) Handles lblAscii7.GotFocus
        Call lblAsciiGotFoucus(lblAscii7, txAscii7)
    End Sub

    Private Sub lblAscii7_LostFocus(sender As Object, e As EventArgs) Handles lblAscii7.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii7, txAscii7, 1)
    End Sub

    Private Sub lblAscii7_TextChanged(sender As Object, e As EventArgs) Handles lblAscii7.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii7, txAscii7, 0)
    End Sub

    Private Sub lblAscii8_GotFocus(sender As Object, e As EventArgs) Handles lblAscii8.GotFocus
        Call lblAsciiGotFoucus(lblAscii8, txAscii8)
    End Sub

    Private Sub lblAscii8_LostFocus(sender As Object, e As EventArgs) Handles lblAscii8.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii8, txAscii8, 1)
    End Sub

    Private Sub lblAscii8_TextChanged(sender As Object, e As EventArgs) Handles lblAscii8.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii8, txAscii8, 0)
    End Sub

    Private Sub lblAscii9_GotFocus(sender As Object, e As EventArgs) Handles lblAscii9.GotFocus
        Call lblAsciiGotFoucus(lblAscii9, txAscii9)
    End Sub

    Private Sub lblAscii9_LostFocus(sender As Object, e As EventArgs) Handles lblAscii9.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii9, txAscii9, 1)
    End Sub

    Private Sub lblAscii9_TextChanged(sender As Object, e As EventArgs) Handles lblAscii9.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii9, txAscii9, 0)
    End Sub

    ''' <summary>
    ''' Same pattern for position 10. A resolved edit can raise cmbSize only to the Tag of
    ''' stActiveControl, not to this box's own index.
    ''' </summary>
    Private Sub lblAscii10_GotFocus(sender As Object, e As EventArgs) Handles lblAscii10.GotFocus
        Call lblAsciiGotFoucus(lblAscii10, txAscii10)
    End Sub

    Private Sub lblAscii10_LostFocus(sender As Object, e As EventArgs) Handles lblAscii10.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii10, txAscii10, 1)
    End Sub

    Private Sub lblAscii10_TextChanged(sender As Object, e As EventArgs) Handles lblAscii10.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii10, txAscii10, 0)
    End Sub

    Private Sub lblAscii11_GotFocus(sender As Object, e As EventArgs) Handles lblAscii11.GotFocus
        Call lblAsciiGotFoucus(lblAscii11, txAscii11)
    End Sub

    Private Sub lblAscii11_LostFocus(sender As Object, e As EventArgs) Handles lblAscii11.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii11, txAscii11, 1)
    End Sub

    Private Sub lblAscii11_TextChanged(sender As Object, e As EventArgs) Handles lblAscii11.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii11, txAscii11, 0)
    End Sub

    Private Sub lblAscii12_GotFocus(sender As Object, e As EventArgs) Handles lblAscii12.GotFocus
        Call lblAsciiGotFoucus(lblAscii12, txAscii12)
    End Sub

    Private Sub lblAscii12_LostFocus(sender As Object, e As EventArgs) Handles lblAscii12.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii12, txAscii12, 1)
    End Sub

    Private Sub lblAscii12_TextChanged(sender As Object, e As EventArgs) Handles lblAscii12.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii12, txAscii12, 0)
    End Sub

    Private Sub lblAscii13_GotFocus(sender As Object, e As EventArgs) Handles lblAscii13.GotFocus
        Call lblAsciiGotFoucus(lblAscii13, txAscii13)
    End Sub

    Private Sub lblAscii13_LostFocus(sender As Object, e As EventArgs) Handles lblAscii13.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii13, txAscii13, 1)
    End Sub

    Private Sub lblAscii13_TextChanged(sender As Object, e As EventArgs) Handles lblAscii13.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii13, txAscii13, 0)
    End Sub

    Private Sub lblAscii14_GotFocus(sender As Object, e As EventArgs) Handles lblAscii14.GotFocus
        Call lblAsciiGotFoucus(lblAscii14, txAscii14)
    End Sub

    Private Sub lblAscii14_LostFocus(sender As Object, e As EventArgs) Handles lblAscii14.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii14, txAscii14, 1)
    End Sub

    Private Sub lblAscii14_TextChanged(sender As Object, e As EventArgs) Handles lblAscii14.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii14, txAscii14, 0)
    End Sub

    Private Sub lblAscii15_GotFocus(sender As Object, e As EventArgs) Handles lblAscii15.GotFocus
        Call lblAsciiGotFoucus(lblAscii15, txAscii15)
    End Sub

    Private Sub lblAscii15_LostFocus(sender As Object, e As EventArgs) Handles lblAscii15.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii15, txAscii15, 1)
    End Sub

    Private Sub lblAscii15_TextChanged(sender As Object, e As EventArgs) Handles lblAscii15.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii15, txAscii15, 0)
    End Sub

    Private Sub lblAscii16_GotFocus(sender As Object, e As EventArgs) Handles lblAscii16.GotFocus
        Call lblAsciiGotFoucus(lblAscii16, txAscii16)
    End Sub

    Private Sub lblAscii16_LostFocus(sender As Object, e As EventArgs) Handles lblAscii16.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii16, txAscii16, 1)
    End Sub

    Private Sub lblAscii16_TextChanged(sender As Object, e As EventArgs) Handles lblAscii16.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii16, txAscii16, 0)
    End Sub

    Private Sub lblAscii17_GotFocus(sender As Object, e As EventArgs) Handles lblAscii17.GotFocus
        Call lblAsciiGotFoucus(lblAscii17, txAscii17)
    End Sub

    Private Sub lblAscii17_LostFocus(sender As Object, e As EventArgs) Handles lblAscii17.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii17, txAscii17, 1)
    End Sub

    Private Sub lblAscii17_TextChanged(sender As Object, e As EventArgs) Handles lblAscii17.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii17, txAscii17, 0)
    End Sub

    ''' <summary>
    ''' Same pattern for position 18. Its TextChanged resolution runs while typing, so a partial
    ''' name that happens to match a row updates txAscii18 immediately.
    ''' </summary>
    Private Sub lblAscii18_GotFocus(sender As Object, e As EventArgs) Handles lblAscii18.GotFocus
        Call lblAsciiGotFoucus(lblAscii18, txAscii18)
    End Sub

    Private Sub lblAscii18_LostFocus(sender As Object, e As EventArgs) Handles lblAscii18.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii18, txAscii18, 1)
    End Sub

    Private Sub lblAscii18_TextChanged(sender As Object, e As EventArgs) Handles lblAscii18.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii18, txAscii18, 0)
    End Sub

    Private Sub lblAscii19_GotFocus(sender As Object, e As EventArgs) Handles lblAscii19.GotFocus
        Call lblAsciiGotFoucus(lblAscii19, txAscii19)
    End Sub

    Private Sub lblAscii19_LostFocus(sender As Object, e As EventArgs) Handles lblAscii19.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii19, txAscii19, 1)
    End Sub

    Private Sub lblAscii19_TextChanged(sender As Object, e As EventArgs) Handles lblAscii19.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii19, txAscii19, 0)
    End Sub

    Private Sub lblAscii20_GotFocus(sender As Object, e As EventArgs) Handles lblAscii20.GotFocus
        Call lblAsciiGotFoucus(lblAscii20, txAscii20)
    End Sub

    Private Sub lblAscii20_LostFocus(sender As Object, e As EventArgs) Handles lblAscii20.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii20, txAscii20, 1)
    End Sub

    Private Sub lblAscii20_TextChanged(sender As Object, e As EventArgs) Handles lblAscii20.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii20, txAscii20, 0)
    End Sub

    Private Sub lblAscii21_GotFocus(sender As Object, e As EventArgs) Handles lblAscii21.GotFocus
        Call lblAsciiGotFoucus(lblAscii21, txAscii21)
    End Sub

    Private Sub lblAscii21_LostFocus(sender As Object, e As EventArgs) Handles lblAscii21.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii21, txAscii21, 1)
    End Sub

    Private Sub lblAscii21_TextChanged(sender As Object, e As EventArgs) Handles lblAscii21.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii21, txAscii21, 0)
    End Sub

    Private Sub lblAscii22_GotFocus(sender As Object, e As EventArgs) Handles lblAscii22.GotFocus
        Call lblAsciiGotFoucus(lblAscii22, txAscii22)
    End Sub

    Private Sub lblAscii22_LostFocus(sender As Object, e As EventArgs) Handles lblAscii22.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii22, txAscii22, 1)
    End Sub

    Private Sub lblAscii22_TextChanged(sender As Object, e As EventArgs) Handles lblAscii22.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii22, txAscii22, 0)
    End Sub

    Private Sub lblAscii23_GotFocus(sender As Object, e As EventArgs) Handles lblAscii23.GotFocus
        Call lblAsciiGotFoucus(lblAscii23, txAscii23)
    End Sub

    Private Sub lblAscii23_LostFocus(sender As Object, e As EventArgs) Handles lblAscii23.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii23, txAscii23, 1)
    End Sub

    Private Sub lblAscii23_TextChanged(sender As Object, e As EventArgs) Handles lblAscii23.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii23, txAscii23, 0)
    End Sub

    Private Sub lblAscii24_GotFocus(sender As Object, e As EventArgs) Handles lblAscii24.GotFocus
        Call lblAsciiGotFoucus(lblAscii24, txAscii24)
    End Sub

    Private Sub lblAscii24_LostFocus(sender As Object, e As EventArgs) Handles lblAscii24.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii24, txAscii24, 1)
    End Sub

    Private Sub lblAscii24_TextChanged(sender As Object, e As EventArgs) Handles lblAscii24.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii24, txAscii24, 0)
    End Sub

    Private Sub lblAscii25_GotFocus(sender As Object, e As EventArgs) Handles lblAscii25.GotFocus
        Call lblAsciiGotFoucus(lblAscii25, txAscii25)
    End Sub

    Private Sub lblAscii25_LostFocus(sender As Object, e As EventArgs) Handles lblAscii25.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii25, txAscii25, 1)
    End Sub

    Private Sub lblAscii25_TextChanged(sender As Object, e As EventArgs) Handles lblAscii25.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii25, txAscii25, 0)
    End Sub

    Private Sub lblAscii26_GotFocus(sender As Object, e As EventArgs) Handles lblAscii26.GotFocus
        Call lblAsciiGotFoucus(lblAscii26, txAscii26)
    End Sub

    Private Sub lblAscii26_LostFocus(sender As Object, e As EventArgs) Handles lblAscii26.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii26, txAscii26, 1)
    End Sub

    Private Sub lblAscii26_TextChanged(sender As Object, e As EventArgs) Handles lblAscii26.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii26, txAscii26, 0)
    End Sub

    ''' <summary>
    ''' Position 27 completes the pattern. The cmbSize update still requires that the Tag exceed the
    ''' current size and that the size be below 30.
    ''' </summary>
    Private Sub lblAscii27_GotFocus(sender As Object, e As EventArgs) Handles lblAscii27.GotFocus
        Call lblAsciiGotFoucus(lblAscii27, txAscii27)
    End Sub

    Private Sub lblAscii27_LostFocus(sender As Object, e As EventArgs) Handles lblAscii27.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii27, txAscii27, 1)
    End Sub

    ''' <summary>
    ''' Resolves the name on every keystroke in lblAscii27, without substituting "NUL" for an empty
    ''' box.
    ''' </summary>
    Private Sub lblAscii27_TextChanged(sender As Object, e As EventArgs) Handles lblAscii27.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call lblAsciiLostFoucus(lblAscii27, txAscii27, 0)
    End Sub


End Class
End Namespace
