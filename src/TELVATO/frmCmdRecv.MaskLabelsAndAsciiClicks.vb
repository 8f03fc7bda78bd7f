' Keeps thirty pairs of text boxes in step and sends a grid of ASCII buttons to one shared click
' routine. The user types a character name into each lblMaskN box. Its GotFocus, TextChanged and
' LostFocus handlers all call two helpers. The first moves the highlight to the paired txMaskN box
' and remembers that box's text. The second looks the typed name up in stAsciiCode, writes the
' matching code into txMaskN and may raise cmbSize. Form fields carry the state between the
' handlers: stActiveControl, previousValue, stMaskEditFlag and LoadFlag. Edits are processed only
' while LoadFlag equals 2.
Namespace TELVATO
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the selection colours from the previously active control to pActiveControl and saves
    ''' that control's text in previousValue for lblAsciiLostFoucus to compare against later. Every
    ''' caller passes the lblMaskN box being entered as pTextBox and its txMaskN partner as
    ''' pActiveControl. So the highlight lands on the code box, not on the box the user types in.
    ''' stActiveControl must already reference a control before the first call, because its colours
    ''' are reset before it is reassigned.
    ''' </summary>
    Private Sub lblAsciiGotFoucus(ByVal pTextBox As TextBox, ByVal pActiveControl As TextBox)
        ' The old control is restored before stActiveControl is replaced. Doing it afterwards
        ' would leave the previously entered box in the selection colours.
        stActiveControl.ForeColor = stNormalForeColor
        stActiveControl.BackColor = stNormalBackColor

        ' Selecting the whole name means the first keystroke replaces it, so the user does not
        ' have to delete a name such as NUL before typing another.
        pTextBox.SelectAll()
        ' This helper is the only place in the file that assigns stActiveControl. The size check
        ' in lblAsciiLostFoucus therefore reads the Tag of the code box belonging to whichever
        ' mask field was entered last.
        stActiveControl = pActiveControl
        ' The code is saved before any typing. TextChanged events raised during the visit never
        ' overwrite it, so the later comparison always measures against the value the box had on
        ' entry.
        previousValue = pActiveControl.Text

        stActiveControl.ForeColor = stSelectForeColor
        stActiveControl.BackColor = stSelectBackColor
    End Sub

    ''' <summary>
    ''' Turns the name in pLabel into a code and stores it in pTextbox. pMode 0 is the per-keystroke
    ''' pass from TextChanged. pMode 1 is the final pass from LostFocus, which also turns an empty
    ''' box into NUL. The lookup scans stAsciiCode rows 0 to 127, compares column 1 exactly with the
    ''' text and copies column 0 from the first match. When no row matches, pTextbox keeps its
    ''' previous code.
    ''' </summary>
    Private Sub lblAsciiLostFoucus(ByVal pLabel As TextBox, ByVal pTextbox As TextBox, ByVal pMode As Integer)
        ' Any LoadFlag value other than 2 makes the whole routine a no-op, so text written into
        ' the boxes then does not reach mSetDiffFlag, the table lookup or cmbSize.
        If LoadFlag <> 2 Then Exit Sub

        ' This runs before the text is checked. An edit that matches no row, or one that ends with
        ' the same code, still passes DiffFlag and btnApply to mSetDiffFlag.
        Call mSetDiffFlag(DiffFlag, btnApply)

        ' Assigning Text here raises TextChanged again. That re-enters this method in mode 0 with
        ' SP, which needs no further replacement, so the recursion stops after one level. The
        ' outer call then carries on with SP too, so the lookup runs twice with the same result.
        If pLabel.Text = " " Then pLabel.Text = "SP"

        ' The empty-to-NUL rule applies only on the final pass. If it ran on every keystroke, the
        ' box would refill as soon as the user cleared it to type a new name.
        If pMode = 1 Then
            If pLabel.Text = "" Then pLabel.Text = "NUL"
        End If

        ' Worked case: the text SP stops the loop at the first row whose column 1 is SP and copies
        ' that row's column 0 into pTextbox. The loop reads indices 0 through 127 of both columns,
        ' so the table needs at least 128 rows and two columns.
        For index As Integer = 0 To 127
            ' If two rows have the same name in column 1, Exit For means only the one with the
            ' lower index is ever used.
            If stAsciiCode(index, 1) = pLabel.Text Then
                pTextbox.Text = stAsciiCode(index, 0)
                Exit For
            End If
        Next index

        ' The size is considered only when the code differs from the value saved at focus. With
        ' cmbSize at 8, a Tag of 12 raises it to 12. A Tag of 5 fails the first test and leaves it
        ' at 8. A Tag of 35 fails the second test and also leaves it unchanged. Typing a name and
        ' then retyping the original compares equal on the last step, but an earlier keystroke may
        ' already have raised the size.
        If previousValue <> pTextbox.Text Then
            ' The assignment happens only when Tag is at least the current value, so this path can
            ' raise cmbSize or keep it, never lower it.
            If (stActiveControl.Tag >= cmbSize.Value) Then
                ' Tags above 30 are ignored, so 30 is the largest size this code ever writes.
                If (stActiveControl.Tag <= 30) Then
                    cmbSize.Value = CDec(stActiveControl.Tag)
                End If
            End If
        End If

        ' Writing SP or NUL through Text moves the caret, so it is put back after the last
        ' character and further typing appends instead of inserting before the name.
        pLabel.SelectionStart = Len(pLabel.Text)
    End Sub

    ''' <summary>
    ''' The edit flag is cleared on every entry. The final LostFocus pass then runs only if this
    ''' visit changed the text.
    ''' </summary>
    Private Sub lblMask1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask1.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask1, txMask1)
    End Sub

    ''' <summary>
    ''' Leaving lblMask1 without typing skips the final pass. An untouched empty box is therefore
    ''' not turned into NUL, and mSetDiffFlag is not called.
    ''' </summary>
    Private Sub lblMask1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask1.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask1, txMask1, 1)
        End If
    End Sub

    ''' <summary>
    ''' Each change after loading is looked up at once in mode 0, so txMask1 follows the name as it
    ''' is typed. The SP or NUL replacement inside the helper raises this event once more, which
    ''' only sets the flag again.
    ''' </summary>
    Private Sub lblMask1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask1.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask1, txMask1, 0)
    End Sub

    ''' <summary>
    ''' GotFocus fires before any TextChanged in the same visit. previousValue therefore holds
    ''' txMask2 exactly as it was when the box was entered.
    ''' </summary>
    Private Sub lblMask2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask2.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask2, txMask2)
    End Sub

    ''' <summary>
    ''' On the final pass an empty box becomes NUL. Writing that text raises lblMask2_TextChanged,
    ''' which runs a mode 0 lookup of NUL before this call resumes.
    ''' </summary>
    Private Sub lblMask2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask2.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask2, txMask2, 1)
        End If
    End Sub

    ''' <summary>
    ''' The LoadFlag test sits here as well as in the helper. A load that writes into lblMask2 while
    ''' it has focus then does not set stMaskEditFlag and trigger a final pass when focus leaves.
    ''' </summary>
    Private Sub lblMask2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask2.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask2, txMask2, 0)
    End Sub

    ''' <summary>
    ''' Only the txMask box passed here becomes stActiveControl. Its Tag is what cmbSize is compared
    ''' with while lblMask3 is edited.
    ''' </summary>
    Private Sub lblMask3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask3.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask3, txMask3)
    End Sub

    ''' <summary>
    ''' stMaskEditFlag is one field shared by the whole form and reset on every GotFocus, so it only
    ''' ever describes the box entered most recently.
    ''' </summary>
    Private Sub lblMask3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask3.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask3, txMask3, 1)
        End If
    End Sub

    ''' <summary>
    ''' Worked case: clearing lblMask3 looks up an empty name. Typing a space then becomes SP
    ''' through the helper, so txMask3 ends with the code from the SP row.
    ''' </summary>
    Private Sub lblMask3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask3.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask3, txMask3, 0)
    End Sub

    ''' <summary>
    ''' If another mask field was entered before, its code box goes back to stNormalForeColor and
    ''' stNormalBackColor before txMask4 takes the selection colours.
    ''' </summary>
    Private Sub lblMask4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask4.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask4, txMask4)
    End Sub

    ''' <summary>
    ''' Besides the empty-to-NUL rule, the final pass repeats the lookup and the size check. Both
    ''' change nothing if the code already matched during typing.
    ''' </summary>
    Private Sub lblMask4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask4.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask4, txMask4, 1)
        End If
    End Sub

    ''' <summary>
    ''' The size check runs on every keystroke, so cmbSize can rise as soon as txMask4 differs from
    ''' its value at entry, not only when the box is left.
    ''' </summary>
    Private Sub lblMask4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask4.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask4, txMask4, 0)
    End Sub

    ''' <summary>
    ''' Re-entering lblMask5 takes a new previousValue, so changes made on an earlier visit no
    ''' longer count as differences.
    ''' </summary>
    Private Sub lblMask5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask5.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask5, txMask5)
    End Sub

    ''' <summary>
    ''' When the flag is set, this is the last chance for the NUL replacement. Text left blank at
    ''' this point is stored as the NUL name.
    ''' </summary>
    Private Sub lblMask5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask5.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask5, txMask5, 1)
        End If
    End Sub

    ''' <summary>
    ''' Multi-letter names are looked up one prefix at a time. If some row's column 1 equals N,
    ''' txMask5 briefly holds that row's code until NUL is complete.
    ''' </summary>
    Private Sub lblMask5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask5.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask5, txMask5, 0)
    End Sub

    ''' <summary>
    ''' The focus handler takes no part in the lookup. Entering lblMask6 alone leaves txMask6
    ''' unchanged.
    ''' </summary>
    Private Sub lblMask6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask6.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask6, txMask6)
    End Sub

    ''' <summary>
    ''' A name retyped unchanged still sets the flag through TextChanged. This pass then runs and
    ''' calls mSetDiffFlag even though the code is the same.
    ''' </summary>
    Private Sub lblMask6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask6.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask6, txMask6, 1)
        End If
    End Sub

    ''' <summary>
    ''' Mode 0 is passed deliberately so an empty box stays empty while the user is typing a
    ''' replacement.
    ''' </summary>
    Private Sub lblMask6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask6.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask6, txMask6, 0)
    End Sub

    ''' <summary>
    ''' All the text in lblMask7 is selected on entry, so one keystroke replaces the whole existing
    ''' name in a single TextChanged.
    ''' </summary>
    Private Sub lblMask7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask7.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask7, txMask7)
    End Sub

    ''' <summary>
    ''' The mode value 1 is the only difference from the TextChanged call and enables the
    ''' empty-to-NUL rule.
    ''' </summary>
    Private Sub lblMask7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask7.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask7, txMask7, 1)
        End If
    End Sub

    ''' <summary>
    ''' If this event fires for a box other than the one last entered, the size check uses the Tag
    ''' of the code box that was last highlighted.
    ''' </summary>
    Private Sub lblMask7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask7.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask7, txMask7, 0)
    End Sub

    ''' <summary>
    ''' Each mask field passes its own numbered pair, so lblMask8 always writes into txMask8.
    ''' </summary>
    Private Sub lblMask8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask8.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask8, txMask8)
    End Sub

    ''' <summary>
    ''' The final pass reuses previousValue from entry. Several edits within one visit are judged
    ''' against the value before the first of them.
    ''' </summary>
    Private Sub lblMask8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask8.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask8, txMask8, 1)
        End If
    End Sub

    ''' <summary>
    ''' Until LoadFlag is 2 this returns before touching the flag, so filling lblMask8 during setup
    ''' leaves txMask8 as it was.
    ''' </summary>
    Private Sub lblMask8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask8.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask8, txMask8, 0)
    End Sub

    ''' <summary>
    ''' The colour swap and the saved value are both tied to txMask9, not to lblMask9 itself.
    ''' </summary>
    Private Sub lblMask9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask9.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask9, txMask9)
    End Sub

    ''' <summary>
    ''' This mode 1 call runs only after a TextChanged has set the flag since lblMask9 was last
    ''' entered.
    ''' </summary>
    Private Sub lblMask9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask9.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask9, txMask9, 1)
        End If
    End Sub

    ''' <summary>
    ''' An unknown name typed here keeps the last code in txMask9, because the helper writes only on
    ''' a match.
    ''' </summary>
    Private Sub lblMask9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask9.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask9, txMask9, 0)
    End Sub

    ''' <summary>
    ''' Field 10 follows the same sequence as the others: colours reset, select all, store the pair,
    ''' save the code, highlight.
    ''' </summary>
    Private Sub lblMask10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask10.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask10, txMask10)
    End Sub

    ''' <summary>
    ''' After this pass the caret sits at the end of lblMask10, even when NUL was just written.
    ''' </summary>
    Private Sub lblMask10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask10.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask10, txMask10, 1)
        End If
    End Sub

    ''' <summary>
    ''' The flag is set before the helper runs, so even a keystroke whose lookup fails still causes
    ''' the final pass on leaving.
    ''' </summary>
    Private Sub lblMask10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask10.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask10, txMask10, 0)
    End Sub

    ''' <summary>
    ''' The previously highlighted code box must exist; the helper resets its colours before
    ''' switching to txMask11.
    ''' </summary>
    Private Sub lblMask11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask11.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask11, txMask11)
    End Sub

    ''' <summary>
    ''' A visit that only selects and deselects text raises no TextChanged, so this handler does
    ''' nothing.
    ''' </summary>
    Private Sub lblMask11_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask11.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask11, txMask11, 1)
        End If
    End Sub

    ''' <summary>
    ''' Deleting the name character by character looks up each shorter prefix in turn, down to an
    ''' empty string.
    ''' </summary>
    Private Sub lblMask11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask11.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask11, txMask11, 0)
    End Sub

    ''' <summary>
    ''' The value saved here is what makes a change back to the original code count as no change for
    ''' cmbSize.
    ''' </summary>
    Private Sub lblMask12_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask12.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask12, txMask12)
    End Sub

    ''' <summary>
    ''' The final lookup repeats the mode 0 one; it matters mainly when the box is empty or its text
    ''' was set while the flag was already True.
    ''' </summary>
    Private Sub lblMask12_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask12.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask12, txMask12, 1)
        End If
    End Sub

    ''' <summary>
    ''' A space typed into lblMask12 is rewritten as SP at once, inside the nested event raised by
    ''' the helper.
    ''' </summary>
    Private Sub lblMask12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask12.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask12, txMask12, 0)
    End Sub

    ''' <summary>
    ''' Entering lblMask13 resets stMaskEditFlag even if the previous field's LostFocus never ran
    ''' its final pass.
    ''' </summary>
    Private Sub lblMask13_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask13.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask13, txMask13)
    End Sub

    ''' <summary>
    ''' mSetDiffFlag is reached again here, so leaving an edited field calls it once more after the
    ''' per-keystroke calls.
    ''' </summary>
    Private Sub lblMask13_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask13.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask13, txMask13, 1)
        End If
    End Sub

    ''' <summary>
    ''' The NUL rule is skipped here, so a cleared lblMask13 shows nothing until focus leaves.
    ''' </summary>
    Private Sub lblMask13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask13.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask13, txMask13, 0)
    End Sub

    ''' <summary>
    ''' The highlight shows which code box is current, so txMask14 marks the field being edited.
    ''' </summary>
    Private Sub lblMask14_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask14.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask14, txMask14)
    End Sub

    ''' <summary>
    ''' An empty lblMask14 becomes NUL here, and txMask14 then receives the code from the NUL row if
    ''' the table has one.
    ''' </summary>
    Private Sub lblMask14_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask14.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask14, txMask14, 1)
        End If
    End Sub

    ''' <summary>
    ''' Each accepted keystroke can change txMask14, call mSetDiffFlag and possibly raise cmbSize.
    ''' </summary>
    Private Sub lblMask14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask14.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask14, txMask14, 0)
    End Sub

    ''' <summary>
    ''' Field 15 reuses the same helper; only the pair passed in differs.
    ''' </summary>
    Private Sub lblMask15_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask15.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask15, txMask15)
    End Sub

    ''' <summary>
    ''' Only the flag controls this handler, not whether the text differs from its value on entry.
    ''' </summary>
    Private Sub lblMask15_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask15.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask15, txMask15, 1)
        End If
    End Sub

    ''' <summary>
    ''' If txMask15's Tag is above 30, edits here never change cmbSize.
    ''' </summary>
    Private Sub lblMask15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask15.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask15, txMask15, 0)
    End Sub

    ''' <summary>
    ''' A later GotFocus on any mask field replaces previousValue, so the saved code lasts only for
    ''' this visit.
    ''' </summary>
    Private Sub lblMask16_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask16.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask16, txMask16)
    End Sub

    ''' <summary>
    ''' Tabbing on from lblMask16 after an edit gives the helper its final pass before the next
    ''' field's GotFocus clears the flag.
    ''' </summary>
    Private Sub lblMask16_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask16.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask16, txMask16, 1)
        End If
    End Sub

    ''' <summary>
    ''' Replacing a space with SP here raises a nested TextChanged, which is handled before this
    ''' call resumes.
    ''' </summary>
    Private Sub lblMask16_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask16.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask16, txMask16, 0)
    End Sub

    ''' <summary>
    ''' Selecting the contents of lblMask17 on entry means an accidental keystroke replaces the
    ''' whole name, and TextChanged then applies it.
    ''' </summary>
    Private Sub lblMask17_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask17.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask17, txMask17)
    End Sub

    ''' <summary>
    ''' The final pass repeats the size check. If cmbSize has grown past the Tag since typing,
    ''' nothing changes.
    ''' </summary>
    Private Sub lblMask17_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask17.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask17, txMask17, 1)
        End If
    End Sub

    ''' <summary>
    ''' cmbSize reaches the Tag of txMask17 only if that Tag is at least the current size and at
    ''' most 30.
    ''' </summary>
    Private Sub lblMask17_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask17.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask17, txMask17, 0)
    End Sub

    ''' <summary>
    ''' Only focus entry updates previousValue, so the comparison for lblMask18 does not move
    ''' forward with each keystroke.
    ''' </summary>
    Private Sub lblMask18_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask18.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask18, txMask18)
    End Sub

    ''' <summary>
    ''' Passing mode 1 gives the same result as mode 0 except when the box is empty.
    ''' </summary>
    Private Sub lblMask18_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask18.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask18, txMask18, 1)
        End If
    End Sub

    ''' <summary>
    ''' If the typed name matches no row, txMask18 keeps its code, and the size check then compares
    ''' unchanged text.
    ''' </summary>
    Private Sub lblMask18_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask18.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask18, txMask18, 0)
    End Sub

    ''' <summary>
    ''' The pair passed here determines both which code box is highlighted and whose text is saved
    ''' for comparison.
    ''' </summary>
    Private Sub lblMask19_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask19.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask19, txMask19)
    End Sub

    ''' <summary>
    ''' Leaving an edited lblMask19 calls mSetDiffFlag once more, so the form is marked changed even
    ''' when the last keystroke matched nothing.
    ''' </summary>
    Private Sub lblMask19_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask19.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask19, txMask19, 1)
        End If
    End Sub

    ''' <summary>
    ''' Because the same name always maps to the same row, retyping a name gives the same code in
    ''' txMask19.
    ''' </summary>
    Private Sub lblMask19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask19.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask19, txMask19, 0)
    End Sub

    ''' <summary>
    ''' Field 20 starts its visit with the flag cleared, like every other mask field.
    ''' </summary>
    Private Sub lblMask20_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask20.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask20, txMask20)
    End Sub

    ''' <summary>
    ''' When a nested TextChanged has set the flag during this call, that flag stays True until the
    ''' next GotFocus.
    ''' </summary>
    Private Sub lblMask20_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask20.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask20, txMask20, 1)
        End If
    End Sub

    ''' <summary>
    ''' The lookup runs even while lblMask20 holds a partial name.
    ''' </summary>
    Private Sub lblMask20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask20.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask20, txMask20, 0)
    End Sub

    ''' <summary>
    ''' If lblMask21 is entered by mouse or keyboard, the same GotFocus path runs.
    ''' </summary>
    Private Sub lblMask21_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask21.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask21, txMask21)
    End Sub

    ''' <summary>
    ''' Without a TextChanged on this visit the flag stays False, so leaving lblMask21 keeps any
    ''' blank text as it is.
    ''' </summary>
    Private Sub lblMask21_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask21.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask21, txMask21, 1)
        End If
    End Sub

    ''' <summary>
    ''' Each change to lblMask21 re-runs the full linear search from row 0.
    ''' </summary>
    Private Sub lblMask21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask21.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask21, txMask21, 0)
    End Sub

    ''' <summary>
    ''' The saved previousValue belongs to txMask22 until another mask field gains focus.
    ''' </summary>
    Private Sub lblMask22_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask22.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask22, txMask22)
    End Sub

    ''' <summary>
    ''' On leaving, the caret is put after the last character so the box shows the full name when it
    ''' is entered again.
    ''' </summary>
    Private Sub lblMask22_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask22.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask22, txMask22, 1)
        End If
    End Sub

    ''' <summary>
    ''' The lookup keys on the exact text in lblMask22, so spacing or spelling must match column 1
    ''' for txMask22 to change.
    ''' </summary>
    Private Sub lblMask22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask22.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask22, txMask22, 0)
    End Sub

    ''' <summary>
    ''' The colours come from stSelectForeColor and stSelectBackColor, fields read each time a field
    ''' is entered.
    ''' </summary>
    Private Sub lblMask23_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask23.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask23, txMask23)
    End Sub

    ''' <summary>
    ''' An edit that empties lblMask23 ends here with NUL and its code.
    ''' </summary>
    Private Sub lblMask23_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask23.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask23, txMask23, 1)
        End If
    End Sub

    ''' <summary>
    ''' mSetDiffFlag is called on every change once loading is done, not only when the code really
    ''' changes.
    ''' </summary>
    Private Sub lblMask23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask23.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask23, txMask23, 0)
    End Sub

    ''' <summary>
    ''' Only the GotFocus handler moves stActiveControl; keystrokes in lblMask24 never change it.
    ''' </summary>
    Private Sub lblMask24_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask24.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask24, txMask24)
    End Sub

    ''' <summary>
    ''' The final pass leaves the flag set, so a second LostFocus without a GotFocus in between
    ''' would run this pass again.
    ''' </summary>
    Private Sub lblMask24_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask24.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask24, txMask24, 1)
        End If
    End Sub

    ''' <summary>
    ''' Each TextChanged sets the flag even when the helper ends up writing nothing into txMask24.
    ''' </summary>
    Private Sub lblMask24_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask24.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask24, txMask24, 0)
    End Sub

    ''' <summary>
    ''' Entering lblMask25 saves txMask25's current code; the size check compares with this value.
    ''' </summary>
    Private Sub lblMask25_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask25.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask25, txMask25)
    End Sub

    ''' <summary>
    ''' When SP or NUL is written here, the nested mode 0 pass has already updated txMask25 by the
    ''' time this call looks it up again.
    ''' </summary>
    Private Sub lblMask25_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask25.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask25, txMask25, 1)
        End If
    End Sub

    ''' <summary>
    ''' A name that matches a row updates txMask25 at once, before lblMask25 loses focus.
    ''' </summary>
    Private Sub lblMask25_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask25.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask25, txMask25, 0)
    End Sub

    ''' <summary>
    ''' The selection colours show on txMask26 until another mask field is entered.
    ''' </summary>
    Private Sub lblMask26_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask26.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask26, txMask26)
    End Sub

    ''' <summary>
    ''' Mode 1 here is what turns an empty lblMask26 into NUL.
    ''' </summary>
    Private Sub lblMask26_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask26.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask26, txMask26, 1)
        End If
    End Sub

    ''' <summary>
    ''' During loading this returns at once and leaves stMaskEditFlag as it was.
    ''' </summary>
    Private Sub lblMask26_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask26.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask26, txMask26, 0)
    End Sub

    ''' <summary>
    ''' All thirty GotFocus handlers share this shape, so any change to entry behaviour belongs in
    ''' lblAsciiGotFoucus.
    ''' </summary>
    Private Sub lblMask27_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask27.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask27, txMask27)
    End Sub

    ''' <summary>
    ''' The final pass can raise cmbSize only if txMask27 now differs from the value saved on entry.
    ''' </summary>
    Private Sub lblMask27_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask27.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask27, txMask27, 1)
        End If
    End Sub

    ''' <summary>
    ''' Typing into lblMask27 updates txMask27 straight away, so other code reading txMask27 sees
    ''' the latest matched code.
    ''' </summary>
    Private Sub lblMask27_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask27.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask27, txMask27, 0)
    End Sub

    ''' <summary>
    ''' previousValue is overwritten each time a mask field is entered, so it holds only the most
    ''' recent field's starting code.
    ''' </summary>
    Private Sub lblMask28_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask28.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask28, txMask28)
    End Sub

    ''' <summary>
    ''' Leaving lblMask28 after a visit with no changes does not mark the form changed.
    ''' </summary>
    Private Sub lblMask28_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask28.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask28, txMask28, 1)
        End If
    End Sub

    ''' <summary>
    ''' A blank lblMask28 stays blank during typing; NUL is applied only on the LostFocus pass.
    ''' </summary>
    Private Sub lblMask28_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask28.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask28, txMask28, 0)
    End Sub

    ''' <summary>
    ''' lblMask29 and txMask29 form the pair for field 29.
    ''' </summary>
    Private Sub lblMask29_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask29.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask29, txMask29)
    End Sub

    ''' <summary>
    ''' After this pass the caret is at the end of lblMask29's text.
    ''' </summary>
    Private Sub lblMask29_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask29.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask29, txMask29, 1)
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke can raise cmbSize up to txMask29's Tag, with 30 as the ceiling.
    ''' </summary>
    Private Sub lblMask29_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask29.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask29, txMask29, 0)
    End Sub

    ''' <summary>
    ''' Field 30 is the last pair wired in this file; adding a field needs all three handlers with
    ''' the matching pair.
    ''' </summary>
    Private Sub lblMask30_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask30.GotFocus
        stMaskEditFlag = False
        Call lblAsciiGotFoucus(lblMask30, txMask30)
    End Sub

    ''' <summary>
    ''' This mode 1 pass handles the last of the thirty mask fields the same way as all the others.
    ''' </summary>
    Private Sub lblMask30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask30.LostFocus
        If stMaskEditFlag Then
            Call lblAsciiLostFoucus(lblMask30, txMask30, 1)
        End If
    End Sub

    ''' <summary>
    ''' The per-keystroke lookup for lblMask30 sets the flag first, so its LostFocus always runs
    ''' after a real edit.
    ''' </summary>
    Private Sub lblMask30_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMask30.TextChanged
        If LoadFlag <> 2 Then Exit Sub

        stMaskEditFlag = True
        Call lblAsciiLostFoucus(lblMask30, txMask30, 0)
    End Sub

