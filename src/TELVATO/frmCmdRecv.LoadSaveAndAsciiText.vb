' Edits one row of the received-command table gRecvCmdTBL in a form. Loading fills the grid grdPJ
' from gPJRecvCmdTBL, lays out the grid and btnInsert, loads row gRecvCmdEditNo - 1 and works out
' the mask mode. SaveMe later copies the memo, the judeg and PJLink choices, size and the 30 data
' and 30 mask text boxes back into that row. The data boxes' event handlers route through two
' shared helpers: txAsciiGotFoucus moves the highlight and records previousValue, and
' txAsciiLostFoucus pads single digits, fills the matching lblAscii label from stAsciiCode and
' calls mSetDiffFlag. stActiveControl is shared state and must point at a text box before any
' focus handler runs.
Namespace TELVATO
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

#Region "SaveMe"

    ''' <summary>
    ''' Copies the form's current state into row pNo of gRecvCmdTBL. pNo is zero-based, the same as
    ''' the gRecvCmdEditNo - 1 index the load handler uses. Text box N always lands at element N -
    ''' 1, so dt and mask must each hold at least 30 elements or the assignment fails with an index
    ''' error. Values are stored as shown, with no validation. judeg and PJLink receive the combo
    ''' SelectedIndex, which is -1 when nothing is selected.
    ''' </summary>
    Private Sub SaveMe(ByVal pNo As Integer)

        gRecvCmdTBL(pNo).memo = txMemo.Text
        gRecvCmdTBL(pNo).judeg = cmbJudeg.SelectedIndex
        gRecvCmdTBL(pNo).PJLink = cmbPJLink.SelectedIndex
        ' The value is stored as it is; the clear-data button resets this control to 0 on the form
        ' only.
        gRecvCmdTBL(pNo).size = cmbSize.Value
        ' txAsciiN goes to dt(N - 1), e.g. txAscii30 to dt(29). The text is taken as it currently
        ' is, so a single digit is stored padded only if its box has already lost focus and gone
        ' through mode 1 of txAsciiLostFoucus.
        gRecvCmdTBL(pNo).dt(0) = txAscii1.Text
        gRecvCmdTBL(pNo).dt(1) = txAscii2.Text
        gRecvCmdTBL(pNo).dt(2) = txAscii3.Text
        gRecvCmdTBL(pNo).dt(3) = txAscii4.Text
        gRecvCmdTBL(pNo).dt(4) = txAscii5.Text
        gRecvCmdTBL(pNo).dt(5) = txAscii6.Text
        gRecvCmdTBL(pNo).dt(6) = txAscii7.Text
        gRecvCmdTBL(pNo).dt(7) = txAscii8.Text
        gRecvCmdTBL(pNo).dt(8) = txAscii9.Text
        gRecvCmdTBL(pNo).dt(9) = txAscii10.Text
        gRecvCmdTBL(pNo).dt(10) = txAscii11.Text
        gRecvCmdTBL(pNo).dt(11) = txAscii12.Text
        gRecvCmdTBL(pNo).dt(12) = txAscii13.Text
        gRecvCmdTBL(pNo).dt(13) = txAscii14.Text
        gRecvCmdTBL(pNo).dt(14) = txAscii15.Text
        gRecvCmdTBL(pNo).dt(15) = txAscii16.Text
        gRecvCmdTBL(pNo).dt(16) = txAscii17.Text
        gRecvCmdTBL(pNo).dt(17) = txAscii18.Text
        gRecvCmdTBL(pNo).dt(18) = txAscii19.Text
        gRecvCmdTBL(pNo).dt(19) = txAscii20.Text
        gRecvCmdTBL(pNo).dt(20) = txAscii21.Text
        gRecvCmdTBL(pNo).dt(21) = txAscii22.Text
        gRecvCmdTBL(pNo).dt(22) = txAscii23.Text
        gRecvCmdTBL(pNo).dt(23) = txAscii24.Text
        gRecvCmdTBL(pNo).dt(24) = txAscii25.Text
        gRecvCmdTBL(pNo).dt(25) = txAscii26.Text
        gRecvCmdTBL(pNo).dt(26) = txAscii27.Text
        gRecvCmdTBL(pNo).dt(27) = txAscii28.Text
        gRecvCmdTBL(pNo).dt(28) = txAscii29.Text
        gRecvCmdTBL(pNo).dt(29) = txAscii30.Text

        ' The mask boxes follow the same N to N - 1 mapping. A row whose 30 masks all read "FF" is
        ' the only case in which the load handler leaves cmbMask at index 0.
        gRecvCmdTBL(pNo).mask(0) = txMask1.Text
        gRecvCmdTBL(pNo).mask(1) = txMask2.Text
        gRecvCmdTBL(pNo).mask(2) = txMask3.Text
        gRecvCmdTBL(pNo).mask(3) = txMask4.Text
        gRecvCmdTBL(pNo).mask(4) = txMask5.Text
        gRecvCmdTBL(pNo).mask(5) = txMask6.Text
        gRecvCmdTBL(pNo).mask(6) = txMask7.Text
        gRecvCmdTBL(pNo).mask(7) = txMask8.Text
        gRecvCmdTBL(pNo).mask(8) = txMask9.Text
        gRecvCmdTBL(pNo).mask(9) = txMask10.Text
        gRecvCmdTBL(pNo).mask(10) = txMask11.Text
        gRecvCmdTBL(pNo).mask(11) = txMask12.Text
        gRecvCmdTBL(pNo).mask(12) = txMask13.Text
        gRecvCmdTBL(pNo).mask(13) = txMask14.Text
        gRecvCmdTBL(pNo).mask(14) = txMask15.Text
        gRecvCmdTBL(pNo).mask(15) = txMask16.Text
        gRecvCmdTBL(pNo).mask(16) = txMask17.Text
        gRecvCmdTBL(pNo).mask(17) = txMask18.Text
        gRecvCmdTBL(pNo).mask(18) = txMask19.Text
        gRecvCmdTBL(pNo).mask(19) = txMask20.Text
        gRecvCmdTBL(pNo).mask(20) = txMask21.Text
        gRecvCmdTBL(pNo).mask(21) = txMask22.Text
        gRecvCmdTBL(pNo).mask(22) = txMask23.Text
        gRecvCmdTBL(pNo).mask(23) = txMask24.Text
        gRecvCmdTBL(pNo).mask(24) = txMask25.Text
        gRecvCmdTBL(pNo).mask(25) = txMask26.Text
        gRecvCmdTBL(pNo).mask(26) = txMask27.Text
        gRecvCmdTBL(pNo).mask(27) = txMask28.Text
        gRecvCmdTBL(pNo).mask(28) = txMask29.Text
        gRecvCmdTBL(pNo).mask(29) = txMask30.Text
    End Sub

#End Region

#Region "DisplayPJ"

    ''' <summary>
    ''' Rebuilds grdPJ with one row per gPJRecvCmdTBL entry 0 to 85, so that table needs at least 86
    ''' entries. Each row gets a 1-based number and the entry's memo. Str reserves a leading space
    ''' for the sign of non-negative numbers, so the first row's first cell is " 1", not "1".
    ''' </summary>
    Private Sub DisplayPJ()
        Dim i As Integer

        With grdPJ.Rows
            ' Clearing first keeps a repeated call from appending a second set of 86 rows, so the
            ' grid always ends with exactly 86.
            grdPJ.Rows.Clear()
            For i = 0 To 85
                .Add(Str(i + 1), gPJRecvCmdTBL(i).memo)
            Next i
        End With
    End Sub

