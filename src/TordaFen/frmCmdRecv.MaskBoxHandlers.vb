Namespace TordaFen
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upper-cases each typed key, so hex letters are entered in upper case. Pasted text and text
    ''' set in code do not pass through this handler.
    ''' </summary>
    Private Sub txAscii19_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii19.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    ''' <summary>
    ''' Only the text box goes to the shared focus routine. The name display lblAscii19 is needed
    ''' only by the leave and change calls below.
    ''' </summary>
    Private Sub txAscii19_GotFocus(sender As Object, e As EventArgs) Handles txAscii19.GotFocus
        Call txAsciiGotFoucus(txAscii19)
    End Sub
    ''' <summary>
    ''' Passes 1 on leaving and 0 on each text change. The mask fields use the same pairing, and
    ''' their handler pads only in mode 1.
    ''' </summary>
    Private Sub txAscii19_LostFocus(sender As Object, e As EventArgs) Handles txAscii19.LostFocus
        Call txAsciiLostFoucus(lblAscii19, txAscii19, 1)
    End Sub
    ''' <summary>
    ''' This runs on every edit, including text set in code by btnAsciiClick and btnInsert_Click.
    ''' Those changes therefore also pass through here with mode 0.
    ''' </summary>
    Private Sub txAscii19_TextChanged(sender As Object, e As EventArgs) Handles txAscii19.TextChanged
        Call txAsciiLostFoucus(lblAscii19, txAscii19, 0)
    End Sub
    ''' <summary>
    ''' Fields 20 to 30 repeat field 19's four handlers. Only the text box and its matching lblAscii
    ''' display differ, so a new field needs all four handlers with the same pairing.
    ''' </summary>
    Private Sub txAscii20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii20.KeyPress
        ' UCase leaves digits, punctuation and control keys such as Backspace unchanged, so only
        ' lower-case letters are altered before insertion.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txAscii20_GotFocus(sender As Object, e As EventArgs) Handles txAscii20.GotFocus
        Call txAsciiGotFoucus(txAscii20)
    End Sub
    ''' <summary>
    ''' Each handler names its own controls instead of using sender. A copied block must have every
    ''' control name in its body edited, or it will update another field.
    ''' </summary>
    Private Sub txAscii20_LostFocus(sender As Object, e As EventArgs) Handles txAscii20.LostFocus
        Call txAsciiLostFoucus(lblAscii20, txAscii20, 1)
    End Sub
    Private Sub txAscii20_TextChanged(sender As Object, e As EventArgs) Handles txAscii20.TextChanged
        ' The pair lblAscii20 and txAscii20 must match the pair in the LostFocus handler above. If
        ' they differ, the name lands in one display on typing and in another on leave.
        Call txAsciiLostFoucus(lblAscii20, txAscii20, 0)
    End Sub
    Private Sub txAscii21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii21.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txAscii21_GotFocus(sender As Object, e As EventArgs) Handles txAscii21.GotFocus
        Call txAsciiGotFoucus(txAscii21)
    End Sub
    Private Sub txAscii21_LostFocus(sender As Object, e As EventArgs) Handles txAscii21.LostFocus
        Call txAsciiLostFoucus(lblAscii21, txAscii21, 1)
    End Sub
    Private Sub txAscii21_TextChanged(sender As Object, e As EventArgs) Handles txAscii21.TextChanged
        Call txAsciiLostFoucus(lblAscii21, txAscii21, 0)
    End Sub
    ''' <summary>
    ''' The Handles clauses bind to the form's WithEvents control fields, so a renamed or removed
    ''' control is caught when the code is compiled, not at run time.
    ''' </summary>
    Private Sub txAscii22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii22.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txAscii22_GotFocus(sender As Object, e As EventArgs) Handles txAscii22.GotFocus
        Call txAsciiGotFoucus(txAscii22)
    End Sub
    Private Sub txAscii22_LostFocus(sender As Object, e As EventArgs) Handles txAscii22.LostFocus
        Call txAsciiLostFoucus(lblAscii22, txAscii22, 1)
    End Sub
    Private Sub txAscii22_TextChanged(sender As Object, e As EventArgs) Handles txAscii22.TextChanged
        Call txAsciiLostFoucus(lblAscii22, txAscii22, 0)
    End Sub
    ''' <summary>
    ''' Setting e.KeyChar replaces the character the text box inserts. e.Handled stays False, so the
    ''' key is still processed.
    ''' </summary>
    Private Sub txAscii23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii23.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txAscii23_GotFocus(sender As Object, e As EventArgs) Handles txAscii23.GotFocus
        Call txAsciiGotFoucus(txAscii23)
    End Sub
    Private Sub txAscii23_LostFocus(sender As Object, e As EventArgs) Handles txAscii23.LostFocus
        Call txAsciiLostFoucus(lblAscii23, txAscii23, 1)
    End Sub
    Private Sub txAscii23_TextChanged(sender As Object, e As EventArgs) Handles txAscii23.TextChanged
        Call txAsciiLostFoucus(lblAscii23, txAscii23, 0)
    End Sub
    Private Sub txAscii24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii24.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    ''' <summary>
    ''' GotFocus fires on mouse and keyboard entry, and also when SelectNextControl in btnAsciiClick
    ''' moves focus here after a button click.
    ''' </summary>
    Private Sub txAscii24_GotFocus(sender As Object, e As EventArgs) Handles txAscii24.GotFocus
        Call txAsciiGotFoucus(txAscii24)
    End Sub
    Private Sub txAscii24_LostFocus(sender As Object, e As EventArgs) Handles txAscii24.LostFocus
        Call txAsciiLostFoucus(lblAscii24, txAscii24, 1)
    End Sub
    Private Sub txAscii24_TextChanged(sender As Object, e As EventArgs) Handles txAscii24.TextChanged
        Call txAsciiLostFoucus(lblAscii24, txAscii24, 0)
    End Sub
    Private Sub txAscii25_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii25.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txAscii25_GotFocus(sender As Object, e As EventArgs) Handles txAscii25.GotFocus
        Call txAsciiGotFoucus(txAscii25)
    End Sub
    Private Sub txAscii25_LostFocus(sender As Object, e As EventArgs) Handles txAscii25.LostFocus
        Call txAsciiLostFoucus(lblAscii25, txAscii25, 1)
    End Sub
    Private Sub txAscii25_TextChanged(sender As Object, e As EventArgs) Handles txAscii25.TextChanged
        Call txAsciiLostFoucus(lblAscii25, txAscii25, 0)
    End Sub
    Private Sub txAscii26_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii26.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txAscii26_GotFocus(sender As Object, e As EventArgs) Handles txAscii26.GotFocus
        Call txAsciiGotFoucus(txAscii26)
    End Sub
    Private Sub txAscii26_LostFocus(sender As Object, e As EventArgs) Handles txAscii26.LostFocus
        Call txAsciiLostFoucus(lblAscii26, txAscii26, 1)
    End Sub
    Private Sub txAscii26_TextChanged(sender As Object, e As EventArgs) Handles txAscii26.TextChanged
        Call txAsciiLostFoucus(lblAscii26, txAscii26, 0)
    End Sub
    Private Sub txAscii27_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii27.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txAscii27_GotFocus(sender As Object, e As EventArgs) Handles txAscii27.GotFocus
        Call txAsciiGotFoucus(txAscii27)
    End Sub
    Private Sub txAscii27_LostFocus(sender As Object, e As EventArgs) Handles txAscii27.LostFocus
        Call txAsciiLostFoucus(lblAscii27, txAscii27, 1)
    End Sub
    Private Sub txAscii27_TextChanged(sender As Object, e As EventArgs) Handles txAscii27.TextChanged
        Call txAsciiLostFoucus(lblAscii27, txAscii27, 0)
    End Sub
    Private Sub txAscii28_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii28.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txAscii28_GotFocus(sender As Object, e As EventArgs) Handles txAscii28.GotFocus
        Call txAsciiGotFoucus(txAscii28)
    End Sub
    Private Sub txAscii28_LostFocus(sender As Object, e As EventArgs) Handles txAscii28.LostFocus
        Call txAsciiLostFoucus(lblAscii28, txAscii28, 1)
    End Sub
    Private Sub txAscii28_TextChanged(sender As Object, e As EventArgs) Handles txAscii28.TextChanged
        Call txAsciiLostFoucus(lblAscii28, txAscii28, 0)
    End Sub
    Private Sub txAscii29_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii29.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txAscii29_GotFocus(sender As Object, e As EventArgs) Handles txAscii29.GotFocus
        Call txAsciiGotFoucus(txAscii29)
    End Sub
    Private Sub txAscii29_LostFocus(sender As Object, e As EventArgs) Handles txAscii29.LostFocus
        Call txAsciiLostFoucus(lblAscii29, txAscii29, 1)
    End Sub
    Private Sub txAscii29_TextChanged(sender As Object, e As EventArgs) Handles txAscii29.TextChanged
        Call txAsciiLostFoucus(lblAscii29, txAscii29, 0)
    End Sub
    ''' <summary>
    ''' txAscii30 is the last byte field. btnInsert_Click fills it from dt(29), so field number
    ''' minus one gives the dt index.
    ''' </summary>
    Private Sub txAscii30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii30.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txAscii30_GotFocus(sender As Object, e As EventArgs) Handles txAscii30.GotFocus
        Call txAsciiGotFoucus(txAscii30)
    End Sub
    Private Sub txAscii30_LostFocus(sender As Object, e As EventArgs) Handles txAscii30.LostFocus
        Call txAsciiLostFoucus(lblAscii30, txAscii30, 1)
    End Sub
    Private Sub txAscii30_TextChanged(sender As Object, e As EventArgs) Handles txAscii30.TextChanged
        Call txAsciiLostFoucus(lblAscii30, txAscii30, 0)
    End Sub
    ''' <summary>
    ''' This moves the highlight from the previous active field to this one. The old control's
    ''' colours must be restored before stActiveControl is reassigned, or it keeps the selected
    ''' colours. stActiveControl must already hold a control, or the first line throws.
    ''' </summary>
    Private Sub txMaskGotFoucus(pTextBox As TextBox)
        ' If the field that already holds the highlight regains focus, these lines reset it and
        ' the lines below reselect it, so it ends with the selected colours.
        stActiveControl.ForeColor = stNormalForeColor
        stActiveControl.BackColor = stNormalBackColor
        ' btnAsciiClick writes into whichever control is stored here, so this assignment decides
        ' which field the button panel fills.
        stActiveControl = pTextBox
        ' Only ForeColor and BackColor are touched. The previous control always gets the normal
        ' pair back, whatever colours it had before it was highlighted.
        stActiveControl.ForeColor = stSelectForeColor
        stActiveControl.BackColor = stSelectBackColor
    End Sub
    ''' <summary>
    ''' This is shared by every mask field's LostFocus handler (pMode 1) and TextChanged handler
    ''' (pMode 0). pMode 1 normalises the text before refreshing the name. pMode 0 only refreshes,
    ''' so the field is never rewritten while the user is still typing. Every call ends by marking
    ''' the settings as changed, including calls caused by text set in code. pLabel is declared as
    ''' TextBox, so each name display must be a TextBox control.
    ''' </summary>
    Private Sub txMaskLostFoucus(pLabel As TextBox, pTextbox As TextBox, pMode As Integer)
        ' Assigning Text here raises TextChanged, which re-enters this method with pMode 0. On
        ' leave, the lookup and the change flag therefore run twice. The inner call does no
        ' padding, so the assignment cannot recurse further.
        If pMode = 1 Then
            ' An emptied mask field is stored as "FF" when focus leaves, so a field is never left
            ' blank after editing.
            If pTextbox.Text = "" Then
                ' Example: a mask field cleared with Backspace and then left shows "FF", and its
                ' display shows the name of the row whose code is "FF", or stays blank if no row
                ' has that code.
                pTextbox.Text = "FF"
            ElseIf pTextbox.Text = "0" Then
                ' Example: typing "0" leaves the name blank while focus stays, unless a row's code
                ' is exactly "0". On leave the text becomes "00", and both the nested call and
                ' this one look up "00".
                pTextbox.Text = "00"
            ElseIf pTextbox.Text = "1" Then
                pTextbox.Text = "01"
            ElseIf pTextbox.Text = "2" Then
                pTextbox.Text = "02"
            ElseIf pTextbox.Text = "3" Then
                pTextbox.Text = "03"
            ElseIf pTextbox.Text = "4" Then
                pTextbox.Text = "04"
            ElseIf pTextbox.Text = "5" Then
                pTextbox.Text = "05"
            ElseIf pTextbox.Text = "6" Then
                pTextbox.Text = "06"
            ElseIf pTextbox.Text = "7" Then
                pTextbox.Text = "07"
            ElseIf pTextbox.Text = "8" Then
                pTextbox.Text = "08"
            ElseIf pTextbox.Text = "9" Then
                ' Only the ten single decimal digits are padded. A lone letter such as "B" stays
                ' one character and matches only a row whose code is exactly "B". Text of two or
                ' more characters is left as typed.
                pTextbox.Text = "09"
            End If
        End If
        ' Cleared first so that a value with no table entry shows a blank name instead of the
        ' previous one.
        pLabel.Text = ""
        ' This assumes stAsciiCode has at least 128 rows. Column 0 holds the code text and column
        ' 1 holds its name. The comparison is on whole strings, which is why keystrokes are
        ' upper-cased and lone digits are padded before the lookup.
        For i As Integer = 0 To 127
            ' Rows are scanned in order from 0 and stop at 127, so rows past 127 are never
            ' searched even if the array has them. Example: typing "4" then "1" looks up "4" and
            ' then "41", and each lookup scans up to 128 rows.
            If stAsciiCode(i, 0) = pTextbox.Text Then
                ' Only column 1 is shown. A matching row whose name is empty leaves the display
                ' blank, the same as no match.
                pLabel.Text = stAsciiCode(i, 1)
                ' The first matching row wins, so a duplicate code further down the table is never
                ' shown.
                Exit For
            End If
        Next
        '差分ファイル作成
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' Same upper-casing as the byte fields, because the mask lookup also compares whole strings.
    ''' </summary>
    Private Sub txMask1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask1.KeyPress
        ' Upper-casing happens before the character is inserted, so the TextChanged lookup that
        ' follows already sees the capital letter.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    ''' <summary>
    ''' The name of every mask control contains "txMask". A button click while this field is the
    ''' target writes the value but never changes cmbSize.
    ''' </summary>
    Private Sub txMask1_GotFocus(sender As Object, e As EventArgs) Handles txMask1.GotFocus
        Call txMaskGotFoucus(txMask1)
    End Sub
    ''' <summary>
    ''' On leave, text such as "7" becomes "07" before lblMask1 is refreshed, and the change flag is
    ''' set again by the nested and outer calls.
    ''' </summary>
    Private Sub txMask1_LostFocus(sender As Object, e As EventArgs) Handles txMask1.LostFocus
        Call txMaskLostFoucus(lblMask1, txMask1, 1)
    End Sub
    ''' <summary>
    ''' The name and the change flag update on every keystroke, but padding waits for LostFocus.
    ''' </summary>
    Private Sub txMask1_TextChanged(sender As Object, e As EventArgs) Handles txMask1.TextChanged
        Call txMaskLostFoucus(lblMask1, txMask1, 0)
    End Sub
    ''' <summary>
    ''' Masks 2 to 30 repeat mask 1's handlers. Each passes txMaskN with lblMaskN in both its leave
    ''' call and its change call, and each lblMaskN must be a TextBox to match the parameter type.
    ''' </summary>
    Private Sub txMask2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask2.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask2_GotFocus(sender As Object, e As EventArgs) Handles txMask2.GotFocus
        Call txMaskGotFoucus(txMask2)
    End Sub
    Private Sub txMask2_LostFocus(sender As Object, e As EventArgs) Handles txMask2.LostFocus
        Call txMaskLostFoucus(lblMask2, txMask2, 1)
    End Sub
    Private Sub txMask2_TextChanged(sender As Object, e As EventArgs) Handles txMask2.TextChanged
        Call txMaskLostFoucus(lblMask2, txMask2, 0)
    End Sub
    Private Sub txMask3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask3.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask3_GotFocus(sender As Object, e As EventArgs) Handles txMask3.GotFocus
        Call txMaskGotFoucus(txMask3)
    End Sub
    Private Sub txMask3_LostFocus(sender As Object, e As EventArgs) Handles txMask3.LostFocus
        ' While the cursor stays in this field, the display reflects the unpadded text. A lone
        ' digit is shown padded only after focus leaves.
        Call txMaskLostFoucus(lblMask3, txMask3, 1)
    End Sub
    Private Sub txMask3_TextChanged(sender As Object, e As EventArgs) Handles txMask3.TextChanged
        Call txMaskLostFoucus(lblMask3, txMask3, 0)
    End Sub
    Private Sub txMask4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask4.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask4_GotFocus(sender As Object, e As EventArgs) Handles txMask4.GotFocus
        Call txMaskGotFoucus(txMask4)
    End Sub
    Private Sub txMask4_LostFocus(sender As Object, e As EventArgs) Handles txMask4.LostFocus
        Call txMaskLostFoucus(lblMask4, txMask4, 1)
    End Sub
    Private Sub txMask4_TextChanged(sender As Object, e As EventArgs) Handles txMask4.TextChanged
        ' Each keystroke here runs one table scan and one change-flag call, because no mode-1 work
        ' happens until the field is left.
        Call txMaskLostFoucus(lblMask4, txMask4, 0)
    End Sub
    Private Sub txMask5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask5.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask5_GotFocus(sender As Object, e As EventArgs) Handles txMask5.GotFocus
        Call txMaskGotFoucus(txMask5)
    End Sub
    Private Sub txMask5_LostFocus(sender As Object, e As EventArgs) Handles txMask5.LostFocus
        Call txMaskLostFoucus(lblMask5, txMask5, 1)
    End Sub
    Private Sub txMask5_TextChanged(sender As Object, e As EventArgs) Handles txMask5.TextChanged
        Call txMaskLostFoucus(lblMask5, txMask5, 0)
    End Sub
    Private Sub txMask6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask6.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask6_GotFocus(sender As Object, e As EventArgs) Handles txMask6.GotFocus
        Call txMaskGotFoucus(txMask6)
    End Sub
    Private Sub txMask6_LostFocus(sender As Object, e As EventArgs) Handles txMask6.LostFocus
        Call txMaskLostFoucus(lblMask6, txMask6, 1)
    End Sub
    Private Sub txMask6_TextChanged(sender As Object, e As EventArgs) Handles txMask6.TextChanged
        ' Deleting all text while still in the field shows a blank name. "FF" appears only when
        ' focus leaves the empty field.
        Call txMaskLostFoucus(lblMask6, txMask6, 0)
    End Sub
    Private Sub txMask7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask7.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask7_GotFocus(sender As Object, e As EventArgs) Handles txMask7.GotFocus
        Call txMaskGotFoucus(txMask7)
    End Sub
    Private Sub txMask7_LostFocus(sender As Object, e As EventArgs) Handles txMask7.LostFocus
        Call txMaskLostFoucus(lblMask7, txMask7, 1)
    End Sub
    Private Sub txMask7_TextChanged(sender As Object, e As EventArgs) Handles txMask7.TextChanged
        Call txMaskLostFoucus(lblMask7, txMask7, 0)
    End Sub
    Private Sub txMask8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask8.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask8_GotFocus(sender As Object, e As EventArgs) Handles txMask8.GotFocus
        ' The tab order of masks and byte fields decides where SelectNextControl in btnAsciiClick
        ' lands after a click. A mask reached that way becomes the new target through this
        ' handler.
        Call txMaskGotFoucus(txMask8)
    End Sub
    Private Sub txMask8_LostFocus(sender As Object, e As EventArgs) Handles txMask8.LostFocus
        Call txMaskLostFoucus(lblMask8, txMask8, 1)
    End Sub
    Private Sub txMask8_TextChanged(sender As Object, e As EventArgs) Handles txMask8.TextChanged
        Call txMaskLostFoucus(lblMask8, txMask8, 0)
    End Sub
    Private Sub txMask9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask9.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask9_GotFocus(sender As Object, e As EventArgs) Handles txMask9.GotFocus
        Call txMaskGotFoucus(txMask9)
    End Sub
    Private Sub txMask9_LostFocus(sender As Object, e As EventArgs) Handles txMask9.LostFocus
        Call txMaskLostFoucus(lblMask9, txMask9, 1)
    End Sub
    Private Sub txMask9_TextChanged(sender As Object, e As EventArgs) Handles txMask9.TextChanged
        Call txMaskLostFoucus(lblMask9, txMask9, 0)
    End Sub
    ''' <summary>
    ''' InStr only checks that "txMask" occurs somewhere in the control name, so two-digit masks
    ''' such as this one are skipped by the size rule just like masks 1 to 9.
    ''' </summary>
    Private Sub txMask10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask10.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask10_GotFocus(sender As Object, e As EventArgs) Handles txMask10.GotFocus
        Call txMaskGotFoucus(txMask10)
    End Sub
    Private Sub txMask10_LostFocus(sender As Object, e As EventArgs) Handles txMask10.LostFocus
        Call txMaskLostFoucus(lblMask10, txMask10, 1)
    End Sub
    Private Sub txMask10_TextChanged(sender As Object, e As EventArgs) Handles txMask10.TextChanged
        Call txMaskLostFoucus(lblMask10, txMask10, 0)
    End Sub
    Private Sub txMask11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask11.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask11_GotFocus(sender As Object, e As EventArgs) Handles txMask11.GotFocus
        Call txMaskGotFoucus(txMask11)
    End Sub
    Private Sub txMask11_LostFocus(sender As Object, e As EventArgs) Handles txMask11.LostFocus
        Call txMaskLostFoucus(lblMask11, txMask11, 1)
    End Sub
    Private Sub txMask11_TextChanged(sender As Object, e As EventArgs) Handles txMask11.TextChanged
        Call txMaskLostFoucus(lblMask11, txMask11, 0)
    End Sub
    Private Sub txMask12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask12.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask12_GotFocus(sender As Object, e As EventArgs) Handles txMask12.GotFocus
        Call txMaskGotFoucus(txMask12)
    End Sub
    Private Sub txMask12_LostFocus(sender As Object, e As EventArgs) Handles txMask12.LostFocus
        Call txMaskLostFoucus(lblMask12, txMask12, 1)
    End Sub
    Private Sub txMask12_TextChanged(sender As Object, e As EventArgs) Handles txMask12.TextChanged
        Call txMaskLostFoucus(lblMask12, txMask12, 0)
    End Sub
    Private Sub txMask13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask13.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask13_GotFocus(sender As Object, e As EventArgs) Handles txMask13.GotFocus
        Call txMaskGotFoucus(txMask13)
    End Sub
    Private Sub txMask13_LostFocus(sender As Object, e As EventArgs) Handles txMask13.LostFocus
        Call txMaskLostFoucus(lblMask13, txMask13, 1)
    End Sub
    Private Sub txMask13_TextChanged(sender As Object, e As EventArgs) Handles txMask13.TextChanged
        Call txMaskLostFoucus(lblMask13, txMask13, 0)
    End Sub
    Private Sub txMask14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask14.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask14_GotFocus(sender As Object, e As EventArgs) Handles txMask14.GotFocus
        Call txMaskGotFoucus(txMask14)
    End Sub
    Private Sub txMask14_LostFocus(sender As Object, e As EventArgs) Handles txMask14.LostFocus
        Call txMaskLostFoucus(lblMask14, txMask14, 1)
    End Sub
    Private Sub txMask14_TextChanged(sender As Object, e As EventArgs) Handles txMask14.TextChanged
        Call txMaskLostFoucus(lblMask14, txMask14, 0)
    End Sub
    Private Sub txMask15_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask15.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask15_GotFocus(sender As Object, e As EventArgs) Handles txMask15.GotFocus
        Call txMaskGotFoucus(txMask15)
    End Sub
    Private Sub txMask15_LostFocus(sender As Object, e As EventArgs) Handles txMask15.LostFocus
        Call txMaskLostFoucus(lblMask15, txMask15, 1)
    End Sub
    Private Sub txMask15_TextChanged(sender As Object, e As EventArgs) Handles txMask15.TextChanged
        Call txMaskLostFoucus(lblMask15, txMask15, 0)
    End Sub
    Private Sub txMask16_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask16.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask16_GotFocus(sender As Object, e As EventArgs) Handles txMask16.GotFocus
        Call txMaskGotFoucus(txMask16)
    End Sub
    Private Sub txMask16_LostFocus(sender As Object, e As EventArgs) Handles txMask16.LostFocus
        Call txMaskLostFoucus(lblMask16, txMask16, 1)
    End Sub
    Private Sub txMask16_TextChanged(sender As Object, e As EventArgs) Handles txMask16.TextChanged
        Call txMaskLostFoucus(lblMask16, txMask16, 0)
    End Sub
    Private Sub txMask17_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask17.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    ''' <summary>
    ''' GotFocus does not check LoadFlag. The highlight and target move even while btnAsciiClick
    ''' ignores clicks.
    ''' </summary>
    Private Sub txMask17_GotFocus(sender As Object, e As EventArgs) Handles txMask17.GotFocus
        Call txMaskGotFoucus(txMask17)
    End Sub
    Private Sub txMask17_LostFocus(sender As Object, e As EventArgs) Handles txMask17.LostFocus
        Call txMaskLostFoucus(lblMask17, txMask17, 1)
    End Sub
    Private Sub txMask17_TextChanged(sender As Object, e As EventArgs) Handles txMask17.TextChanged
        Call txMaskLostFoucus(lblMask17, txMask17, 0)
    End Sub
    Private Sub txMask18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask18.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask18_GotFocus(sender As Object, e As EventArgs) Handles txMask18.GotFocus
        Call txMaskGotFoucus(txMask18)
    End Sub
    Private Sub txMask18_LostFocus(sender As Object, e As EventArgs) Handles txMask18.LostFocus
        Call txMaskLostFoucus(lblMask18, txMask18, 1)
    End Sub
    Private Sub txMask18_TextChanged(sender As Object, e As EventArgs) Handles txMask18.TextChanged
        Call txMaskLostFoucus(lblMask18, txMask18, 0)
    End Sub
    Private Sub txMask19_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask19.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask19_GotFocus(sender As Object, e As EventArgs) Handles txMask19.GotFocus
        Call txMaskGotFoucus(txMask19)
    End Sub
    Private Sub txMask19_LostFocus(sender As Object, e As EventArgs) Handles txMask19.LostFocus
        ' The flag call at the end of the shared routine runs whatever the text is, so leaving an
        ' unchanged field still marks the settings as changed.
        Call txMaskLostFoucus(lblMask19, txMask19, 1)
    End Sub
    Private Sub txMask19_TextChanged(sender As Object, e As EventArgs) Handles txMask19.TextChanged
        Call txMaskLostFoucus(lblMask19, txMask19, 0)
    End Sub
    Private Sub txMask20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask20.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask20_GotFocus(sender As Object, e As EventArgs) Handles txMask20.GotFocus
        Call txMaskGotFoucus(txMask20)
    End Sub
    Private Sub txMask20_LostFocus(sender As Object, e As EventArgs) Handles txMask20.LostFocus
        Call txMaskLostFoucus(lblMask20, txMask20, 1)
    End Sub
    Private Sub txMask20_TextChanged(sender As Object, e As EventArgs) Handles txMask20.TextChanged
        Call txMaskLostFoucus(lblMask20, txMask20, 0)
    End Sub
    Private Sub txMask21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask21.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask21_GotFocus(sender As Object, e As EventArgs) Handles txMask21.GotFocus
        Call txMaskGotFoucus(txMask21)
    End Sub
    Private Sub txMask21_LostFocus(sender As Object, e As EventArgs) Handles txMask21.LostFocus
        Call txMaskLostFoucus(lblMask21, txMask21, 1)
    End Sub
    Private Sub txMask21_TextChanged(sender As Object, e As EventArgs) Handles txMask21.TextChanged
        Call txMaskLostFoucus(lblMask21, txMask21, 0)
    End Sub
    Private Sub txMask22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask22.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask22_GotFocus(sender As Object, e As EventArgs) Handles txMask22.GotFocus
        Call txMaskGotFoucus(txMask22)
    End Sub
    Private Sub txMask22_LostFocus(sender As Object, e As EventArgs) Handles txMask22.LostFocus
        Call txMaskLostFoucus(lblMask22, txMask22, 1)
    End Sub
    Private Sub txMask22_TextChanged(sender As Object, e As EventArgs) Handles txMask22.TextChanged
        Call txMaskLostFoucus(lblMask22, txMask22, 0)
    End Sub
    Private Sub txMask23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask23.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask23_GotFocus(sender As Object, e As EventArgs) Handles txMask23.GotFocus
        Call txMaskGotFoucus(txMask23)
    End Sub
    Private Sub txMask23_LostFocus(sender As Object, e As EventArgs) Handles txMask23.LostFocus
        Call txMaskLostFoucus(lblMask23, txMask23, 1)
    End Sub
    Private Sub txMask23_TextChanged(sender As Object, e As EventArgs) Handles txMask23.TextChanged
        Call txMaskLostFoucus(lblMask23, txMask23, 0)
    End Sub
    Private Sub txMask24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask24.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask24_GotFocus(sender As Object, e As EventArgs) Handles txMask24.GotFocus
        Call txMaskGotFoucus(txMask24)
    End Sub
    Private Sub txMask24_LostFocus(sender As Object, e As EventArgs) Handles txMask24.LostFocus
        Call txMaskLostFoucus(lblMask24, txMask24, 1)
    End Sub
    Private Sub txMask24_TextChanged(sender As Object, e As EventArgs) Handles txMask24.TextChanged
        Call txMaskLostFoucus(lblMask24, txMask24, 0)
    End Sub
    Private Sub txMask25_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask25.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask25_GotFocus(sender As Object, e As EventArgs) Handles txMask25.GotFocus
        Call txMaskGotFoucus(txMask25)
    End Sub
    Private Sub txMask25_LostFocus(sender As Object, e As EventArgs) Handles txMask25.LostFocus
        Call txMaskLostFoucus(lblMask25, txMask25, 1)
    End Sub
    Private Sub txMask25_TextChanged(sender As Object, e As EventArgs) Handles txMask25.TextChanged
        Call txMaskLostFoucus(lblMask25, txMask25, 0)
    End Sub
    Private Sub txMask26_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask26.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask26_GotFocus(sender As Object, e As EventArgs) Handles txMask26.GotFocus
        Call txMaskGotFoucus(txMask26)
    End Sub
    Private Sub txMask26_LostFocus(sender As Object, e As EventArgs) Handles txMask26.LostFocus
        Call txMaskLostFoucus(lblMask26, txMask26, 1)
    End Sub
    Private Sub txMask26_TextChanged(sender As Object, e As EventArgs) Handles txMask26.TextChanged
        Call txMaskLostFoucus(lblMask26, txMask26, 0)
    End Sub
    Private Sub txMask27_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask27.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask27_GotFocus(sender As Object, e As EventArgs) Handles txMask27.GotFocus
        Call txMaskGotFoucus(txMask27)
    End Sub
    Private Sub txMask27_LostFocus(sender As Object, e As EventArgs) Handles txMask27.LostFocus
        Call txMaskLostFoucus(lblMask27, txMask27, 1)
    End Sub
    Private Sub txMask27_TextChanged(sender As Object, e As EventArgs) Handles txMask27.TextChanged
        Call txMaskLostFoucus(lblMask27, txMask27, 0)
    End Sub
    Private Sub txMask28_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask28.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask28_GotFocus(sender As Object, e As EventArgs) Handles txMask28.GotFocus
        Call txMaskGotFoucus(txMask28)
    End Sub
    Private Sub txMask28_LostFocus(sender As Object, e As EventArgs) Handles txMask28.LostFocus
        Call txMaskLostFoucus(lblMask28, txMask28, 1)
    End Sub
    Private Sub txMask28_TextChanged(sender As Object, e As EventArgs) Handles txMask28.TextChanged
        Call txMaskLostFoucus(lblMask28, txMask28, 0)
    End Sub
    Private Sub txMask29_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask29.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask29_GotFocus(sender As Object, e As EventArgs) Handles txMask29.GotFocus
        Call txMaskGotFoucus(txMask29)
    End Sub
    Private Sub txMask29_LostFocus(sender As Object, e As EventArgs) Handles txMask29.LostFocus
        Call txMaskLostFoucus(lblMask29, txMask29, 1)
    End Sub
    Private Sub txMask29_TextChanged(sender As Object, e As EventArgs) Handles txMask29.TextChanged
        Call txMaskLostFoucus(lblMask29, txMask29, 0)
    End Sub
    Private Sub txMask30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txMask30.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txMask30_GotFocus(sender As Object, e As EventArgs) Handles txMask30.GotFocus
        Call txMaskGotFoucus(txMask30)
    End Sub
    Private Sub txMask30_LostFocus(sender As Object, e As EventArgs) Handles txMask30.LostFocus
        Call txMaskLostFoucus(lblMask30, txMask30, 1)
    End Sub
    Private Sub txMask30_TextChanged(sender As Object, e As EventArgs) Handles txMask30.TextChanged
        ' Last of the thirty mask handlers. btnInsert_Click below writes no mask field, so loading
        ' a table row leaves every mask and its name unchanged.
        Call txMaskLostFoucus(lblMask30, txMask30, 0)
    End Sub
    ''' <summary>
    ''' Writes the clicked button's Tag into the field that last had focus, grows the command size
    ''' if needed, then moves focus to the next tab-stop control, wrapping past the last. Any
    ''' exception ends the handler silently. Text already assigned stays, and focus does not move.
    ''' </summary>
    Private Sub btnAsciiClick(ByVal pButton As System.Windows.Forms.Button)
        ' LoadFlag must equal 2 for a click to take effect. Any other value leaves every field
        ' untouched.
        Try
            '通信中ロック
            If LoadFlag <> 2 Then Exit Sub
            'アクティブコントロールへ設定
            stActiveControl.Text = pButton.Tag
            'サイズアップ
            If InStr(stActiveControl.Name, "txMask") = 0 Then
                ' Mask fields never change the size. For a byte field, the size only grows, and
                ' never past 30. For example, with size 5, a click while the field tagged 8 is
                ' active sets size 8. A field tagged 3 or 31 leaves it at 5. A field tagged 5 sets
                ' the same value again. Tag is compared through late binding, so it must hold a
                ' number or numeric text.
                If stActiveControl.Tag >= cmbSize.Value And stActiveControl.Tag <= 30 Then
                    ' The new size comes from the active field's Tag, not from the button, so it
                    ' follows the field's position and not the value written. If this assignment
                    ' throws, the Catch swallows it and SelectNextControl is skipped, so focus
                    ' stays on the field just filled.
                    cmbSize.Value = stActiveControl.Tag
                End If
            End If
            'Nextフォーカス
            Me.SelectNextControl(stActiveControl, True, True, True, True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Copies the selected table row into the editor. If several rows are selected, Index ends on
    ''' the last one the SelectedRows enumeration yields. If none is selected, Index stays 0 and row
    ''' 0 is copied. The grid row index is used directly as the table index, so the grid must list
    ''' gPJRecvCmdTBL in the same order.
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        Dim Index As Integer
        ' The loop keeps only the last index it visits and reads nothing else from the rows, so
        ' the grid's cell contents play no part here.
        For Each row As DataGridViewRow In grdPJ.SelectedRows
            Index = row.Index
        Next
        'テキストボックスに反映
        txMemo.Text = gPJRecvCmdTBL(Index).ascii
        ' Each assignment raises that field's TextChanged. For fields 19 to 30, this runs the
        ' mode-0 handler, so no leave-time step is applied. dt(0) to dt(29) fill fields 1 to 30 in
        ' order.
        txAscii1.Text = gPJRecvCmdTBL(Index).dt(0)
        ' Every line indexes gPJRecvCmdTBL(Index) again. If Index is outside the table, the first
        ' access above throws before any field changes. The handler has no Try, so the exception
        ' leaves it.
        txAscii2.Text = gPJRecvCmdTBL(Index).dt(1)
        txAscii3.Text = gPJRecvCmdTBL(Index).dt(2)
        txAscii4.Text = gPJRecvCmdTBL(Index).dt(3)
        txAscii5.Text = gPJRecvCmdTBL(Index).dt(4)
        txAscii6.Text = gPJRecvCmdTBL(Index).dt(5)
        txAscii7.Text = gPJRecvCmdTBL(Index).dt(6)
        txAscii8.Text = gPJRecvCmdTBL(Index).dt(7)
        ' Each value is assigned straight to Text, so whatever dt holds is what the field shows,
        ' with no padding or upper-casing applied.
        txAscii9.Text = gPJRecvCmdTBL(Index).dt(8)
        txAscii10.Text = gPJRecvCmdTBL(Index).dt(9)
        txAscii11.Text = gPJRecvCmdTBL(Index).dt(10)
        txAscii12.Text = gPJRecvCmdTBL(Index).dt(11)
        txAscii13.Text = gPJRecvCmdTBL(Index).dt(12)
        txAscii14.Text = gPJRecvCmdTBL(Index).dt(13)
        txAscii15.Text = gPJRecvCmdTBL(Index).dt(14)
        txAscii16.Text = gPJRecvCmdTBL(Index).dt(15)
        txAscii17.Text = gPJRecvCmdTBL(Index).dt(16)
        txAscii18.Text = gPJRecvCmdTBL(Index).dt(17)
        ' This field's TextChanged handler runs to completion before the next line executes, so
        ' the fields update one after another.
        txAscii19.Text = gPJRecvCmdTBL(Index).dt(18)
        txAscii20.Text = gPJRecvCmdTBL(Index).dt(19)
        txAscii21.Text = gPJRecvCmdTBL(Index).dt(20)
        txAscii22.Text = gPJRecvCmdTBL(Index).dt(21)
        txAscii23.Text = gPJRecvCmdTBL(Index).dt(22)
        txAscii24.Text = gPJRecvCmdTBL(Index).dt(23)
        txAscii25.Text = gPJRecvCmdTBL(Index).dt(24)
        txAscii26.Text = gPJRecvCmdTBL(Index).dt(25)
        txAscii27.Text = gPJRecvCmdTBL(Index).dt(26)
        txAscii28.Text = gPJRecvCmdTBL(Index).dt(27)
        txAscii29.Text = gPJRecvCmdTBL(Index).dt(28)
        ' dt must hold at least thirty elements for this read. A shorter array throws here after
        ' fields 1 to 29 have already been overwritten, and cmbSize then keeps its old value.
        txAscii30.Text = gPJRecvCmdTBL(Index).dt(29)
        ' Size is set only after all thirty bytes are copied. Bytes beyond the size are still
        ' written into their fields.
        cmbSize.Value = gPJRecvCmdTBL(Index).size
    End Sub
End Class
End Namespace
