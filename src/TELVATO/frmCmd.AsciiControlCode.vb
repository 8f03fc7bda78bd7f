Namespace TELVATO
Partial Public Class frmCmd
    Inherits System.Windows.Forms.Form

#Region " Ascii Control Code - Text Box 13"
    ''' <summary>
    ''' Upper-cases each typed character with the current culture before the box receives it. Pasted
    ''' text and codes written by the buttons do not pass through KeyPress and keep their case.
    ''' </summary>
    Private Sub txAscii13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii13.KeyPress
        ' For example, a becomes A, while digits, punctuation and control characters such as
        ' Backspace come back unchanged, so editing keys keep working. Writing to e.KeyChar swaps
        ' the character the box inserts, and e.Handled stays False, so the key is never dropped.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' The same call as the TextChanged handler except for the third argument, which is 1 here and
    ''' 0 there. Each box is paired with the label of the same number, and any new box must follow
    ''' that pairing.
    ''' </summary>
    Private Sub txAscii13_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii13.LostFocus
        ' Clicking a code button gives that button focus. So when this box holds focus, this call
        ' with 1 runs before the button's Click reaches btnAsciiClick, and the TextChanged call
        ' with 0 for the written code comes after it.
        txAsciiLostFoucus(lblAscii13, txAscii13, 1)
    End Sub

    ''' <summary>
    ''' Runs on every change, including each keystroke and each code written by a button, so the
    ''' label follows the text as it is typed.
    ''' </summary>
    Private Sub txAscii13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii13.TextChanged
        ' Backspace, Delete and clearing the box also raise TextChanged, so this call runs with
        ' shortened or empty text as well as with added text.
        txAsciiLostFoucus(lblAscii13, txAscii13, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 14"
    ''' <summary>
    ''' Boxes 14 to 30 each pass themselves to txAsciiGotFoucus on entry. The four handlers per box
    ''' differ only in the control names.
    ''' </summary>
    Private Sub txAscii14_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii14.GotFocus
        ' GotFocus is raised when the user tabs or clicks into the box, and also when
        ' btnAsciiClick's SelectNextControl lands focus here. A box reached by that jump therefore
        ' runs this call without any user action.
        txAsciiGotFoucus(txAscii14)
    End Sub

    Private Sub txAscii14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii14.KeyPress
        ' Caps Lock and Shift already give capital letters, and ToUpper returns those unchanged,
        ' so a typed letter arrives in upper case by either path.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii14_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii14.LostFocus
        ' LostFocus is also raised when the whole window loses activation, such as when the user
        ' switches to another program. This call with 1 can therefore run even though the user
        ' never moved between boxes.
        txAsciiLostFoucus(lblAscii14, txAscii14, 1)
    End Sub

    Private Sub txAscii14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii14.TextChanged
        ' Typing Q and then pressing Tab runs this call first, with text Q and 0, and then the
        ' LostFocus handler with 1. For a typed edit followed by leaving the box, the 0 call comes
        ' before the 1 call.
        txAsciiLostFoucus(lblAscii14, txAscii14, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 15"
    Private Sub txAscii15_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii15.GotFocus
        ' Each return of focus raises GotFocus again, so clicking back into box 15 repeats this
        ' call even when nothing else has changed.
        txAsciiGotFoucus(txAscii15)
    End Sub

    Private Sub txAscii15_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii15.KeyPress
        ' Ctrl shortcuts such as Ctrl+C reach KeyPress as control characters. ToUpper leaves those
        ' alone, so the shortcuts still work in this box.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii15_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii15.LostFocus
        ' This runs on every loss of focus, whether or not the text was edited, so tabbing
        ' straight through box 15 still makes the call with 1.
        txAsciiLostFoucus(lblAscii15, txAscii15, 1)
    End Sub

    Private Sub txAscii15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii15.TextChanged
        ' TextChanged passes the whole current text after each keystroke, so typing A, B and C
        ' runs this call three times, with A, AB and ABC.
        txAsciiLostFoucus(lblAscii15, txAscii15, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 16"
    Private Sub txAscii16_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii16.GotFocus
        txAsciiGotFoucus(txAscii16)
    End Sub

    Private Sub txAscii16_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii16.KeyPress
        ' Letters outside ASCII are upper-cased too, for example é becomes É, so a typed character
        ' can still fall outside the ASCII range after this step.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii16_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii16.LostFocus
        ' With focus in box 16 and box 16 recorded in stActiveControl, pressing btnAscii3 runs in
        ' this order: this call with 1; btnAsciiClick writes btnAscii3's Tag into box 16; box 16's
        ' TextChanged call runs with 0; then SelectNextControl starts from box 16 rather than from
        ' the button, so focus goes to the tab stop after box 16.
        txAsciiLostFoucus(lblAscii16, txAscii16, 1)
    End Sub

    Private Sub txAscii16_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii16.TextChanged
        ' If the designer gives this box starting text, this handler also runs while the form is
        ' being built, because Handles hooks the event as soon as the WithEvents field is
        ' assigned.
        txAsciiLostFoucus(lblAscii16, txAscii16, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 17"
    Private Sub txAscii17_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii17.GotFocus
        txAsciiGotFoucus(txAscii17)
    End Sub

    Private Sub txAscii17_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii17.KeyPress
        ' Holding a key down repeats KeyPress for each character. Each one is upper-cased and
        ' raises its own TextChanged call.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii17_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii17.LostFocus
        ' The handler ignores sender and names box 17 directly, so it must stay wired to txAscii17
        ' alone. If it were also wired to another box, it would still report box 17 and label 17.
        txAsciiLostFoucus(lblAscii17, txAscii17, 1)
    End Sub

    Private Sub txAscii17_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii17.TextChanged
        txAsciiLostFoucus(lblAscii17, txAscii17, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 18"
    Private Sub txAscii18_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii18.GotFocus
        txAsciiGotFoucus(txAscii18)
    End Sub

    Private Sub txAscii18_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii18.KeyPress
        ' Enter arrives here as a carriage-return character, which ToUpper returns unchanged.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii18_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii18.LostFocus
        ' Under a Turkish current culture, a typed i becomes a dotted capital I, which is not the
        ' ASCII letter I, because ToUpper follows the current culture's casing rules.
        txAsciiLostFoucus(lblAscii18, txAscii18, 1)
    End Sub

    Private Sub txAscii18_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii18.TextChanged
        txAsciiLostFoucus(lblAscii18, txAscii18, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 19"
    Private Sub txAscii19_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii19.GotFocus
        txAsciiGotFoucus(txAscii19)
    End Sub

    Private Sub txAscii19_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii19.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii19_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii19.LostFocus
        txAsciiLostFoucus(lblAscii19, txAscii19, 1)
    End Sub

    Private Sub txAscii19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii19.TextChanged
        ' The call receives the box as it stands after the change. For a typed key, the new
        ' character is already in the text, and it is the upper-cased letter produced by KeyPress.
        txAsciiLostFoucus(lblAscii19, txAscii19, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 20"
    Private Sub txAscii20_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii20.GotFocus
        txAsciiGotFoucus(txAscii20)
    End Sub

    Private Sub txAscii20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii20.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii20_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii20.LostFocus
        ' Leaving the box with the mouse raises the same LostFocus as leaving it with Tab, so the
        ' call with 1 does not depend on how the user left.
        txAsciiLostFoucus(lblAscii20, txAscii20, 1)
    End Sub

    Private Sub txAscii20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii20.TextChanged
        txAsciiLostFoucus(lblAscii20, txAscii20, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 21"
    Private Sub txAscii21_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii21.GotFocus
        txAsciiGotFoucus(txAscii21)
    End Sub

    Private Sub txAscii21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii21.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii21_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii21.LostFocus
        txAsciiLostFoucus(lblAscii21, txAscii21, 1)
    End Sub

    Private Sub txAscii21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii21.TextChanged
        txAsciiLostFoucus(lblAscii21, txAscii21, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 22"
    Private Sub txAscii22_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii22.GotFocus
        txAsciiGotFoucus(txAscii22)
    End Sub

    Private Sub txAscii22_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii22.KeyPress
        ' KeyPress only sees keys that produce a character. Arrow keys, Home, End and Delete never
        ' reach this handler, and Delete still changes the text through TextChanged.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii22_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii22.LostFocus
        txAsciiLostFoucus(lblAscii22, txAscii22, 1)
    End Sub

    Private Sub txAscii22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii22.TextChanged
        txAsciiLostFoucus(lblAscii22, txAscii22, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 23"
    Private Sub txAscii23_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii23.GotFocus
        txAsciiGotFoucus(txAscii23)
    End Sub

    Private Sub txAscii23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii23.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii23_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii23.LostFocus
        txAsciiLostFoucus(lblAscii23, txAscii23, 1)
    End Sub

    Private Sub txAscii23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii23.TextChanged
        txAsciiLostFoucus(lblAscii23, txAscii23, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 24"
    Private Sub txAscii24_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii24.GotFocus
        txAsciiGotFoucus(txAscii24)
    End Sub

    Private Sub txAscii24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii24.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii24_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii24.LostFocus
        txAsciiLostFoucus(lblAscii24, txAscii24, 1)
    End Sub

    Private Sub txAscii24_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii24.TextChanged
        txAsciiLostFoucus(lblAscii24, txAscii24, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 25"
    Private Sub txAscii25_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii25.GotFocus
        txAsciiGotFoucus(txAscii25)
    End Sub

    Private Sub txAscii25_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii25.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii25_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii25.LostFocus
        txAsciiLostFoucus(lblAscii25, txAscii25, 1)
    End Sub

    Private Sub txAscii25_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii25.TextChanged
        txAsciiLostFoucus(lblAscii25, txAscii25, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 26"
    Private Sub txAscii26_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii26.GotFocus
        txAsciiGotFoucus(txAscii26)
    End Sub

    Private Sub txAscii26_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii26.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii26_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii26.LostFocus
        txAsciiLostFoucus(lblAscii26, txAscii26, 1)
    End Sub

    Private Sub txAscii26_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii26.TextChanged
        txAsciiLostFoucus(lblAscii26, txAscii26, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 27"
    Private Sub txAscii27_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii27.GotFocus
        txAsciiGotFoucus(txAscii27)
    End Sub

    Private Sub txAscii27_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii27.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii27_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii27.LostFocus
        txAsciiLostFoucus(lblAscii27, txAscii27, 1)
    End Sub

    Private Sub txAscii27_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii27.TextChanged
        ' Undo with Ctrl+Z restores earlier text without a typed character, and it still raises
        ' this call with the restored text.
        txAsciiLostFoucus(lblAscii27, txAscii27, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 28"
    Private Sub txAscii28_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii28.GotFocus
        txAsciiGotFoucus(txAscii28)
    End Sub

    Private Sub txAscii28_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii28.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii28_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii28.LostFocus
        txAsciiLostFoucus(lblAscii28, txAscii28, 1)
    End Sub

    Private Sub txAscii28_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii28.TextChanged
        txAsciiLostFoucus(lblAscii28, txAscii28, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 29"
    Private Sub txAscii29_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii29.GotFocus
        txAsciiGotFoucus(txAscii29)
    End Sub

    Private Sub txAscii29_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii29.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii29_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii29.LostFocus
        txAsciiLostFoucus(lblAscii29, txAscii29, 1)
    End Sub

    Private Sub txAscii29_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii29.TextChanged
        ' Pasting through the right-click menu involves no key press at all. It still raises
        ' TextChanged, so the pasted text reaches this call in its own case.
        txAsciiLostFoucus(lblAscii29, txAscii29, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Text Box 30"
    Private Sub txAscii30_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii30.GotFocus
        txAsciiGotFoucus(txAscii30)
    End Sub

    Private Sub txAscii30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii30.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii30.LostFocus
        ' A forward SelectNextControl from box 30 goes to whatever tab stop follows it, which need
        ' not be another code box.
        txAsciiLostFoucus(lblAscii30, txAscii30, 1)
    End Sub

    Private Sub txAscii30_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii30.TextChanged
        txAsciiLostFoucus(lblAscii30, txAscii30, 0)
    End Sub
#End Region

#Region " Ascii Control Code - Buttons"
    ''' <summary>
    ''' Fills the box recorded in stActiveControl with the pressed button's code, raises the command
    ''' length when that box lies past it, then moves focus on. The Catch shows the message of any
    ''' failure, so a press that throws stops at that step and tells the user why.
    ''' </summary>
    Private Sub btnAsciiClick(ByVal pButton As Button)
        ' Declared here because the Catch clause below names myException without As. In Visual
        ' Basic, that stores the caught exception in this existing local instead of declaring a
        ' new one.
        Dim myException As Exception
        ' Switching cmbPort comes first, so the port selection has already changed even when a
        ' later step fails.
        Try
            '选中对话框界面-------
            If cmbPort.SelectedIndex <> 1 Then
                ' Index 1 must exist. With fewer than two entries, this throws
                ' ArgumentOutOfRangeException, the Catch reports it, and no code is written to the
                ' box.
                cmbPort.SelectedIndex = 1    '选中对话框界面
            End If

            ' The code written is the button's Tag, not its caption, so each button's Tag must
            ' hold the exact text that SetLabelAscii looks up. Assigning Text raises the box's
            ' TextChanged handler, which calls txAsciiLostFoucus with 0 before the length and
            ' focus steps below run. If stActiveControl is Nothing, this line throws and nothing
            ' further happens.
            stActiveControl.Text = pButton.Tag                          '将按键上的字符发送
            ' This checks the recorded box's Name, not focus. While txAscii31 is the recorded box,
            ' its code is still written, but the length is left alone and focus does not move. The
            ' string must match the designer name exactly.
            If stActiveControl.Name <> "txAscii31" Then      ' check if the txAscii31 has focus
                ' Tag is compared as a number with the length. For example, Tag 17 with a length
                ' of 12 raises the length to 17, while a box at or inside the current length
                ' changes nothing. This method only ever raises the length, never lowers it. A Tag
                ' that cannot be compared as a number throws here, and the focus jump is skipped.
                If stActiveControl.Tag > cmbSize.Value Then
                    ' Growth stops once the length reaches 30. At 29, a box tagged 30 still raises
                    ' it to 30, but from 30 on nothing changes here.
                    If cmbSize.Value < 30 Then
                        ' The length becomes the recorded box's own Tag, converted from Object,
                        ' not the old length plus one. The 30 test reads the length before this
                        ' assignment, so the size of the Tag itself is not checked here: from 25,
                        ' a box tagged 28 sets 28. If cmbSize rejects the value, the exception
                        ' jumps to the Catch and SelectNextControl is skipped.
                        cmbSize.Value = stActiveControl.Tag
                    End If
                End If
                ' The arguments mean forward, tab stops only, nested containers included, and
                ' wrap. The jump follows TabIndex order, so the boxes must sit one after another
                ' in tab order for focus to land on the next box. From the last tab stop, focus
                ' wraps to the first.
                SelectNextControl(stActiveControl, True, True, True, True)  '焦点自动跳转
            End If
        Catch myException
            ' Only the message text is shown. After OK, the method returns normally with nothing
            ' undone, so a code already written to the box and a length already raised stay as
            ' they are.
            MessageBox.Show(myException.Message)
        End Try
    End Sub
