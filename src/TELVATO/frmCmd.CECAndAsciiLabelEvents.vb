Namespace TELVATO
Partial Public Class frmCmd
    Inherits Form

    ''' <summary>
    ''' Every settings handler here checks LoadFlag = 2 before calling mSetDiffFlag. While LoadFlag
    ''' holds any other value, changes to these controls are not reported as edits.
    ''' </summary>
    Private Sub cmbDelimiter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDelimiter.SelectedIndexChanged
        ' LoadFlag is read again on every event, so one control change counts as an edit or not
        ' depending only on the value at that moment: with LoadFlag 1 a delimiter pick is ignored,
        ' and with LoadFlag 2 it is reported.
        If LoadFlag = 2 Then

            ' Every handler in this file passes the same DiffFlag and btnApply pair, so all these
            ' controls feed one shared change state rather than one state per control.
            mSetDiffFlag(DiffFlag, btnApply)

        End If
    End Sub

    ''' <summary>
    ''' If rdoStay and rdoStop share a group, switching between them raises CheckedChanged on both,
    ''' so mSetDiffFlag can run twice for a single click.
    ''' </summary>
    Private Sub rdoStay_CheckedChanged(sender As Object, e As EventArgs) Handles rdoStay.CheckedChanged
        ' CheckedChanged is raised both when rdoStay becomes checked and when it is cleared, so
        ' turning it off is reported the same way as turning it on.
        If LoadFlag = 2 Then

            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub

    ''' <summary>
    ''' This does the same as rdoStay_CheckedChanged, and which button ended up checked is never
    ''' looked at, so either radio button takes the same path into mSetDiffFlag.
    ''' </summary>
    Private Sub rdoStop_CheckedChanged(sender As Object, e As EventArgs) Handles rdoStop.CheckedChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub


    ''' <summary>
    ''' The four code selectors cmbCEC1 to cmbCEC4 each report a change on their own, so a change in
    ''' any one of them is enough to mark the settings.
    ''' </summary>
    Private Sub cmbCEC1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCEC1.SelectedIndexChanged
        ' SelectedIndexChanged also fires when SelectedIndex is set from code, so any assignment
        ' made while LoadFlag is 2 is reported exactly like a pick by the user.
        If LoadFlag = 2 Then


            ' The new index is neither read nor compared, so moving to another code and then back
            ' to the first one still leaves the settings marked.
            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub

    ''' <summary>
    ''' cmbCEC2 is handled the same way as cmbCEC1, and nothing about which selector changed is
    ''' passed on, so mSetDiffFlag cannot tell the four selectors apart.
    ''' </summary>
    Private Sub cmbCEC2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCEC2.SelectedIndexChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub

    ''' <summary>
    ''' Clearing the selection to index -1 also raises SelectedIndexChanged, so that counts as a
    ''' change here too.
    ''' </summary>
    Private Sub cmbCEC3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCEC3.SelectedIndexChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub

    ''' <summary>
    ''' While LoadFlag is not 2 the event is dropped outright, not kept for later, so values filled
    ''' in before LoadFlag reaches 2 never mark the settings.
    ''' </summary>
    Private Sub cmbCEC4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCEC4.SelectedIndexChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke, and the text is not compared with any saved value.
    ''' Typing a pulse value back to what it was still leaves the settings marked as changed.
    ''' </summary>
    Private Sub txPalse1_TextChanged(sender As Object, e As EventArgs) Handles txPalse1.TextChanged
        ' The pulse text is not parsed or range-checked here, so letters or an empty box still
        ' count as a change.
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub
    ''' <summary>
    ''' Assigning a different value to txPalse2.Text from code also raises TextChanged, so a fill
    ''' done while LoadFlag is 2 is reported as an edit.
    ''' </summary>
    Private Sub txPalse2_TextChanged(sender As Object, e As EventArgs) Handles txPalse2.TextChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub
    ''' <summary>
    ''' Each TextChanged reaches mSetDiffFlag while LoadFlag is 2, including one that leaves
    ''' txPalse3 empty.
    ''' </summary>
    Private Sub txPalse3_TextChanged(sender As Object, e As EventArgs) Handles txPalse3.TextChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub
    ''' <summary>
    ''' A paste raises TextChanged once, but typing the same text raises it once per character, so
    ''' typing 250 here gives three mSetDiffFlag calls.
    ''' </summary>
    Private Sub txPalse4_TextChanged(sender As Object, e As EventArgs) Handles txPalse4.TextChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub
    ''' <summary>
    ''' Only the value 2 is acted on, so LoadFlag 0 and LoadFlag 3 both drop the keystroke without
    ''' marking anything.
    ''' </summary>
    Private Sub txPalse5_TextChanged(sender As Object, e As EventArgs) Handles txPalse5.TextChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub
    ''' <summary>
    ''' sender and e are never read, so typing, pasting and a Text assignment from code all give the
    ''' same result.
    ''' </summary>
    Private Sub txPalse6_TextChanged(sender As Object, e As EventArgs) Handles txPalse6.TextChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub
    ''' <summary>
    ''' An undo that restores the earlier text also raises TextChanged, so it marks the settings as
    ''' well.
    ''' </summary>
    Private Sub txPalse7_TextChanged(sender As Object, e As EventArgs) Handles txPalse7.TextChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub
    Private Sub txPalse8_TextChanged(sender As Object, e As EventArgs) Handles txPalse8.TextChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub
    ''' <summary>
    ''' All nine pulse boxes share this same gate and call, and each box needs its own handler of
    ''' this shape to be reported.
    ''' </summary>
    Private Sub txPalse9_TextChanged(sender As Object, e As EventArgs) Handles txPalse9.TextChanged
        If LoadFlag = 2 Then


            mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub

    ''' <summary>
    ''' Turns the name typed in a character box into its code in the paired code box, then grows the
    ''' command size to cover that position. LostFocus handlers pass pMode 1 and TextChanged
    ''' handlers pass pMode 0; only mode 1 fills an empty box. Nothing happens unless LoadFlag is 2.
    ''' </summary>
    Private Sub lblAsciiLostFoucus(pLabel As TextBox, pTextbox As TextBox, pMode As Integer)
        ' i is the row index for the lookup below. After Exit For it holds the matched row, and if
        ' no row matches, the For loop leaves it at 128.
        Dim i As Integer
        ' The gate sits inside this method, so a caller that makes no LoadFlag test of its own,
        ' such as lblAscii1_LostFocus, still does nothing while LoadFlag is not 2.
        If LoadFlag = 2 Then

            ' The settings are marked before any text is checked, so even a name that matches no
            ' row counts as a change. When "SP" or "NUL" is written below, the nested TextChanged
            ' pass calls mSetDiffFlag a second time for the same edit.
            mSetDiffFlag(DiffFlag, btnApply)

            ' A single typed space is shown as "SP", so the lookup below searches for the name
            ' "SP" rather than a blank. Setting Text here raises TextChanged on the box. Where
            ' that event calls this method with mode 0, the nested pass sees "SP" and does not
            ' replace it again, so the two calls do not loop.
            If pLabel.Text = Chr(32) Then
                ' Only text that is exactly one space is replaced. Two spaces, or a space next to
                ' other characters, stay as typed and go to the lookup unchanged.
                pLabel.Text = "SP"
            End If
            If pMode = 1 Then
                ' Mode 0 runs on every keystroke, so an emptied box stays empty while the user is
                ' still editing. Only leaving the box (mode 1) turns an empty entry into "NUL",
                ' and that assignment raises TextChanged once more.
                If pLabel.Text = "" Then
                    ' The "NUL" written here then goes through the same lookup as a typed name, so
                    ' the code box gets column 0 of the first row named "NUL", if there is one.
                    pLabel.Text = "NUL"
                End If
            End If
            ' Rows 0 to 127 of stAsciiCode are searched. Column 1 holds the name compared with the
            ' box text, and column 0 holds the value copied into the code box. The first matching
            ' row wins. If no row matches, for example while a name is half typed, the code box
            ' keeps its old value.
            For i = 0 To 127

                ' stAsciiCode needs at least 128 rows and two columns, because a smaller array
                ' raises an index error here as soon as the loop runs past its end without a
                ' match.
                If stAsciiCode(i, 1) = pLabel.Text Then
                    ' The code box is written before the size check below, so the comparison with
                    ' previousValue sees the new code. previousValue is only read in this method,
                    ' never written, so it has to hold the value to compare against before the
                    ' method runs.
                    pTextbox.Text = stAsciiCode(i, 0)

                    Exit For

                End If

            Next i

            ' Only a code that differs from previousValue can enlarge cmbSize. Retyping the same
            ' name leaves the size alone.
            If previousValue <> pTextbox.Text Then

                ' cmbSize is only ever raised here, never lowered, and it takes the Tag of
                ' stActiveControl as its new value. Example: Tag 12 with cmbSize at 8 sets 12,
                ' while Tag 5 with cmbSize at 8 leaves 8.
                If stActiveControl.Tag > cmbSize.Value Then
                    ' The limit is tested on the current size, not on Tag. Once cmbSize is 30 or
                    ' more, it is not changed here.
                    If cmbSize.Value < 30 Then
                        ' The size comes from stActiveControl.Tag, not from pLabel or pTextbox, so
                        ' it follows whichever control stActiveControl refers to when this runs.
                        ' Because only the current size is tested against the limit, cmbSize at 29
                        ' with Tag 35 passes the test 29 < 30 and becomes 35.
                        cmbSize.Value = stActiveControl.Tag
                    End If
                End If
            End If


            ' Assigning Text above moves the caret to the start of the box. Putting it after the
            ' last character lets typing carry on at the end, for example after "SP" has replaced
            ' a space.
            pLabel.SelectionStart = Len(pLabel.Text)
            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' Each character box lblAsciiN is paired with the code box txAsciiN. GotFocus passes that pair
    ''' to lblAsciiGotFoucus, while LostFocus and TextChanged use modes 1 and 0 of
    ''' lblAsciiLostFoucus.
    ''' </summary>
    Private Sub lblAscii1_GotFocus(sender As Object, e As EventArgs) Handles lblAscii1.GotFocus
        ' No LoadFlag test is made here, unlike the LostFocus and TextChanged paths, so
        ' lblAsciiGotFoucus receives the pair whatever value LoadFlag holds.
        lblAsciiGotFoucus(lblAscii1, txAscii1)

    End Sub

    Private Sub lblAscii1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii1.KeyPress

    End Sub

    Private Sub lblAscii1_LostFocus(sender As Object, e As EventArgs) Handles lblAscii1.LostFocus
        ' There is no LoadFlag test before this call, but the same test at the top of
        ' lblAsciiLostFoucus gives the same result as the outer test the other LostFocus handlers
        ' make.
        lblAsciiLostFoucus(lblAscii1, txAscii1, 1)

    End Sub

    Private Sub lblAscii1_TextChanged(sender As Object, e As EventArgs) Handles lblAscii1.TextChanged
        ' When lblAsciiLostFoucus writes "SP" or "NUL", the TextChanged it raises comes back
        ' through this handler, and that is what starts the second, nested mode 0 pass.
        If LoadFlag = 2 Then


            ' Mode 0 is used here, so clearing this box while typing does not put "NUL" back in
            ' until the box loses focus.
            lblAsciiLostFoucus(lblAscii1, txAscii1, 0)
        End If
    End Sub
    ''' <summary>
    ''' The lblAscii2 to lblAscii25 handlers have no Handles clause, so each one runs only if
    ''' AddHandler attaches it to its event. lblAscii1 and lblAscii26 to lblAscii31 are bound by
    ''' Handles.
    ''' </summary>
    Private Sub lblAscii2_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii2, txAscii2)

    End Sub

    Private Sub lblAscii2_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    ''' <summary>
    ''' Leaving lblAscii2 runs mode 1, the only mode that turns an empty box into "NUL". Clearing
    ''' the box and tabbing away therefore ends with "NUL" in it and a lookup for that name.
    ''' </summary>
    Private Sub lblAscii2_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii2, txAscii2, 1)
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke in lblAscii2 repeats the whole lookup over up to 128 rows and can raise
    ''' cmbSize, so the size may grow while a name is still being typed.
    ''' </summary>
    Private Sub lblAscii2_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii2, txAscii2, 0)
        End If
    End Sub
    Private Sub lblAscii3_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii3, txAscii3)

    End Sub

    Private Sub lblAscii3_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii3_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            ' If focus leaves lblAscii3 while its text already equals a table name, the lookup
            ' runs again and writes the same code into txAscii3 a second time.
            lblAsciiLostFoucus(lblAscii3, txAscii3, 1)
        End If
    End Sub

    Private Sub lblAscii3_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii3, txAscii3, 0)
        End If
    End Sub
    Private Sub lblAscii4_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii4, txAscii4)

    End Sub

    Private Sub lblAscii4_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii4_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            ' Both this test and the one inside lblAsciiLostFoucus read LoadFlag, and nothing
            ' between them changes it, so the inner test always agrees with this one.
            lblAsciiLostFoucus(lblAscii4, txAscii4, 1)
        End If
    End Sub

    Private Sub lblAscii4_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii4, txAscii4, 0)
        End If
    End Sub
    Private Sub lblAscii5_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii5, txAscii5)

    End Sub

    Private Sub lblAscii5_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii5_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii5, txAscii5, 1)
        End If
    End Sub

    Private Sub lblAscii5_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            ' For example, typing a single space here makes lblAsciiLostFoucus write "SP", which
            ' raises this event again. The inner pass looks up "SP", and then the outer pass looks
            ' it up once more.
            lblAsciiLostFoucus(lblAscii5, txAscii5, 0)
        End If
    End Sub
    Private Sub lblAscii6_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii6, txAscii6)

    End Sub

    Private Sub lblAscii6_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii6_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii6, txAscii6, 1)
        End If
    End Sub

    Private Sub lblAscii6_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            ' Setting Text to the value it already holds does not raise TextChanged, so the nested
            ' pass only happens when "SP" or "NUL" replaces different text.
            lblAsciiLostFoucus(lblAscii6, txAscii6, 0)
        End If
    End Sub
    Private Sub lblAscii7_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii7, txAscii7)

    End Sub

    Private Sub lblAscii7_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii7_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            ' Mode 1 on leaving and mode 0 on each keystroke mean an empty lblAscii7 stays empty
            ' until focus moves away, and then it becomes "NUL" with one more nested pass.
            lblAsciiLostFoucus(lblAscii7, txAscii7, 1)
        End If
    End Sub

    Private Sub lblAscii7_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii7, txAscii7, 0)
        End If
    End Sub
    Private Sub lblAscii8_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii8, txAscii8)

    End Sub

    Private Sub lblAscii8_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii8_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii8, txAscii8, 1)
        End If
    End Sub

    Private Sub lblAscii8_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii8, txAscii8, 0)
        End If
    End Sub
    Private Sub lblAscii9_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii9, txAscii9)

    End Sub

    Private Sub lblAscii9_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii9_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii9, txAscii9, 1)
        End If
    End Sub

    Private Sub lblAscii9_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii9, txAscii9, 0)
        End If
    End Sub
    Private Sub lblAscii10_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii10, txAscii10)

    End Sub

    Private Sub lblAscii10_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii10_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii10, txAscii10, 1)
        End If
    End Sub

    Private Sub lblAscii10_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            ' The caret is moved to the end on every pass, so after each keystroke typed in the
            ' middle of the text, the caret jumps to the end.
            lblAsciiLostFoucus(lblAscii10, txAscii10, 0)
        End If
    End Sub
    Private Sub lblAscii11_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii11, txAscii11)

    End Sub

    Private Sub lblAscii11_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii11_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii11, txAscii11, 1)
        End If
    End Sub

    Private Sub lblAscii11_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii11, txAscii11, 0)
        End If
    End Sub
    Private Sub lblAscii12_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii12, txAscii12)

    End Sub

    Private Sub lblAscii12_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii12_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii12, txAscii12, 1)
        End If
    End Sub

    Private Sub lblAscii12_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii12, txAscii12, 0)
        End If
    End Sub
    Private Sub lblAscii13_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii13, txAscii13)

    End Sub

    Private Sub lblAscii13_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii13_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii13, txAscii13, 1)
        End If
    End Sub

    Private Sub lblAscii13_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii13, txAscii13, 0)
        End If
    End Sub
    Private Sub lblAscii14_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii14, txAscii14)

    End Sub

    Private Sub lblAscii14_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii14_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii14, txAscii14, 1)
        End If
    End Sub

    Private Sub lblAscii14_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            ' No pass through this handler ever lowers cmbSize, even when the code in txAscii14
            ' changes.
            lblAsciiLostFoucus(lblAscii14, txAscii14, 0)
        End If
    End Sub
    Private Sub lblAscii15_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii15, txAscii15)

    End Sub

    Private Sub lblAscii15_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii15_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii15, txAscii15, 1)
        End If
    End Sub

    Private Sub lblAscii15_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii15, txAscii15, 0)
        End If
    End Sub
    Private Sub lblAscii16_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii16, txAscii16)

    End Sub

    Private Sub lblAscii16_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii16_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii16, txAscii16, 1)
        End If
    End Sub

    Private Sub lblAscii16_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii16, txAscii16, 0)
        End If
    End Sub
    Private Sub lblAscii17_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii17, txAscii17)

    End Sub

    Private Sub lblAscii17_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii17_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii17, txAscii17, 1)
        End If
    End Sub

    Private Sub lblAscii17_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii17, txAscii17, 0)
        End If
    End Sub
    Private Sub lblAscii18_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii18, txAscii18)

    End Sub

    Private Sub lblAscii18_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii18_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii18, txAscii18, 1)
        End If
    End Sub

    Private Sub lblAscii18_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii18, txAscii18, 0)
        End If
    End Sub
    Private Sub lblAscii19_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii19, txAscii19)

    End Sub

    Private Sub lblAscii19_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii19_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii19, txAscii19, 1)
        End If
    End Sub

    Private Sub lblAscii19_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii19, txAscii19, 0)
        End If
    End Sub
    Private Sub lblAscii20_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii20, txAscii20)

    End Sub

    Private Sub lblAscii20_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii20_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii20, txAscii20, 1)
        End If
    End Sub

    Private Sub lblAscii20_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii20, txAscii20, 0)
        End If
    End Sub
    Private Sub lblAscii21_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii21, txAscii21)

    End Sub

    Private Sub lblAscii21_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii21_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii21, txAscii21, 1)
        End If
    End Sub

    Private Sub lblAscii21_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii21, txAscii21, 0)
        End If
    End Sub
    Private Sub lblAscii22_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii22, txAscii22)

    End Sub

    Private Sub lblAscii22_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii22_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii22, txAscii22, 1)
        End If
    End Sub

    Private Sub lblAscii22_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii22, txAscii22, 0)
        End If
    End Sub
    Private Sub lblAscii23_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii23, txAscii23)

    End Sub

    Private Sub lblAscii23_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii23_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii23, txAscii23, 1)
        End If
    End Sub

    Private Sub lblAscii23_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii23, txAscii23, 0)
        End If
    End Sub
    Private Sub lblAscii24_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii24, txAscii24)

    End Sub

    Private Sub lblAscii24_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii24_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii24, txAscii24, 1)
        End If
    End Sub

    Private Sub lblAscii24_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii24, txAscii24, 0)
        End If
    End Sub
    Private Sub lblAscii25_GotFocus(sender As Object, e As EventArgs)
        lblAsciiGotFoucus(lblAscii25, txAscii25)

    End Sub

    Private Sub lblAscii25_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub lblAscii25_LostFocus(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii25, txAscii25, 1)
        End If
    End Sub

    Private Sub lblAscii25_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then


            ' lblAscii25 is the last box whose handlers carry no Handles clause.
            lblAsciiLostFoucus(lblAscii25, txAscii25, 0)
        End If
    End Sub
    ''' <summary>
    ''' lblAscii26 to lblAscii31 are bound with Handles clauses like lblAscii1, so all four of their
    ''' events reach these handlers without AddHandler.
    ''' </summary>
    Private Sub lblAscii26_GotFocus(sender As Object, e As EventArgs) Handles lblAscii26.GotFocus
        lblAsciiGotFoucus(lblAscii26, txAscii26)

    End Sub

    Private Sub lblAscii26_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii26.KeyPress

    End Sub

    Private Sub lblAscii26_LostFocus(sender As Object, e As EventArgs) Handles lblAscii26.LostFocus
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii26, txAscii26, 1)
        End If
    End Sub

    Private Sub lblAscii26_TextChanged(sender As Object, e As EventArgs) Handles lblAscii26.TextChanged
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii26, txAscii26, 0)
        End If
    End Sub
    Private Sub lblAscii27_GotFocus(sender As Object, e As EventArgs) Handles lblAscii27.GotFocus
        lblAsciiGotFoucus(lblAscii27, txAscii27)

    End Sub

    Private Sub lblAscii27_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii27.KeyPress

    End Sub

    Private Sub lblAscii27_LostFocus(sender As Object, e As EventArgs) Handles lblAscii27.LostFocus
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii27, txAscii27, 1)
        End If
    End Sub

    Private Sub lblAscii27_TextChanged(sender As Object, e As EventArgs) Handles lblAscii27.TextChanged
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii27, txAscii27, 0)
        End If
    End Sub
    Private Sub lblAscii28_GotFocus(sender As Object, e As EventArgs) Handles lblAscii28.GotFocus
        lblAsciiGotFoucus(lblAscii28, txAscii28)

    End Sub

    Private Sub lblAscii28_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii28.KeyPress

    End Sub

    Private Sub lblAscii28_LostFocus(sender As Object, e As EventArgs) Handles lblAscii28.LostFocus
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii28, txAscii28, 1)
        End If
    End Sub

    Private Sub lblAscii28_TextChanged(sender As Object, e As EventArgs) Handles lblAscii28.TextChanged
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii28, txAscii28, 0)
        End If
    End Sub
    Private Sub lblAscii29_GotFocus(sender As Object, e As EventArgs) Handles lblAscii29.GotFocus
        lblAsciiGotFoucus(lblAscii29, txAscii29)

    End Sub

    Private Sub lblAscii29_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii29.KeyPress

    End Sub

    Private Sub lblAscii29_LostFocus(sender As Object, e As EventArgs) Handles lblAscii29.LostFocus
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii29, txAscii29, 1)
        End If
    End Sub

    Private Sub lblAscii29_TextChanged(sender As Object, e As EventArgs) Handles lblAscii29.TextChanged
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii29, txAscii29, 0)
        End If
    End Sub
    Private Sub lblAscii30_GotFocus(sender As Object, e As EventArgs) Handles lblAscii30.GotFocus
        lblAsciiGotFoucus(lblAscii30, txAscii30)

    End Sub

    Private Sub lblAscii30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii30.KeyPress

    End Sub

    Private Sub lblAscii30_LostFocus(sender As Object, e As EventArgs) Handles lblAscii30.LostFocus
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii30, txAscii30, 1)
        End If
    End Sub

    Private Sub lblAscii30_TextChanged(sender As Object, e As EventArgs) Handles lblAscii30.TextChanged
        If LoadFlag = 2 Then


            lblAsciiLostFoucus(lblAscii30, txAscii30, 0)
        End If
    End Sub
    Private Sub lblAscii31_GotFocus(sender As Object, e As EventArgs) Handles lblAscii31.GotFocus
        lblAsciiGotFoucus(lblAscii31, txAscii31)

    End Sub

    Private Sub lblAscii31_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii31.KeyPress

    End Sub

    Private Sub lblAscii31_LostFocus(sender As Object, e As EventArgs) Handles lblAscii31.LostFocus
        If LoadFlag = 2 Then

            lblAsciiLostFoucus(lblAscii31, txAscii31, 1)
        End If
    End Sub

    Private Sub lblAscii31_TextChanged(sender As Object, e As EventArgs) Handles lblAscii31.TextChanged
        If LoadFlag = 2 Then


            ' lblAscii31 and txAscii31 are the last character and code pair handled in this file.
            lblAsciiLostFoucus(lblAscii31, txAscii31, 0)
        End If
    End Sub
    ''' <summary>
    ''' Every key button passes itself to btnAsciiClick, so what a key does is decided there and not
    ''' in these one-line handlers.
    ''' </summary>
    Private Sub btnKey1_Click(sender As Object, e As EventArgs) Handles btnKey1.Click
        ' The btnKey1 field is passed rather than sender, so this handler reports btnKey1 even if
        ' it is also attached to the Click event of another button.
        btnAsciiClick(btnKey1)

    End Sub

    Private Sub btnKey2_Click(sender As Object, e As EventArgs) Handles btnKey2.Click
        btnAsciiClick(btnKey2)

    End Sub

    Private Sub btnKey3_Click(sender As Object, e As EventArgs) Handles btnKey3.Click
        btnAsciiClick(btnKey3)

    End Sub

    Private Sub btnKey4_Click(sender As Object, e As EventArgs) Handles btnKey4.Click
        btnAsciiClick(btnKey4)

    End Sub

    Private Sub btnKey5_Click(sender As Object, e As EventArgs) Handles btnKey5.Click
        btnAsciiClick(btnKey5)

    End Sub

    Private Sub btnKey6_Click(sender As Object, e As EventArgs) Handles btnKey6.Click
        btnAsciiClick(btnKey6)

    End Sub

    Private Sub btnKey7_Click(sender As Object, e As EventArgs) Handles btnKey7.Click
        btnAsciiClick(btnKey7)

    End Sub

    Private Sub btnKey8_Click(sender As Object, e As EventArgs) Handles btnKey8.Click
        btnAsciiClick(btnKey8)

    End Sub

    Private Sub btnKey9_Click(sender As Object, e As EventArgs) Handles btnKey9.Click
        btnAsciiClick(btnKey9)

    End Sub

    Private Sub btnKey10_Click(sender As Object, e As EventArgs) Handles btnKey10.Click
        btnAsciiClick(btnKey10)

    End Sub

    Private Sub btnKey11_Click(sender As Object, e As EventArgs) Handles btnKey11.Click
        btnAsciiClick(btnKey11)

    End Sub

    Private Sub btnKey12_Click(sender As Object, e As EventArgs) Handles btnKey12.Click
        btnAsciiClick(btnKey12)

    End Sub

    Private Sub btnKey13_Click(sender As Object, e As EventArgs) Handles btnKey13.Click
        btnAsciiClick(btnKey13)

    End Sub

    Private Sub btnKey14_Click(sender As Object, e As EventArgs) Handles btnKey14.Click
        btnAsciiClick(btnKey14)

    End Sub

    Private Sub btnKey15_Click(sender As Object, e As EventArgs) Handles btnKey15.Click
        btnAsciiClick(btnKey15)

    End Sub

    Private Sub btnKey16_Click(sender As Object, e As EventArgs) Handles btnKey16.Click
        btnAsciiClick(btnKey16)

    End Sub

    Private Sub btnKey17_Click(sender As Object, e As EventArgs) Handles btnKey17.Click
        btnAsciiClick(btnKey17)

    End Sub

    Private Sub btnKey18_Click(sender As Object, e As EventArgs) Handles btnKey18.Click
        btnAsciiClick(btnKey18)

    End Sub

    Private Sub btnKey19_Click(sender As Object, e As EventArgs) Handles btnKey19.Click
        btnAsciiClick(btnKey19)

    End Sub

    Private Sub btnKey20_Click(sender As Object, e As EventArgs) Handles btnKey20.Click
        btnAsciiClick(btnKey20)

    End Sub

    Private Sub btnKey21_Click(sender As Object, e As EventArgs) Handles btnKey21.Click
        btnAsciiClick(btnKey21)

    End Sub

    Private Sub btnKey22_Click(sender As Object, e As EventArgs) Handles btnKey22.Click
        btnAsciiClick(btnKey22)

    End Sub

    Private Sub btnKey23_Click(sender As Object, e As EventArgs) Handles btnKey23.Click
        btnAsciiClick(btnKey23)

    End Sub

    Private Sub btnKey24_Click(sender As Object, e As EventArgs) Handles btnKey24.Click
        btnAsciiClick(btnKey24)

    End Sub

    Private Sub btnKey25_Click(sender As Object, e As EventArgs) Handles btnKey25.Click
        btnAsciiClick(btnKey25)

    End Sub

    Private Sub btnKey26_Click(sender As Object, e As EventArgs) Handles btnKey26.Click
        btnAsciiClick(btnKey26)

    End Sub

    Private Sub btnKey27_Click(sender As Object, e As EventArgs) Handles btnKey27.Click
        btnAsciiClick(btnKey27)

    End Sub

    Private Sub btnKey28_Click(sender As Object, e As EventArgs) Handles btnKey28.Click
        btnAsciiClick(btnKey28)

    End Sub

    Private Sub btnKey29_Click(sender As Object, e As EventArgs) Handles btnKey29.Click
        btnAsciiClick(btnKey29)

    End Sub

    Private Sub btnKey30_Click(sender As Object, e As EventArgs) Handles btnKey30.Click
        btnAsciiClick(btnKey30)

    End Sub

    Private Sub btnKey31_Click(sender As Object, e As EventArgs) Handles btnKey31.Click
        btnAsciiClick(btnKey31)

    End Sub

    Private Sub btnKey32_Click(sender As Object, e As EventArgs) Handles btnKey32.Click
        btnAsciiClick(btnKey32)

    End Sub

    Private Sub btnKey33_Click(sender As Object, e As EventArgs) Handles btnKey33.Click
        btnAsciiClick(btnKey33)

    End Sub

    Private Sub btnKey34_Click(sender As Object, e As EventArgs) Handles btnKey34.Click
        btnAsciiClick(btnKey34)

    End Sub

    Private Sub btnKey35_Click(sender As Object, e As EventArgs) Handles btnKey35.Click
        btnAsciiClick(btnKey35)

    End Sub

    Private Sub btnKey36_Click(sender As Object, e As EventArgs) Handles btnKey36.Click
        btnAsciiClick(btnKey36)

    End Sub

    Private Sub btnKey37_Click(sender As Object, e As EventArgs) Handles btnKey37.Click
        btnAsciiClick(btnKey37)

    End Sub

    Private Sub btnKey38_Click(sender As Object, e As EventArgs) Handles btnKey38.Click
        btnAsciiClick(btnKey38)

    End Sub

    Private Sub btnKey39_Click(sender As Object, e As EventArgs) Handles btnKey39.Click
        btnAsciiClick(btnKey39)

    End Sub

    Private Sub btnKey40_Click(sender As Object, e As EventArgs) Handles btnKey40.Click
        btnAsciiClick(btnKey40)

    End Sub

    Private Sub btnKey41_Click(sender As Object, e As EventArgs) Handles btnKey41.Click
        btnAsciiClick(btnKey41)

    End Sub

    Private Sub btnKey42_Click(sender As Object, e As EventArgs) Handles btnKey42.Click
        btnAsciiClick(btnKey42)

    End Sub

    Private Sub btnKey43_Click(sender As Object, e As EventArgs) Handles btnKey43.Click
        btnAsciiClick(btnKey43)

    End Sub

    Private Sub btnKey44_Click(sender As Object, e As EventArgs) Handles btnKey44.Click
        btnAsciiClick(btnKey44)

    End Sub

    Private Sub btnKey45_Click(sender As Object, e As EventArgs) Handles btnKey45.Click
        btnAsciiClick(btnKey45)

    End Sub

    Private Sub btnKey46_Click(sender As Object, e As EventArgs) Handles btnKey46.Click
        btnAsciiClick(btnKey46)

    End Sub

    Private Sub btnKey47_Click(sender As Object, e As EventArgs) Handles btnKey47.Click
        btnAsciiClick(btnKey47)

    End Sub

    Private Sub btnKey48_Click(sender As Object, e As EventArgs) Handles btnKey48.Click
        btnAsciiClick(btnKey48)

    End Sub

    Private Sub btnKey49_Click(sender As Object, e As EventArgs) Handles btnKey49.Click
        btnAsciiClick(btnKey49)

    End Sub

    Private Sub btnKey50_Click(sender As Object, e As EventArgs) Handles btnKey50.Click
        btnAsciiClick(btnKey50)

    End Sub

    Private Sub btnKey51_Click(sender As Object, e As EventArgs) Handles btnKey51.Click
        btnAsciiClick(btnKey51)

    End Sub

    Private Sub btnKey52_Click(sender As Object, e As EventArgs) Handles btnKey52.Click
        btnAsciiClick(btnKey52)

    End Sub

    Private Sub btnKey53_Click(sender As Object, e As EventArgs) Handles btnKey53.Click
        ' btnKey53 is the last of the 53 key buttons, and each one is bound by its own Handles
        ' clause to a one-line call.
        btnAsciiClick(btnKey53)

    End Sub


End Class
End Namespace
