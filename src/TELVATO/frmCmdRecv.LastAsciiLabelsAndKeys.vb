Namespace TELVATO
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    Private Sub lblAscii23_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii23.KeyPress

    End Sub
    ''' <summary>
    ''' For every position N, the LostFocus and TextChanged handlers pass the matching lblAsciiN and
    ''' txAsciiN pair. When copying a handler from a neighbouring position, rename both controls, or
    ''' one box's events would reach another position's companion control.
    ''' </summary>
    Private Sub lblAscii23_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii23.LostFocus
        ' The test is for exactly 2, so LoadFlag values of 0, 1, 3, negative numbers or any other
        ' value all drop the event. Editing reaches lblAsciiLostFoucus only while LoadFlag holds
        ' 2.
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' lblAsciiLostFoucus serves both LostFocus and TextChanged, told apart only by the last
        ' argument: 1 when focus leaves the box, 0 on every text change. Keep this pairing when
        ' adding a position, because swapping the values would route an event down the other path.
        lblAsciiLostFoucus(lblAscii23, txAscii23, 1)
    End Sub

    ''' <summary>
    ''' If the text changes three times before focus leaves, lblAsciiLostFoucus runs three times
    ''' with 0 and then once with 1 from the LostFocus handler above. This assumes LoadFlag stays 2
    ''' the whole time.
    ''' </summary>
    Private Sub lblAscii23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii23.TextChanged
        ' This guard repeats the LostFocus check on its own. In the handlers shown, each call to
        ' lblAsciiLostFoucus sits behind its own copy of the test, so a new position needs the
        ' guard in both handlers.
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' TextChanged fires on every edit, including text set from code. This call therefore runs
        ' far more often than the LostFocus one, and only the LoadFlag check above holds it back.
        lblAsciiLostFoucus(lblAscii23, txAscii23, 0)
    End Sub


    ''' <summary>
    ''' GotFocus has no LoadFlag check, so lblAsciiGotFoucus runs whenever the box gains focus, even
    ''' before LoadFlag reaches 2.
    ''' </summary>
    Private Sub lblAscii24_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii24.GotFocus
        ' The same lblAscii24 and txAscii24 pair goes to lblAsciiGotFoucus here and to
        ' lblAsciiLostFoucus below. Entering the box and leaving it therefore act on one pair of
        ' controls.
        lblAsciiGotFoucus(lblAscii24, txAscii24)
    End Sub

    Private Sub lblAscii24_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii24.KeyPress

    End Sub
    Private Sub lblAscii24_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii24.LostFocus
        ' An event dropped here is not stored or replayed. A focus change that happens before
        ' LoadFlag becomes 2 never reaches lblAsciiLostFoucus, even after loading completes.
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        lblAsciiLostFoucus(lblAscii24, txAscii24, 1)
    End Sub

    Private Sub lblAscii24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii24.TextChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' The 0 flag here and the 1 flag in the LostFocus handler are the only difference between
        ' the two routes into lblAsciiLostFoucus for position 24.
        lblAsciiLostFoucus(lblAscii24, txAscii24, 0)
    End Sub


    Private Sub lblAscii25_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii25.GotFocus
        ' lblAscii25 forwards to the shared helper with its own pair and does no work of its own.
        ' Change how focus entry behaves in lblAsciiGotFoucus rather than in this handler.
        lblAsciiGotFoucus(lblAscii25, txAscii25)
    End Sub

    Private Sub lblAscii25_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii25.KeyPress

    End Sub
    Private Sub lblAscii25_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii25.LostFocus
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' Position 25 follows the same pattern as 23 and 24: label, matching text control, then 1
        ' for focus leaving.
        lblAsciiLostFoucus(lblAscii25, txAscii25, 1)
    End Sub

    Private Sub lblAscii25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii25.TextChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        lblAsciiLostFoucus(lblAscii25, txAscii25, 0)
    End Sub


    Private Sub lblAscii26_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii26.GotFocus
        ' Because GotFocus has no guard, lblAsciiGotFoucus for position 26 can run while the
        ' guarded LostFocus and TextChanged handlers are still discarding events. One helper can
        ' then act while the other stays silent.
        lblAsciiGotFoucus(lblAscii26, txAscii26)
    End Sub

    Private Sub lblAscii26_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii26.KeyPress

    End Sub
    Private Sub lblAscii26_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii26.LostFocus
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        lblAsciiLostFoucus(lblAscii26, txAscii26, 1)
    End Sub

    Private Sub lblAscii26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii26.TextChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' The TextChanged flag for position 26 is 0, matching every other TextChanged handler in
        ' this run.
        lblAsciiLostFoucus(lblAscii26, txAscii26, 0)
    End Sub


    ''' <summary>
    ''' The sender is declared as Object rather than System.Object. Both name the same type, so this
    ''' handler binds and behaves like its neighbours.
    ''' </summary>
    Private Sub lblAscii27_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii27.GotFocus
        lblAsciiGotFoucus(lblAscii27, txAscii27)
    End Sub

    Private Sub lblAscii27_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii27.KeyPress

    End Sub
    Private Sub lblAscii27_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii27.LostFocus
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        lblAsciiLostFoucus(lblAscii27, txAscii27, 1)
    End Sub

    Private Sub lblAscii27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii27.TextChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' Text changes on lblAscii27 reach lblAsciiLostFoucus with 0 only when LoadFlag equals 2,
        ' the same condition the LostFocus handler uses.
        lblAsciiLostFoucus(lblAscii27, txAscii27, 0)
    End Sub


    Private Sub lblAscii28_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii28.GotFocus
        lblAsciiGotFoucus(lblAscii28, txAscii28)
    End Sub

    Private Sub lblAscii28_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii28.KeyPress

    End Sub
    Private Sub lblAscii28_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii28.LostFocus
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        lblAsciiLostFoucus(lblAscii28, txAscii28, 1)
    End Sub

    Private Sub lblAscii28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii28.TextChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        lblAsciiLostFoucus(lblAscii28, txAscii28, 0)
    End Sub


    Private Sub lblAscii29_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii29.GotFocus
        ' Position 29 repeats the pairing rule: lblAscii29 always goes with txAscii29, in all
        ' three of its forwarding calls.
        lblAsciiGotFoucus(lblAscii29, txAscii29)
    End Sub

    Private Sub lblAscii29_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii29.KeyPress

    End Sub
    Private Sub lblAscii29_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii29.LostFocus
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        lblAsciiLostFoucus(lblAscii29, txAscii29, 1)
    End Sub

    Private Sub lblAscii29_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii29.TextChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        lblAsciiLostFoucus(lblAscii29, txAscii29, 0)
    End Sub

    ''' <summary>
    ''' Each handler in this run of positions forwards to one of two shared helpers,
    ''' lblAsciiGotFoucus or lblAsciiLostFoucus, and does nothing else. Changes to behaviour
    ''' therefore belong in those helpers.
    ''' </summary>
    Private Sub lblAscii30_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii30.GotFocus
        lblAsciiGotFoucus(lblAscii30, txAscii30)
    End Sub

    Private Sub lblAscii30_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii30.KeyPress

    End Sub
    Private Sub lblAscii30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii30.LostFocus
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        lblAsciiLostFoucus(lblAscii30, txAscii30, 1)
    End Sub

    Private Sub lblAscii30_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii30.TextChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' Position 30 passes 0 on a text change like the others. Any change to how
        ' lblAsciiLostFoucus reads its last argument affects every position at once.
        lblAsciiLostFoucus(lblAscii30, txAscii30, 0)
    End Sub



    ''' <summary>
    ''' Each key button passes only itself to btnAsciiClick, and nothing else in these handlers
    ''' tells the buttons apart. A new key needs just its own Click handler making the same call
    ''' with itself as the argument.
    ''' </summary>
    Private Sub btnKey69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey69.Click
        ' btnAsciiClick receives the button object itself. Whatever it does depends on that
        ' control's own properties, since no other value is passed from here.
        btnAsciiClick(btnKey69)
    End Sub

    Private Sub btnKey76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey76.Click
        btnAsciiClick(btnKey76)
    End Sub

    Private Sub btnKey83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey83.Click
        btnAsciiClick(btnKey83)
    End Sub

    Private Sub btnKey90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey90.Click
        btnAsciiClick(btnKey90)
    End Sub

    ''' <summary>
    ''' btnKey103 through btnKey117 follow the same one-line form: the button raising Click is the
    ''' same one passed on to btnAsciiClick.
    ''' </summary>
    Private Sub btnKey103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey103.Click
        btnAsciiClick(btnKey103)
    End Sub

    Private Sub btnKey110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey110.Click
        btnAsciiClick(btnKey110)
    End Sub

    Private Sub btnKey117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey117.Click
        btnAsciiClick(btnKey117)
    End Sub

    ''' <summary>
    ''' These handlers are not in numeric order, and btnKey74 comes after btnKey117. Search by name
    ''' rather than by position when editing or adding a key.
    ''' </summary>
    Private Sub btnKey74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey74.Click
        btnAsciiClick(btnKey74)
    End Sub

    Private Sub btnKey81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey81.Click
        btnAsciiClick(btnKey81)
    End Sub

    Private Sub btnKey88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey88.Click
        btnAsciiClick(btnKey88)
    End Sub

    Private Sub btnKey95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey95.Click
        ' btnKey95 closes the set of key handlers. Each one differs only in the control named in
        ' its Handles clause and in its argument, and the two must name the same button.
        btnAsciiClick(btnKey95)
    End Sub



    Private Sub cmbSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSize.ValueChanged

    End Sub

End Class
End Namespace
