' Drives the command-editing form's grids and its ASCII entry boxes. DisplayMakerCommand and
' DisplayRecvCmdList rebuild their grids from the global tables gMKCmdTBL and gRecvCmdTBL, and the
' received-command buttons edit or delete one selected row of grdRecvCmd. The cmbPJLink combo
' switches which input panel is shown and resizes the form, and btnInsert and btnClear fill the
' thirty txAscii boxes. Each box's focus and text handlers share stActiveControl and
' previousValue: GotFocus must run first to record the starting text, so that later calls to
' txAsciiLostFoucus can tell whether the value changed. Most editing handlers do nothing unless
' LoadFlag equals 2.
Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------*
    '　機能：該当メーカーのコマンド一覧を表示する
    '-------------------------------------------------------------------ﾂ
    Public Sub DisplayMakerCommand(ByVal pMakerNo As Integer)
        Dim i, j As Integer
        ' grdMakerCommand's row collection is held here so that every Add below goes straight into
        ' the grid.
        Dim stRow As DataGridViewRowCollection = grdMakerCommand.Rows
        ' The grid is emptied first, so calling this again for another maker replaces the rows
        ' instead of appending to them.
        stRow.Clear()
        j = 0
        ' The loop walks the whole global table. The number shown in column 0 is the table index
        ' plus one, not a running count of matches: if only entries 0 and 3 belong to pMakerNo,
        ' the rows read " 1" and " 4". Str puts a leading space before a positive number.
        For i = 0 To gMKCmdTBL.Count - 1
            ' A row is added only when the entry's MakerNo equals the requested maker. If nothing
            ' matches, the grid is left empty.
            If gMKCmdTBL(i).MakerNo = pMakerNo Then
                stRow.Add(Str(i + 1), gMKCmdTBL(i).memo)
                j += 1
            End If
        Next
    End Sub
    '-------------------------------------------------------------------------------
    '　機能：受信コマンドの内容を設定した数だけ表示する
    '　引数：なし
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Public Sub DisplayRecvCmdList()
        Dim i As Integer
        ' The grid is cleared and then refilled, so each call shows the current memo of every slot
        ' and leaves no stale rows.
        Dim stRow As DataGridViewRowCollection = grdRecvCmd.Rows
        stRow.Clear()
        ' The loop always builds exactly 32 rows, from gRecvCmdTBL entries 0 to 31. The table must
        ' have at least 32 entries or the indexing fails. Rows are numbered " 1" to " 32" by Str.
        For i = 0 To 31
            stRow.Add(Str(i + 1), gRecvCmdTBL(i).memo)
        Next
        ' Refresh repaints the grid at once after the bulk refill.
        grdRecvCmd.Refresh()

    End Sub
    '-------------------------------------------------------------------*
    '　機能：カーソルキー押下時に移動しないようにする
    '-------------------------------------------------------------------ﾂ
    Private Sub cmbPJLink_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbPJLink.KeyDown
        Try
            ' Arrow keys are blocked only while LoadFlag is 2. In any other state they reach the
            ' combo and can change its selection.
            If LoadFlag <> 2 Then Exit Sub
            '-- カーソルキーの押下だった場合 --*
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    '-------------------------------------------------------------------*
    '　機能：マウスダイアルで数値増減しないようにする
    '-------------------------------------------------------------------ﾂ
    Private Sub cmbPJLink_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbPJLink.MouseWheel
        Try
            ' Marking the wheel event as handled stops the wheel from changing the combo's
            ' selection. If the event args are not a HandledMouseEventArgs, the cast throws, the
            ' empty Catch absorbs it, and the wheel then acts normally.
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    '-------------------------------------------------------------------*
    '　機能：PJLINK選択変更時
    '-------------------------------------------------------------------ﾂ
    Private Sub cmbPJLink_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPJLink.SelectedIndexChanged
        ' Changes to the selection during any other LoadFlag state, such as filling the form, skip
        ' both the change marking and the layout switch.
        If LoadFlag <> 2 Then Exit Sub
        ' Passes DiffFlag and btnApply to mSetDiffFlag before the layout changes, so the mode
        ' switch counts as an edit.
        Call mSetDiffFlag(DiffFlag, btnApply)
        '----------------------------------
        Select Case cmbPJLink.SelectedIndex
            Case 0 : '-- アスキー --*
                pnlMaker.Visible = False
                pnlAscii.Visible = True
                grdPJ.Visible = False
                btnInsert.Visible = False
                Me.Size = stSize(1)
                grpKeyboad.Visible = False
            Case 1 : '-- コマンド --*
                pnlMaker.Visible = False
                pnlAscii.Visible = False
                grdPJ.Visible = True
                btnInsert.Visible = True
                Me.Size = stSize(2)
                grpKeyboad.Visible = False
            Case 2 : '-- キーボード --*
                pnlMaker.Visible = False
                grpKeyboad.Visible = True
                pnlAscii.Visible = False
                grdPJ.Visible = False
                btnInsert.Visible = False
                Me.Size = stSize(2)
            Case 3 : '-- メーカー --*
                pnlMaker.Visible = True
                grpKeyboad.Visible = False
                pnlAscii.Visible = False
                grdPJ.Visible = False
                btnInsert.Visible = False
                Me.Size = stSize(1)
        End Select
    End Sub
    '-------------------------------------------------------------------*
    '　機能：挿入ボタン押下時
    '-------------------------------------------------------------------ﾂ
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        Dim i As Integer
        ' i ends as the index of the last row this loop visits. With no row selected, i stays 0
        ' and entry 0 of gPJCmdTBL is used.
        For Each r As DataGridViewRow In grdPJ.SelectedRows
            i = r.Index
        Next
        '---------------------------------------
        txMemo.Text = gPJCmdTBL(i).ascii
        '---------------------------------------
        txAscii1.Text = gPJCmdTBL(i).dt(0)
        txAscii2.Text = gPJCmdTBL(i).dt(1)
        txAscii3.Text = gPJCmdTBL(i).dt(2)
        txAscii4.Text = gPJCmdTBL(i).dt(3)
        txAscii5.Text = gPJCmdTBL(i).dt(4)
        txAscii6.Text = gPJCmdTBL(i).dt(5)
        txAscii7.Text = gPJCmdTBL(i).dt(6)
        txAscii8.Text = gPJCmdTBL(i).dt(7)
        txAscii9.Text = gPJCmdTBL(i).dt(8)
        txAscii10.Text = gPJCmdTBL(i).dt(9)
        txAscii11.Text = gPJCmdTBL(i).dt(10)
        txAscii12.Text = gPJCmdTBL(i).dt(11)
        txAscii13.Text = gPJCmdTBL(i).dt(12)
        txAscii14.Text = gPJCmdTBL(i).dt(13)
        txAscii15.Text = gPJCmdTBL(i).dt(14)
        txAscii16.Text = gPJCmdTBL(i).dt(15)
        txAscii17.Text = gPJCmdTBL(i).dt(16)
        txAscii18.Text = gPJCmdTBL(i).dt(17)
        txAscii19.Text = gPJCmdTBL(i).dt(18)
        txAscii20.Text = gPJCmdTBL(i).dt(19)
        txAscii21.Text = gPJCmdTBL(i).dt(20)
        txAscii22.Text = gPJCmdTBL(i).dt(21)
        txAscii23.Text = gPJCmdTBL(i).dt(22)
        txAscii24.Text = gPJCmdTBL(i).dt(23)
        txAscii25.Text = gPJCmdTBL(i).dt(24)
        txAscii26.Text = gPJCmdTBL(i).dt(25)
        txAscii27.Text = gPJCmdTBL(i).dt(26)
        txAscii28.Text = gPJCmdTBL(i).dt(27)
        txAscii29.Text = gPJCmdTBL(i).dt(28)
        txAscii30.Text = gPJCmdTBL(i).dt(29)
        '-----------------------------
        cmbSize.Value = CInt(gPJCmdTBL(i).size)
        ' stPJLinkDataFlag is set only after every field has been copied.
        stPJLinkDataFlag = True
    End Sub
    '-------------------------------------------------------------------*
    '　機能：クリアボタン押下時
    '-------------------------------------------------------------------ﾂ
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        If LoadFlag <> 2 Then Exit Sub
        ' The confirmation comes before mSetDiffFlag, so pressing Cancel leaves the difference
        ' state untouched.
        If MsgBox(My.Resources.STR014, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
        '--------------------------------------
        txAscii1.Text = "20"
        txAscii2.Text = "20"
        txAscii3.Text = "20"
        txAscii4.Text = "20"
        txAscii5.Text = "20"
        txAscii6.Text = "20"
        txAscii7.Text = "20"
        txAscii8.Text = "20"
        txAscii9.Text = "20"
        txAscii10.Text = "20"
        txAscii11.Text = "20"
        txAscii12.Text = "20"
        txAscii13.Text = "20"
        txAscii14.Text = "20"
        txAscii15.Text = "20"
        txAscii16.Text = "20"
        txAscii17.Text = "20"
        txAscii18.Text = "20"
        txAscii19.Text = "20"
        txAscii20.Text = "20"
        txAscii21.Text = "20"
        txAscii22.Text = "20"
        txAscii23.Text = "20"
        txAscii24.Text = "20"
        txAscii25.Text = "20"
        txAscii26.Text = "20"
        txAscii27.Text = "20"
        txAscii28.Text = "20"
        txAscii29.Text = "20"
        txAscii30.Text = "20"
        ' The size is zeroed last, so any growth caused by the TextChanged calls above does not
        ' survive.
        cmbSize.Value = 0
        MsgBox(My.Resources.STR015, MsgBoxStyle.Information)
        ' Focusing the first box runs its GotFocus handler, which highlights it and records "20"
        ' as previousValue.
        txAscii1.Focus()
    End Sub
    '-------------------------------------------------------------------*
    '　機能：受信コマンドに登録するボタン押下時
    '-------------------------------------------------------------------ﾂ
    Private Sub btnRecvCmd_Click(sender As Object, e As EventArgs) Handles btnRecvCmd.Click
        Dim i As Integer
        ' As in btnInsert_Click, the last selected row wins, and row 0 is used when nothing is
        ' selected.
        For Each r As DataGridViewRow In grdRecvCmd.SelectedRows
            i = r.Index
        Next
        ' The flag is reset before the dialog opens, so a True left over from an earlier edit
        ' cannot update this row.
        gRecvCmdSetFlag = False
        ' The number passed to the dialog is 1-based: grid row 0 becomes edit number 1.
        gRecvCmdEditNo = i + 1
        ' ShowDialog blocks until the dialog closes, so the flag and memo read below are the
        ' values it left behind.
        frmCmdRecv.ShowDialog()
        frmCmdRecv.Dispose()
        ' Only the memo cell, column 1, is updated, and only when the dialog set gRecvCmdSetFlag.
        If gRecvCmdSetFlag = True Then grdRecvCmd.Rows(i).Cells(1).Value = gRecvCmdMemo
    End Sub
    '-------------------------------------------------------------------*
    '　機能：受信コマンド削除ボタン押下時
    '-------------------------------------------------------------------ﾂ
    Private Sub btnRecvCmdDel_Click(sender As Object, e As EventArgs) Handles btnRecvCmdDel.Click
        Dim i As Integer
        ' The same rule for choosing the row applies: the last selected row, or row 0 when none is
        ' selected.
        For Each r As DataGridViewRow In grdRecvCmd.SelectedRows
            i = r.Index
        Next
        ' The question includes the row number from column 0, so the user confirms which slot will
        ' be removed.
        If MsgBox(My.Resources.STR110 & My.Resources.STR_RECV_CMD & " " & grdRecvCmd.Rows(i).Cells(0).Value & My.Resources.STR114 & " ?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        ' In VB, & binds more loosely than +, so 100 + (i + 1) is computed first. Row 0 sends
        ' "@DEC,101" and row 31 sends "@DEC,132".
        Call mSendMessage("@DEC," & 100 + (i + 1), True, TIMEOUT_SHORT, True, True)
        ' The second message uses the 1-based slot number itself, for example "@GRC,1" for row 0.
        Call mSendMessage("@GRC," & i + 1, True, TIMEOUT_SHORT, True, True)
        ' The results of the two mSendMessage calls are not examined, so the memo cell and column
        ' 2 are cleared once both calls return.
        grdRecvCmd.Rows(i).Cells(1).Value = ""
        grdRecvCmd.Rows(i).Cells(2).Value = False
        MsgBox(My.Resources.STR_RECV_CMD & " " & grdRecvCmd.Rows(i).Cells(0).Value & My.Resources.STR112, MsgBoxStyle.Information)
    End Sub
    '-------------------------------------------------------------------*
    '　機能：アスキー用テキストボックスへフォーカスが移ったとき
    '-------------------------------------------------------------------ﾂ
    Private Sub txAsciiGotFoucus(ByVal pTextBox As TextBox)
        Try
            ' The colours of the previously active box are restored first. If stActiveControl is
            ' Nothing, this line throws and the empty Catch skips everything else, so neither
            ' previousValue nor the highlight is set on that focus.
            stActiveControl.ForeColor = stNormalForeColor
            stActiveControl.BackColor = stNormalBackColor
            ' previousValue holds the text as it was on entering the box. txAsciiLostFoucus
            ' compares against it to decide whether cmbSize may grow.
            previousValue = pTextBox.Text
            ' Selecting all the text lets a new two-character entry replace the old one as it is
            ' typed.
            pTextBox.SelectAll()
            stActiveControl = pTextBox
            stActiveControl.ForeColor = stSelectForeColor
            stActiveControl.BackColor = stSelectBackColor
        Catch ex As Exception
        End Try
    End Sub
    '-------------------------------------------------------------------*
    '　機能：表示しているアスキー用ラベルへフォーカスが移ったとき
    '-------------------------------------------------------------------ﾂ
    Private Sub lblAsciiGotFoucus(ByVal pTextBox As TextBox, ByVal pActiveControl As TextBox)
        Try
            ' Unlike txAsciiGotFoucus, the box whose text is selected can differ from the box that
            ' becomes active and whose text is stored as previousValue.
            stActiveControl.ForeColor = stNormalForeColor
            stActiveControl.BackColor = stNormalBackColor
            pTextBox.SelectAll()
            stActiveControl = pActiveControl
            previousValue = pActiveControl.Text
            stActiveControl.ForeColor = stSelectForeColor
            stActiveControl.BackColor = stSelectBackColor
        Catch ex As Exception

        End Try
    End Sub
    '-------------------------------------------------------------------*
    '　機能：アスキー用TextBOX変更時処理
    '　引数：pLabel  テキストボックスに該当するラベル名
    '       pTextBox テキストボックス名
    '       pMode セットするコントロール名
    '                0=キー入力中
    '                1=変更後
    '　戻値：なし
    '-------------------------------------------------------------------ﾂ
    Private Sub txAsciiLostFoucus(ByVal pLabel As TextBox, ByVal pTextbox As TextBox, ByVal pMode As Integer)
        Dim i As Integer
        Try
            ' Both modes do nothing unless LoadFlag is 2, so filling the boxes outside that state
            ' updates neither labels nor cmbSize.
            If LoadFlag <> 2 Then Exit Sub
            ' Every call, including each keystroke in mode 0, marks the form as changed through
            ' mSetDiffFlag.
            Call mSetDiffFlag(DiffFlag, btnApply)
            '----------------------------
            pLabel.Text = ""
            ' Padding runs only in mode 1, when focus leaves the box. An empty box or "0" becomes
            ' "00", and "7" becomes "07". Other text, such as "A", is not changed. Writing
            ' pTextbox.Text here fires the box's TextChanged handler, which re-enters this Sub in
            ' mode 0 before this call goes on.
            If pMode = 1 Then
                If pTextbox.Text = "" Or pTextbox.Text = "0" Then pTextbox.Text = "00"
                If pTextbox.Text = "1" Then pTextbox.Text = "01"
                If pTextbox.Text = "2" Then pTextbox.Text = "02"
                If pTextbox.Text = "3" Then pTextbox.Text = "03"
                If pTextbox.Text = "4" Then pTextbox.Text = "04"
                If pTextbox.Text = "5" Then pTextbox.Text = "05"
                If pTextbox.Text = "6" Then pTextbox.Text = "06"
                If pTextbox.Text = "7" Then pTextbox.Text = "07"
                If pTextbox.Text = "8" Then pTextbox.Text = "08"
                If pTextbox.Text = "9" Then pTextbox.Text = "09"
                If pTextbox.Text = "\" Then pTextbox.Text = "＼\"
            End If
            '---------------------------------
            For i = 0 To 127
                If stAsciiCode(i, 0) = pTextbox.Text Then
                    pLabel.Text = stAsciiCode(i, 1)
                    Exit For
                End If
            Next
            '-------------------------------------
            If previousValue <> pTextbox.Text Then
                ' Tag belongs to the active box and is compared with cmbSize.Value, so the size
                ' only grows here. For example, a box with Tag 12 and a size of 5 sets the size to
                ' 12, while a size of 15 is left alone.
                If stActiveControl.Tag > cmbSize.Value Then
                    ' No growth happens once the size has reached 30.
                    If cmbSize.Value < 30 Then
                        cmbSize.Value = stActiveControl.Tag
                    End If
                End If
            End If
            ' The caret in the label is moved past its text.
            pLabel.SelectionStart = Len(pLabel.Text)
        Catch ex As Exception
        End Try
    End Sub
    '-------------------------------------------------------------------ﾂ
    Private Sub txAscii1_GotFocus(sender As Object, e As EventArgs) Handles txAscii1.GotFocus
        ' Highlights this box and records its starting text for the change test in
        ' txAsciiLostFoucus.
        Call txAsciiGotFoucus(txAscii1)
    End Sub
    Private Sub txAscii1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii1.KeyPress
        ' Letters typed into the box are changed to upper case as the key is received, before they
        ' reach the text compared with stAsciiCode.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii1_LostFocus(sender As Object, e As EventArgs) Handles txAscii1.LostFocus
        ' Mode 1 adds the padding step, so leaving the box turns a single digit such as "5" into
        ' "05".
        Call txAsciiLostFoucus(lblAscii1, txAscii1, 1)
    End Sub
    Private Sub txAscii1_TextChanged(sender As Object, e As EventArgs) Handles txAscii1.TextChanged
        ' Mode 0 runs on every text change, whether typed or set by btnInsert or btnClear, and
        ' keeps the label in step as the text changes.
        Call txAsciiLostFoucus(lblAscii1, txAscii1, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii2_GotFocus(sender As Object, e As EventArgs) Handles txAscii2.GotFocus
        Call txAsciiGotFoucus(txAscii2)
    End Sub
    Private Sub txAscii2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii2.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii2_LostFocus(sender As Object, e As EventArgs) Handles txAscii2.LostFocus
        Call txAsciiLostFoucus(lblAscii2, txAscii2, 1)
    End Sub
    Private Sub txAscii2_TextChanged(sender As Object, e As EventArgs) Handles txAscii2.TextChanged
        Call txAsciiLostFoucus(lblAscii2, txAscii2, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii3_GotFocus(sender As Object, e As EventArgs) Handles txAscii3.GotFocus
        Call txAsciiGotFoucus(txAscii3)
    End Sub
    Private Sub txAscii3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii3.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii3_LostFocus(sender As Object, e As EventArgs) Handles txAscii3.LostFocus
        Call txAsciiLostFoucus(lblAscii3, txAscii3, 1)
    End Sub
    Private Sub txAscii3_TextChanged(sender As Object, e As EventArgs) Handles txAscii3.TextChanged
        Call txAsciiLostFoucus(lblAscii3, txAscii3, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii4_GotFocus(sender As Object, e As EventArgs) Handles txAscii4.GotFocus
        Call txAsciiGotFoucus(txAscii4)
    End Sub
    Private Sub txAscii4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii4.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii4_LostFocus(sender As Object, e As EventArgs) Handles txAscii4.LostFocus
        Call txAsciiLostFoucus(lblAscii4, txAscii4, 1)
    End Sub
    Private Sub txAscii4_TextChanged(sender As Object, e As EventArgs) Handles txAscii4.TextChanged
        Call txAsciiLostFoucus(lblAscii4, txAscii4, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii5_GotFocus(sender As Object, e As EventArgs) Handles txAscii5.GotFocus
        Call txAsciiGotFoucus(txAscii5)
    End Sub
    Private Sub txAscii5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii5.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii5_LostFocus(sender As Object, e As EventArgs) Handles txAscii5.LostFocus
        Call txAsciiLostFoucus(lblAscii5, txAscii5, 1)
    End Sub
    Private Sub txAscii5_TextChanged(sender As Object, e As EventArgs) Handles txAscii5.TextChanged
        Call txAsciiLostFoucus(lblAscii5, txAscii5, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii6_GotFocus(sender As Object, e As EventArgs) Handles txAscii6.GotFocus
        Call txAsciiGotFoucus(txAscii6)
    End Sub
    Private Sub txAscii6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii6.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii6_LostFocus(sender As Object, e As EventArgs) Handles txAscii6.LostFocus
        Call txAsciiLostFoucus(lblAscii6, txAscii6, 1)
    End Sub
    Private Sub txAscii6_TextChanged(sender As Object, e As EventArgs) Handles txAscii6.TextChanged
        Call txAsciiLostFoucus(lblAscii6, txAscii6, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii7_GotFocus(sender As Object, e As EventArgs) Handles txAscii7.GotFocus
        Call txAsciiGotFoucus(txAscii7)
    End Sub
    Private Sub txAscii7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii7.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii7_LostFocus(sender As Object, e As EventArgs) Handles txAscii7.LostFocus
        Call txAsciiLostFoucus(lblAscii7, txAscii7, 1)
    End Sub
    Private Sub txAscii7_TextChanged(sender As Object, e As EventArgs) Handles txAscii7.TextChanged
        Call txAsciiLostFoucus(lblAscii7, txAscii7, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii8_GotFocus(sender As Object, e As EventArgs) Handles txAscii8.GotFocus
        Call txAsciiGotFoucus(txAscii8)
    End Sub
    Private Sub txAscii8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii8.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii8_LostFocus(sender As Object, e As EventArgs) Handles txAscii8.LostFocus
        Call txAsciiLostFoucus(lblAscii8, txAscii8, 1)
    End Sub
    Private Sub txAscii8_TextChanged(sender As Object, e As EventArgs) Handles txAscii8.TextChanged
        Call txAsciiLostFoucus(lblAscii8, txAscii8, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii9_GotFocus(sender As Object, e As EventArgs) Handles txAscii9.GotFocus
        Call txAsciiGotFoucus(txAscii9)
    End Sub
    Private Sub txAscii9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii9.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii9_LostFocus(sender As Object, e As EventArgs) Handles txAscii9.LostFocus
        Call txAsciiLostFoucus(lblAscii9, txAscii9, 1)
    End Sub
    Private Sub txAscii9_TextChanged(sender As Object, e As EventArgs) Handles txAscii9.TextChanged
        Call txAsciiLostFoucus(lblAscii9, txAscii9, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii10_GotFocus(sender As Object, e As EventArgs) Handles txAscii10.GotFocus
        Call txAsciiGotFoucus(txAscii10)
    End Sub
    Private Sub txAscii10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii10.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii10_LostFocus(sender As Object, e As EventArgs) Handles txAscii10.LostFocus
        Call txAsciiLostFoucus(lblAscii10, txAscii10, 1)
    End Sub
    Private Sub txAscii10_TextChanged(sender As Object, e As EventArgs) Handles txAscii10.TextChanged
        Call txAsciiLostFoucus(lblAscii10, txAscii10, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii11_GotFocus(sender As Object, e As EventArgs) Handles txAscii11.GotFocus
        Call txAsciiGotFoucus(txAscii11)
    End Sub
    Private Sub txAscii11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii11.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii11_LostFocus(sender As Object, e As EventArgs) Handles txAscii11.LostFocus
        Call txAsciiLostFoucus(lblAscii11, txAscii11, 1)
    End Sub
    Private Sub txAscii11_TextChanged(sender As Object, e As EventArgs) Handles txAscii11.TextChanged
        Call txAsciiLostFoucus(lblAscii11, txAscii11, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii12_GotFocus(sender As Object, e As EventArgs) Handles txAscii12.GotFocus
        Call txAsciiGotFoucus(txAscii12)
    End Sub
    Private Sub txAscii12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii12.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii12_LostFocus(sender As Object, e As EventArgs) Handles txAscii12.LostFocus
        Call txAsciiLostFoucus(lblAscii12, txAscii12, 1)
    End Sub
    Private Sub txAscii12_TextChanged(sender As Object, e As EventArgs) Handles txAscii12.TextChanged
        Call txAsciiLostFoucus(lblAscii12, txAscii12, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii13_GotFocus(sender As Object, e As EventArgs) Handles txAscii13.GotFocus
        Call txAsciiGotFoucus(txAscii13)
    End Sub
    Private Sub txAscii13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii13.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii13_LostFocus(sender As Object, e As EventArgs) Handles txAscii13.LostFocus
        Call txAsciiLostFoucus(lblAscii13, txAscii13, 1)
    End Sub
    Private Sub txAscii13_TextChanged(sender As Object, e As EventArgs) Handles txAscii13.TextChanged
        Call txAsciiLostFoucus(lblAscii13, txAscii13, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii14_GotFocus(sender As Object, e As EventArgs) Handles txAscii14.GotFocus
        Call txAsciiGotFoucus(txAscii14)
    End Sub
    Private Sub txAscii14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii14.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii14_LostFocus(sender As Object, e As EventArgs) Handles txAscii14.LostFocus
        Call txAsciiLostFoucus(lblAscii14, txAscii14, 1)
    End Sub
    Private Sub txAscii14_TextChanged(sender As Object, e As EventArgs) Handles txAscii14.TextChanged
        Call txAsciiLostFoucus(lblAscii14, txAscii14, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii15_GotFocus(sender As Object, e As EventArgs) Handles txAscii15.GotFocus
        Call txAsciiGotFoucus(txAscii15)
    End Sub
    Private Sub txAscii15_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii15.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii15_LostFocus(sender As Object, e As EventArgs) Handles txAscii15.LostFocus
        Call txAsciiLostFoucus(lblAscii15, txAscii15, 1)
    End Sub
    Private Sub txAscii15_TextChanged(sender As Object, e As EventArgs) Handles txAscii15.TextChanged
        Call txAsciiLostFoucus(lblAscii15, txAscii15, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii16_GotFocus(sender As Object, e As EventArgs) Handles txAscii16.GotFocus
        Call txAsciiGotFoucus(txAscii16)
    End Sub
    Private Sub txAscii16_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii16.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii16_LostFocus(sender As Object, e As EventArgs) Handles txAscii16.LostFocus
        Call txAsciiLostFoucus(lblAscii16, txAscii16, 1)
    End Sub
    Private Sub txAscii16_TextChanged(sender As Object, e As EventArgs) Handles txAscii16.TextChanged
        Call txAsciiLostFoucus(lblAscii16, txAscii16, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii17_GotFocus(sender As Object, e As EventArgs) Handles txAscii17.GotFocus
        Call txAsciiGotFoucus(txAscii17)
    End Sub
    Private Sub txAscii17_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii17.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii17_LostFocus(sender As Object, e As EventArgs) Handles txAscii17.LostFocus
        Call txAsciiLostFoucus(lblAscii17, txAscii17, 1)
    End Sub
    Private Sub txAscii17_TextChanged(sender As Object, e As EventArgs) Handles txAscii17.TextChanged
        Call txAsciiLostFoucus(lblAscii17, txAscii17, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii18_GotFocus(sender As Object, e As EventArgs) Handles txAscii18.GotFocus
        Call txAsciiGotFoucus(txAscii18)
    End Sub
    Private Sub txAscii18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii18.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii18_LostFocus(sender As Object, e As EventArgs) Handles txAscii18.LostFocus
        Call txAsciiLostFoucus(lblAscii18, txAscii18, 1)
    End Sub
    Private Sub txAscii18_TextChanged(sender As Object, e As EventArgs) Handles txAscii18.TextChanged
        Call txAsciiLostFoucus(lblAscii18, txAscii18, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii19_GotFocus(sender As Object, e As EventArgs) Handles txAscii19.GotFocus
        Call txAsciiGotFoucus(txAscii19)
    End Sub
    Private Sub txAscii19_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii19.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii19_LostFocus(sender As Object, e As EventArgs) Handles txAscii19.LostFocus
        Call txAsciiLostFoucus(lblAscii19, txAscii19, 1)
    End Sub
    Private Sub txAscii19_TextChanged(sender As Object, e As EventArgs) Handles txAscii19.TextChanged
        Call txAsciiLostFoucus(lblAscii19, txAscii19, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii20_GotFocus(sender As Object, e As EventArgs) Handles txAscii20.GotFocus
        Call txAsciiGotFoucus(txAscii20)
    End Sub
    Private Sub txAscii20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii20.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii20_LostFocus(sender As Object, e As EventArgs) Handles txAscii20.LostFocus
        Call txAsciiLostFoucus(lblAscii20, txAscii20, 1)
    End Sub
    Private Sub txAscii20_TextChanged(sender As Object, e As EventArgs) Handles txAscii20.TextChanged
        Call txAsciiLostFoucus(lblAscii20, txAscii20, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii21_GotFocus(sender As Object, e As EventArgs) Handles txAscii21.GotFocus
        Call txAsciiGotFoucus(txAscii21)
    End Sub
    Private Sub txAscii21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii21.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii21_LostFocus(sender As Object, e As EventArgs) Handles txAscii21.LostFocus
        Call txAsciiLostFoucus(lblAscii21, txAscii21, 1)
    End Sub
    Private Sub txAscii21_TextChanged(sender As Object, e As EventArgs) Handles txAscii21.TextChanged
        Call txAsciiLostFoucus(lblAscii21, txAscii21, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii22_GotFocus(sender As Object, e As EventArgs) Handles txAscii22.GotFocus
        Call txAsciiGotFoucus(txAscii22)
    End Sub
    Private Sub txAscii22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii22.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii22_LostFocus(sender As Object, e As EventArgs) Handles txAscii22.LostFocus
        Call txAsciiLostFoucus(lblAscii22, txAscii22, 1)
    End Sub
    Private Sub txAscii22_TextChanged(sender As Object, e As EventArgs) Handles txAscii22.TextChanged
        Call txAsciiLostFoucus(lblAscii22, txAscii22, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii23_GotFocus(sender As Object, e As EventArgs) Handles txAscii23.GotFocus
        Call txAsciiGotFoucus(txAscii23)
    End Sub
    Private Sub txAscii23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii23.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii23_LostFocus(sender As Object, e As EventArgs) Handles txAscii23.LostFocus
        Call txAsciiLostFoucus(lblAscii23, txAscii23, 1)
    End Sub
    Private Sub txAscii23_TextChanged(sender As Object, e As EventArgs) Handles txAscii23.TextChanged
        Call txAsciiLostFoucus(lblAscii23, txAscii23, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii24_GotFocus(sender As Object, e As EventArgs) Handles txAscii24.GotFocus
        Call txAsciiGotFoucus(txAscii24)
    End Sub
    Private Sub txAscii24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii24.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii24_LostFocus(sender As Object, e As EventArgs) Handles txAscii24.LostFocus
        ' When this padding writes back to the box, the TextChanged handler below runs in mode 0
        ' first, and the label is set twice on the same exit.
        Call txAsciiLostFoucus(lblAscii24, txAscii24, 1)
    End Sub
    Private Sub txAscii24_TextChanged(sender As Object, e As EventArgs) Handles txAscii24.TextChanged
        Call txAsciiLostFoucus(lblAscii24, txAscii24, 0)
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txAscii25_GotFocus(sender As Object, e As EventArgs) Handles txAscii25.GotFocus
        ' Like each box above, this one must gain focus before its text changes to get the cmbSize
        ' check it expects. Otherwise previousValue still belongs to the box focused earlier.
        Call txAsciiGotFoucus(txAscii25)
    End Sub
    Private Sub txAscii25_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii25.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub txAscii25_LostFocus(sender As Object, e As EventArgs) Handles txAscii25.LostFocus
        ' This LostFocus handler pads the last box of this group like the others, through mode 1
        ' of txAsciiLostFoucus.
        Call txAsciiLostFoucus(lblAscii25, txAscii25, 1)
    End Sub
End Class
End Namespace
