' Event handlers for a form that edits one command. The cmbPJLink combo chooses which of three
' input areas is shown, and several combos ignore the mouse wheel and arrow keys. Thirty lblMaskN
' boxes each send GotFocus, TextChanged and LostFocus into two shared helpers. These helpers look
' the typed name up in stAsciiCode, write the matching code into the paired txMaskN box and may
' raise cmbSize. Edits set DiffFlag through mSetDiffFlag, but only while LoadFlag equals 2. SaveMe
' checks and stores the edit, copies the memo and combo indexes into the gRecvCmd globals and
' clears the flag; Button1, btnCancel and btnApply choose between saving, closing or both.
Imports System.Data.OleDb
Imports Microsoft.Win32

Namespace TordaFen
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A double-click on a grid row does exactly what pressing btnInsert does, so both paths share
    ''' one insert routine. The grid and the button are made visible together in
    ''' cmbPJLink_SelectedIndexChanged.
    ''' </summary>
    Private Sub grdPJ_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPJ.CellDoubleClick
        btnInsert.PerformClick()
    End Sub

    ''' <summary>
    ''' Stops the wheel from scrolling the selected item, so cmbPJLink changes only by an explicit
    ''' pick, not by a stray scroll over it.
    ''' </summary>
    Private Sub cmbPJLink_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbPJLink.MouseWheel
        Try
            ' Setting Handled on the HandledMouseEventArgs keeps the combo from acting on the
            ' wheel. If the arguments are of another type, the cast throws and the empty Catch
            ' lets the wheel act normally.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Switches the visible input area. No LoadFlag guard and no mSetDiffFlag call are made here,
    ''' but SaveMe still reads the current SelectedIndex into gRecvCmdPJLink.
    ''' </summary>
    Private Sub cmbPJLink_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPJLink.SelectedIndexChanged
        ' Only indexes 0, 1 and 2 are handled. Any other value, such as -1 when nothing is
        ' selected, leaves every control's visibility as it was.
        Select Case cmbPJLink.SelectedIndex
            ' Index 0 shows only pnlAscii, the area holding the mask boxes and ASCII buttons; the
            ' grid, its insert button and the keyboard group are hidden.
            Case &H0
                grdPJ.Visible = False
                btnInsert.Visible = False
                pnlAscii.Visible = True
                grpKeyboard.Visible = False
            ' Index 1 shows grdPJ with btnInsert so that rows can be inserted from the grid, and
            ' hides the ASCII panel and keyboard group.
            Case &H1
                grdPJ.Visible = True
                btnInsert.Visible = True
                pnlAscii.Visible = False
                grpKeyboard.Visible = False
            ' Index 2 shows only grpKeyboard and hides the other three controls.
            Case &H2
                grpKeyboard.Visible = True
                grdPJ.Visible = False
                btnInsert.Visible = False
                pnlAscii.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Blocks the four arrow keys so they cannot step cmbMask to another item. Other keys pass
    ''' through unchanged.
    ''' </summary>
    Private Sub cmbMask_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMask.KeyDown
        Try
            ' While LoadFlag is not 2 the arrow keys are left alone. The suppression applies only
            ' once LoadFlag holds 2.
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            ' VB Or does not short-circuit, but every operand here is a plain comparison, so
            ' evaluating all four has no side effect.
            If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same wheel suppression as for cmbPJLink, with the same fallback when the cast fails.
    ''' </summary>
    Private Sub cmbMask_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbMask.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbMask_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMask.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Colours the position labels stlblControl(0..29) to mark which positions fall inside the size
    ''' in cmbSize. No Handles clause is attached, so it runs only where something wires or calls
    ''' it.
    ''' </summary>
    Private Sub cmbSize_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim i As Integer
        Try
            ' The first loop paints indexes 0 through Value blue. With Value 5, labels 0 to 5 turn
            ' blue.
            For i = 0 To Convert.ToInt32(cmbSize.Value)
                stlblControl(i).ForeColor = Color.Blue
            Next
            ' The second loop repaints from Value up to 29 in black. The label at index Value is
            ' therefore painted twice and ends black: with Value 5, labels 0–4 end blue and 5–29
            ' end black.
            For i = Convert.ToInt32(cmbSize.Value) To 29
                stlblControl(i).ForeColor = Color.Black
            Next
            ' The size change counts as an edit. If either loop throws, for example on an index
            ' the array lacks, the empty Catch skips this line and DiffFlag is not set.
            Call mSetDiffFlag(DiffFlag, btnApply)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when validation passes and a non-empty message is produced. Button1_Click
    ''' relies on that result to decide whether to close.
    ''' </summary>
    Private Function SaveMe() As Boolean
        SaveMe = False
        ' CheckMe runs first so nothing is stored for input it rejects. Any message it gives the
        ' user is its own concern.
        If CheckMe() = False Then Exit Function
        ' gRecvCmdEditNo is treated as 1-based, so edit number 3 is passed as index 2 to the
        ' one-argument SaveMe overload.
        Call SaveMe(gRecvCmdEditNo - 1)
        ' The message is built for the same 0-based index after the overload has already run. An
        ' empty result makes SaveMe return False without touching the globals below, but the
        ' overload's work is not undone.
        If mSetRecvCommandMessage(gRecvCmdEditNo - 1) = "" Then Exit Function
        ' These globals are written only after both steps succeed, so a caller reading
        ' gRecvCmdSetFlag sees values that belong together.
        gRecvCmdSetFlag = True
        gRecvCmdMemo = txMemo.Text
        gRecvCmdJydeg = cmbJudeg.SelectedIndex
        gRecvCmdPJLink = cmbPJLink.SelectedIndex
        SaveMe = True
        ' DiffFlag is cleared last, after the return value is already True. A failed save exits
        ' earlier and keeps the form marked as changed.
        Call mClearDiffFlag(DiffFlag, btnApply)
    End Function

    ''' <summary>
    ''' Marks the form changed whenever the memo text changes.
    ''' </summary>
    Private Sub txMemo_TextChanged(sender As Object, e As EventArgs) Handles txMemo.TextChanged
        ' Text set while LoadFlag is not 2 does not mark the form changed.
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Same arrow-key suppression as cmbMask_KeyDown, applied to cmbJudeg only once LoadFlag is 2.
    ''' </summary>
    Private Sub cmbJudeg_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbJudeg.KeyDown
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the wheel from changing cmbJudeg; a failed cast falls back to normal wheel behaviour.
    ''' </summary>
    Private Sub cmbJudeg_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbJudeg.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike cmbPJLink, a new cmbJudeg choice marks the form changed, and its index is saved into
    ''' gRecvCmdJydeg.
    ''' </summary>
    Private Sub cmbJudeg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJudeg.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Acts as an OK button: it closes straight away when nothing changed, and otherwise saves
    ''' before closing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If LoadFlag <> 2 Then Exit Sub
        ' With unsaved changes the user confirms first. Cancel leaves the form open with its edits
        ' and DiffFlag intact.
        If DiffFlag = True Then
            If MsgBox(My.Resources.STR013, vbQuestion + vbOKCancel) = vbCancel Then Exit Sub
        Else
            ' Nothing changed, so the form closes without calling SaveMe or showing a message.
            Me.Close() : Exit Sub
        End If
        ' The form closes only after a successful save. If SaveMe returns False it stays open so
        ' the input can be corrected.
        If SaveMe() = True Then
            MsgBox(My.Resources.STR002, vbInformation)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving; ignored while LoadFlag is not 2.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves but keeps the form open, and the Boolean result is discarded. On success the cleared
    ''' DiffFlag is the only visible change.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If LoadFlag <> 2 Then Exit Sub
        ' A False result leaves DiffFlag set, so Button1 will still ask before closing.
        SaveMe()
    End Sub

    ''' <summary>
    ''' Moves the highlight to a newly focused mask pair. Callers pass the lblMaskN box as pTextBox
    ''' and its txMaskN partner as pActiveControl, so text is selected in the first box and colours
    ''' go on the second.
    ''' </summary>
    Private Sub lblAsciiGotFoucus(ByVal pTextBox As TextBox, ByVal pActiveControl As TextBox)
        ' Restores normal colours on the previously highlighted box. stActiveControl must already
        ' refer to a control before the first focus, or this line throws.
        stActiveControl.ForeColor = stNormalForeColor
        stActiveControl.BackColor = stNormalBackColor
        ' Selecting all the text lets the next keystroke replace the whole entry instead of adding
        ' to it.
        pTextBox.SelectAll()
        ' stActiveControl now points at the txMaskN box; lblAsciiLostFoucus later reads its Tag.
        stActiveControl = pActiveControl
        ' previousValue records the code as it was on entry. lblAsciiLostFoucus compares against
        ' it to decide whether cmbSize should grow, and it is not refreshed while focus stays.
        previousValue = pActiveControl.Text
        stActiveControl.ForeColor = stSelectForeColor
        stActiveControl.BackColor = stSelectBackColor
    End Sub

    ''' <summary>
    ''' Turns the name typed in pLabel into a code in pTextbox. pMode 1, used on LostFocus, also
    ''' treats an empty entry as NUL; pMode 0, used while typing, does not.
    ''' </summary>
    Private Sub lblAsciiLostFoucus(ByVal pLabel As TextBox, ByVal pTextbox As TextBox, ByVal pMode As Integer)
        Dim i As Integer
        ' Also guards the TextChanged path: text written into the mask boxes while LoadFlag is not
        ' 2 is neither looked up nor counted as an edit.
        If LoadFlag <> 2 Then Exit Sub
        ' Any pass through here marks the form changed, even if the lookup below finds no match.
        Call mSetDiffFlag(DiffFlag, btnApply)
        ' A typed space is rewritten as the name SP. Setting Text fires TextChanged, which
        ' re-enters this method with mode 0; "SP" is then no longer a single space, so the
        ' recursion stops after one round.
        If pLabel.Text = " " Then pLabel.Text = "SP"
        If pMode = 1 Then
            ' Only on leaving the box does an empty entry become NUL, so clearing a box while
            ' typing does not insert NUL straight away.
            If pLabel.Text = "" Then pLabel.Text = "NUL"
        End If
        Dim s As String
        s = pLabel.Text
        ' Names longer than one character are matched case-insensitively ("sp" finds "SP"), while
        ' a single character keeps its case, so "a" and "A" stay different. The upper-casing is
        ' not written back to pLabel.
        If Len(s) > 1 Then
            s = UCase(s)
        End If
        ' Linear search over the 128 rows of stAsciiCode, where column 1 holds the name and column
        ' 0 the code written to the paired box. The first match wins, and with no match pTextbox
        ' keeps its old text.
        For i = 0 To 127
            If stAsciiCode(i, 1) = s Then
                pTextbox.Text = stAsciiCode(i, 0)
                Exit For
            End If
        Next
        ' The size is adjusted only when this focus session actually changed the code compared
        ' with previousValue.
        If previousValue <> pTextbox.Text Then
            ' cmbSize only grows: a Tag from Value up to 30 becomes the new Value. With Value 3,
            ' editing a box tagged 7 sets Value to 7, while a box tagged 2 leaves it at 3. Tag is
            ' compared loosely with the numeric Value here.
            If stActiveControl.Tag >= cmbSize.Value AndAlso stActiveControl.Tag <= 30 Then cmbSize.Value = stActiveControl.Tag
        End If
        ' Puts the caret at the end, since the rewrites above ("SP", "NUL") replace the text and
        ' would otherwise leave the caret elsewhere.
        pLabel.SelectionStart = Len(pLabel.Text)
    End Sub

    ''' <summary>
    ''' Each lblMaskN box follows this three-handler pattern with its own txMaskN partner, and the
    ''' thirty copies differ only in those two names.
    ''' </summary>
    Private Sub lblMask1_GotFocus(sender As Object, e As EventArgs) Handles lblMask1.GotFocus
        ' Clearing the flag on entry means LostFocus reprocesses the box only if TextChanged fired
        ' during this visit.
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask1, txMask1)
    End Sub

    ''' <summary>
    ''' Simply tabbing through a box with no typing does not set DiffFlag or turn an empty entry
    ''' into NUL.
    ''' </summary>
    Private Sub lblMask1_LostFocus(sender As Object, e As EventArgs) Handles lblMask1.LostFocus
        ' Mode 1 applies the empty-to-NUL rule that typing skips.
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask1, txMask1, 1)
    End Sub

    ''' <summary>
    ''' Every keystroke is looked up at once, so the paired code follows the typing live.
    ''' </summary>
    Private Sub lblMask1_TextChanged(sender As Object, e As EventArgs) Handles lblMask1.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The flag is shared by all thirty boxes. It only tells the box that currently has focus
        ' that it was edited, because GotFocus clears it again.
        stMaskEditFlag = True
        ' Mode 0 lets an empty box stay empty while the user is still typing.
        lblAsciiLostFoucus(lblMask1, txMask1, 0)
    End Sub

    ''' <summary>
    ''' Same pattern as lblMask1, paired with txMask2.
    ''' </summary>
    Private Sub lblMask2_GotFocus(sender As Object, e As EventArgs) Handles lblMask2.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask2, txMask2)
    End Sub

    Private Sub lblMask2_LostFocus(sender As Object, e As EventArgs) Handles lblMask2.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask2, txMask2, 1)
    End Sub

    Private Sub lblMask2_TextChanged(sender As Object, e As EventArgs) Handles lblMask2.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask2, txMask2, 0)
    End Sub

    Private Sub lblMask3_GotFocus(sender As Object, e As EventArgs) Handles lblMask3.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask3, txMask3)
    End Sub

    Private Sub lblMask3_LostFocus(sender As Object, e As EventArgs) Handles lblMask3.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask3, txMask3, 1)
    End Sub

    Private Sub lblMask3_TextChanged(sender As Object, e As EventArgs) Handles lblMask3.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask3, txMask3, 0)
    End Sub

    Private Sub lblMask4_GotFocus(sender As Object, e As EventArgs) Handles lblMask4.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask4, txMask4)
    End Sub

    Private Sub lblMask4_LostFocus(sender As Object, e As EventArgs) Handles lblMask4.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask4, txMask4, 1)
    End Sub

    Private Sub lblMask4_TextChanged(sender As Object, e As EventArgs) Handles lblMask4.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask4, txMask4, 0)
    End Sub

    Private Sub lblMask5_GotFocus(sender As Object, e As EventArgs) Handles lblMask5.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask5, txMask5)
    End Sub

    Private Sub lblMask5_LostFocus(sender As Object, e As EventArgs) Handles lblMask5.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask5, txMask5, 1)
    End Sub

    Private Sub lblMask5_TextChanged(sender As Object, e As EventArgs) Handles lblMask5.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask5, txMask5, 0)
    End Sub

    Private Sub lblMask6_GotFocus(sender As Object, e As EventArgs) Handles lblMask6.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask6, txMask6)
    End Sub

    Private Sub lblMask6_LostFocus(sender As Object, e As EventArgs) Handles lblMask6.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask6, txMask6, 1)
    End Sub

    Private Sub lblMask6_TextChanged(sender As Object, e As EventArgs) Handles lblMask6.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask6, txMask6, 0)
    End Sub

    Private Sub lblMask7_GotFocus(sender As Object, e As EventArgs) Handles lblMask7.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask7, txMask7)
    End Sub

    Private Sub lblMask7_LostFocus(sender As Object, e As EventArgs) Handles lblMask7.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask7, txMask7, 1)
    End Sub

    Private Sub lblMask7_TextChanged(sender As Object, e As EventArgs) Handles lblMask7.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask7, txMask7, 0)
    End Sub

    Private Sub lblMask8_GotFocus(sender As Object, e As EventArgs) Handles lblMask8.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask8, txMask8)
    End Sub

    Private Sub lblMask8_LostFocus(sender As Object, e As EventArgs) Handles lblMask8.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask8, txMask8, 1)
    End Sub

    Private Sub lblMask8_TextChanged(sender As Object, e As EventArgs) Handles lblMask8.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask8, txMask8, 0)
    End Sub

    Private Sub lblMask9_GotFocus(sender As Object, e As EventArgs) Handles lblMask9.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask9, txMask9)
    End Sub

    Private Sub lblMask9_LostFocus(sender As Object, e As EventArgs) Handles lblMask9.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask9, txMask9, 1)
    End Sub

    Private Sub lblMask9_TextChanged(sender As Object, e As EventArgs) Handles lblMask9.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask9, txMask9, 0)
    End Sub

    Private Sub lblMask10_GotFocus(sender As Object, e As EventArgs) Handles lblMask10.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask10, txMask10)
    End Sub

    Private Sub lblMask10_LostFocus(sender As Object, e As EventArgs) Handles lblMask10.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask10, txMask10, 1)
    End Sub

    Private Sub lblMask10_TextChanged(sender As Object, e As EventArgs) Handles lblMask10.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask10, txMask10, 0)
    End Sub

    Private Sub lblMask11_GotFocus(sender As Object, e As EventArgs) Handles lblMask11.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask11, txMask11)
    End Sub

    Private Sub lblMask11_LostFocus(sender As Object, e As EventArgs) Handles lblMask11.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask11, txMask11, 1)
    End Sub

    Private Sub lblMask11_TextChanged(sender As Object, e As EventArgs) Handles lblMask11.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask11, txMask11, 0)
    End Sub

    Private Sub lblMask12_GotFocus(sender As Object, e As EventArgs) Handles lblMask12.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask12, txMask12)
    End Sub

    Private Sub lblMask12_LostFocus(sender As Object, e As EventArgs) Handles lblMask12.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask12, txMask12, 1)
    End Sub

    Private Sub lblMask12_TextChanged(sender As Object, e As EventArgs) Handles lblMask12.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask12, txMask12, 0)
    End Sub

    Private Sub lblMask13_GotFocus(sender As Object, e As EventArgs) Handles lblMask13.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask13, txMask13)
    End Sub

    Private Sub lblMask13_LostFocus(sender As Object, e As EventArgs) Handles lblMask13.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask13, txMask13, 1)
    End Sub

    Private Sub lblMask13_TextChanged(sender As Object, e As EventArgs) Handles lblMask13.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask13, txMask13, 0)
    End Sub

    Private Sub lblMask14_GotFocus(sender As Object, e As EventArgs) Handles lblMask14.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask14, txMask14)
    End Sub

    Private Sub lblMask14_LostFocus(sender As Object, e As EventArgs) Handles lblMask14.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask14, txMask14, 1)
    End Sub

    Private Sub lblMask14_TextChanged(sender As Object, e As EventArgs) Handles lblMask14.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask14, txMask14, 0)
    End Sub

    Private Sub lblMask15_GotFocus(sender As Object, e As EventArgs) Handles lblMask15.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask15, txMask15)
    End Sub

    Private Sub lblMask15_LostFocus(sender As Object, e As EventArgs) Handles lblMask15.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask15, txMask15, 1)
    End Sub

    Private Sub lblMask15_TextChanged(sender As Object, e As EventArgs) Handles lblMask15.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask15, txMask15, 0)
    End Sub

    Private Sub lblMask16_GotFocus(sender As Object, e As EventArgs) Handles lblMask16.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask16, txMask16)
    End Sub

    Private Sub lblMask16_LostFocus(sender As Object, e As EventArgs) Handles lblMask16.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask16, txMask16, 1)
    End Sub

    Private Sub lblMask16_TextChanged(sender As Object, e As EventArgs) Handles lblMask16.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask16, txMask16, 0)
    End Sub

    Private Sub lblMask17_GotFocus(sender As Object, e As EventArgs) Handles lblMask17.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask17, txMask17)
    End Sub

    Private Sub lblMask17_LostFocus(sender As Object, e As EventArgs) Handles lblMask17.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask17, txMask17, 1)
    End Sub

    Private Sub lblMask17_TextChanged(sender As Object, e As EventArgs) Handles lblMask17.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask17, txMask17, 0)
    End Sub

    Private Sub lblMask18_GotFocus(sender As Object, e As EventArgs) Handles lblMask18.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask18, txMask18)
    End Sub

    Private Sub lblMask18_LostFocus(sender As Object, e As EventArgs) Handles lblMask18.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask18, txMask18, 1)
    End Sub

    Private Sub lblMask18_TextChanged(sender As Object, e As EventArgs) Handles lblMask18.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask18, txMask18, 0)
    End Sub

    Private Sub lblMask19_GotFocus(sender As Object, e As EventArgs) Handles lblMask19.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask19, txMask19)
    End Sub

    Private Sub lblMask19_LostFocus(sender As Object, e As EventArgs) Handles lblMask19.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask19, txMask19, 1)
    End Sub

    Private Sub lblMask19_TextChanged(sender As Object, e As EventArgs) Handles lblMask19.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask19, txMask19, 0)
    End Sub

    Private Sub lblMask20_GotFocus(sender As Object, e As EventArgs) Handles lblMask20.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask20, txMask20)
    End Sub

    Private Sub lblMask20_LostFocus(sender As Object, e As EventArgs) Handles lblMask20.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask20, txMask20, 1)
    End Sub

    Private Sub lblMask20_TextChanged(sender As Object, e As EventArgs) Handles lblMask20.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask20, txMask20, 0)
    End Sub

    Private Sub lblMask21_GotFocus(sender As Object, e As EventArgs) Handles lblMask21.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask21, txMask21)
    End Sub

    Private Sub lblMask21_LostFocus(sender As Object, e As EventArgs) Handles lblMask21.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask21, txMask21, 1)
    End Sub

    Private Sub lblMask21_TextChanged(sender As Object, e As EventArgs) Handles lblMask21.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask21, txMask21, 0)
    End Sub

    Private Sub lblMask22_GotFocus(sender As Object, e As EventArgs) Handles lblMask22.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask22, txMask22)
    End Sub

    Private Sub lblMask22_LostFocus(sender As Object, e As EventArgs) Handles lblMask22.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask22, txMask22, 1)
    End Sub

    Private Sub lblMask22_TextChanged(sender As Object, e As EventArgs) Handles lblMask22.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask22, txMask22, 0)
    End Sub

    Private Sub lblMask23_GotFocus(sender As Object, e As EventArgs) Handles lblMask23.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask23, txMask23)
    End Sub

    Private Sub lblMask23_LostFocus(sender As Object, e As EventArgs) Handles lblMask23.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask23, txMask23, 1)
    End Sub

    Private Sub lblMask23_TextChanged(sender As Object, e As EventArgs) Handles lblMask23.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask23, txMask23, 0)
    End Sub

    Private Sub lblMask24_GotFocus(sender As Object, e As EventArgs) Handles lblMask24.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask24, txMask24)
    End Sub

    Private Sub lblMask24_LostFocus(sender As Object, e As EventArgs) Handles lblMask24.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask24, txMask24, 1)
    End Sub

    Private Sub lblMask24_TextChanged(sender As Object, e As EventArgs) Handles lblMask24.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask24, txMask24, 0)
    End Sub

    Private Sub lblMask25_GotFocus(sender As Object, e As EventArgs) Handles lblMask25.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask25, txMask25)
    End Sub

    Private Sub lblMask25_LostFocus(sender As Object, e As EventArgs) Handles lblMask25.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask25, txMask25, 1)
    End Sub

    Private Sub lblMask25_TextChanged(sender As Object, e As EventArgs) Handles lblMask25.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask25, txMask25, 0)
    End Sub

    Private Sub lblMask26_GotFocus(sender As Object, e As EventArgs) Handles lblMask26.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask26, txMask26)
    End Sub

    Private Sub lblMask26_LostFocus(sender As Object, e As EventArgs) Handles lblMask26.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask26, txMask26, 1)
    End Sub

    Private Sub lblMask26_TextChanged(sender As Object, e As EventArgs) Handles lblMask26.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask26, txMask26, 0)
    End Sub

    Private Sub lblMask27_GotFocus(sender As Object, e As EventArgs) Handles lblMask27.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask27, txMask27)
    End Sub

    Private Sub lblMask27_LostFocus(sender As Object, e As EventArgs) Handles lblMask27.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask27, txMask27, 1)
    End Sub

    Private Sub lblMask27_TextChanged(sender As Object, e As EventArgs) Handles lblMask27.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask27, txMask27, 0)
    End Sub

    Private Sub lblMask28_GotFocus(sender As Object, e As EventArgs) Handles lblMask28.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask28, txMask28)
    End Sub

    Private Sub lblMask28_LostFocus(sender As Object, e As EventArgs) Handles lblMask28.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask28, txMask28, 1)
    End Sub

    Private Sub lblMask28_TextChanged(sender As Object, e As EventArgs) Handles lblMask28.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask28, txMask28, 0)
    End Sub

    Private Sub lblMask29_GotFocus(sender As Object, e As EventArgs) Handles lblMask29.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask29, txMask29)
    End Sub

    Private Sub lblMask29_LostFocus(sender As Object, e As EventArgs) Handles lblMask29.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask29, txMask29, 1)
    End Sub

    Private Sub lblMask29_TextChanged(sender As Object, e As EventArgs) Handles lblMask29.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask29, txMask29, 0)
    End Sub

    ''' <summary>
    ''' Last of the thirty pairs; the same shared flag and helpers apply to lblMask30 and txMask30.
    ''' </summary>
    Private Sub lblMask30_GotFocus(sender As Object, e As EventArgs) Handles lblMask30.GotFocus
        stMaskEditFlag = False
        lblAsciiGotFoucus(lblMask30, txMask30)
    End Sub

    ''' <summary>
    ''' Reprocesses with the NUL rule only if lblMask30 was edited during this visit.
    ''' </summary>
    Private Sub lblMask30_LostFocus(sender As Object, e As EventArgs) Handles lblMask30.LostFocus
        If stMaskEditFlag = True Then lblAsciiLostFoucus(lblMask30, txMask30, 1)
    End Sub

    ''' <summary>
    ''' As with the other boxes, nothing is looked up while LoadFlag is not 2.
    ''' </summary>
    Private Sub lblMask30_TextChanged(sender As Object, e As EventArgs) Handles lblMask30.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        stMaskEditFlag = True
        lblAsciiLostFoucus(lblMask30, txMask30, 0)
    End Sub

    ''' <summary>
    ''' Each ASCII button passes itself to btnAsciiClick, so one routine serves every button and
    ''' only the button object differs.
    ''' </summary>
    Private Sub btnAscii1_Click(sender As Object, e As EventArgs) Handles btnAscii1.Click
        btnAsciiClick(btnAscii1)
    End Sub

    Private Sub btnAscii2_Click(sender As Object, e As EventArgs) Handles btnAscii2.Click
        btnAsciiClick(btnAscii2)
    End Sub

    Private Sub btnAscii3_Click(sender As Object, e As EventArgs) Handles btnAscii3.Click
        btnAsciiClick(btnAscii3)
    End Sub

    Private Sub btnAscii4_Click(sender As Object, e As EventArgs) Handles btnAscii4.Click
        btnAsciiClick(btnAscii4)
    End Sub

    Private Sub btnAscii5_Click(sender As Object, e As EventArgs) Handles btnAscii5.Click
        btnAsciiClick(btnAscii5)
    End Sub

    Private Sub btnAscii6_Click(sender As Object, e As EventArgs) Handles btnAscii6.Click
        btnAsciiClick(btnAscii6)
    End Sub

    Private Sub btnAscii7_Click(sender As Object, e As EventArgs) Handles btnAscii7.Click
        btnAsciiClick(btnAscii7)
    End Sub

    Private Sub btnAscii8_Click(sender As Object, e As EventArgs) Handles btnAscii8.Click
        btnAsciiClick(btnAscii8)
    End Sub

    ''' <summary>
    ''' The button handlers come in runs of eight: 1–8, 17–24, 33–40, 49–56 and 65–72, each
    ''' forwarding its own button.
    ''' </summary>
    Private Sub btnAscii17_Click(sender As Object, e As EventArgs) Handles btnAscii17.Click
        btnAsciiClick(btnAscii17)
    End Sub

    Private Sub btnAscii18_Click(sender As Object, e As EventArgs) Handles btnAscii18.Click
        btnAsciiClick(btnAscii18)
    End Sub

    Private Sub btnAscii19_Click(sender As Object, e As EventArgs) Handles btnAscii19.Click
        btnAsciiClick(btnAscii19)
    End Sub

    Private Sub btnAscii20_Click(sender As Object, e As EventArgs) Handles btnAscii20.Click
        btnAsciiClick(btnAscii20)
    End Sub

    Private Sub btnAscii21_Click(sender As Object, e As EventArgs) Handles btnAscii21.Click
        btnAsciiClick(btnAscii21)
    End Sub

    Private Sub btnAscii22_Click(sender As Object, e As EventArgs) Handles btnAscii22.Click
        btnAsciiClick(btnAscii22)
    End Sub

    Private Sub btnAscii23_Click(sender As Object, e As EventArgs) Handles btnAscii23.Click
        btnAsciiClick(btnAscii23)
    End Sub

    Private Sub btnAscii24_Click(sender As Object, e As EventArgs) Handles btnAscii24.Click
        btnAsciiClick(btnAscii24)
    End Sub

    ''' <summary>
    ''' Same forwarding for the 33–40 run.
    ''' </summary>
    Private Sub btnAscii33_Click(sender As Object, e As EventArgs) Handles btnAscii33.Click
        btnAsciiClick(btnAscii33)
    End Sub

    Private Sub btnAscii34_Click(sender As Object, e As EventArgs) Handles btnAscii34.Click
        btnAsciiClick(btnAscii34)
    End Sub

    Private Sub btnAscii35_Click(sender As Object, e As EventArgs) Handles btnAscii35.Click
        btnAsciiClick(btnAscii35)

    End Sub

    Private Sub btnAscii36_Click(sender As Object, e As EventArgs) Handles btnAscii36.Click
        btnAsciiClick(btnAscii36)

    End Sub

    Private Sub btnAscii37_Click(sender As Object, e As EventArgs) Handles btnAscii37.Click
        btnAsciiClick(btnAscii37)

    End Sub

    Private Sub btnAscii38_Click(sender As Object, e As EventArgs) Handles btnAscii38.Click
        btnAsciiClick(btnAscii38)

    End Sub

    Private Sub btnAscii39_Click(sender As Object, e As EventArgs) Handles btnAscii39.Click
        btnAsciiClick(btnAscii39)

    End Sub

    Private Sub btnAscii40_Click(sender As Object, e As EventArgs) Handles btnAscii40.Click
        btnAsciiClick(btnAscii40)

    End Sub

    ''' <summary>
    ''' Same forwarding for the 49–56 run.
    ''' </summary>
    Private Sub btnAscii49_Click(sender As Object, e As EventArgs) Handles btnAscii49.Click
        btnAsciiClick(btnAscii49)

    End Sub

    Private Sub btnAscii50_Click(sender As Object, e As EventArgs) Handles btnAscii50.Click
        btnAsciiClick(btnAscii50)

    End Sub

    Private Sub btnAscii51_Click(sender As Object, e As EventArgs) Handles btnAscii51.Click
        btnAsciiClick(btnAscii51)

    End Sub

    Private Sub btnAscii52_Click(sender As Object, e As EventArgs) Handles btnAscii52.Click
        btnAsciiClick(btnAscii52)

    End Sub

    Private Sub btnAscii53_Click(sender As Object, e As EventArgs) Handles btnAscii53.Click
        btnAsciiClick(btnAscii53)

    End Sub

    Private Sub btnAscii54_Click(sender As Object, e As EventArgs) Handles btnAscii54.Click
        btnAsciiClick(btnAscii54)

    End Sub

    Private Sub btnAscii55_Click(sender As Object, e As EventArgs) Handles btnAscii55.Click
        btnAsciiClick(btnAscii55)

    End Sub

    Private Sub btnAscii56_Click(sender As Object, e As EventArgs) Handles btnAscii56.Click
        btnAsciiClick(btnAscii56)

    End Sub

    ''' <summary>
    ''' Same forwarding for the 65–72 run, which ends at btnAscii72.
    ''' </summary>
    Private Sub btnAscii65_Click(sender As Object, e As EventArgs) Handles btnAscii65.Click
        btnAsciiClick(btnAscii65)

    End Sub

    Private Sub btnAscii66_Click(sender As Object, e As EventArgs) Handles btnAscii66.Click
        btnAsciiClick(btnAscii66)

    End Sub

    Private Sub btnAscii67_Click(sender As Object, e As EventArgs) Handles btnAscii67.Click
        btnAsciiClick(btnAscii67)
    End Sub

    Private Sub btnAscii68_Click(sender As Object, e As EventArgs) Handles btnAscii68.Click
        btnAsciiClick(btnAscii68)

    End Sub

    Private Sub btnAscii69_Click(sender As Object, e As EventArgs) Handles btnAscii69.Click
        btnAsciiClick(btnAscii69)

    End Sub

    Private Sub btnAscii70_Click(sender As Object, e As EventArgs) Handles btnAscii70.Click
        btnAsciiClick(btnAscii70)

    End Sub

    Private Sub btnAscii71_Click(sender As Object, e As EventArgs) Handles btnAscii71.Click
        btnAsciiClick(btnAscii71)

    End Sub

    ''' <summary>
    ''' Last handler here; btnAscii72 goes through the same btnAsciiClick call as every other
    ''' button.
    ''' </summary>
    Private Sub btnAscii72_Click(sender As Object, e As EventArgs) Handles btnAscii72.Click
        btnAsciiClick(btnAscii72)

    End Sub

End Class
End Namespace
