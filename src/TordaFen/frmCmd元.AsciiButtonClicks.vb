' Lets the user fill a set of text boxes with characters, either by typing into them or by
' clicking one of 128 buttons, and keeps the cmbSize counter large enough to cover the box just
' filled. Each keypress is forced to upper case. Every text change is forwarded, with the box's
' paired label, to txAsciiLostFoucus with a final argument of 0, and every loss of focus with 1,
' while gaining focus goes to txAsciiGotFoucus. Every button click goes through btnAsciiClick,
' which writes the button's Tag into the box held in stActiveControl, may raise cmbSize, and then
' moves focus to the next tab stop. Because the write raises TextChanged and the focus move raises
' the focus handlers, one click leads to the same helper calls that typing and tabbing would.
' SetLabelAscii looks up a box's text in stAsciiCode and shows the matching entry, or "NUL" when
' none matches, and disposing the form clears the TASK_CMDEDIT entry of gTaskFlag.
Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The text box that every button click writes into; btnAsciiClick reads it and never assigns
    ''' it. If it is Nothing when a button is clicked, the first access throws, the empty Catch in
    ''' btnAsciiClick swallows the exception, and the click has no effect.
    ''' </summary>
    Dim stActiveControl As TextBox
    ''' <summary>
    ''' Counter that btnAsciiClick raises, never lowers, when a box whose Tag is greater than the
    ''' current value is filled. Declared WithEvents, so handlers elsewhere in the class can react
    ''' to its changes.
    ''' </summary>
    Friend WithEvents cmbSize As NumericUpDown

    ''' <summary>
    ''' Runs on each change to the text, including the change btnAsciiClick makes when it writes a
    ''' button's Tag, so the helper sees the new character before focus moves on. Box 25 has only
    ''' this handler here, passing 0 as the other text-change handlers do.
    ''' </summary>
    Private Sub txAscii25_TextChanged(sender As Object, e As EventArgs) Handles txAscii25.TextChanged
        txAsciiLostFoucus(lblAscii25, txAscii25, 0)
    End Sub

    ''' <summary>
    ''' Boxes 26 to 30 each have the same four handlers, differing only in which box and label they
    ''' pass. Focus gain sends just the box, with no label and no flag.
    ''' </summary>
    Private Sub txAscii26_GotFocus(sender As Object, e As EventArgs) Handles txAscii26.GotFocus
        txAsciiGotFoucus(txAscii26)
    End Sub

    ''' <summary>
    ''' Assigning KeyChar replaces the character before the box inserts it, so typed letters land in
    ''' upper case, using the current culture's casing rules. Text written by btnAsciiClick does not
    ''' pass through KeyPress, so button Tags are stored exactly as they are.
    ''' </summary>
    Private Sub txAscii26_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii26.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Sends 1 as the last argument, which separates a focus loss from a text change (0) in the
    ''' shared helper. The same helper therefore runs twice for a typed edit, once on each change
    ''' and once when the user leaves the box.
    ''' </summary>
    Private Sub txAscii26_LostFocus(sender As Object, e As EventArgs) Handles txAscii26.LostFocus
        txAsciiLostFoucus(lblAscii26, txAscii26, 1)
    End Sub

    ''' <summary>
    ''' Runs alongside the KeyPress upper-casing: the KeyPress handler changes the character first,
    ''' so the text this handler sees already holds the upper-cased character.
    ''' </summary>
    Private Sub txAscii26_TextChanged(sender As Object, e As EventArgs) Handles txAscii26.TextChanged
        txAsciiLostFoucus(lblAscii26, txAscii26, 0)
    End Sub

    Private Sub txAscii27_GotFocus(sender As Object, e As EventArgs) Handles txAscii27.GotFocus
        txAsciiGotFoucus(txAscii27)
    End Sub

    Private Sub txAscii27_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii27.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii27_LostFocus(sender As Object, e As EventArgs) Handles txAscii27.LostFocus
        txAsciiLostFoucus(lblAscii27, txAscii27, 1)
    End Sub

    Private Sub txAscii27_TextChanged(sender As Object, e As EventArgs) Handles txAscii27.TextChanged
        txAsciiLostFoucus(lblAscii27, txAscii27, 0)
    End Sub


    ''' <summary>
    ''' Boxes 28, 29 and 30 repeat the pattern of 26 and 27. A new box needs all four handlers, or
    ''' it will skip the upper-casing or one of the helper calls.
    ''' </summary>
    Private Sub txAscii28_GotFocus(sender As Object, e As EventArgs) Handles txAscii28.GotFocus
        txAsciiGotFoucus(txAscii28)
    End Sub

    Private Sub txAscii28_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii28.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii28_LostFocus(sender As Object, e As EventArgs) Handles txAscii28.LostFocus
        txAsciiLostFoucus(lblAscii28, txAscii28, 1)
    End Sub

    Private Sub txAscii28_TextChanged(sender As Object, e As EventArgs) Handles txAscii28.TextChanged
        txAsciiLostFoucus(lblAscii28, txAscii28, 0)
    End Sub

    Private Sub txAscii29_GotFocus(sender As Object, e As EventArgs) Handles txAscii29.GotFocus
        txAsciiGotFoucus(txAscii29)
    End Sub

    Private Sub txAscii29_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii29.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii29_LostFocus(sender As Object, e As EventArgs) Handles txAscii29.LostFocus
        txAsciiLostFoucus(lblAscii29, txAscii29, 1)
    End Sub

    Private Sub txAscii29_TextChanged(sender As Object, e As EventArgs) Handles txAscii29.TextChanged
        txAsciiLostFoucus(lblAscii29, txAscii29, 0)
    End Sub

    Private Sub txAscii30_GotFocus(sender As Object, e As EventArgs) Handles txAscii30.GotFocus
        txAsciiGotFoucus(txAscii30)
    End Sub

    Private Sub txAscii30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii30.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii30_LostFocus(sender As Object, e As EventArgs) Handles txAscii30.LostFocus
        txAsciiLostFoucus(lblAscii30, txAscii30, 1)
    End Sub

    Private Sub txAscii30_TextChanged(sender As Object, e As EventArgs) Handles txAscii30.TextChanged
        txAsciiLostFoucus(lblAscii30, txAscii30, 0)
    End Sub
    ''' <summary>
    ''' Shared body of all 128 button handlers. Steps run in order: write the Tag into the active
    ''' box, maybe raise cmbSize, then advance focus. Any exception ends the remaining steps
    ''' silently, so the text can already be written while cmbSize and focus stay unchanged.
    ''' </summary>
    Private Sub btnAsciiClick(pButton As Button)
        Try
            ' Tag is an Object, converted to text by late binding. The assignment raises the box's
            ' TextChanged at once, so txAsciiLostFoucus with 0 runs before the size check below.
            stActiveControl.Text = pButton.Tag

            ' txAscii31 is the one box that does not raise cmbSize or pass focus on, so repeated
            ' clicks keep overwriting it while the user stays there.
            If stActiveControl.Name <> "txAscii31" Then
                ' Both Tags are compared numerically through late binding. Example: a box Tag of
                ' 12 with cmbSize at 8 gives 12 > 8 and 8 < 30, so cmbSize becomes 12. A Tag of 5
                ' leaves it at 8, and once cmbSize reaches 30 or more it is never changed here. A
                ' Tag that cannot be read as a number throws, and the Catch ends the click.
                If stActiveControl.Tag > cmbSize.Value AndAlso cmbSize.Value < 30 Then
                    ' NumericUpDown.Value throws if the new value lies outside its
                    ' Minimum..Maximum range. That exception is also swallowed, and focus then
                    ' does not advance.
                    cmbSize.Value = stActiveControl.Tag
                End If
                ' The arguments mean: move forward, stop only at tab stops, include nested
                ' children, and wrap past the last control. Leaving the box raises its LostFocus,
                ' which sends the 1 flag to the helper, and entering the next box raises its
                ' GotFocus.
                Me.SelectNextControl(stActiveControl, True, True, True, True)
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Each button passes itself, so the character written is whatever its Tag holds, not anything
    ''' taken from its caption or name. Buttons 1 to 128 differ only in which button they pass.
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

    Private Sub btnAscii9_Click(sender As Object, e As EventArgs) Handles btnAscii9.Click
        btnAsciiClick(btnAscii9)
    End Sub

    Private Sub btnAscii10_Click(sender As Object, e As EventArgs) Handles btnAscii10.Click
        btnAsciiClick(btnAscii10)
    End Sub

    Private Sub btnAscii11_Click(sender As Object, e As EventArgs) Handles btnAscii11.Click
        btnAsciiClick(btnAscii11)
    End Sub

    Private Sub btnAscii12_Click(sender As Object, e As EventArgs) Handles btnAscii12.Click
        btnAsciiClick(btnAscii12)
    End Sub

    Private Sub btnAscii13_Click(sender As Object, e As EventArgs) Handles btnAscii13.Click
        btnAsciiClick(btnAscii13)
    End Sub

    Private Sub btnAscii14_Click(sender As Object, e As EventArgs) Handles btnAscii14.Click
        btnAsciiClick(btnAscii14)
    End Sub

    Private Sub btnAscii15_Click(sender As Object, e As EventArgs) Handles btnAscii15.Click
        btnAsciiClick(btnAscii15)
    End Sub

    Private Sub btnAscii16_Click(sender As Object, e As EventArgs) Handles btnAscii16.Click
        btnAsciiClick(btnAscii16)
    End Sub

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

    Private Sub btnAscii25_Click(sender As Object, e As EventArgs) Handles btnAscii25.Click
        btnAsciiClick(btnAscii25)
    End Sub

    Private Sub btnAscii26_Click(sender As Object, e As EventArgs) Handles btnAscii26.Click
        btnAsciiClick(btnAscii26)
    End Sub

    Private Sub btnAscii27_Click(sender As Object, e As EventArgs) Handles btnAscii27.Click
        btnAsciiClick(btnAscii27)
    End Sub

    Private Sub btnAscii28_Click(sender As Object, e As EventArgs) Handles btnAscii28.Click
        btnAsciiClick(btnAscii28)
    End Sub

    Private Sub btnAscii29_Click(sender As Object, e As EventArgs) Handles btnAscii29.Click
        btnAsciiClick(btnAscii29)
    End Sub

    Private Sub btnAscii30_Click(sender As Object, e As EventArgs) Handles btnAscii30.Click
        btnAsciiClick(btnAscii30)
    End Sub

    ''' <summary>
    ''' Adding or removing a button needs only a handler like these plus a Tag on the button;
    ''' btnAsciiClick needs no change, since it relies on the Tag and never on the button's number.
    ''' </summary>
    Private Sub btnAscii31_Click(sender As Object, e As EventArgs) Handles btnAscii31.Click
        btnAsciiClick(btnAscii31)
    End Sub

    Private Sub btnAscii32_Click(sender As Object, e As EventArgs) Handles btnAscii32.Click
        btnAsciiClick(btnAscii32)
    End Sub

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

    Private Sub btnAscii41_Click(sender As Object, e As EventArgs) Handles btnAscii41.Click
        btnAsciiClick(btnAscii41)
    End Sub

    Private Sub btnAscii42_Click(sender As Object, e As EventArgs) Handles btnAscii42.Click
        btnAsciiClick(btnAscii42)
    End Sub

    Private Sub btnAscii43_Click(sender As Object, e As EventArgs) Handles btnAscii43.Click
        btnAsciiClick(btnAscii43)
    End Sub

    Private Sub btnAscii44_Click(sender As Object, e As EventArgs) Handles btnAscii44.Click
        btnAsciiClick(btnAscii44)
    End Sub

    Private Sub btnAscii45_Click(sender As Object, e As EventArgs) Handles btnAscii45.Click
        btnAsciiClick(btnAscii45)
    End Sub

    Private Sub btnAscii46_Click(sender As Object, e As EventArgs) Handles btnAscii46.Click
        btnAsciiClick(btnAscii46)
    End Sub

    Private Sub btnAscii47_Click(sender As Object, e As EventArgs) Handles btnAscii47.Click
        btnAsciiClick(btnAscii47)
    End Sub

    Private Sub btnAscii48_Click(sender As Object, e As EventArgs) Handles btnAscii48.Click
        btnAsciiClick(btnAscii48)
    End Sub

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

    Private Sub btnAscii57_Click(sender As Object, e As EventArgs) Handles btnAscii57.Click
        btnAsciiClick(btnAscii57)
    End Sub

    Private Sub btnAscii58_Click(sender As Object, e As EventArgs) Handles btnAscii58.Click
        btnAsciiClick(btnAscii58)
    End Sub

    Private Sub btnAscii59_Click(sender As Object, e As EventArgs) Handles btnAscii59.Click
        btnAsciiClick(btnAscii59)
    End Sub

    Private Sub btnAscii60_Click(sender As Object, e As EventArgs) Handles btnAscii60.Click
        btnAsciiClick(btnAscii60)
    End Sub

    Private Sub btnAscii61_Click(sender As Object, e As EventArgs) Handles btnAscii61.Click
        btnAsciiClick(btnAscii61)
    End Sub

    Private Sub btnAscii62_Click(sender As Object, e As EventArgs) Handles btnAscii62.Click
        btnAsciiClick(btnAscii62)
    End Sub

    Private Sub btnAscii63_Click(sender As Object, e As EventArgs) Handles btnAscii63.Click
        btnAsciiClick(btnAscii63)
    End Sub

    Private Sub btnAscii64_Click(sender As Object, e As EventArgs) Handles btnAscii64.Click
        btnAsciiClick(btnAscii64)
    End Sub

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

    Private Sub btnAscii72_Click(sender As Object, e As EventArgs) Handles btnAscii72.Click
        btnAsciiClick(btnAscii72)
    End Sub

    Private Sub btnAscii73_Click(sender As Object, e As EventArgs) Handles btnAscii73.Click
        btnAsciiClick(btnAscii73)
    End Sub

    Private Sub btnAscii74_Click(sender As Object, e As EventArgs) Handles btnAscii74.Click
        btnAsciiClick(btnAscii74)
    End Sub

    Private Sub btnAscii75_Click(sender As Object, e As EventArgs) Handles btnAscii75.Click
        btnAsciiClick(btnAscii75)
    End Sub

    Private Sub btnAscii76_Click(sender As Object, e As EventArgs) Handles btnAscii76.Click
        btnAsciiClick(btnAscii76)
    End Sub

    Private Sub btnAscii77_Click(sender As Object, e As EventArgs) Handles btnAscii77.Click
        btnAsciiClick(btnAscii77)
    End Sub

    Private Sub btnAscii78_Click(sender As Object, e As EventArgs) Handles btnAscii78.Click
        btnAsciiClick(btnAscii78)
    End Sub

    Private Sub btnAscii79_Click(sender As Object, e As EventArgs) Handles btnAscii79.Click
        btnAsciiClick(btnAscii79)
    End Sub

    Private Sub btnAscii80_Click(sender As Object, e As EventArgs) Handles btnAscii80.Click
        btnAsciiClick(btnAscii80)
    End Sub

    Private Sub btnAscii81_Click(sender As Object, e As EventArgs) Handles btnAscii81.Click
        btnAsciiClick(btnAscii81)
    End Sub

    Private Sub btnAscii82_Click(sender As Object, e As EventArgs) Handles btnAscii82.Click
        btnAsciiClick(btnAscii82)
    End Sub

    Private Sub btnAscii83_Click(sender As Object, e As EventArgs) Handles btnAscii83.Click
        btnAsciiClick(btnAscii83)
    End Sub

    Private Sub btnAscii84_Click(sender As Object, e As EventArgs) Handles btnAscii84.Click
        btnAsciiClick(btnAscii84)
    End Sub

    Private Sub btnAscii85_Click(sender As Object, e As EventArgs) Handles btnAscii85.Click
        btnAsciiClick(btnAscii85)
    End Sub

    Private Sub btnAscii86_Click(sender As Object, e As EventArgs) Handles btnAscii86.Click
        btnAsciiClick(btnAscii86)
    End Sub

    Private Sub btnAscii87_Click(sender As Object, e As EventArgs) Handles btnAscii87.Click
        btnAsciiClick(btnAscii87)
    End Sub

    Private Sub btnAscii88_Click(sender As Object, e As EventArgs) Handles btnAscii88.Click
        btnAsciiClick(btnAscii88)
    End Sub

    Private Sub btnAscii89_Click(sender As Object, e As EventArgs) Handles btnAscii89.Click
        btnAsciiClick(btnAscii89)
    End Sub

    Private Sub btnAscii90_Click(sender As Object, e As EventArgs) Handles btnAscii90.Click
        btnAsciiClick(btnAscii90)
    End Sub

    Private Sub btnAscii91_Click(sender As Object, e As EventArgs) Handles btnAscii91.Click
        btnAsciiClick(btnAscii91)
    End Sub

    Private Sub btnAscii92_Click(sender As Object, e As EventArgs) Handles btnAscii92.Click
        btnAsciiClick(btnAscii92)
    End Sub

    Private Sub btnAscii93_Click(sender As Object, e As EventArgs) Handles btnAscii93.Click
        btnAsciiClick(btnAscii93)
    End Sub

    Private Sub btnAscii94_Click(sender As Object, e As EventArgs) Handles btnAscii94.Click
        btnAsciiClick(btnAscii94)
    End Sub

    Private Sub btnAscii95_Click(sender As Object, e As EventArgs) Handles btnAscii95.Click
        btnAsciiClick(btnAscii95)
    End Sub

    Private Sub btnAscii96_Click(sender As Object, e As EventArgs) Handles btnAscii96.Click
        btnAsciiClick(btnAscii96)
    End Sub

    Private Sub btnAscii97_Click(sender As Object, e As EventArgs) Handles btnAscii97.Click
        btnAsciiClick(btnAscii97)
    End Sub

    Private Sub btnAscii98_Click(sender As Object, e As EventArgs) Handles btnAscii98.Click
        btnAsciiClick(btnAscii98)
    End Sub

    Private Sub btnAscii99_Click(sender As Object, e As EventArgs) Handles btnAscii99.Click
        btnAsciiClick(btnAscii99)
    End Sub

    Private Sub btnAscii100_Click(sender As Object, e As EventArgs) Handles btnAscii100.Click
        btnAsciiClick(btnAscii100)
    End Sub

    Private Sub btnAscii101_Click(sender As Object, e As EventArgs) Handles btnAscii101.Click
        btnAsciiClick(btnAscii101)
    End Sub

    Private Sub btnAscii102_Click(sender As Object, e As EventArgs) Handles btnAscii102.Click
        btnAsciiClick(btnAscii102)
    End Sub

    Private Sub btnAscii103_Click(sender As Object, e As EventArgs) Handles btnAscii103.Click
        btnAsciiClick(btnAscii103)
    End Sub

    Private Sub btnAscii104_Click(sender As Object, e As EventArgs) Handles btnAscii104.Click
        btnAsciiClick(btnAscii104)
    End Sub

    Private Sub btnAscii105_Click(sender As Object, e As EventArgs) Handles btnAscii105.Click
        btnAsciiClick(btnAscii105)
    End Sub

    Private Sub btnAscii106_Click(sender As Object, e As EventArgs) Handles btnAscii106.Click
        btnAsciiClick(btnAscii106)
    End Sub

    Private Sub btnAscii107_Click(sender As Object, e As EventArgs) Handles btnAscii107.Click
        btnAsciiClick(btnAscii107)
    End Sub

    Private Sub btnAscii108_Click(sender As Object, e As EventArgs) Handles btnAscii108.Click
        btnAsciiClick(btnAscii108)
    End Sub

    Private Sub btnAscii109_Click(sender As Object, e As EventArgs) Handles btnAscii109.Click
        btnAsciiClick(btnAscii109)
    End Sub

    Private Sub btnAscii110_Click(sender As Object, e As EventArgs) Handles btnAscii110.Click
        btnAsciiClick(btnAscii110)
    End Sub

    Private Sub btnAscii111_Click(sender As Object, e As EventArgs) Handles btnAscii111.Click
        btnAsciiClick(btnAscii111)
    End Sub

    Private Sub btnAscii112_Click(sender As Object, e As EventArgs) Handles btnAscii112.Click
        btnAsciiClick(btnAscii112)
    End Sub

    Private Sub btnAscii113_Click(sender As Object, e As EventArgs) Handles btnAscii113.Click
        btnAsciiClick(btnAscii113)
    End Sub

    Private Sub btnAscii114_Click(sender As Object, e As EventArgs) Handles btnAscii114.Click
        btnAsciiClick(btnAscii114)
    End Sub

    Private Sub btnAscii115_Click(sender As Object, e As EventArgs) Handles btnAscii115.Click
        btnAsciiClick(btnAscii115)
    End Sub

    Private Sub btnAscii116_Click(sender As Object, e As EventArgs) Handles btnAscii116.Click
        btnAsciiClick(btnAscii116)
    End Sub

    Private Sub btnAscii117_Click(sender As Object, e As EventArgs) Handles btnAscii117.Click
        btnAsciiClick(btnAscii117)
    End Sub

    Private Sub btnAscii118_Click(sender As Object, e As EventArgs) Handles btnAscii118.Click
        btnAsciiClick(btnAscii118)
    End Sub

    Private Sub btnAscii119_Click(sender As Object, e As EventArgs) Handles btnAscii119.Click
        btnAsciiClick(btnAscii119)
    End Sub

    Private Sub btnAscii120_Click(sender As Object, e As EventArgs) Handles btnAscii120.Click
        btnAsciiClick(btnAscii120)
    End Sub

    Private Sub btnAscii121_Click(sender As Object, e As EventArgs) Handles btnAscii121.Click
        btnAsciiClick(btnAscii121)
    End Sub

    Private Sub btnAscii122_Click(sender As Object, e As EventArgs) Handles btnAscii122.Click
        btnAsciiClick(btnAscii122)
    End Sub

    Private Sub btnAscii123_Click(sender As Object, e As EventArgs) Handles btnAscii123.Click
        btnAsciiClick(btnAscii123)
    End Sub

    Private Sub btnAscii124_Click(sender As Object, e As EventArgs) Handles btnAscii124.Click
        btnAsciiClick(btnAscii124)
    End Sub

    Private Sub btnAscii125_Click(sender As Object, e As EventArgs) Handles btnAscii125.Click
        btnAsciiClick(btnAscii125)
    End Sub

    Private Sub btnAscii126_Click(sender As Object, e As EventArgs) Handles btnAscii126.Click
        btnAsciiClick(btnAscii126)
    End Sub

    Private Sub btnAscii127_Click(sender As Object, e As EventArgs) Handles btnAscii127.Click
        btnAsciiClick(btnAscii127)
    End Sub

    ''' <summary>
    ''' Last of the button handlers. Like the others, it depends on stActiveControl already pointing
    ''' at a box, or nothing is written.
    ''' </summary>
    Private Sub btnAscii128_Click(sender As Object, e As EventArgs) Handles btnAscii128.Click
        btnAsciiClick(btnAscii128)
    End Sub
    ''' <summary>
    ''' Clears the TASK_CMDEDIT entry when the form is disposed, however it was closed, so code that
    ''' reads that flag sees False once the form is gone.
    ''' </summary>
    Private Sub frmCmd_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_CMDEDIT) = False
    End Sub
    ''' <summary>
    ''' Shows in pLabel (a TextBox, despite the parameter name) the column-1 entry of the first
    ''' stAsciiCode row whose column 0 equals pTextbox's text. Rows 0 to 127 are read, so
    ''' stAsciiCode needs at least 128 rows and two columns, or the indexing throws; there is no
    ''' Catch here.
    ''' </summary>
    Private Sub SetLabelAscii(pLabel As TextBox, pTextbox As TextBox)
        Dim i As Integer

        ' Set before the search so the label shows "NUL" when no row matches, and also so that no
        ' earlier label text survives a failed lookup.
        pLabel.Text = "NUL"
        For i = 0 To 127
            ' An exact string comparison of the whole text against each row in index order.
            ' Example: if rows 3 and 40 both hold the text in column 0, only row 3 is used.
            If stAsciiCode(i, 0) = pTextbox.Text Then
                pLabel.Text = stAsciiCode(i, 1)

                ' Leaving on the first match keeps the found entry from being overwritten and
                ' skips the rest of the table.
                Exit Sub
            End If
        Next

    End Sub
End Class
End Namespace