#End Region

#Region "FormLoad"

    ''' <summary>
    ''' Runs once when the form loads. It marks loading with LoadFlag 0, fills the label array,
    ''' fills and positions the grid, loads row gRecvCmdEditNo - 1, derives the mask mode,
    ''' highlights the first data box and only then sets LoadFlag to 2. Any TextChanged raised on a
    ''' data box during these steps goes through txAsciiLostFoucus and mSetDiffFlag, which is why
    ''' the mClearDiffFlag call is kept as the very last step.
    ''' </summary>
    Private Sub frmRecvCmd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim buf As Point

        ' LoadFlag holds 0 for the whole setup and becomes 2 only after the row is loaded and the
        ' first box is highlighted.
        stMaskEditFlag = False
        LoadFlag = 0
        ' grpKeyboard is stacked on pnlAscii's position, and grdPJ is moved to the same point
        ' further down, so the three share one screen location.
        grpKeyboard.Location = pnlAscii.Location

        ' txAsciiGotFoucus starts by resetting the colours of stActiveControl, so it must be
        ' non-null before any data box's GotFocus handler can run. Setting it this early also
        ' covers focus events raised during the rest of loading.
        stActiveControl = txAscii1

        ''ファンクションキー用の文字列コントロールをコントロール配列にセット
        stlblControl(0) = lbl1
        ' With lbl1 at index 0, index N - 1 of stlblControl holds lblN (index 29 is lbl30), so the
        ' 30 labels can be reached by position instead of by name.
        stlblControl(1) = lbl2
        stlblControl(2) = lbl3
        stlblControl(3) = lbl4
        stlblControl(4) = lbl5
        stlblControl(5) = lbl6
        stlblControl(6) = lbl7
        stlblControl(7) = lbl8
        stlblControl(8) = lbl9
        stlblControl(9) = lbl10
        stlblControl(10) = lbl11
        stlblControl(11) = lbl12
        stlblControl(12) = lbl13
        stlblControl(13) = lbl14
        stlblControl(14) = lbl15
        stlblControl(15) = lbl16
        stlblControl(16) = lbl17
        stlblControl(17) = lbl18
        stlblControl(18) = lbl19
        stlblControl(19) = lbl20
        stlblControl(20) = lbl21
        stlblControl(21) = lbl22
        stlblControl(22) = lbl23
        stlblControl(23) = lbl24
        stlblControl(24) = lbl25
        stlblControl(25) = lbl26
        stlblControl(26) = lbl27
        stlblControl(27) = lbl28
        stlblControl(28) = lbl29
        stlblControl(29) = lbl30

        ' DisplayPJ clears grdPJ before adding rows, so the grid holds exactly the 86 table rows
        ' here even if rows already existed.
        DisplayPJ()

        '-------------------------------------------------------------------------
        '#012 レビュー指摘 START
        grdPJ.Location = pnlAscii.Location
        ' Centres the grid horizontally in the form. With a form 801 wide and a grid 500 wide,
        ' (801 - 500) / 2 = 150.5, and CInt rounds half to even, giving 150. The vertical position
        ' stays at pnlAscii's top.
        grdPJ.Left = CInt((Me.Width - grdPJ.Width) / 2)
        ' Gives cmbPJLink a defined selection before the row is loaded, so SelectedIndex is not
        ' left at -1 for SaveMe to store.
        cmbPJLink.SelectedIndex = 0
        '#012 レビュー指摘 END
        '-------------------------------------------------------------------------
        buf.Y = grdPJ.Location.Y + grdPJ.Height + 5
        ' Places btnInsert 5 pixels below the grid, with its right edge on the grid's right edge.
        ' For example, a grid at (150, 40) that is 500 wide and 300 high, with a 75-wide button,
        ' puts the button at (575, 345). This must follow the centring step because it reads the
        ' grid's final position.
        buf.X = grdPJ.Location.X + grdPJ.Width - btnInsert.Width
        btnInsert.Location = buf

        ' gRecvCmdEditNo is 1-based and the table index is zero-based, so edit number 1 loads row
        ' 0. SaveMe has to be given the same index to write back to that row.
        Call LoadMe(gRecvCmdEditNo - 1)

        ' The mask combo defaults to index 0 and switches to 1 as soon as any of the row's 30
        ' stored masks is not "FF". For example, masks all "FF" except mask(4) give index 1, and
        ' the loop stops at i = 4 without checking the rest.
        cmbMask.SelectedIndex = 0
        For i = 0 To 29
            If Not gRecvCmdTBL(gRecvCmdEditNo - 1).mask(i) = "FF" Then
                cmbMask.SelectedIndex = 1
                Exit For
            End If
        Next

        '文字選択されている状態にする
        stActiveControl = txAscii1
        ' stActiveControl is pointed at txAscii1 first, so the colour reset inside the helper acts
        ' on txAscii1 itself before it is painted with the selection colours. Its loaded text
        ' becomes previousValue, so the first box looks selected even though focus then goes to
        ' the memo box.
        txAsciiGotFoucus(txAscii1)

        LoadFlag = 2

        '閉じるボタンよりもメモボックスにカーソルをあてる
        txMemo.Select()

        ' Because this call comes last, it follows any mSetDiffFlag calls raised by TextChanged
        ' handlers while the row was being loaded. DiffFlag and btnApply are therefore left in the
        ' state mClearDiffFlag gives them.
        mClearDiffFlag(DiffFlag, btnApply)
    End Sub

#End Region

#Region "btnClearData_Click"

    ''' <summary>
    ''' Returns without changes when the user picks Cancel. Otherwise it writes "00" to the 30 data
    ''' boxes and sets cmbSize to 0. Only the form changes; gRecvCmdTBL keeps its old values until
    ''' SaveMe runs. An assignment that changes a box's text raises TextChanged: txAscii1 going from
    ''' "41" to "00" relabels lblAscii1 in mode 0 and calls mSetDiffFlag. A box that already holds
    ''' "00" raises nothing.
    ''' </summary>
    Private Sub btnClearData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearData.Click
        If MsgBox(My.Resources.STR014, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "") = vbCancel Then Exit Sub
        txAscii1.Text = "00"
        txAscii2.Text = "00"
        txAscii3.Text = "00"
        txAscii4.Text = "00"
        txAscii5.Text = "00"
        txAscii6.Text = "00"
        txAscii7.Text = "00"
        txAscii8.Text = "00"
        txAscii9.Text = "00"
        txAscii10.Text = "00"
        txAscii11.Text = "00"
        txAscii12.Text = "00"
        txAscii13.Text = "00"
        txAscii14.Text = "00"
        txAscii15.Text = "00"
        txAscii16.Text = "00"
        txAscii17.Text = "00"
        txAscii18.Text = "00"
        txAscii19.Text = "00"
        txAscii20.Text = "00"
        txAscii21.Text = "00"
        txAscii22.Text = "00"
        txAscii23.Text = "00"
        txAscii24.Text = "00"
        txAscii25.Text = "00"
        txAscii26.Text = "00"
        txAscii27.Text = "00"
        txAscii28.Text = "00"
        txAscii29.Text = "00"
        txAscii30.Text = "00"
        cmbSize.Value = 0
        MsgBox(My.Resources.STR015, MsgBoxStyle.Information)
        ' Focus returns to the first data box. Its GotFocus handler moves the highlight there and
        ' records "00" as previousValue.
        txAscii1.Select()
    End Sub