#End Region

#Region " Ascii Control Code - Buttons"
    ''' <summary>
    ''' Each button handler passes its own button, and all behaviour, including which code is
    ''' written, lives in btnAsciiClick.
    ''' </summary>
    Private Sub btnAscii1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii1.Click
        ' Each handler passes its button by name instead of using sender, so its Handles clause
        ' and its argument must name the same button. If they differed, the argument's Tag would
        ' be written, whichever button was clicked.
        btnAsciiClick(btnAscii1)
    End Sub

    Private Sub btnAscii2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii2.Click
        ' Pressing a focused button with Space or Enter raises Click just as a mouse press does,
        ' so keyboard presses take this same path.
        btnAsciiClick(btnAscii2)
    End Sub

    Private Sub btnAscii3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii3.Click
        btnAsciiClick(btnAscii3)
    End Sub

    Private Sub btnAscii4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii4.Click
        btnAsciiClick(btnAscii4)
    End Sub

    Private Sub btnAscii5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii5.Click
        btnAsciiClick(btnAscii5)
    End Sub

    Private Sub btnAscii6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii6.Click
        btnAsciiClick(btnAscii6)
    End Sub

    Private Sub btnAscii7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii7.Click
        btnAsciiClick(btnAscii7)
    End Sub

    Private Sub btnAscii8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii8.Click
        btnAsciiClick(btnAscii8)
    End Sub

    Private Sub btnAscii9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii9.Click
        btnAsciiClick(btnAscii9)
    End Sub

    Private Sub btnAscii10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii10.Click
        btnAsciiClick(btnAscii10)
    End Sub

    Private Sub btnAscii11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii11.Click
        btnAsciiClick(btnAscii11)
    End Sub

    Private Sub btnAscii12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii12.Click
        btnAsciiClick(btnAscii12)
    End Sub

    Private Sub btnAscii13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii13.Click
        btnAsciiClick(btnAscii13)
    End Sub

    Private Sub btnAscii14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii14.Click
        btnAsciiClick(btnAscii14)
    End Sub

    Private Sub btnAscii15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii15.Click
        ' PerformClick called from code also raises Click and reaches btnAsciiClick the same way.
        btnAsciiClick(btnAscii15)
    End Sub

    Private Sub btnAscii16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii16.Click
        btnAsciiClick(btnAscii16)
    End Sub

    Private Sub btnAscii17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii17.Click
        btnAsciiClick(btnAscii17)
    End Sub

    Private Sub btnAscii18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii18.Click
        btnAsciiClick(btnAscii18)
    End Sub

    Private Sub btnAscii19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii19.Click
        btnAsciiClick(btnAscii19)
    End Sub

    Private Sub btnAscii20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii20.Click
        btnAsciiClick(btnAscii20)
    End Sub

    Private Sub btnAscii21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii21.Click
        btnAsciiClick(btnAscii21)
    End Sub

    Private Sub btnAscii22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii22.Click
        btnAsciiClick(btnAscii22)
    End Sub

    Private Sub btnAscii23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii23.Click
        btnAsciiClick(btnAscii23)
    End Sub

    Private Sub btnAscii24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii24.Click
        btnAsciiClick(btnAscii24)
    End Sub

    Private Sub btnAscii25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii25.Click
        btnAsciiClick(btnAscii25)
    End Sub

    Private Sub btnAscii26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii26.Click
        btnAsciiClick(btnAscii26)
    End Sub

    Private Sub btnAscii27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii27.Click
        btnAsciiClick(btnAscii27)
    End Sub

    Private Sub btnAscii28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii28.Click
        btnAsciiClick(btnAscii28)
    End Sub

    Private Sub btnAscii29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii29.Click
        btnAsciiClick(btnAscii29)
    End Sub

    Private Sub btnAscii30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii30.Click
        btnAsciiClick(btnAscii30)
    End Sub

    Private Sub btnAscii31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii31.Click
        ' btnAscii31 has nothing to do with the txAscii31 test in btnAsciiClick. That test reads
        ' the recorded box's Name, so this button writes its Tag and moves focus like any other
        ' button, unless txAscii31 is the recorded box.
        btnAsciiClick(btnAscii31)
    End Sub

    Private Sub btnAscii32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii32.Click
        btnAsciiClick(btnAscii32)
    End Sub

    Private Sub btnAscii33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii33.Click
        btnAsciiClick(btnAscii33)
    End Sub

    Private Sub btnAscii34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii34.Click
        btnAsciiClick(btnAscii34)
    End Sub

    Private Sub btnAscii35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii35.Click
        btnAsciiClick(btnAscii35)
    End Sub

    Private Sub btnAscii36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii36.Click
        btnAsciiClick(btnAscii36)
    End Sub

    Private Sub btnAscii37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii37.Click
        btnAsciiClick(btnAscii37)
    End Sub

    Private Sub btnAscii38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii38.Click
        btnAsciiClick(btnAscii38)
    End Sub

    Private Sub btnAscii39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii39.Click
        btnAsciiClick(btnAscii39)
    End Sub

    Private Sub btnAscii40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii40.Click
        btnAsciiClick(btnAscii40)
    End Sub

    Private Sub btnAscii41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii41.Click
        btnAsciiClick(btnAscii41)
    End Sub

    Private Sub btnAscii42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii42.Click
        btnAsciiClick(btnAscii42)
    End Sub

    Private Sub btnAscii43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii43.Click
        btnAsciiClick(btnAscii43)
    End Sub

    Private Sub btnAscii44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii44.Click
        btnAsciiClick(btnAscii44)
    End Sub

    Private Sub btnAscii45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii45.Click
        btnAsciiClick(btnAscii45)
    End Sub

    Private Sub btnAscii46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii46.Click
        btnAsciiClick(btnAscii46)
    End Sub

    Private Sub btnAscii47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii47.Click
        btnAsciiClick(btnAscii47)
    End Sub

    Private Sub btnAscii48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii48.Click
        btnAsciiClick(btnAscii48)
    End Sub

    Private Sub btnAscii49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii49.Click
        btnAsciiClick(btnAscii49)
    End Sub

    Private Sub btnAscii50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii50.Click
        btnAsciiClick(btnAscii50)
    End Sub

    Private Sub btnAscii51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii51.Click
        btnAsciiClick(btnAscii51)
    End Sub

    Private Sub btnAscii52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii52.Click
        btnAsciiClick(btnAscii52)
    End Sub

    Private Sub btnAscii53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii53.Click
        btnAsciiClick(btnAscii53)
    End Sub

    Private Sub btnAscii54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii54.Click
        ' Each press replaces the recorded box's whole text rather than appending to it, so two
        ' presses into the same box leave only the second button's Tag.
        btnAsciiClick(btnAscii54)
    End Sub

    Private Sub btnAscii55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii55.Click
        btnAsciiClick(btnAscii55)
    End Sub

    Private Sub btnAscii56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii56.Click
        btnAsciiClick(btnAscii56)
    End Sub

    Private Sub btnAscii57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii57.Click
        btnAsciiClick(btnAscii57)
    End Sub

    Private Sub btnAscii58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii58.Click
        btnAsciiClick(btnAscii58)
    End Sub

    Private Sub btnAscii59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii59.Click
        btnAsciiClick(btnAscii59)
    End Sub

    Private Sub btnAscii60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii60.Click
        btnAsciiClick(btnAscii60)
    End Sub

    Private Sub btnAscii61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii61.Click
        btnAsciiClick(btnAscii61)
    End Sub

    Private Sub btnAscii62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii62.Click
        btnAsciiClick(btnAscii62)
    End Sub

    Private Sub btnAscii63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii63.Click
        btnAsciiClick(btnAscii63)
    End Sub

    Private Sub btnAscii64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii64.Click
        btnAsciiClick(btnAscii64)
    End Sub

    Private Sub btnAscii65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii65.Click
        btnAsciiClick(btnAscii65)
    End Sub

    Private Sub btnAscii66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii66.Click
        btnAsciiClick(btnAscii66)
    End Sub

    Private Sub btnAscii67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii67.Click
        btnAsciiClick(btnAscii67)
    End Sub

    Private Sub btnAscii68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii68.Click
        btnAsciiClick(btnAscii68)
    End Sub

    Private Sub btnAscii69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii69.Click
        btnAsciiClick(btnAscii69)
    End Sub

    Private Sub btnAscii70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii70.Click
        btnAsciiClick(btnAscii70)
    End Sub

    Private Sub btnAscii71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii71.Click
        btnAsciiClick(btnAscii71)
    End Sub

    Private Sub btnAscii72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii72.Click
        btnAsciiClick(btnAscii72)
    End Sub

    Private Sub btnAscii73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii73.Click
        btnAsciiClick(btnAscii73)
    End Sub

    Private Sub btnAscii74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii74.Click
        btnAsciiClick(btnAscii74)
    End Sub

    Private Sub btnAscii75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii75.Click
        btnAsciiClick(btnAscii75)
    End Sub

    Private Sub btnAscii76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii76.Click
        btnAsciiClick(btnAscii76)
    End Sub

    Private Sub btnAscii77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii77.Click
        btnAsciiClick(btnAscii77)
    End Sub

    Private Sub btnAscii78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii78.Click
        btnAsciiClick(btnAscii78)
    End Sub

    Private Sub btnAscii79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii79.Click
        btnAsciiClick(btnAscii79)
    End Sub

    Private Sub btnAscii80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii80.Click
        btnAsciiClick(btnAscii80)
    End Sub

    Private Sub btnAscii81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii81.Click
        btnAsciiClick(btnAscii81)
    End Sub

    Private Sub btnAscii82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii82.Click
        btnAsciiClick(btnAscii82)
    End Sub

    Private Sub btnAscii83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii83.Click
        btnAsciiClick(btnAscii83)
    End Sub

    Private Sub btnAscii84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii84.Click
        btnAsciiClick(btnAscii84)
    End Sub

    Private Sub btnAscii85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii85.Click
        btnAsciiClick(btnAscii85)
    End Sub

    Private Sub btnAscii86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii86.Click
        btnAsciiClick(btnAscii86)
    End Sub

    Private Sub btnAscii87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii87.Click
        btnAsciiClick(btnAscii87)
    End Sub

    Private Sub btnAscii88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii88.Click
        btnAsciiClick(btnAscii88)
    End Sub

    Private Sub btnAscii89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii89.Click
        btnAsciiClick(btnAscii89)
    End Sub

    Private Sub btnAscii90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii90.Click
        btnAsciiClick(btnAscii90)
    End Sub

    Private Sub btnAscii91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii91.Click
        btnAsciiClick(btnAscii91)
    End Sub

    Private Sub btnAscii92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii92.Click
        btnAsciiClick(btnAscii92)
    End Sub

    Private Sub btnAscii93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii93.Click
        btnAsciiClick(btnAscii93)
    End Sub

    Private Sub btnAscii94_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii94.Click
        btnAsciiClick(btnAscii94)
    End Sub

    Private Sub btnAscii95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii95.Click
        btnAsciiClick(btnAscii95)
    End Sub

    Private Sub btnAscii96_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii96.Click
        btnAsciiClick(btnAscii96)
    End Sub

    Private Sub btnAscii97_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii97.Click
        btnAsciiClick(btnAscii97)
    End Sub

    Private Sub btnAscii98_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii98.Click
        btnAsciiClick(btnAscii98)
    End Sub

    Private Sub btnAscii99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii99.Click
        btnAsciiClick(btnAscii99)
    End Sub

    Private Sub btnAscii100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii100.Click
        btnAsciiClick(btnAscii100)
    End Sub

    Private Sub btnAscii101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii101.Click
        btnAsciiClick(btnAscii101)
    End Sub

    Private Sub btnAscii102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii102.Click
        btnAsciiClick(btnAscii102)
    End Sub

    Private Sub btnAscii103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii103.Click
        btnAsciiClick(btnAscii103)
    End Sub

    Private Sub btnAscii104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii104.Click
        btnAsciiClick(btnAscii104)
    End Sub

    Private Sub btnAscii105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii105.Click
        btnAsciiClick(btnAscii105)
    End Sub

    Private Sub btnAscii106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii106.Click
        btnAsciiClick(btnAscii106)
    End Sub

    Private Sub btnAscii107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii107.Click
        btnAsciiClick(btnAscii107)
    End Sub

    Private Sub btnAscii108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii108.Click
        btnAsciiClick(btnAscii108)
    End Sub

    Private Sub btnAscii109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii109.Click
        btnAsciiClick(btnAscii109)
    End Sub

    Private Sub btnAscii110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii110.Click
        btnAsciiClick(btnAscii110)
    End Sub

    Private Sub btnAscii111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii111.Click
        btnAsciiClick(btnAscii111)
    End Sub

    Private Sub btnAscii112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii112.Click
        btnAsciiClick(btnAscii112)
    End Sub

    Private Sub btnAscii113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii113.Click
        btnAsciiClick(btnAscii113)
    End Sub

    Private Sub btnAscii114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii114.Click
        btnAsciiClick(btnAscii114)
    End Sub

    Private Sub btnAscii115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii115.Click
        btnAsciiClick(btnAscii115)
    End Sub

    Private Sub btnAscii116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii116.Click
        btnAsciiClick(btnAscii116)
    End Sub

    Private Sub btnAscii117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii117.Click
        btnAsciiClick(btnAscii117)
    End Sub

    Private Sub btnAscii118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii118.Click
        btnAsciiClick(btnAscii118)
    End Sub

    Private Sub btnAscii119_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii119.Click
        btnAsciiClick(btnAscii119)
    End Sub

    Private Sub btnAscii120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii120.Click
        btnAsciiClick(btnAscii120)
    End Sub

    Private Sub btnAscii121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii121.Click
        btnAsciiClick(btnAscii121)
    End Sub

    Private Sub btnAscii122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii122.Click
        btnAsciiClick(btnAscii122)
    End Sub

    Private Sub btnAscii123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii123.Click
        btnAsciiClick(btnAscii123)
    End Sub

    Private Sub btnAscii124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii124.Click
        btnAsciiClick(btnAscii124)
    End Sub

    Private Sub btnAscii125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii125.Click
        btnAsciiClick(btnAscii125)
    End Sub

    Private Sub btnAscii126_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii126.Click
        btnAsciiClick(btnAscii126)
    End Sub

    Private Sub btnAscii127_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii127.Click
        btnAsciiClick(btnAscii127)
    End Sub

    Private Sub btnAscii128_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii128.Click
        ' The 128 buttons and the 128 rows of stAsciiCode scanned by SetLabelAscii are separate
        ' lists. A button's Tag matches a row only when that row's column 0 equals the Tag text
        ' exactly, case included.
        btnAsciiClick(btnAscii128)
    End Sub

    ''' <summary>
    ''' Clears slot 3 of gTaskFlag when this form is disposed. A form opened with Show is disposed
    ''' when closed, but one opened with ShowDialog is only hidden, so there the flag stays set
    ''' until Dispose is called.
    ''' </summary>
    Private Sub frmCmd_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Only slot 3 of gTaskFlag is written, and every other entry keeps its value.
        gTaskFlag(3) = False
    End Sub
#End Region

    ''' <summary>
    ''' Shows in pLabel the name from column 1 of the first stAsciiCode row whose column 0 equals
    ''' the box text. stAsciiCode must have at least 128 rows and two columns, or the scan throws.
    ''' With duplicate codes, the earlier row wins. pLabel is typed as a TextBox, so only a TextBox
    ''' can be passed as the label.
    ''' </summary>
    Private Sub SetLabelAscii(ByVal pLabel As System.Windows.Forms.TextBox, ByVal pTextbox As System.Windows.Forms.TextBox)
        ' Set before the scan so that text with no match shows NUL rather than the previous name.
        pLabel.Text = "NUL"
        ' ii runs from 0 through 127, so at most 128 rows are read. If row 13 holds the box text,
        ' the loop stops at ii = 13 and rows 14 to 127 are never compared. With no match, every
        ' row is compared and the label keeps NUL.
        For ii As Integer = 0 To 127 Step 1
            ' The = comparison is case-sensitive under the default Option Compare Binary. The
            ' KeyPress handlers upper-case typed letters so that keyboard input reaches this
            ' comparison in upper case.
            If stAsciiCode(ii, 0) = pTextbox.Text Then
                ' The name is copied as stored, with no change of case, so the label shows column
                ' 1 exactly as the table holds it.
                pLabel.Text = stAsciiCode(ii, 1)
                Exit For
            End If
        Next
    End Sub


End Class
End Namespace
