Namespace TordaFen
Public Class frmTally
    Const COLUMN_WIDTH = 124         'グリッドの列幅(default)
    ''' <summary>
    ''' Holds the parallel code for each of the 46 grid rows, using the same index as the row. Each
    ''' value is an index into stTallyDataTBL, and 0 is the cleared entry.
    ''' </summary>
    Private stParallel(45) As Integer
    ''' <summary>
    ''' Holds the tally code for each grid row, kept in step with column 2 the same way stParallel
    ''' is kept with column 1.
    ''' </summary>
    Private stTally(45) As Integer
    ''' <summary>
    ''' Records load progress: 1 partway through load, 2 once load is complete, and 0 after dispose.
    ''' Every button handler and OK require 2, so nothing acts before load finishes or if load exits
    ''' early.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Holds the row of the pending copy source, or -1 when no copy is pending. btnPaste refuses to
    ''' run at -1, and btnCansel resets it.
    ''' </summary>
    Private stCopyRow As Integer
    ''' <summary>
    ''' Holds the column of the copy source. Value 2 copies only the tally code; 0 or 1 copies the
    ''' parallel code, plus the tally code when chkLink is checked.
    ''' </summary>
    Private stCopyCol As Integer
    ''' <summary>
    ''' Holds the grid's normal text colour, read at load, so btnCansel can undo the DodgerBlue
    ''' highlight.
    ''' </summary>
    Private stColor As Color

    Private Sub frmTally_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        Try
            LoadFlag = 0
            ' Clears the task flag that load set to True once both status queries were answered.
            gTaskFlag(TASK_PARALLEL) = False
        Catch ex As Exception
            Console.Write("frmTally_Disposed Error =" & ex.Message)
        End Try
    End Sub

    Sub DisplayGrid()
        Dim i, j As Integer
        Try
            ' Adds rows numbered 2 to 24 and 27 to 49, skipping 1, 25, 26 and 50. That makes 46
            ' rows, matching the array indices 0 to 45. For example, row 0 shows " 2", row 22
            ' shows " 24", row 23 shows " 27" and row 45 shows " 49"; Str gives the leading space.
            With Me.grdParallel.Rows
                j = 0
                For i = 0 To 49
                    j = j + 1
                    If j <> 1 And j <> 25 And j <> 26 And j <> 50 Then
                        .Add(New Object() {Str(j)})
                    End If
                Next i
            End With

            ' Shows each code's name from stTallyDataTBL in its column, so every code must be a
            ' valid table index.
            For i = 0 To 45
                stParallel(i) = gParallel(i)
                Me.grdParallel.Rows(i).Cells(1).Value = stTallyDataTBL(stParallel(i)).Name
                stTally(i) = gTally(i)
                Me.grdParallel.Rows(i).Cells(2).Value = stTallyDataTBL(stTally(i)).Name
            Next i
        Catch ex As System.Exception
            Console.Write("DisplayGrid Error =" & ex.Message)
        End Try
    End Sub

    Private Sub frmTally_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Try

            '状態問い合わせ
            If (mSendMessage("@GPE,0", True, 3, True, True)) = "" Then Exit Sub 'ステータスの問い合わせ
            If (mSendMessage("@GTE,0", True, 3, True, True)) = "" Then Exit Sub 'ステータスの問い合わせ

            gTaskFlag(TASK_PARALLEL) = True

            For i = 0 To 45
                stParallel(i) = gParallel(i)
            Next

            For i = 0 To 45
                stTally(i) = gTally(i)
            Next

            'グリッドの初期化
            DisplayGrid()
            LoadFlag = 1
            ' Takes the normal text colour from the first cell. It must be read after DisplayGrid
            ' has created the rows.
            stColor = grdParallel.Rows(0).Cells(0).Style.ForeColor
            stCopyRow = -1
            stCopyCol = -1

            LoadFlag = 2 'load完了
        Catch ex As System.Exception
            Console.Write("frmTally_Load Error =" & ex.Message)
        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim col As Integer
        Dim row As Integer
        Try

            If LoadFlag <> 2 Then Exit Sub
            ' When several cells are selected, the last one enumerated sets the row and column.
            For Each cell As DataGridViewCell In grdParallel.SelectedCells
                col = cell.ColumnIndex
                row = cell.RowIndex
            Next
            If (col < 0) Or (row < 0) Then Exit Sub
            ' Clears the previous copy highlight before marking the new source, so at most one row
            ' is highlighted.
            If stCopyRow <> -1 Then
                btnCansel.PerformClick()
            End If
            stCopyRow = row
            stCopyCol = col
            If (stCopyCol <> 2) Then
                If chkLink.Checked = True Then
                    grdParallel.Rows(stCopyRow).Cells(1).Style.ForeColor = Color.DodgerBlue
                    grdParallel.Rows(stCopyRow).Cells(2).Style.ForeColor = Color.DodgerBlue
                Else
                    grdParallel.Rows(stCopyRow).Cells(1).Style.ForeColor = Color.DodgerBlue
                End If
            Else
                grdParallel.Rows(stCopyRow).Cells(2).Style.ForeColor = Color.DodgerBlue
            End If
        Catch ex As System.Exception
            Console.Write("btnCopy_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub btnCansel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCansel.Click
        Try
            Dim i As Integer
            If LoadFlag <> 2 Then Exit Sub
            If (stCopyRow = -1) Then Exit Sub

            ' Resets every column of the source row, which covers whichever cells btnCopy
            ' coloured.
            For i = 0 To grdParallel.ColumnCount - 1
                grdParallel.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
            Next
            stCopyRow = -1
            stCopyCol = -1

        Catch ex As System.Exception
            Console.Write("btnCansel_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim col As Integer
        Dim row As Integer

        Try
            If LoadFlag <> 2 Then Exit Sub
            For Each cell As DataGridViewCell In grdParallel.SelectedCells
                col = cell.ColumnIndex
                row = cell.RowIndex
            Next
            If (col < 0) Or (row < 0) Then Exit Sub

            ' Sends the row, current code and display name to frmTallyDetail through the gTally_
            ' globals. Columns 0 and 1 edit the parallel code; column 2 edits the tally code.
            If (col <> 2) Then
                gTally_Flag = False
                gTally_Data_No = row
                gTally_Data = stParallel(row)
                gTally_Name = My.Resources.STR_PARALLEL & grdParallel.Rows(row).Cells(0).Value
                gTally_Value_No = grdParallel.Rows(row).Cells(0).Value
            Else
                gTally_Flag = True
                gTally_Data_No = row
                gTally_Data = stTally(row)
                gTally_Name = My.Resources.STR_TALLY & grdParallel.Rows(row).Cells(0).Value
                gTally_Value_No = grdParallel.Rows(row).Cells(0).Value
            End If
            ' Cleared before the dialog opens. Only a True value afterwards, with the new code in
            ' gTally_Data, is applied to the grid and sent.
            gTally_SetFlag = False
            frmTallyDetail.ShowDialog()
            frmTallyDetail.Dispose()

            If (gTally_SetFlag = True) Then
                If (col <> 2) Then
                    ' Updates the grid and array before SendSPE, because SendSPE builds its
                    ' command from the pin number in the grid and the stored code.
                    grdParallel.Rows(row).Cells(1).Value = stTallyDataTBL(gTally_Data).Name
                    stParallel(row) = gTally_Data
                    'OCJの変更
                    Call SendSPE(row)
                    If chkLink.Checked = True Then
                        grdParallel.Rows(row).Cells(2).Value = stTallyDataTBL(gTally_Data).Name
                        stTally(row) = gTally_Data
                        Call SendSTE(row)
                    End If
                Else
                    grdParallel.Rows(row).Cells(2).Value = stTallyDataTBL(gTally_Data).Name
                    stTally(row) = gTally_Data
                    Call SendSTE(row)
                End If
            End If
        Catch ex As System.Exception
            Console.Write("btnEdit_Click Error =" & ex.Message)
        End Try
    End Sub
    Private Function SendSPE(ByVal pNo As Integer) As String
        Dim szSTQDataSTQ As String
        Dim szSTQDataREC As String
        SendSPE = ""
        Try
            'パラレル入力からﾀｯｸ信号入力へ
            szSTQDataSTQ = "@SPE," & Val(grdParallel.Rows(pNo).Cells(0).Value) & "," & stParallel(pNo)
            ' On a failed reply, only an error box is shown. The grid and array keep the new
            ' value, and callers ignore the return value.
            szSTQDataREC = mSendMessage(szSTQDataSTQ, True, 3, True, True)
            ' The reply counts as accepted only when it is not empty and occurs inside the sent command text.
            ' Otherwise an error box is shown and "" is returned.
            If szSTQDataREC = "" OrElse InStr(szSTQDataSTQ, szSTQDataREC) = 0 Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Function
            End If
            'OCJデータセット
            SendSPE = szSTQDataREC
        Catch ex As System.Exception
            Console.Write("SendSPE Error =" & ex.Message)
        End Try
    End Function
    Private Function SendSTE(ByVal pNo As Integer) As String
        Dim szSTQDataSTQ As String
        Dim szSTQDataREC As String
        SendSTE = ""
        Try

            ' Builds the tally command in the same way as SendSPE, from the pin label and stTally.
            ' For example, pin " 27" with code 3 gives "@STE,27,3".
            szSTQDataSTQ = "@STE," & Val(grdParallel.Rows(pNo).Cells(0).Value) & "," & stTally(pNo)
            szSTQDataREC = mSendMessage(szSTQDataSTQ, True, 3, True, True)
            If szSTQDataREC = "" OrElse InStr(szSTQDataSTQ, szSTQDataREC) = 0 Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Function
            End If
            'OCJデータセット
            SendSTE = szSTQDataREC
        Catch ex As System.Exception
            Console.Write("SendSTE Error =" & ex.Message)
        End Try
    End Function
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Dim row As Integer
        Dim Paste_flag As Boolean = False
        Try
            If LoadFlag <> 2 Then Exit Sub
            If (stCopyRow = -1) Then Exit Sub
            ' Only the row of the selection matters. What gets pasted is decided by stCopyCol, not
            ' by the target column.
            For Each cell As DataGridViewCell In grdParallel.SelectedCells
                row = cell.RowIndex
            Next
            ' 入っているコードを削除しますか
            If (stParallel(row) <> 0) Or (stTally(row) <> 0) Then
                If MsgBox("(" & My.Resources.STR_PINNO & grdParallel.Rows(row).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
                Paste_flag = True
            End If
            ' The copy source stays set after the paste, so the same source can be pasted into
            ' several rows.
            If (stCopyCol <> 2) Then
                grdParallel.Rows(row).Cells(1).Value = grdParallel.Rows(stCopyRow).Cells(1).Value
                stParallel(row) = stParallel(stCopyRow)
                If chkLink.Checked = True Then
                    ' A source tally that shows the preset command name is copied only to pins 22,
                    ' 23, 24, 47, 48 and 49. Any other tally is copied to any pin.
                    If grdParallel.Rows(stCopyRow).Cells(2).Value = My.Resources.STR_PRESET_CMD Then
                        Select Case grdParallel.Rows(row).Cells(0).Value
                            Case 22, 23, 24, 47, 48, 49
                                grdParallel.Rows(row).Cells(2).Value = grdParallel.Rows(stCopyRow).Cells(2).Value
                                stTally(row) = stTally(stCopyRow)
                        End Select
                    Else
                        grdParallel.Rows(row).Cells(2).Value = grdParallel.Rows(stCopyRow).Cells(2).Value
                        stTally(row) = stTally(stCopyRow)
                    End If
                End If
                ' Both commands are sent here even when chkLink is unchecked. SendSTE then resends
                ' the unchanged tally code.
                Call SendSPE(row)
                Call SendSTE(row)
            Else
                ' In the tally-only branch, the same preset-pin rule applies, and only the tally
                ' command is sent.
                If grdParallel.Rows(stCopyRow).Cells(2).Value = My.Resources.STR_PRESET_CMD Then
                    Select Case grdParallel.Rows(row).Cells(0).Value
                        Case 22, 23, 24, 47, 48, 49
                            grdParallel.Rows(row).Cells(2).Value = grdParallel.Rows(stCopyRow).Cells(2).Value
                            stTally(row) = stTally(stCopyRow)
                    End Select
                Else
                    grdParallel.Rows(row).Cells(2).Value = grdParallel.Rows(stCopyRow).Cells(2).Value
                    stTally(row) = stTally(stCopyRow)
                End If
                Call SendSTE(row)
            End If
            ' The completion message appears only after a confirmed overwrite.
            If Paste_flag = True Then
                ' メモリーファイルをコピーしました
                MsgBox(My.Resources.STR189, MsgBoxStyle.Information)
            End If
        Catch ex As System.Exception
            Console.Write("btnPaste_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim col As Integer
        Dim row As Integer
        Dim bOPE As Boolean
        Dim Del_flag As Boolean = False
        Try
            If LoadFlag <> 2 Then Exit Sub
            For Each cell As DataGridViewCell In grdParallel.SelectedCells
                col = cell.ColumnIndex
                row = cell.RowIndex
            Next
            If (col < 0) Or (row < 0) Then Exit Sub


            'OCJから初期化
            bOPE = False
            ' Checks whether the delete would clear any non-zero code, using the same column and
            ' chkLink rule as the delete steps below. The confirmation box appears only in that
            ' case.
            If (col <> 2) Then
                If (stParallel(row) <> 0) Then bOPE = True
                If (chkLink.Checked = True) Then
                    If (stTally(row) <> 0) Then bOPE = True
                End If
            Else
                If (stTally(row) <> 0) Then bOPE = True
            End If
            If bOPE = True Then
                ' 入っているコードを削除しますか
                If MsgBox("(" & My.Resources.STR_PINNO & grdParallel.Rows(row).Cells(0).Value & ")" & vbCrLf & My.Resources.STR034, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
                Del_flag = True
            End If
            If (col <> 2) Then
                ' Clearing writes code 0 and the name of table entry 0, then sends that 0 to the
                ' device like any other edit.
                grdParallel.Rows(row).Cells(1).Value = stTallyDataTBL(0).Name
                stParallel(row) = 0
                'OCJの消去
                Call SendSPE(row)
                If chkLink.Checked = True Then
                    grdParallel.Rows(row).Cells(2).Value = stTallyDataTBL(0).Name
                    stTally(row) = 0
                    Call SendSTE(row)
                End If
            Else
                grdParallel.Rows(row).Cells(2).Value = stTallyDataTBL(0).Name
                stTally(row) = 0
                Call SendSTE(row)
            End If
            ' The completion message appears only when a non-zero code was confirmed and cleared.
            If Del_flag = True Then
                ' パラレルは削除されました
                MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
            End If
        Catch ex As System.Exception
            Console.Write("btnDelete_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub grdParallel_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdParallel.CellDoubleClick
        ' Double-clicking a cell runs the same edit as btnEdit, using the current selection.
        Me.btnEdit.PerformClick()
    End Sub

    Private Sub キー項目コピーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        ' Each context-menu item clicks the matching button, so it goes through the same LoadFlag
        ' and selection checks.
        Me.btnCopy.PerformClick()
    End Sub

    Private Sub キー項目貼付ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        Me.btnPaste.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Me.btnCansel.PerformClick()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除ToolStripMenuItem.Click
        Me.btnDelete.PerformClick()
    End Sub

    Private Sub 編集ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 編集ToolStripMenuItem.Click
        Me.btnEdit.PerformClick()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' OK closes the form only once load has completed.
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub
End Class
End Namespace