#End Region

#Region "btnClearMask_Click"

    ''' <summary>
    ''' After confirmation, sets the 30 mask boxes to "FF". It then calls mSetDiffFlag itself rather
    ''' than relying on the data boxes' TextChanged path. The stored masks in gRecvCmdTBL stay
    ''' unchanged until SaveMe copies these boxes back.
    ''' </summary>
    Private Sub btnClearMask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearMask.Click

        If MsgBox(My.Resources.STR117, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "") = vbCancel Then Exit Sub

        '---------------------------------------------------------------------------------------
        '#035 レビュー指摘 2010/12/06 START
        txMask1.Text = "FF"
        txMask2.Text = "FF"
        txMask3.Text = "FF"
        txMask4.Text = "FF"
        txMask5.Text = "FF"
        txMask6.Text = "FF"
        txMask7.Text = "FF"
        txMask8.Text = "FF"
        txMask9.Text = "FF"
        txMask10.Text = "FF"
        txMask11.Text = "FF"
        txMask12.Text = "FF"
        txMask13.Text = "FF"
        txMask14.Text = "FF"
        txMask15.Text = "FF"
        txMask16.Text = "FF"
        txMask17.Text = "FF"
        txMask18.Text = "FF"
        txMask19.Text = "FF"
        txMask20.Text = "FF"
        txMask21.Text = "FF"
        txMask22.Text = "FF"
        txMask23.Text = "FF"
        txMask24.Text = "FF"
        txMask25.Text = "FF"
        txMask26.Text = "FF"
        txMask27.Text = "FF"
        txMask28.Text = "FF"
        txMask29.Text = "FF"
        txMask30.Text = "FF"
        '#035 レビュー指摘 2010/12/06 END
        '---------------------------------------------------------------------------------------

        MsgBox(My.Resources.STR015, MsgBoxStyle.Information)
        mSetDiffFlag(DiffFlag, btnApply)
        ' Puts focus on the first mask box so editing can continue from the start of the masks.
        txMask1.Select()
    End Sub
#End Region

#Region "txAsciiGotFoucus"

    ''' <summary>
    ''' Moves the highlight from the previously active box to pTextBox. The old box gets the normal
    ''' colours, pTextBox's current text is saved in previousValue, all its text is selected, and it
    ''' becomes stActiveControl with the selection colours. The reset must read stActiveControl
    ''' before it is replaced, or the old box would keep its highlight. If pTextBox is already
    ''' active, it is reset and then highlighted again, so it ends highlighted.
    ''' </summary>
    Private Sub txAsciiGotFoucus(ByVal pTextBox As TextBox)

        stActiveControl.ForeColor = stNormalForeColor
        stActiveControl.BackColor = stNormalBackColor
        ' previousValue holds the text as it was when the box was entered, before any typing in
        ' it.
        previousValue = pTextBox.Text
        pTextBox.SelectAll()
        stActiveControl = pTextBox
        stActiveControl.ForeColor = stSelectForeColor
        stActiveControl.BackColor = stSelectBackColor
    End Sub

