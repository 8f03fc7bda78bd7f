' Shows and edits a table of 46 pin rows, each with a parallel value in column 1 and a tally value
' in column 2, and writes every change to a device. Load sends two read commands ("@GPE,0",
' "@GTE,0"), copies the global arrays gParallel and gTally into stParallel and stTally, and builds
' the grid. Edit, copy/paste and delete change the grid text and the local arrays together, then
' send "@SPE" or "@STE" for the changed row. LoadFlag gates every action until load finishes.
' stCopyRow and stCopyCol carry a pending copy between Copy, Paste and Cancel.
Namespace TELVATO
Public Class frmTally
    '----------------------------------------------------------------------------
    '   定数定義
    '----------------------------------------------------------------------------
    Private Const COLUMN_WIDTH As Integer = 124        '   Gridカラム幅固定値

    '----------------------------------------------------------------------------
    '   変数定義
    '----------------------------------------------------------------------------
    Dim stParallel(45) As Integer
    ''' <summary>
    ''' Tally value for each grid row, 46 entries (0 to 45) matching the 46 rows DisplayGrid adds;
    ''' stParallel holds the column 1 values the same way. 0 is the cleared state, shown as
    ''' stTallyDataTBL(0).Name.
    ''' </summary>
    Dim stTally(45) As Integer
    ''' <summary>
    ''' 0 before load or after a failed load, 1 while load captures the default color, 2 once ready.
    ''' Every action handler and OK exit unless it is 2, and Dispose sets it back to 0.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Row of the pending copy source, or -1 when no copy is pending. Paste and Cancel both test
    ''' for -1.
    ''' </summary>
    Dim stCopyRow As Integer
    ''' <summary>
    ''' Column of the copy source. 2 means a tally-only copy; any other column copies the parallel
    ''' value.
    ''' </summary>
    Dim stCopyCol As Integer
    ''' <summary>
    ''' Original cell foreground color, taken at load, which Cancel uses to undo the DodgerBlue copy
    ''' highlight.
    ''' </summary>
    Dim stColor As System.Drawing.Color

    '********************************************************************************
    '   機能    :   フォーム破棄時のタスクフラグ解除
    '   パラメータ:   sender  -   Object
    '               e       -   EventArgs
    '   戻り値  :   なし
    '   備考    :   
    '               
    Private Sub frmTally_Disposed(sender As Object, e As System.EventArgs) _
               Handles Me.Disposed

        Try
            LoadFlag = 0
            ' Releases task slot 11, which Load sets to True once both read commands have replied.
            gTaskFlag(11) = False
        Catch ex As Exception
            Console.Write("frmTally_Disposed Error =" & ex.Message)
        End Try
    End Sub

    Public Sub DisplayGrid()

        Try
            Dim cnt As Integer
            With Me.grdParallel.Rows
                ' cnt runs from 1 to 50 and labels 1, 25, 26 and 50 are skipped, so 46 rows are
                ' added: row 0 is " 2", row 22 is " 24" and row 23 is " 27". Str adds a leading
                ' space to positive numbers, which is why later code wraps the label in Val.
                For row As Integer = 0 To 49
                    cnt = cnt + 1
                    Select Case cnt
                        Case 1, 25, 26, 50
                        Case Else
                            .Add(Str(cnt))
                    End Select
                Next
            End With

            ' Each stored value indexes stTallyDataTBL to get the display name. A value outside
            ' that table raises an exception, which is caught and logged, and the remaining rows
            ' stay blank.
            For row As Integer = 0 To 45
                stParallel(row) = gParallel(row)
                Me.grdParallel.Rows(row).Cells(1).Value = stTallyDataTBL(stParallel(row)).Name
                stTally(row) = gTally(row)
                Me.grdParallel.Rows(row).Cells(2).Value = stTallyDataTBL(stTally(row)).Name
            Next
        Catch ex As Exception
            Console.Write("DisplayGrid Error =" & ex.Message)
        End Try
    End Sub

    Private Sub frmTally_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rtn As String
        Dim row As Integer

        Try
            ' An empty reply to either read command ends load with LoadFlag still 0, so the form
            ' opens but ignores every button and OK.
            rtn = mSendMessage("@GPE,0", True, 3, True)
            If rtn = "" Then
                Exit Sub
            End If
            rtn = mSendMessage("@GTE,0", True, 3, True)
            If rtn = "" Then
                Exit Sub
            End If

            gTaskFlag(11) = True

            For row = 0 To 45
                stParallel(row) = gParallel(row)
            Next
            For row = 0 To 45
                stTally(row) = gTally(row)
            Next
            ' DisplayGrid copies gParallel and gTally into the same arrays again before filling
            ' the grid.
            Call DisplayGrid()

            LoadFlag = 1

            ' The color is read after the grid is filled and before LoadFlag becomes 2, so Cancel
            ' always has a color to restore.
            stColor = Me.grdParallel.Rows(0).Cells(0).Style.ForeColor
            stCopyRow = -1
            stCopyCol = -1
            LoadFlag = 2

        Catch ex As Exception
            Console.Write("frmTally_Load Error =" & ex.Message)
        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        Dim row As Integer
        Dim col As Integer

        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            ' The loop keeps only the last cell the enumeration returns. With no selection, col
            ' and row stay 0, so row 0, column 0 is used.
            For Each cell As DataGridViewCell In Me.grdParallel.SelectedCells
                col = cell.ColumnIndex
                row = cell.RowIndex
            Next
            If col < 0 Or row < 0 Then
                Exit Sub
            End If

            ' Only one copy can be pending, so an earlier highlight is cleared through Cancel
            ' before the new source is marked.
            If stCopyRow <> -1 Then
                btnCansel.PerformClick()
            End If
            stCopyRow = row
            stCopyCol = col
            ' Copying from column 0 or 1 marks the parallel cell, and also the tally cell when
            ' chkLink is checked. Copying from column 2 marks only the tally cell.
            If stCopyCol <> 2 Then
                If chkLink.Checked = True Then
                    Me.grdParallel.Rows(stCopyRow).Cells(1).Style.ForeColor = System.Drawing.Color.DodgerBlue
                    Me.grdParallel.Rows(stCopyRow).Cells(2).Style.ForeColor = System.Drawing.Color.DodgerBlue
                Else
                    Me.grdParallel.Rows(stCopyRow).Cells(1).Style.ForeColor = System.Drawing.Color.DodgerBlue
                End If
            Else
                Me.grdParallel.Rows(stCopyRow).Cells(2).Style.ForeColor = System.Drawing.Color.DodgerBlue
            End If
        Catch ex As Exception
            Console.Write("btnCopy_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub btnCansel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCansel.Click
        Dim col As Integer

        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            If stCopyRow = -1 Then
                Exit Sub
            End If

            ' All columns of the source row are reset, since Copy may have colored one or two of
            ' them.
            For col = 0 To Me.grdParallel.ColumnCount - 1
                Me.grdParallel.Rows(stCopyRow).Cells(col).Style.ForeColor = stColor
            Next

            stCopyRow = -1
            stCopyCol = -1
        Catch ex As Exception
            Console.Write("btnCansel_Click Error =" & ex.Message)
        End Try
    End Sub

    '********************************************************************************
    '   機能:   編集処理
    '
    '   パラメータ:  sender -I      Object
    '                e      -I      EventArgs
    '
    '   戻り値:
    '
    '   備考:
    '********************************************************************************
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Dim col As Integer
        Dim row As Integer
        Dim rtn As String

        Try

            If LoadFlag <> 2 Then
                Exit Sub
            End If

            For Each cell As DataGridViewCell In Me.grdParallel.SelectedCells
                col = cell.ColumnIndex
                row = cell.RowIndex
            Next
            If col < 0 Or row < 0 Then
                Exit Sub
            End If

            ' Hands the selected row to frmTallyDetail through globals. gTally_Flag tells it which
            ' column is being edited (True for tally), and gTally_Value_No is the raw label text,
            ' for example " 5".
            If col <> 2 Then
                gTally_Flag = False
                gTally_Data_No = row
                gTally_Data = stParallel(row)
                gTally_Name = My.Resources.STR_PARALLEL & Me.grdParallel.Rows(row).Cells(0).Value
                gTally_Value_No = Me.grdParallel.Rows(row).Cells(0).Value
            Else
                gTally_Flag = True
                gTally_Data_No = row
                gTally_Data = stTally(row)
                gTally_Name = My.Resources.STR_TALLY & Me.grdParallel.Rows(row).Cells(0).Value
                gTally_Value_No = Me.grdParallel.Rows(row).Cells(0).Value
            End If
            gTally_SetFlag = False
            ' The dialog is modal. The code after it reads gTally_SetFlag to learn whether a value
            ' was set and gTally_Data for the new value.
            Call frmTallyDetail.ShowDialog()
            Call frmTallyDetail.Dispose()
            If gTally_SetFlag = True Then
                ' With chkLink checked, a parallel edit writes the same value to the tally column
                ' too, so one edit sends both "@SPE" and "@STE". The return values are not used;
                ' failures are reported inside SendSPE and SendSTE.
                If col <> 2 Then
                    Me.grdParallel.Rows(row).Cells(1).Value = stTallyDataTBL(gTally_Data).Name
                    stParallel(row) = gTally_Data
                    rtn = SendSPE(row)
                    If chkLink.Checked = True Then
                        Me.grdParallel.Rows(row).Cells(2).Value = stTallyDataTBL(gTally_Data).Name
                        stTally(row) = gTally_Data
                        rtn = SendSTE(row)
                    End If
                Else
                    Me.grdParallel.Rows(row).Cells(2).Value = stTallyDataTBL(gTally_Data).Name
                    stTally(row) = gTally_Data
                    rtn = SendSTE(row)
                End If
            End If
        Catch ex As Exception
            Console.Write("btnEdit_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Function SendSPE(ByVal pNo As Integer) As String

        Dim temp As String
        Dim message As String

        SendSPE = ""

        Try
            ' Builds "@SPE,<pin>,<value>". For example, row 0 has label " 2", so a stored value of
            ' 5 gives "@SPE,2,5".
            message = "@SPE," & Val(Me.grdParallel.Rows(pNo).Cells(0).Value) & "," & stParallel(pNo)
            temp = mSendMessage(message, True, 3, True)
            ' The reply counts as success when it is not empty and appears within the sent
            ' command. Otherwise STR003 is shown and an empty string is returned.
            If temp = "" OrElse InStr(message, temp) = 0 Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Else
                SendSPE = temp
            End If
        Catch ex As Exception
            Console.Write("SendSPE Error =" & ex.Message)
        End Try

    End Function

    Private Function SendSTE(ByVal pNo As Integer) As String

        Dim temp As String
        Dim message As String

        SendSTE = ""

        Try
            ' Builds "@STE,<pin>,<value>" from the tally array and uses the same reply check as
            ' SendSPE. For example, row 23 (label " 27") with value 3 gives "@STE,27,3". An
            ' exception returns "" without showing STR003.
            message = "@STE," & Val(Me.grdParallel.Rows(pNo).Cells(0).Value) & "," & stTally(pNo)
            temp = mSendMessage(message, True, 3, True)
            If temp = "" OrElse InStr(message, temp) = 0 Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Else
                SendSTE = temp
            End If
        Catch ex As Exception
            Console.Write("SendSTE Error =" & ex.Message)
        End Try

    End Function

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click

        Dim tempRow As Integer
        Dim rtn As String

        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            If stCopyRow = -1 Then
                Exit Sub
            End If


            ' The target is the row of the last selected cell. With nothing selected it stays 0,
            ' the first row (label " 2").
            For Each cell As DataGridViewCell In Me.grdParallel.SelectedCells
                tempRow = cell.RowIndex
            Next

            ' Asks for confirmation only when the target already holds a nonzero value in either
            ' column. Cancel leaves the grid, the arrays and the pending copy unchanged.
            If stParallel(tempRow) <> 0 Or stTally(tempRow) <> 0 Then
                If MsgBox("(" & My.Resources.STR_PINNO & Me.grdParallel.Rows(tempRow).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
            End If

            ' The pending copy is not cleared after a paste, so the same source can be pasted into
            ' several rows until Cancel or another Copy.
            If stCopyCol <> 2 Then
                Me.grdParallel.Rows(tempRow).Cells(1).Value = Me.grdParallel.Rows(stCopyRow).Cells(1).Value
                stParallel(tempRow) = stParallel(stCopyRow)
                If chkLink.Checked = True Then
                    ' A source tally showing STR_PRESET_CMD is not pasted onto labels 22, 23, 24,
                    ' 47, 48 or 49. Those rows keep their tally value while the parallel value is
                    ' still copied.
                    If Me.grdParallel.Rows(stCopyRow).Cells(2).Value = My.Resources.STR_PRESET_CMD Then
                        Select Case Me.grdParallel.Rows(tempRow).Cells(0).Value
                            Case 22, 23, 24, 47, 48, 49
                            Case Else
                                Me.grdParallel.Rows(tempRow).Cells(2).Value = Me.grdParallel.Rows(stCopyRow).Cells(2).Value
                                stTally(tempRow) = stTally(stCopyRow)
                        End Select
                    Else
                        Me.grdParallel.Rows(tempRow).Cells(2).Value = Me.grdParallel.Rows(stCopyRow).Cells(2).Value
                        stTally(tempRow) = stTally(stCopyRow)
                    End If
                End If
                rtn = SendSPE(tempRow)
                ' "@STE" is sent even when chkLink is unchecked, in which case it resends the
                ' row's unchanged tally value.
                rtn = SendSTE(tempRow)
            Else
                If Me.grdParallel.Rows(stCopyRow).Cells(2).Value = My.Resources.STR_PRESET_CMD Then
                    Select Case Me.grdParallel.Rows(tempRow).Cells(0).Value
                        Case 22, 23, 24, 47, 48, 49
                        Case Else
                            Me.grdParallel.Rows(tempRow).Cells(2).Value = Me.grdParallel.Rows(stCopyRow).Cells(2).Value
                            stTally(tempRow) = stTally(stCopyRow)
                    End Select
                Else
                    Me.grdParallel.Rows(tempRow).Cells(2).Value = Me.grdParallel.Rows(stCopyRow).Cells(2).Value
                    stTally(tempRow) = stTally(stCopyRow)
                End If
                rtn = SendSTE(tempRow)
            End If
        Catch ex As Exception
            Console.Write("btnPaste_Click Error =" & ex.Message)
        End Try
    End Sub

    '********************************************************************************
    '   機能    :   Deleteボタンクリック処理
    '
    '   パラメータ:  sender  -I      Object
    '                e       -I      EventArgs
    '
    '   戻り値:  なし
    '
    '   備考  :
    '********************************************************************************
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim col As Integer
        Dim row As Integer
        Dim rtn As String
        Dim yesNo As Boolean

        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            For Each cell As DataGridViewCell In Me.grdParallel.SelectedCells
                col = cell.ColumnIndex
                row = cell.RowIndex
            Next
            If col < 0 Or row < 0 Then
                Exit Sub
            End If

            yesNo = False
            ' The notice is shown only when a value that is about to be cleared is nonzero. It is
            ' informational only, so the delete always goes ahead.
            If col <> 2 Then
                If stParallel(row) <> 0 Then
                    yesNo = True
                End If
                If chkLink.Checked = True Then
                    If stTally(row) <> 0 Then
                        yesNo = True
                    End If
                End If
            Else
                If stTally(row) <> 0 Then
                    yesNo = True
                End If
            End If
            If yesNo = True Then
                MsgBox(My.Resources.STR_PINNO & " " & Me.grdParallel.Rows(row).Cells(0).Value & " " & My.Resources.STR112, MsgBoxStyle.Information)
            End If

            ' Clearing sets the array entry to 0 and shows stTallyDataTBL(0).Name, then sends the
            ' 0 to the device, following the same chkLink rule as Edit.
            If col <> 2 Then
                Me.grdParallel.Rows(row).Cells(1).Value = stTallyDataTBL(0).Name
                stParallel(row) = 0
                rtn = SendSPE(row)
                If chkLink.Checked = True Then
                    Me.grdParallel.Rows(row).Cells(2).Value = stTallyDataTBL(0).Name
                    stTally(row) = 0
                    rtn = SendSTE(row)
                End If
            Else
                Me.grdParallel.Rows(row).Cells(2).Value = stTallyDataTBL(0).Name
                stTally(row) = 0
                rtn = SendSTE(row)
            End If
        Catch ex As Exception
            Console.Write("btnDelete_Click Error =" & ex.Message)
        End Try
    End Sub

    '********************************************************************************
    '   機能    :   Gridダブルクリック処理
    '
    '   パラメータ:  sender  -I      Object
    '                e       -I      DataGridViewCellEventArgs
    '
    '   戻り値:  なし
    '
    '   備考  :
    '********************************************************************************
    Private Sub grdParallel_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdParallel.CellDoubleClick

        ' PerformClick sends double-clicks through btnEdit_Click, so the LoadFlag check and the
        ' selected-cell lookup apply there too.
        btnEdit.PerformClick()
    End Sub


    Private Sub キー項目コピーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目コピーToolStripMenuItem.Click

        ' Each context menu item forwards to its button, so the menu and the buttons share one
        ' code path and one set of checks.
        btnCopy.PerformClick()
    End Sub

    Private Sub キー項目貼付ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目貼付ToolStripMenuItem.Click

        btnPaste.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        btnCansel.PerformClick()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除ToolStripMenuItem.Click

        btnDelete.PerformClick()
    End Sub

    Private Sub 編集ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 編集ToolStripMenuItem.Click

        btnEdit.PerformClick()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' Until load has finished, OK does not close the form.
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        Me.Close()
    End Sub

End Class
End Namespace
