' Manages a grid of command links in which each row is keyed by wID and columns 2 to 11 hold ten
' slot values, and sends those rows and the toggle settings to the device as text commands. Copy,
' paste, delete and edit act on the last selected row. Paste and delete send the changed row at
' once through SendSCC, while edit only changes the grid and leaves sending to SaveMe, which
' compares the grid against the wCmdLink snapshot. The toggle button saves the grid by ID, sends
' the toggles, redraws the grid and puts the values back. The handlers act only while LoadFlag is
' 2, and stCopyRow is -1 whenever no row is marked as a copy source.
Namespace TordaFen
Partial Public Class frmCmdLink
    Inherits System.Windows.Forms.Form

    Private Sub SetToggle()
        Dim wCmd As String
        Dim i As Integer
        Dim j As Integer
        ' The snapshot is taken before any checkbox is read, so a failed send can restore the
        ' toggle state exactly as it was before this call.
        Dim wOldToggle() As Integer = gToggle.Clone()
        wCmd = "@STG"
        ' The machine type sets how many slots are sent as "slot,value" pairs, numbered from 1.
        ' For example, with nine slots and only the first box checked, the command is
        ' "@STG,1,1,2,0,...,9,0".
        If stMachineType = IXMETOR_EX32 Then
            gToggle(0) = IIf(chktgl1.Checked = True, 1, 0)
            gToggle(1) = IIf(chktgl2.Checked = True, 1, 0)
            gToggle(2) = IIf(chktgl3.Checked = True, 1, 0)
            gToggle(3) = IIf(chktgl4.Checked = True, 1, 0)
            gToggle(4) = IIf(chktgl5.Checked = True, 1, 0)
            gToggle(5) = IIf(chktgl6.Checked = True, 1, 0)
            gToggle(6) = IIf(chktgl7.Checked = True, 1, 0)
            gToggle(7) = IIf(chktgl8.Checked = True, 1, 0)
            gToggle(8) = IIf(chktgl9.Checked = True, 1, 0)
            gToggle(9) = IIf(chktgl10.Checked = True, 1, 0)
            For i = 0 To 9
                wCmd = wCmd & "," & i + 1 & "," & gToggle(i)
            Next
        ElseIf (stMachineType = IXMETOR_801UHD) Or (stMachineType = IXMETOR_802UHD) Or
                                                                       (stMachineType = IXMETOR_701UHD) Or
                                                                       (stMachineType = IXMETOR_702UHD) Or
                                                                       (stMachineType = IXMETOR_6203) Or
                                                                       (stMachineType = IXMETOR_6204) Or
                                                                       (stMachineType = IXMETOR_6206) Or
                                                                       (stMachineType = IXMETOR_6208) Or
                                                                       (stMachineType = IXMETOR_701AMP) Then
            gToggle(0) = IIf(chktgl1.Checked = True, 1, 0)
            gToggle(1) = IIf(chktgl2.Checked = True, 1, 0)
            gToggle(2) = IIf(chktgl3.Checked = True, 1, 0)
            gToggle(3) = IIf(chktgl4.Checked = True, 1, 0)
            gToggle(4) = IIf(chktgl5.Checked = True, 1, 0)
            gToggle(5) = IIf(chktgl6.Checked = True, 1, 0)
            gToggle(6) = IIf(chktgl7.Checked = True, 1, 0)
            gToggle(7) = IIf(chktgl8.Checked = True, 1, 0)
            gToggle(8) = IIf(chktgl9.Checked = True, 1, 0)
            ' This branch reads nine checkboxes and sends all nine slots.
            For i = 0 To 8
                wCmd = wCmd & "," & i + 1 & "," & gToggle(i)
            Next
        ElseIf IsIXMETOR_SSeries() = True Then
            gToggle(0) = IIf(chktgl1.Checked = True, 1, 0)
            gToggle(1) = IIf(chktgl2.Checked = True, 1, 0)
            gToggle(2) = IIf(chktgl3.Checked = True, 1, 0)
            gToggle(3) = IIf(chktgl4.Checked = True, 1, 0)
            gToggle(4) = IIf(chktgl5.Checked = True, 1, 0)
            gToggle(5) = IIf(chktgl6.Checked = True, 1, 0)
            gToggle(6) = IIf(chktgl7.Checked = True, 1, 0)
            gToggle(7) = IIf(chktgl8.Checked = True, 1, 0)
            gToggle(8) = IIf(chktgl9.Checked = True, 1, 0)
            gToggle(9) = IIf(chktgl10.Checked = True, 1, 0)
            gToggle(10) = IIf(chktgl11.Checked = True, 1, 0)
            ' Eleven checkboxes are read, but the number of pairs sent is 8 + stOutputMax. That
            ' count must not go past the eleven filled entries, or the values sent come from stale
            ' array contents.
            For i = 1 To 8 + stOutputMax 'Mod by 2023/05/15_IXMETOR100 V1.5.4.8_CHG
                j = i - 1
                wCmd = wCmd & "," & i & "," & gToggle(j)
            Next
        Else
            gToggle(0) = IIf(chktgl1.Checked = True, 1, 0)
            gToggle(1) = IIf(chktgl2.Checked = True, 1, 0)
            gToggle(2) = IIf(chktgl3.Checked = True, 1, 0)
            gToggle(3) = IIf(chktgl4.Checked = True, 1, 0)
            gToggle(4) = IIf(chktgl5.Checked = True, 1, 0)
            gToggle(5) = IIf(chktgl6.Checked = True, 1, 0)
            gToggle(6) = IIf(chktgl7.Checked = True, 1, 0)
            gToggle(7) = IIf(chktgl8.Checked = True, 1, 0)
            gToggle(8) = IIf(chktgl9.Checked = True, 1, 0)
            ' Nine checkboxes are read here, but only slots 1 to 8 are sent.
            For i = 0 To 7
                wCmd = wCmd & "," & i + 1 & "," & gToggle(i)
            Next
        End If

        ' A reply without the command is a failure: the earlier toggles are put back and shown.
        If InStr(mSendMessage(wCmd, True, TIMEOUT_SHORT, True, True), wCmd) = 0 Then
            wOldToggle.CopyTo(gToggle, 0)
            ' GetToggle is called after the copy so that the checkboxes show the restored values
            ' again.
            GetToggle()
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        End If
    End Sub
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim wNo As Integer
        Dim i As Integer

        If LoadFlag = 2 Then  'ボタンのEnabledをFalseにしていてもダブルクリックを有効とするため
            ' With several rows selected, the last one in SelectedRows wins. With none selected,
            ' wNo stays 0 and row 0 is used.
            For Each Row As DataGridViewRow In grdLink.SelectedRows
                wNo = Row.Index
            Next
            ' Any earlier copy mark is cleared through the cancel button first, so its colour is
            ' reset and only one row is ever highlighted.
            If stCopyRow <> -1 Then
                btnCansel.PerformClick()
            End If
            For i = 0 To grdLink.ColumnCount - 1
                grdLink.Rows(wNo).Cells(i).Style.ForeColor = Color.DodgerBlue
            Next i
            stCopyRow = wNo
            ' Setting stCopyRow before this call enables Paste and Cancel.
            Call EscapeFlag()
            DiffFlag = True
        End If
    End Sub
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Dim wNo As Integer
        Dim i As Integer
        Dim wList(9) As String
        Dim wMsg As Boolean

        If LoadFlag = 2 Then  'ボタンのEnabledをFalseにしていてもダブルクリックを有効とするため
            If stCopyRow <> -1 Then
                For Each Row As Object In grdLink.SelectedRows
                    wNo = Row.Index
                Next
                ' Column 2 holds the first slot. When it is nonzero the target row counts as
                ' already in use, so the user must confirm the overwrite.
                If Val(grdLink.Rows(wNo).Cells(2).Value) <> 0 Then
                    If MsgBox("(" & grdLink.Rows(wNo).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                    wMsg = True
                End If
                For i = 0 To 9
                    ' The source row stays marked after a paste, so the same row can be pasted
                    ' into several targets.
                    grdLink.Rows(wNo).Cells(2 + i).Value = grdLink.Rows(stCopyRow).Cells(2 + i).Value
                Next
                ' The row is sent at once. An empty reply counts as a communication error and
                ' leaves DiffFlag unchanged, even though the grid cells have already been
                ' overwritten.
                If SendSCC(wNo) = "" Then 'エラーが発生
                    'ERR033 通信エラー
                    MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    If wMsg Then
                        MsgBox(My.Resources.STR189, MsgBoxStyle.Information)
                    End If
                End If
                DiffFlag = True
            End If
        End If
    End Sub
    Private Sub btnCansel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCansel.Click
        Dim i As Integer

        If LoadFlag = 2 Then  'ボタンのEnabledをFalseにしていてもダブルクリックを有効とするため
            If stCopyRow <> -1 Then
                For i = 0 To grdLink.ColumnCount - 1
                    ' The saved default colour stColor undoes the DodgerBlue highlight that the
                    ' copy button applied.
                    grdLink.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
                Next i
                stCopyRow = -1
                Call EscapeFlag()
                DiffFlag = True
            End If
        End If
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim wNo As Integer
        Dim i As Integer
        Dim wDel As Boolean

        If LoadFlag = 2 Then  'ボタンのEnabledをFalseにしていてもダブルクリックを有効とするため
            For Each Row As DataGridViewRow In grdLink.SelectedRows
                wNo = Row.Index
            Next
            If Val(grdLink.Rows(wNo).Cells(2).Value) <> 0 Then
                If MsgBox("(" & grdLink.Rows(wNo).Cells(0).Value & ")" & vbCrLf & My.Resources.STR034, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                wDel = True
            End If
            For i = 0 To 9
                ' Blank cells give Val 0, so SendSCC sends the cleared row as ten zeros.
                grdLink.Rows(wNo).Cells(i + 2).Value = ""
            Next
            If SendSCC(wNo) = "" Then 'エラーが発生
                'ERR033 通信エラー
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            Else
                If wDel Then
                    MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
                End If
            End If
            DiffFlag = True
        End If
    End Sub
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim wNo As Integer
        Dim i As Integer

        If LoadFlag = 2 Then  'ボタンのEnabledをFalseにしていてもダブルクリックを有効とするため
            ' A previous timeout blocks editing, because the detail dialog would be working with
            ' values that may not match the device.
            If gTimeOutFlag = True Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If
            For Each Row As DataGridViewRow In grdLink.SelectedRows
                wNo = Row.Index
            Next

            gLinkCmdName = grdLink.Rows(wNo).Cells(0).Value
            ' A memo cell holding a single space counts as empty.
            If grdLink.Rows(wNo).Cells(1).Value <> " " Then
                gLinkCmdMemo = grdLink.Rows(wNo).Cells(1).Value
            Else
                gLinkCmdMemo = ""
            End If
            ' The detail dialog receives the row's data only through these shared globals, and it
            ' reports an accepted edit by setting gLinkCmdSetFlag.
            gLinkCmdNo = wID(wNo)
            For i = 0 To 9
                gLinkCmd(i) = Val(grdLink.Rows(wNo).Cells(i + 2).Value)
            Next
            gLinkCmdSetFlag = False
            frmCmdLinkDetail.ShowDialog()
            frmCmdLinkDetail.Dispose()

            If gLinkCmdSetFlag = True Then
                For i = 0 To 9
                    ' Zero values are written back as blanks. Nothing is sent here, because SaveMe
                    ' later finds the row by comparing it with wCmdLink.
                    grdLink.Rows(wNo).Cells(i + 2).Value = IIf(gLinkCmd(i) <> 0, gLinkCmd(i), "")
                Next
            End If
            DiffFlag = True
        End If
    End Sub
    Private Sub StackDataSave()
        Dim wNo As Integer
        Dim j As Integer

        ' All 240 stack entries are cleared first, so no leftover entries from an earlier save can
        ' be matched by StackDataLoad.
        For wNo = 0 To 239
            wStackCmdLinkNo(wNo) = 0
            For j = 0 To 9
                wStackCmdLink(wNo, j) = 0
            Next
        Next

        For wNo = 0 To stDisplayRowCount - 1
            wStackCmdLinkNo(wNo) = wID(wNo)
            For j = 0 To 9
                wStackCmdLink(wNo, j) = grdLink.Rows(wNo).Cells(j + 2).Value
            Next
        Next
        ' Only the first wStackCmdLinkCount entries are searched when the values are put back.
        wStackCmdLinkCount = stDisplayRowCount

    End Sub
    Private Sub StackDataLoad()
        Dim wNo As Integer
        Dim wLoop As Integer
        Dim j As Integer

        For wNo = 0 To stDisplayRowCount - 1
            ' A zero ID marks the end of the valid rows, so the scan stops at the first one.
            If wID(wNo) = 0 Then Exit Sub
            For wLoop = 0 To wStackCmdLinkCount - 1
                ' The saved list is taken to be in ascending ID order. Once a saved ID is larger
                ' than the row's ID, no match can follow. For example, looking for ID 7 among 3,
                ' 5, 9 stops at 9.
                If wID(wNo) < wStackCmdLinkNo(wLoop) Then
                    Exit For
                End If
                If wID(wNo) = wStackCmdLinkNo(wLoop) Then
                    For j = 0 To 9
                        ' Only nonzero saved values overwrite a cell, so a zero leaves whatever
                        ' GridLinkDraw put there.
                        If Val(wStackCmdLink(wLoop, j)) <> 0 Then
                            grdLink.Rows(wNo).Cells(j + 2).Value = Val(wStackCmdLink(wLoop, j))
                        End If
                    Next
                    Exit For
                End If
            Next wLoop
        Next wNo
    End Sub
    Private Sub grdLink_CellDoubleClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLink.CellDoubleClick
        ' A double-click on any cell opens the editor for the selected row through the edit
        ' button's handler.
        btnEdit.PerformClick()
    End Sub

    Private Sub btnToggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToggle.Click
        If LoadFlag <> 2 Then Exit Sub
        If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        ' The order matters. The grid values are saved by ID before the redraw replaces the rows,
        ' and they are put back afterwards on any row whose ID still appears.
        Call StackDataSave()
        Call SetToggle()
        Call GridLinkDraw()
        Call StackDataLoad()

        ' The redraw removes the copy highlight, so the copy mark is cleared and Paste and Cancel
        ' are disabled.
        stCopyRow = -1
        Call EscapeFlag()

        ' Eleven panel entries are refreshed from the new toggle state. The one machine type uses
        ' its own panel loader, and every other type has each command and its status redrawn.
        For i As Integer = 0 To 10
            If stMachineType = IXMETOR_EX32 Then
                Call frmMainPanel.LoadPanelEX32(i)
            Else
                frmMainPanel.DisplayCommand(i, gToggle(i))
                frmMainPanel.DisplayCommandStatus(i, gToggleStatus(i))
            End If
        Next i

        Me.Select()

        ' The restored values have not been sent yet, so the form is marked as changed and SaveMe
        ' compares them later.
        DiffFlag = True
    End Sub
    Private Function SendSCC(ByVal pNo As Integer) As String
        Dim wMsg As String
        Dim i As Integer

        wMsg = ""
        Dim wNo As Integer
        wNo = pNo
        Dim wCmd As String
        wCmd = "@SCC," & wID(wNo)

        For i = 0 To 9
            ' A nonzero slot is sent as the cell's own text, and a blank or non-numeric one is
            ' sent as 0. For example, for ID 12 with slots 5, blank, 3 and the rest blank, the
            ' command is "@SCC,12,5,0,3,0,0,0,0,0,0,0".
            If Val(grdLink.Rows(wNo).Cells(i + 2).Value) <> 0 Then
                wCmd = wCmd & "," & grdLink.Rows(wNo).Cells(i + 2).Value
            Else
                wCmd = wCmd & ",0"
            End If
        Next

        wMsg = mSendMessage(wCmd, True, TIMEOUT_SHORT, True, True)
        ' An empty string is returned on failure, and every caller treats it as a communication
        ' error.
        Return wMsg
    End Function
    Private Function SaveMe() As Boolean
        Dim wNo As Integer
        Dim i As Integer
        Dim wDiffFlag As Boolean

        SaveMe = False


        ' Rows are compared against the wCmdLink snapshot, and only rows with a changed slot are
        ' sent. The snapshot is updated after a successful send, and a communication error ends
        ' the save with False, so SaveMe returns True only once every changed row has been sent.
        For wNo = 0 To stDisplayRowCount - 1
            ' DoEvents keeps the window painting and responding while several rows may be sent one
            ' after another.
            Application.DoEvents()
            wDiffFlag = False
            For i = 0 To 9
                ' Blank cells give Val 0, so a blank cell and a stored 0 count as equal.
                If wCmdLink(wNo, i) <> Val(grdLink.Rows(wNo).Cells(i + 2).Value) Then    'Cell属性上をKeyPressで判断しようとするとそのまま入力出来てしまうため
                    wDiffFlag = True
                End If
            Next i
            If wDiffFlag = True Then
                Dim wCmd As String
                wCmd = "@SCC," & wID(wNo)
                For i = 0 To 9
                    If Val(grdLink.Rows(wNo).Cells(i + 2).Value) <> 0 Then
                        wCmd = wCmd & "," & grdLink.Rows(wNo).Cells(i + 2).Value
                    Else
                        wCmd = wCmd & ",0"
                    End If
                Next i
                If mSendMessage(wCmd, True, TIMEOUT_SHORT, True, True) = "" Then 'エラーが発生
                    'ERR033 通信エラー
                    MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                    ' The loop stops at the first failed row, so rows after it are not sent and
                    ' DiffFlag stays set.
                    Exit Function
                End If
                For i = 0 To 9
                    wCmdLink(wNo, i) = Val(grdLink.Rows(wNo).Cells(i + 2).Value)
                Next i
            End If
        Next wNo

        SaveMe = True
        ' DiffFlag is cleared only after every changed row has been sent.
        DiffFlag = False
    End Function

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        Call SaveMe()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        ' When nothing has changed, the form closes without asking. Otherwise the user must
        ' confirm, and the form closes only if every row was saved.
        If DiffFlag = True Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        Else
            Me.Close()
            Exit Sub
        End If

        If SaveMe() = True Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LoadFlag <> 2 Then Exit Sub
        ' The form closes without saving, so any unsent changes in the grid are lost.
        Me.Close()
    End Sub
    Private Sub EscapeFlag()
        ' Paste and Cancel are enabled only while a copy source row is marked.
        If stCopyRow = -1 Then
            btnCansel.Enabled = False
            btnPaste.Enabled = False
        Else
            btnCansel.Enabled = True
            btnPaste.Enabled = True
        End If
    End Sub
End Class
End Namespace