#End Region

#Region "txAsciiLostFoucus"

    ''' <summary>
    ''' Refreshes the name label pLabel for the code in pTextbox and marks the form as changed.
    ''' pMode 1, used on LostFocus, first pads a single digit; pMode 0, used on TextChanged, only
    ''' relabels. The label is cleared first, so text that matches no row of stAsciiCode leaves it
    ''' empty.
    ''' </summary>
    Private Sub txAsciiLostFoucus(ByVal pLabel As TextBox, ByVal pTextbox As TextBox, _
                                     ByVal pMode As Integer)
        Dim i As Integer

        'アスキーコード名称表示エリアをクリアする
        pLabel.Text = ""

        ' Padding changes Text, which raises TextChanged and re-enters this method in mode 0
        ' before the outer call continues. For example, losing focus on "5" makes it "05"; the
        ' nested call labels "05", and the outer loop then looks up "05" again with the same
        ' result.
        If pMode = 1 Then

            '値が1文字の場合は先頭に0(ゼロ)を付ける
            If pTextbox.Text = "" Or pTextbox.Text = "0" Then
                pLabel.Text = "NUL"
            End If
            ' Only an exact single digit from 1 to 9 is padded. Text such as "12" or "A" passes
            ' through unchanged.
            If pTextbox.Text = "1" Then
                pTextbox.Text = "01"
            End If
            If pTextbox.Text = "2" Then
                pTextbox.Text = "02"
            End If
            If pTextbox.Text = "3" Then
                pTextbox.Text = "03"
            End If
            If pTextbox.Text = "4" Then
                pTextbox.Text = "04"
            End If
            If pTextbox.Text = "5" Then
                pTextbox.Text = "05"
            End If
            If pTextbox.Text = "6" Then
                pTextbox.Text = "06"
            End If
            If pTextbox.Text = "7" Then
                pTextbox.Text = "07"
            End If
            If pTextbox.Text = "8" Then
                pTextbox.Text = "08"
            End If
            If pTextbox.Text = "9" Then
                pTextbox.Text = "09"
            End If
        End If

        ' A linear search over rows 0 to 127 of stAsciiCode, so the table needs at least 128 rows.
        ' Column 0 is compared with the whole box text, and column 1 of the first match becomes
        ' the label. "5" and "05" are therefore looked up as different keys.
        For i = 0 To 127
            If stAsciiCode(i, 0) = pTextbox.Text Then
                pLabel.Text = stAsciiCode(i, 1)
                Exit For
            End If
        Next

        ' Runs on every call, including the mode 0 calls raised by TextChanged while loading or
        ' clearing, so each text change in a data box marks the form as edited.
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