#Region "Ascii Click"
    ''' <summary>
    ''' Each button handler passes its own control, not sender, to btnAsciiClick, so all
    ''' per-character behaviour lives in that one routine. The Handles clauses do the event wiring,
    ''' and declaration order has no effect on which handler runs.
    ''' </summary>
    Private Sub btnAscii1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii1.Click
        Call btnAsciiClick(btnAscii1)
    End Sub
    Private Sub btnAscii2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii2.Click
        Call btnAsciiClick(btnAscii2)
    End Sub
    Private Sub btnAscii3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii3.Click
        Call btnAsciiClick(btnAscii3)
    End Sub
    Private Sub btnAscii4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii4.Click
        Call btnAsciiClick(btnAscii4)
    End Sub
    Private Sub btnAscii5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii5.Click
        Call btnAsciiClick(btnAscii5)
    End Sub
    Private Sub btnAscii6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii6.Click
        Call btnAsciiClick(btnAscii6)
    End Sub
    Private Sub btnAscii7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii7.Click
        Call btnAsciiClick(btnAscii7)
    End Sub
    Private Sub btnAscii8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii8.Click
        Call btnAsciiClick(btnAscii8)
    End Sub

    ''' <summary>
    ''' Buttons 17 to 24 forward to the same routine in the same way.
    ''' </summary>
    Private Sub btnAscii17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii17.Click
        Call btnAsciiClick(btnAscii17)
    End Sub
    Private Sub btnAscii18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii18.Click
        Call btnAsciiClick(btnAscii18)
    End Sub
    Private Sub btnAscii19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii19.Click
        Call btnAsciiClick(btnAscii19)
    End Sub
    Private Sub btnAscii20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii20.Click
        Call btnAsciiClick(btnAscii20)
    End Sub
    Private Sub btnAscii21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii21.Click
        Call btnAsciiClick(btnAscii21)
    End Sub
    Private Sub btnAscii22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii22.Click
        Call btnAsciiClick(btnAscii22)
    End Sub
    Private Sub btnAscii23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii23.Click
        Call btnAsciiClick(btnAscii23)
    End Sub
    Private Sub btnAscii24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii24.Click
        Call btnAsciiClick(btnAscii24)
    End Sub

    ''' <summary>
    ''' The button reference is the only argument; btnAsciiClick receives no event data.
    ''' </summary>
    Private Sub btnAscii33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii33.Click
        Call btnAsciiClick(btnAscii33)
    End Sub
    Private Sub btnAscii34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii34.Click
        Call btnAsciiClick(btnAscii34)
    End Sub
    Private Sub btnAscii35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii35.Click
        Call btnAsciiClick(btnAscii35)
    End Sub
    Private Sub btnAscii36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii36.Click
        Call btnAsciiClick(btnAscii36)
    End Sub
    Private Sub btnAscii37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii37.Click
        Call btnAsciiClick(btnAscii37)
    End Sub
    Private Sub btnAscii38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii38.Click
        Call btnAsciiClick(btnAscii38)
    End Sub
    Private Sub btnAscii39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii39.Click
        Call btnAsciiClick(btnAscii39)
    End Sub
    Private Sub btnAscii40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii40.Click
        Call btnAsciiClick(btnAscii40)
    End Sub

    ''' <summary>
    ''' A button with no Handles clause here would raise its Click event with no handler attached.
    ''' </summary>
    Private Sub btnAscii49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii49.Click
        Call btnAsciiClick(btnAscii49)
    End Sub
    Private Sub btnAscii50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii50.Click
        Call btnAsciiClick(btnAscii50)
    End Sub
    Private Sub btnAscii51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii51.Click
        Call btnAsciiClick(btnAscii51)
    End Sub
    Private Sub btnAscii52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii52.Click
        Call btnAsciiClick(btnAscii52)
    End Sub
    Private Sub btnAscii53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii53.Click
        Call btnAsciiClick(btnAscii53)
    End Sub
    Private Sub btnAscii54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii54.Click
        Call btnAsciiClick(btnAscii54)
    End Sub
    Private Sub btnAscii55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii55.Click
        Call btnAsciiClick(btnAscii55)
    End Sub
    Private Sub btnAscii56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii56.Click
        Call btnAsciiClick(btnAscii56)
    End Sub

    ''' <summary>
    ''' Renaming a button requires updating both the Handles clause and the argument passed to
    ''' btnAsciiClick.
    ''' </summary>
    Private Sub btnAscii65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii65.Click
        Call btnAsciiClick(btnAscii65)
    End Sub
    Private Sub btnAscii66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii66.Click
        Call btnAsciiClick(btnAscii66)
    End Sub
    Private Sub btnAscii67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii67.Click
        Call btnAsciiClick(btnAscii67)
    End Sub
    Private Sub btnAscii68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii68.Click
        Call btnAsciiClick(btnAscii68)
    End Sub
    Private Sub btnAscii69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii69.Click
        Call btnAsciiClick(btnAscii69)
    End Sub
    Private Sub btnAscii70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii70.Click
        Call btnAsciiClick(btnAscii70)
    End Sub
    Private Sub btnAscii71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii71.Click
        Call btnAsciiClick(btnAscii71)
    End Sub
    Private Sub btnAscii72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii72.Click
        Call btnAsciiClick(btnAscii72)
    End Sub

    Private Sub btnAscii81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii81.Click
        Call btnAsciiClick(btnAscii81)
    End Sub
    Private Sub btnAscii82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii82.Click
        Call btnAsciiClick(btnAscii82)
    End Sub
    Private Sub btnAscii83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii83.Click
        Call btnAsciiClick(btnAscii83)
    End Sub
    Private Sub btnAscii84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii84.Click
        Call btnAsciiClick(btnAscii84)
    End Sub
    Private Sub btnAscii85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii85.Click
        Call btnAsciiClick(btnAscii85)
    End Sub
    Private Sub btnAscii86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii86.Click
        Call btnAsciiClick(btnAscii86)
    End Sub
    Private Sub btnAscii87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii87.Click
        Call btnAsciiClick(btnAscii87)
    End Sub
    Private Sub btnAscii88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii88.Click
        Call btnAsciiClick(btnAscii88)
    End Sub

    Private Sub btnAscii97_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii97.Click
        Call btnAsciiClick(btnAscii97)
    End Sub
    Private Sub btnAscii98_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii98.Click
        Call btnAsciiClick(btnAscii98)
    End Sub
    Private Sub btnAscii99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii99.Click
        Call btnAsciiClick(btnAscii99)
    End Sub
    Private Sub btnAscii100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii100.Click
        Call btnAsciiClick(btnAscii100)
    End Sub
    Private Sub btnAscii101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii101.Click
        Call btnAsciiClick(btnAscii101)
    End Sub
    Private Sub btnAscii102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii102.Click
        Call btnAsciiClick(btnAscii102)
    End Sub
    Private Sub btnAscii103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii103.Click
        Call btnAsciiClick(btnAscii103)
    End Sub
    Private Sub btnAscii104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii104.Click
        Call btnAsciiClick(btnAscii104)
    End Sub

    Private Sub btnAscii113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii113.Click
        Call btnAsciiClick(btnAscii113)
    End Sub
    Private Sub btnAscii114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii114.Click
        Call btnAsciiClick(btnAscii114)
    End Sub
    Private Sub btnAscii115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii115.Click
        Call btnAsciiClick(btnAscii115)
    End Sub
    Private Sub btnAscii116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii116.Click
        Call btnAsciiClick(btnAscii116)
    End Sub
    Private Sub btnAscii117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii117.Click
        Call btnAsciiClick(btnAscii117)
    End Sub
    Private Sub btnAscii118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii118.Click
        Call btnAsciiClick(btnAscii118)
    End Sub
    Private Sub btnAscii119_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii119.Click
        Call btnAsciiClick(btnAscii119)
    End Sub
    Private Sub btnAscii120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii120.Click
        Call btnAsciiClick(btnAscii120)
    End Sub

    ''' <summary>
    ''' Buttons 9 to 16 are declared after the higher-numbered groups, but the Handles clauses still
    ''' bind each one correctly.
    ''' </summary>
    Private Sub btnAscii9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii9.Click
        Call btnAsciiClick(btnAscii9)
    End Sub
    Private Sub btnAscii10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii10.Click
        Call btnAsciiClick(btnAscii10)
    End Sub
    Private Sub btnAscii11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii11.Click
        Call btnAsciiClick(btnAscii11)
    End Sub
    Private Sub btnAscii12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii12.Click
        Call btnAsciiClick(btnAscii12)
    End Sub
    Private Sub btnAscii13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii13.Click
        Call btnAsciiClick(btnAscii13)
    End Sub
    Private Sub btnAscii14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii14.Click
        Call btnAsciiClick(btnAscii14)
    End Sub
    Private Sub btnAscii15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii15.Click
        Call btnAsciiClick(btnAscii15)
    End Sub
    Private Sub btnAscii16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii16.Click
        Call btnAsciiClick(btnAscii16)
    End Sub

    Private Sub btnAscii25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii25.Click
        Call btnAsciiClick(btnAscii25)
    End Sub
    Private Sub btnAscii26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii26.Click
        Call btnAsciiClick(btnAscii26)
    End Sub
    Private Sub btnAscii27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii27.Click
        Call btnAsciiClick(btnAscii27)
    End Sub
    Private Sub btnAscii28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii28.Click
        Call btnAsciiClick(btnAscii28)
    End Sub
    Private Sub btnAscii29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii29.Click
        Call btnAsciiClick(btnAscii29)
    End Sub
    Private Sub btnAscii30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii30.Click
        Call btnAsciiClick(btnAscii30)
    End Sub
    Private Sub btnAscii31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii31.Click
        Call btnAsciiClick(btnAscii31)
    End Sub
    Private Sub btnAscii32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii32.Click
        Call btnAsciiClick(btnAscii32)
    End Sub

    Private Sub btnAscii41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii41.Click
        Call btnAsciiClick(btnAscii41)
    End Sub
    Private Sub btnAscii42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii42.Click
        Call btnAsciiClick(btnAscii42)
    End Sub
    Private Sub btnAscii43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii43.Click
        Call btnAsciiClick(btnAscii43)
    End Sub
    Private Sub btnAscii44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii44.Click
        Call btnAsciiClick(btnAscii44)
    End Sub
    Private Sub btnAscii45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii45.Click
        Call btnAsciiClick(btnAscii45)
    End Sub
    Private Sub btnAscii46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii46.Click
        Call btnAsciiClick(btnAscii46)
    End Sub
    Private Sub btnAscii47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii47.Click
        Call btnAsciiClick(btnAscii47)
    End Sub
    Private Sub btnAscii48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii48.Click
        Call btnAsciiClick(btnAscii48)
    End Sub

    Private Sub btnAscii57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii57.Click
        Call btnAsciiClick(btnAscii57)
    End Sub
    Private Sub btnAscii58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii58.Click
        Call btnAsciiClick(btnAscii58)
    End Sub
    Private Sub btnAscii59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii59.Click
        Call btnAsciiClick(btnAscii59)
    End Sub
    Private Sub btnAscii60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii60.Click
        Call btnAsciiClick(btnAscii60)
    End Sub
    Private Sub btnAscii61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii61.Click
        Call btnAsciiClick(btnAscii61)
    End Sub
    Private Sub btnAscii62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii62.Click
        Call btnAsciiClick(btnAscii62)
    End Sub
    Private Sub btnAscii63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii63.Click
        Call btnAsciiClick(btnAscii63)
    End Sub
    Private Sub btnAscii64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii64.Click
        Call btnAsciiClick(btnAscii64)
    End Sub

    ''' <summary>
    ''' btnAscii73 uses the same one-line forwarding as every other button in this region.
    ''' </summary>
    Private Sub btnAscii73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii73.Click
        Call btnAsciiClick(btnAscii73)
    End Sub
#End Region

End Class
End Namespace
