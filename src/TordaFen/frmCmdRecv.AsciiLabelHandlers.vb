Namespace TordaFen
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

#Region "設定値変更処理 [lblAsciiセット中のイベント]"
    ''' <summary>
    ''' The pair passes 1 from LostFocus and 0 from TextChanged to the same helper. The third
    ''' argument is the only thing that tells lblAsciiLostFoucus which event called it.
    ''' </summary>
    Private Sub lblAscii13_LostFocus(sender As Object, e As EventArgs) Handles lblAscii13.LostFocus
        ' LoadFlag is 0 from the start of the Load handler until just before mClearDiffFlag, so a
        ' LostFocus raised while the form is still being filled stops here.
        If LoadFlag = 2 Then
            ' The partner box is txAscii13, which LoadMe fills from dt(12) and SaveMe copies back
            ' to dt(12), so this pair works on the thirteenth data slot of the entry.
            lblAsciiLostFoucus(lblAscii13, txAscii13, 1)
        End If
    End Sub

    ''' <summary>
    ''' TextChanged fires on every edit and also when code assigns Text. The LoadFlag check keeps
    ''' values written while LoadFlag is not 2 from reaching lblAsciiLostFoucus.
    ''' </summary>
    Private Sub lblAscii13_TextChanged(sender As Object, e As EventArgs) Handles lblAscii13.TextChanged
        ' This label is also written from elsewhere: txAsciiLostFoucus sets lblAscii13.Text
        ' whenever txAscii13 changes or loses focus, so edits to txAscii13 reach this handler.
        ' LoadMe fills txAscii13 while LoadFlag is 0, so the label writes that loading causes end
        ' at this check.
        If LoadFlag = 2 Then
            ' txAsciiLostFoucus first clears the label and then writes the matched text, so one
            ' lookup can raise this handler twice. For example, a label that already holds a match
            ' and is looked up again fires once for "" and once for the restored text, and both
            ' calls pass 0.
            lblAsciiLostFoucus(lblAscii13, txAscii13, 0)
        End If
    End Sub

    ''' <summary>
    ''' Unlike LostFocus and TextChanged, GotFocus is not gated by LoadFlag. lblAsciiGotFoucus runs
    ''' whatever LoadFlag holds.
    ''' </summary>
    Private Sub lblAscii14_GotFocus(sender As Object, e As EventArgs) Handles lblAscii14.GotFocus
        ' The label box is passed first and txAscii14 second, the same pairing the LostFocus and
        ' TextChanged handlers use.
        lblAsciiGotFoucus(lblAscii14, txAscii14)
    End Sub

    ''' <summary>
    ''' txAscii14_KeyPress upper-cases each typed character, but this handler leaves e unchanged, so
    ''' letters typed into lblAscii14 keep their case.
    ''' </summary>
    Private Sub lblAscii14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii14.KeyPress

    End Sub

    ''' <summary>
    ''' Boxes 14 through 30 repeat the same four handlers: GotFocus ungated, an empty KeyPress,
    ''' LostFocus with 1 and TextChanged with 0. A change to one box's behaviour has to be made in
    ''' every copy.
    ''' </summary>
    Private Sub lblAscii14_LostFocus(sender As Object, e As EventArgs) Handles lblAscii14.LostFocus
        ' A LostFocus that arrives while LoadFlag is 0 is dropped here, and nothing in the Load
        ' handler calls the helper again for this box once LoadFlag becomes 2.
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii14, txAscii14, 1)
        End If
    End Sub

    Private Sub lblAscii14_TextChanged(sender As Object, e As EventArgs) Handles lblAscii14.TextChanged
        ' Leaving txAscii14 also lands here. txAscii14_LostFocus calls txAsciiLostFoucus in mode
        ' 1, which rewrites this label, so a focus change on the partner box produces calls with
        ' 0, not 1. For example, text "7" is looked up as "07", and the resulting label change
        ' arrives here.
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii14, txAscii14, 0)
        End If
    End Sub

    Private Sub lblAscii15_GotFocus(sender As Object, e As EventArgs) Handles lblAscii15.GotFocus
        ' LoadMe fills txAscii15 from dt(14), but neither LoadMe nor SaveMe touches lblAscii15
        ' directly.
        lblAsciiGotFoucus(lblAscii15, txAscii15)
    End Sub

    Private Sub lblAscii15_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii15.KeyPress

    End Sub

    Private Sub lblAscii15_LostFocus(sender As Object, e As EventArgs) Handles lblAscii15.LostFocus
        If LoadFlag = 2 Then
            ' SaveMe stores only txAscii15's text in dt(14). Whatever the helper leaves in
            ' lblAscii15 is not copied into gRecvCmdTBL by SaveMe.
            lblAsciiLostFoucus(lblAscii15, txAscii15, 1)
        End If
    End Sub

    Private Sub lblAscii15_TextChanged(sender As Object, e As EventArgs) Handles lblAscii15.TextChanged
        If LoadFlag = 2 Then
            ' btnClearData writes "20" to every txAscii box after loading, when LoadFlag is 2.
            ' Each box whose text was not already "20" then drives its label and this handler,
            ' while a box that already holds "20" raises no TextChanged and leaves its label
            ' alone.
            lblAsciiLostFoucus(lblAscii15, txAscii15, 0)
        End If
    End Sub

    Private Sub lblAscii16_GotFocus(sender As Object, e As EventArgs) Handles lblAscii16.GotFocus
        ' This call runs even while LoadFlag is 0. The Load handler does its own focus setup
        ' through txAsciiGotFoucus(txAscii1), not through this routine.
        lblAsciiGotFoucus(lblAscii16, txAscii16)
    End Sub

    Private Sub lblAscii16_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii16.KeyPress

    End Sub

    Private Sub lblAscii16_LostFocus(sender As Object, e As EventArgs) Handles lblAscii16.LostFocus
        If LoadFlag = 2 Then
            ' The partner box txAscii16 maps to dt(15) in both LoadMe and SaveMe.
            lblAsciiLostFoucus(lblAscii16, txAscii16, 1)
        End If
    End Sub

    Private Sub lblAscii16_TextChanged(sender As Object, e As EventArgs) Handles lblAscii16.TextChanged
        If LoadFlag = 2 Then
            ' When txAscii16's text has no row in stAsciiCode, txAsciiLostFoucus leaves the label
            ' empty. Clearing a label that had text is still a change, so this handler runs with
            ' lblAscii16 holding "".
            lblAsciiLostFoucus(lblAscii16, txAscii16, 0)
        End If
    End Sub

    Private Sub lblAscii17_GotFocus(sender As Object, e As EventArgs) Handles lblAscii17.GotFocus
        lblAsciiGotFoucus(lblAscii17, txAscii17)
    End Sub

    Private Sub lblAscii17_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii17.KeyPress

    End Sub

    Private Sub lblAscii17_LostFocus(sender As Object, e As EventArgs) Handles lblAscii17.LostFocus
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii17, txAscii17, 1)
        End If
    End Sub

    Private Sub lblAscii17_TextChanged(sender As Object, e As EventArgs) Handles lblAscii17.TextChanged
        If LoadFlag = 2 Then
            ' txAsciiLostFoucus writes the label before it makes its own mSetDiffFlag call. This
            ' handler, and the helper it calls, therefore finish before the diff flag is set for
            ' the change to txAscii17.
            lblAsciiLostFoucus(lblAscii17, txAscii17, 0)
        End If
    End Sub

    Private Sub lblAscii18_GotFocus(sender As Object, e As EventArgs) Handles lblAscii18.GotFocus
        lblAsciiGotFoucus(lblAscii18, txAscii18)
    End Sub

    Private Sub lblAscii18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii18.KeyPress

    End Sub

    Private Sub lblAscii18_LostFocus(sender As Object, e As EventArgs) Handles lblAscii18.LostFocus
        If LoadFlag = 2 Then
            ' The partner box txAscii18 maps to dt(17) in LoadMe and SaveMe.
            lblAsciiLostFoucus(lblAscii18, txAscii18, 1)
        End If
    End Sub

    Private Sub lblAscii18_TextChanged(sender As Object, e As EventArgs) Handles lblAscii18.TextChanged
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii18, txAscii18, 0)
        End If
    End Sub

    Private Sub lblAscii19_GotFocus(sender As Object, e As EventArgs) Handles lblAscii19.GotFocus
        lblAsciiGotFoucus(lblAscii19, txAscii19)
    End Sub

    Private Sub lblAscii19_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii19.KeyPress

    End Sub

    Private Sub lblAscii19_LostFocus(sender As Object, e As EventArgs) Handles lblAscii19.LostFocus
        If LoadFlag = 2 Then
            ' The partner box txAscii19 maps to dt(18) in LoadMe and SaveMe. As with every label
            ' box here, the value is passed as a control pair and not as an index.
            lblAsciiLostFoucus(lblAscii19, txAscii19, 1)
        End If
    End Sub

    Private Sub lblAscii19_TextChanged(sender As Object, e As EventArgs) Handles lblAscii19.TextChanged
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii19, txAscii19, 0)
        End If
    End Sub

    Private Sub lblAscii20_GotFocus(sender As Object, e As EventArgs) Handles lblAscii20.GotFocus
        lblAsciiGotFoucus(lblAscii20, txAscii20)
    End Sub

    Private Sub lblAscii20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii20.KeyPress

    End Sub

    Private Sub lblAscii20_LostFocus(sender As Object, e As EventArgs) Handles lblAscii20.LostFocus
        If LoadFlag = 2 Then
            ' txAscii20 maps to dt(19). Only the 1 passed on LostFocus and the 0 passed on
            ' TextChanged tell the two calls for this pair apart.
            lblAsciiLostFoucus(lblAscii20, txAscii20, 1)
        End If
    End Sub

    Private Sub lblAscii20_TextChanged(sender As Object, e As EventArgs) Handles lblAscii20.TextChanged
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii20, txAscii20, 0)
        End If
    End Sub

    Private Sub lblAscii21_GotFocus(sender As Object, e As EventArgs) Handles lblAscii21.GotFocus
        lblAsciiGotFoucus(lblAscii21, txAscii21)
    End Sub

    Private Sub lblAscii21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii21.KeyPress

    End Sub

    Private Sub lblAscii21_LostFocus(sender As Object, e As EventArgs) Handles lblAscii21.LostFocus
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii21, txAscii21, 1)
        End If
    End Sub

    Private Sub lblAscii21_TextChanged(sender As Object, e As EventArgs) Handles lblAscii21.TextChanged
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii21, txAscii21, 0)
        End If
    End Sub

    Private Sub lblAscii22_GotFocus(sender As Object, e As EventArgs) Handles lblAscii22.GotFocus
        lblAsciiGotFoucus(lblAscii22, txAscii22)
    End Sub

    Private Sub lblAscii22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii22.KeyPress

    End Sub

    Private Sub lblAscii22_LostFocus(sender As Object, e As EventArgs) Handles lblAscii22.LostFocus
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii22, txAscii22, 1)
        End If
    End Sub

    Private Sub lblAscii22_TextChanged(sender As Object, e As EventArgs) Handles lblAscii22.TextChanged
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii22, txAscii22, 0)
        End If
    End Sub

    Private Sub lblAscii23_GotFocus(sender As Object, e As EventArgs) Handles lblAscii23.GotFocus
        lblAsciiGotFoucus(lblAscii23, txAscii23)
    End Sub

    Private Sub lblAscii23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii23.KeyPress

    End Sub

    Private Sub lblAscii23_LostFocus(sender As Object, e As EventArgs) Handles lblAscii23.LostFocus
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii23, txAscii23, 1)
        End If
    End Sub

    Private Sub lblAscii23_TextChanged(sender As Object, e As EventArgs) Handles lblAscii23.TextChanged
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii23, txAscii23, 0)
        End If
    End Sub

    Private Sub lblAscii24_GotFocus(sender As Object, e As EventArgs) Handles lblAscii24.GotFocus
        lblAsciiGotFoucus(lblAscii24, txAscii24)
    End Sub

    Private Sub lblAscii24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii24.KeyPress

    End Sub

    Private Sub lblAscii24_LostFocus(sender As Object, e As EventArgs) Handles lblAscii24.LostFocus
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii24, txAscii24, 1)
        End If
    End Sub

    Private Sub lblAscii24_TextChanged(sender As Object, e As EventArgs) Handles lblAscii24.TextChanged
        If LoadFlag = 2 Then
            ' txAscii24 maps to dt(23). The check here does not stop the txAscii24 handlers
            ' themselves, which call txAsciiLostFoucus and mSetDiffFlag whatever LoadFlag holds.
            lblAsciiLostFoucus(lblAscii24, txAscii24, 0)
        End If
    End Sub

    Private Sub lblAscii25_GotFocus(sender As Object, e As EventArgs) Handles lblAscii25.GotFocus
        lblAsciiGotFoucus(lblAscii25, txAscii25)
    End Sub

    Private Sub lblAscii25_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii25.KeyPress

    End Sub

    Private Sub lblAscii25_LostFocus(sender As Object, e As EventArgs) Handles lblAscii25.LostFocus
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii25, txAscii25, 1)
        End If
    End Sub

    Private Sub lblAscii25_TextChanged(sender As Object, e As EventArgs) Handles lblAscii25.TextChanged
        If LoadFlag = 2 Then
            lblAsciiLostFoucus(lblAscii25, txAscii25, 0)
        End If
    End Sub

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
            ' txAscii30 is the last data slot, dt(29). LoadMe fills boxes 1 to 30 in order, so
            ' this label is the last one written during loading, still under LoadFlag 0.
            lblAsciiLostFoucus(lblAscii30, txAscii30, 0)
        End If
    End Sub
#End Region

#Region "Ascii一覧ボタン処理"
    ''' <summary>
    ''' Each handler passes its own button field rather than sender. Renaming a button means
    ''' changing both its Handles clause and the argument here.
    ''' </summary>
    Private Sub btnKey69_Click(sender As Object, e As EventArgs) Handles btnKey69.Click
        ' All eleven buttons in this region go to btnAsciiClick in the same way. Each Handles
        ' clause names a single button, so the field passed here is the same object as sender.
        btnAsciiClick(btnKey69)
    End Sub

    Private Sub btnKey76_Click(sender As Object, e As EventArgs) Handles btnKey76.Click
        btnAsciiClick(btnKey76)
    End Sub

    Private Sub btnKey83_Click(sender As Object, e As EventArgs) Handles btnKey83.Click
        btnAsciiClick(btnKey83)
    End Sub

    Private Sub btnKey90_Click(sender As Object, e As EventArgs) Handles btnKey90.Click
        btnAsciiClick(btnKey90)
    End Sub

    Private Sub btnKey103_Click(sender As Object, e As EventArgs) Handles btnKey103.Click
        btnAsciiClick(btnKey103)
    End Sub

    Private Sub btnKey110_Click(sender As Object, e As EventArgs) Handles btnKey110.Click
        btnAsciiClick(btnKey110)
    End Sub

    Private Sub btnKey117_Click(sender As Object, e As EventArgs) Handles btnKey117.Click
        btnAsciiClick(btnKey117)
    End Sub

    ''' <summary>
    ''' The handlers are not in the numeric order of their button names. The order has no effect,
    ''' because each handler is bound only through its own Handles clause.
    ''' </summary>
    Private Sub btnKey74_Click(sender As Object, e As EventArgs) Handles btnKey74.Click
        btnAsciiClick(btnKey74)
    End Sub

    Private Sub btnKey81_Click(sender As Object, e As EventArgs) Handles btnKey81.Click
        btnAsciiClick(btnKey81)
    End Sub

    Private Sub btnKey88_Click(sender As Object, e As EventArgs) Handles btnKey88.Click
        btnAsciiClick(btnKey88)
    End Sub

    Private Sub btnKey95_Click(sender As Object, e As EventArgs) Handles btnKey95.Click
        btnAsciiClick(btnKey95)
    End Sub
#End Region

#Region "Entertサイズ変更処理　フォーカス移動処理"
    ''' <summary>
    ''' Gated like the others, so the text is not selected unless LoadFlag is 2.
    ''' </summary>
    Private Sub cmbSize_Enter(sender As Object, e As EventArgs) Handles cmbSize.Enter
        ' sender can only be cmbSize, the one control this handler is wired to. The cast to
        ' Control gives access to its child controls.
        If LoadFlag = 2 Then
            ' This relies on the NumericUpDown keeping its edit box at child index 1. Selecting
            ' all lets typed digits replace the current value rather than being inserted into it.
            CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Not gated by LoadFlag, so mNumericUpDownLostFocus runs even when focus leaves cmbSize while
    ''' LoadFlag is not 2.
    ''' </summary>
    Private Sub cmbSize_LostFocus(sender As Object, e As EventArgs) Handles cmbSize.LostFocus
        ' The control is passed as its field and not as sender, in the same way as the button
        ' handlers above.
        Call mNumericUpDownLostFocus(cmbSize)
    End Sub

    ''' <summary>
    ''' ValueChanged also fires when code sets Value. Without the LoadFlag check, writing the value
    ''' outside state 2 would reach mSetDiffFlag.
    ''' </summary>
    Private Sub cmbSize_ValueChanged(sender As Object, e As EventArgs) Handles cmbSize.ValueChanged
        ' LoadMe assigns cmbSize.Value while LoadFlag is 0, and btnClearData assigns 0 after
        ' loading. ValueChanged fires only when the value actually changes, so Clear Data on an
        ' entry whose length is already 0 sets no flag through this path, although its txAscii
        ' writes still can.
        If LoadFlag = 2 Then
            ' Passes DiffFlag and btnApply together, so the change mark and the Apply button are
            ' handled in one call.
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub pnlAscii_Enter(sender As Object, e As EventArgs) Handles pnlAscii.Enter

    End Sub
#End Region


End Class
End Namespace