#End Region

#Region "以下 LostFocus以外に値をセットする場合も更新すること"

    ''' <summary>
    ''' Each data box txAsciiN has four handlers. GotFocus highlights it, KeyPress upper-cases the
    ''' typed character, LostFocus relabels lblAsciiN with padding (mode 1), and TextChanged
    ''' relabels without padding (mode 0). A new or renamed box needs all four wired to its own text
    ''' box and same-numbered label, or its label and the change flag stop following it.
    ''' </summary>
    Private Sub txAscii1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii1.GotFocus
        txAsciiGotFoucus(txAscii1)
    End Sub

    Private Sub txAscii1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii1.KeyPress
        ' Replacing KeyChar changes the character that is inserted, so a typed "a" enters the box
        ' as "A" and reaches the stAsciiCode lookup in upper case.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii1.LostFocus
        ' Mode 1 pads a lone digit before lblAscii1 is relabeled, so "7" becomes "07" when focus
        ' leaves.
        txAsciiLostFoucus(lblAscii1, txAscii1, 1)
    End Sub

    Private Sub txAscii1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii1.TextChanged
        ' Mode 0 relabels on every keystroke without padding. Typing "5" shows the name stored for
        ' "5", or nothing if no row matches, until focus leaves and the text becomes "05".
        txAsciiLostFoucus(lblAscii1, txAscii1, 0)
    End Sub

    Private Sub txAscii2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii2.GotFocus
        txAsciiGotFoucus(txAscii2)
    End Sub

    Private Sub txAscii2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii2.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii2.LostFocus
        txAsciiLostFoucus(lblAscii2, txAscii2, 1)
    End Sub

    Private Sub txAscii2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii2.TextChanged
        txAsciiLostFoucus(lblAscii2, txAscii2, 0)
    End Sub

    Private Sub txAscii3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii3.GotFocus
        txAsciiGotFoucus(txAscii3)
    End Sub

    Private Sub txAscii3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii3.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii3.LostFocus
        txAsciiLostFoucus(lblAscii3, txAscii3, 1)
    End Sub

    Private Sub txAscii3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii3.TextChanged
        txAsciiLostFoucus(lblAscii3, txAscii3, 0)
    End Sub

    Private Sub txAscii4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii4.GotFocus
        txAsciiGotFoucus(txAscii4)
    End Sub

    Private Sub txAscii4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii4.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii4.LostFocus
        txAsciiLostFoucus(lblAscii4, txAscii4, 1)
    End Sub

    Private Sub txAscii4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii4.TextChanged
        txAsciiLostFoucus(lblAscii4, txAscii4, 0)
    End Sub

    ''' <summary>
    ''' Same pattern for box 5, whose text SaveMe stores in dt(4).
    ''' </summary>
    Private Sub txAscii5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii5.GotFocus
        txAsciiGotFoucus(txAscii5)
    End Sub

    Private Sub txAscii5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii5.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii5.LostFocus
        txAsciiLostFoucus(lblAscii5, txAscii5, 1)
    End Sub

    Private Sub txAscii5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii5.TextChanged
        txAsciiLostFoucus(lblAscii5, txAscii5, 0)
    End Sub

    Private Sub txAscii6_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii6.GotFocus
        txAsciiGotFoucus(txAscii6)
    End Sub

    Private Sub txAscii6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii6.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii6_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii6.LostFocus
        txAsciiLostFoucus(lblAscii6, txAscii6, 1)
    End Sub

    Private Sub txAscii6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii6.TextChanged
        txAsciiLostFoucus(lblAscii6, txAscii6, 0)
    End Sub

    Private Sub txAscii7_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii7.GotFocus
        txAsciiGotFoucus(txAscii7)
    End Sub

    Private Sub txAscii7_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii7.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii7_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii7.LostFocus
        txAsciiLostFoucus(lblAscii7, txAscii7, 1)
    End Sub

    Private Sub txAscii7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii7.TextChanged
        txAsciiLostFoucus(lblAscii7, txAscii7, 0)
    End Sub

    Private Sub txAscii8_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii8.GotFocus
        txAsciiGotFoucus(txAscii8)
    End Sub

    Private Sub txAscii8_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii8.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii8_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii8.LostFocus
        txAsciiLostFoucus(lblAscii8, txAscii8, 1)
    End Sub

    Private Sub txAscii8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii8.TextChanged
        txAsciiLostFoucus(lblAscii8, txAscii8, 0)
    End Sub

    Private Sub txAscii9_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii9.GotFocus
        txAsciiGotFoucus(txAscii9)
    End Sub

    Private Sub txAscii9_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii9.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii9_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii9.LostFocus
        txAsciiLostFoucus(lblAscii9, txAscii9, 1)
    End Sub

    Private Sub txAscii9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii9.TextChanged
        txAsciiLostFoucus(lblAscii9, txAscii9, 0)
    End Sub

    Private Sub txAscii10_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii10.GotFocus
        txAsciiGotFoucus(txAscii10)
    End Sub

    Private Sub txAscii10_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii10.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii10_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii10.LostFocus
        ' Each LostFocus handler pairs its box with the lblAscii label of the same number. Pairing
        ' it with another label would overwrite that box's name with this box's code.
        txAsciiLostFoucus(lblAscii10, txAscii10, 1)
    End Sub

    Private Sub txAscii10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii10.TextChanged
        txAsciiLostFoucus(lblAscii10, txAscii10, 0)
    End Sub

    Private Sub txAscii11_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii11.GotFocus
        txAsciiGotFoucus(txAscii11)
    End Sub

    Private Sub txAscii11_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii11.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii11_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii11.LostFocus
        txAsciiLostFoucus(lblAscii11, txAscii11, 1)
    End Sub

    Private Sub txAscii11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii11.TextChanged
        txAsciiLostFoucus(lblAscii11, txAscii11, 0)
    End Sub

    Private Sub txAscii12_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii12.GotFocus
        txAsciiGotFoucus(txAscii12)
    End Sub

    Private Sub txAscii12_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii12.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii12_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii12.LostFocus
        txAsciiLostFoucus(lblAscii12, txAscii12, 1)
    End Sub

    Private Sub txAscii12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii12.TextChanged
        txAsciiLostFoucus(lblAscii12, txAscii12, 0)
    End Sub

    Private Sub txAscii13_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii13.GotFocus
        txAsciiGotFoucus(txAscii13)
    End Sub

    Private Sub txAscii13_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii13.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii13_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii13.LostFocus
        txAsciiLostFoucus(lblAscii13, txAscii13, 1)
    End Sub

    Private Sub txAscii13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii13.TextChanged
        txAsciiLostFoucus(lblAscii13, txAscii13, 0)
    End Sub

    Private Sub txAscii14_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii14.GotFocus
        txAsciiGotFoucus(txAscii14)
    End Sub

    Private Sub txAscii14_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii14.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii14_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii14.LostFocus
        txAsciiLostFoucus(lblAscii14, txAscii14, 1)
    End Sub

    Private Sub txAscii14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii14.TextChanged
        txAsciiLostFoucus(lblAscii14, txAscii14, 0)
    End Sub

    ''' <summary>
    ''' Box 15 follows the same four-handler pattern; SaveMe stores its text in dt(14).
    ''' </summary>
    Private Sub txAscii15_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii15.GotFocus
        txAsciiGotFoucus(txAscii15)
    End Sub

    Private Sub txAscii15_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii15.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii15_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii15.LostFocus
        txAsciiLostFoucus(lblAscii15, txAscii15, 1)
    End Sub

    Private Sub txAscii15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii15.TextChanged
        txAsciiLostFoucus(lblAscii15, txAscii15, 0)
    End Sub

    Private Sub txAscii16_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii16.GotFocus
        txAsciiGotFoucus(txAscii16)
    End Sub

    Private Sub txAscii16_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii16.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii16_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii16.LostFocus
        txAsciiLostFoucus(lblAscii16, txAscii16, 1)
    End Sub

    Private Sub txAscii16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii16.TextChanged
        txAsciiLostFoucus(lblAscii16, txAscii16, 0)
    End Sub

    Private Sub txAscii17_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii17.GotFocus
        txAsciiGotFoucus(txAscii17)
    End Sub

    Private Sub txAscii17_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii17.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii17_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii17.LostFocus
        txAsciiLostFoucus(lblAscii17, txAscii17, 1)
    End Sub

    Private Sub txAscii17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii17.TextChanged
        txAsciiLostFoucus(lblAscii17, txAscii17, 0)
    End Sub

    Private Sub txAscii18_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii18.GotFocus
        txAsciiGotFoucus(txAscii18)
    End Sub

    Private Sub txAscii18_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii18.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii18_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii18.LostFocus
        txAsciiLostFoucus(lblAscii18, txAscii18, 1)
    End Sub

    Private Sub txAscii18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii18.TextChanged
        txAsciiLostFoucus(lblAscii18, txAscii18, 0)
    End Sub

    Private Sub txAscii19_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii19.GotFocus
        txAsciiGotFoucus(txAscii19)
    End Sub

    Private Sub txAscii19_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii19.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii19_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii19.LostFocus
        txAsciiLostFoucus(lblAscii19, txAscii19, 1)
    End Sub

    Private Sub txAscii19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii19.TextChanged
        txAsciiLostFoucus(lblAscii19, txAscii19, 0)
    End Sub

    Private Sub txAscii20_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii20.GotFocus
        txAsciiGotFoucus(txAscii20)
    End Sub

    Private Sub txAscii20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii20.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii20_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii20.LostFocus
        txAsciiLostFoucus(lblAscii20, txAscii20, 1)
    End Sub

    Private Sub txAscii20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii20.TextChanged
        txAsciiLostFoucus(lblAscii20, txAscii20, 0)
    End Sub

    ''' <summary>
    ''' Box 21 is saved to dt(20). Its TextChanged handler relabels lblAscii21 and raises the change
    ''' flag on each edit.
    ''' </summary>
    Private Sub txAscii21_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii21.GotFocus
        txAsciiGotFoucus(txAscii21)
    End Sub

    Private Sub txAscii21_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii21.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii21_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii21.LostFocus
        txAsciiLostFoucus(lblAscii21, txAscii21, 1)
    End Sub

    Private Sub txAscii21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii21.TextChanged
        txAsciiLostFoucus(lblAscii21, txAscii21, 0)
    End Sub

    Private Sub txAscii22_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii22.GotFocus
        txAsciiGotFoucus(txAscii22)
    End Sub

    Private Sub txAscii22_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii22.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii22_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii22.LostFocus
        txAsciiLostFoucus(lblAscii22, txAscii22, 1)
    End Sub

    Private Sub txAscii22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii22.TextChanged
        txAsciiLostFoucus(lblAscii22, txAscii22, 0)
    End Sub

    Private Sub txAscii23_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii23.GotFocus
        txAsciiGotFoucus(txAscii23)
    End Sub

    Private Sub txAscii23_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii23.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii23_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii23.LostFocus
        txAsciiLostFoucus(lblAscii23, txAscii23, 1)
    End Sub

    Private Sub txAscii23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii23.TextChanged
        txAsciiLostFoucus(lblAscii23, txAscii23, 0)
    End Sub

    ''' <summary>
    ''' Box 24 is saved to dt(23). Focus arriving here resets the colours of whichever box was
    ''' active before.
    ''' </summary>
    Private Sub txAscii24_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii24.GotFocus
        txAsciiGotFoucus(txAscii24)
    End Sub

    Private Sub txAscii24_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii24.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii24_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii24.LostFocus
        txAsciiLostFoucus(lblAscii24, txAscii24, 1)
    End Sub

    Private Sub txAscii24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii24.TextChanged
        txAsciiLostFoucus(lblAscii24, txAscii24, 0)
    End Sub

    Private Sub txAscii25_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii25.GotFocus
        txAsciiGotFoucus(txAscii25)
    End Sub

    Private Sub txAscii25_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii25.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii25_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii25.LostFocus
        txAsciiLostFoucus(lblAscii25, txAscii25, 1)
    End Sub

    Private Sub txAscii25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii25.TextChanged
        txAsciiLostFoucus(lblAscii25, txAscii25, 0)
    End Sub

    Private Sub txAscii26_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii26.GotFocus
        txAsciiGotFoucus(txAscii26)
    End Sub

    Private Sub txAscii26_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii26.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii26_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii26.LostFocus
        txAsciiLostFoucus(lblAscii26, txAscii26, 1)
    End Sub

    Private Sub txAscii26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii26.TextChanged
        txAsciiLostFoucus(lblAscii26, txAscii26, 0)
    End Sub

    Private Sub txAscii27_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii27.GotFocus
        txAsciiGotFoucus(txAscii27)
    End Sub

    Private Sub txAscii27_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii27.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii27_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii27.LostFocus
        txAsciiLostFoucus(lblAscii27, txAscii27, 1)
    End Sub

    Private Sub txAscii27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii27.TextChanged
        txAsciiLostFoucus(lblAscii27, txAscii27, 0)
    End Sub

    ''' <summary>
    ''' Box 28 is saved to dt(27). Like every GotFocus handler here, it depends on stActiveControl
    ''' having been set during load.
    ''' </summary>
    Private Sub txAscii28_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txAscii28.GotFocus
        txAsciiGotFoucus(txAscii28)
    End Sub

    ''' <summary>
    ''' As in every box, the character is upper-cased before it is inserted, so the TextChanged that
    ''' follows already sees upper-case text.
    ''' </summary>
    Private Sub txAscii28_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii28.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

#End Region
End Class
End Namespace
