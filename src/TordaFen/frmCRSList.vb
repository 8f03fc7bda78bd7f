' Shows the connected unit's crosspoint table in a DataGridView, lets the user edit it, and sends
' it back to the unit. On load it queries each crosspoint with "@GCM" and copies two name strings
' per crosspoint from stName into gCrossPoint. It then builds one video and one audio combo column
' per output and fills one row per crosspoint. Cell edits, paste and delete write straight into
' gCrossPoint and mark the form dirty through mSetDiffFlag. Apply and OK send each crosspoint
' through SaveMe, which also copies the names back into stName.
Option Explicit On

Namespace TordaFen
Public Class frmCRSList
    ''' <summary>
    ''' Form state: 0 while Load runs, 1 briefly inside SaveMe around mClearDiffFlag, and 2 once
    ''' ready. Every button and grid handler returns at once unless it is 2, so a Load that throws
    ''' leaves the form inert.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Dirty marker passed with btnApply to mSetDiffFlag and mClearDiffFlag. btnOK treats a nonzero
    ''' value as unsaved edits and closes without sending when it is zero.
    ''' </summary>
    Dim DiffFlag As Integer
    ''' <summary>
    ''' Grid row index of the copy source, or -1 when nothing is marked. Load and btnEscape_Click
    ''' reset it to -1, and Paste does nothing while it is -1.
    ''' </summary>
    Dim stCopyRow As Integer        'コピー元行番号
    ''' <summary>
    ''' Fore colour written back to every cell of the copy-source row when btnEscape_Click clears
    ''' the copy highlight.
    ''' </summary>
    Dim stColor As Color            'セルAttributes
    ''' <summary>
    ''' Row that DisplayPtnList selects after filling the grid, so it must be a valid row index by
    ''' then.
    ''' </summary>
    Dim stClentRow As Integer       'ビジー状態から解除して復帰時にＯＫを押した場合復元すべき行
    ''' <summary>
    ''' Combo editor currently wired to column_SelectIndexChanged. It is set in
    ''' grdCRS_EditingControlShowing and cleared in grdPtn_CellEndEdit, so the handler is attached
    ''' only while a combo cell is being edited.
    ''' </summary>
    Dim dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
    '----------------------------------------------------------------------------
    '　　機能：クロスポイント一覧表示
    '　引数　：なし
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Public Sub DisplayPtnList()
        Dim i As Integer
        Dim dw(31, 1) As String
        Dim tb As DataTable
        Dim dc As DataGridViewComboBoxColumn
        Dim dc1 As DataGridViewComboBoxColumn
        Dim dc2 As DataGridViewComboBoxColumn

        ' One DataTable backs every combo column, so all video and audio cells offer the same
        ' choices and store the integer Value rather than the Display text.
        tb = New DataTable("ChannelTable")

        tb.Columns.Add("Display", GetType(String))
        tb.Columns.Add("Value", GetType(Integer))

        ' Value -1 is the "--" entry, which Delete writes for an unset route. 0 is OFF, and inputs
        ' follow as 1 to stInputMax. For example, with stInputMax 4 the list has six entries,
        ' values -1 through 4.
        tb.Rows.Add("--", -1)
        tb.Rows.Add(My.Resources.STR_OFF, 0)
        For i = 0 To stInputMax - 1
            tb.Rows.Add(My.Resources.STR_IN & CStr(i + 1), i + 1)
        Next

        ' Appends two combo columns per output after the grid's existing columns. For the IXMETOR
        ' types the output count is stWindowMax when ModeSelect is 1, else stOutputMax; other
        ' machines always use stOutputMax. With 4 outputs this adds 8 columns: video at indexes 4,
        ' 6, 8, 10 and audio at 5, 7, 9, 11. Paste, Delete and CellEndEdit all depend on this
        ' layout.
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6206 'V4,IXMETOR
                'OUT1-XXを追加
                For i = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                    dc = New DataGridViewComboBoxColumn
                    dc.HeaderText = My.Resources.STR_OUT & " " & CStr(i + 1) & " " & vbCrLf & My.Resources.STR_VIDEO
                    dc.Width = 70
                    dc.Resizable = DataGridViewTriState.False
                    dc.DataSource = tb
                    dc.ValueMember = "Value"
                    dc.DisplayMember = "Display"
                    grdCRS.Columns.Add(dc)

                    dc = New DataGridViewComboBoxColumn
                    dc.HeaderText = My.Resources.STR_OUT & " " & CStr(i + 1) & " " & vbCrLf & My.Resources.STR_AUDIO
                    dc.Width = 70
                    dc.Resizable = DataGridViewTriState.False
                    dc.DataSource = tb
                    dc.ValueMember = "Value"
                    dc.DisplayMember = "Display"
                    grdCRS.Columns.Add(dc)
                Next
            Case Else
                'OUT1-XXを追加
                For i = 0 To stOutputMax - 1
                    dc1 = New DataGridViewComboBoxColumn
                    dc1.HeaderText = My.Resources.STR_OUT & " " & CStr(i + 1) & " " & vbCrLf & My.Resources.STR_VIDEO
                    dc1.Width = 70
                    dc1.Resizable = DataGridViewTriState.False
                    dc1.DataSource = tb
                    dc1.ValueMember = "Value"
                    dc1.DisplayMember = "Display"
                    grdCRS.Columns.Add(dc1)

                    dc2 = New DataGridViewComboBoxColumn
                    dc2.HeaderText = My.Resources.STR_OUT & " " & CStr(i + 1) & " " & vbCrLf & My.Resources.STR_AUDIO
                    dc2.Width = 70
                    dc2.Resizable = DataGridViewTriState.False
                    dc2.DataSource = tb
                    dc2.ValueMember = "Value"
                    dc2.DisplayMember = "Display"
                    grdCRS.Columns.Add(dc2)
                Next
        End Select
        'データを表示
        grdCRS.Rows.Clear()
        ' Each row is passed positionally: crosspoint number 1+i, NameUP, NameDown, Name, then
        ' Video(k) and Audio(k) pairs in column order. Grid row i always corresponds to
        ' gCrossPoint(i), which every other handler relies on.
        With grdCRS.Rows
            Select Case stMachineType
                Case IXMETOR_6203, IXMETOR_6206 'V4,IXMETOR
                    For i = 0 To stCrossPointMax - 1 '指定数分
                        ' The case is chosen by the same output count the column loop above used
                        ' for these machine types.
                        Select Case CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax))
                            Case 1
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0))
                            Case 2
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2))
                            Case 3
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2))
                            Case 4
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2), gCrossPoint(i).Video(3), gCrossPoint(i).Audio(3))
                            Case 6
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2), gCrossPoint(i).Video(3), gCrossPoint(i).Audio(3), gCrossPoint(i).Video(4), gCrossPoint(i).Audio(4), gCrossPoint(i).Video(5), gCrossPoint(i).Audio(5))
                            Case 8
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2), gCrossPoint(i).Video(3), gCrossPoint(i).Audio(3), gCrossPoint(i).Video(4), gCrossPoint(i).Audio(4), gCrossPoint(i).Video(5), gCrossPoint(i).Audio(5), gCrossPoint(i).Video(6), gCrossPoint(i).Audio(6), gCrossPoint(i).Video(7), gCrossPoint(i).Audio(7))
                        End Select
                    Next
                Case Else
                    For i = 0 To stCrossPointMax - 1 '指定数分
                        ' Here the row layout is picked by stOutputMax alone, matching the column
                        ' loop's Case Else branch.
                        Select Case stOutputMax
                            Case 5
                            Case 7
                            Case 1
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0))
                            Case 2
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2))
                            Case 3
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2))
                            Case 4
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2), gCrossPoint(i).Video(3), gCrossPoint(i).Audio(3))
                            Case 6
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2), gCrossPoint(i).Video(3), gCrossPoint(i).Audio(3), gCrossPoint(i).Video(4), gCrossPoint(i).Audio(4), gCrossPoint(i).Video(5), gCrossPoint(i).Audio(5))
                            Case 8
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2), gCrossPoint(i).Video(3), gCrossPoint(i).Audio(3), gCrossPoint(i).Video(4), gCrossPoint(i).Audio(4), gCrossPoint(i).Video(5), gCrossPoint(i).Audio(5), gCrossPoint(i).Video(6), gCrossPoint(i).Audio(6), gCrossPoint(i).Video(7), gCrossPoint(i).Audio(7))
                            Case 32
                                .Add(1 + i, gCrossPoint(i).NameUP, gCrossPoint(i).NameDown, gCrossPoint(i).Name, gCrossPoint(i).Video(0), gCrossPoint(i).Audio(0), gCrossPoint(i).Video(1), gCrossPoint(i).Audio(1), gCrossPoint(i).Video(2), gCrossPoint(i).Audio(2), gCrossPoint(i).Video(3), gCrossPoint(i).Audio(3))
                        End Select
                    Next
            End Select

        End With

        grdCRS.Refresh()
        ' Rows are selected only after all rows exist, so stClentRow must fall within 0 to
        ' stCrossPointMax - 1.
        grdCRS.Rows(stClentRow).Selected = True '最終選択状態の1行目を選択状態にする
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：コピー
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub btnCmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim i As Integer
        Dim j As Integer

        ' Ignored until Load has finished and set LoadFlag to 2.
        If LoadFlag <> 2 Then Exit Sub

        '選択行を取得
        For Each o As DataGridViewCell In grdCRS.SelectedCells
            i = o.RowIndex
        Next

        ' Clears any earlier highlight through btnEscape_Click first, so at most one row is shown
        ' as the copy source.
        If stCopyRow <> -1 Then
            btnEscape_Click(sender, e)
        End If

        ' Only marks the source row by painting all its cells DodgerBlue; no values move until
        ' Paste.
        For j = 0 To grdCRS.ColumnCount - 1
            grdCRS.Rows(i).Cells(j).Style.ForeColor = Color.DodgerBlue
        Next

        stCopyRow = i
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：ペースト
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub btnCmdPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Dim i As Integer
        Dim j As Integer
        Dim dw(3) As String
        Dim OverwriteFlag As Boolean = False

        If LoadFlag <> 2 Then Exit Sub
        If stCopyRow = -1 Then Exit Sub

        ' The target row is chosen the same way as in Copy: the last selected cell's row, or row 0
        ' when nothing is selected.
        For Each o As DataGridViewCell In grdCRS.SelectedCells
            i = o.RowIndex
        Next


        ' The target counts as occupied when either name cell is non-empty, and then the user must
        ' confirm. Cancel leaves both the grid and gCrossPoint unchanged.
        If grdCRS.Rows(i).Cells(1).Value <> "" Or grdCRS.Rows(i).Cells(2).Value <> "" Then
            If MsgBox("(" & My.Resources.STR_CRS_PNT & " No." & grdCRS.Rows(i).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            Else
                OverwriteFlag = True
            End If
        End If

        ' Copies from column 1 onward but skips column 0 (the row number) and column 3 (Name), so
        ' the pasted row keeps its own number and Name.
        For j = 1 To grdCRS.ColumnCount - 1
            If j <> 3 Then
                grdCRS.Rows(i).Cells(j).Value = grdCRS.Rows(stCopyRow).Cells(j).Value
            End If
        Next

        ' Values set from code here do not pass through grdPtn_CellEndEdit, so the names and
        ' routes are copied into gCrossPoint explicitly.
        gCrossPoint(i).NameUP = grdCRS.Rows(i).Cells(1).Value
        gCrossPoint(i).NameDown = grdCRS.Rows(i).Cells(2).Value

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6206 'V4,IXMETOR
                ' Output j lives in cells 4+2j (video) and 5+2j (audio). For example, j = 2 reads
                ' cells 8 and 9. The output count matches the one DisplayPtnList used to build the
                ' columns.
                For j = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1 '16
                    gCrossPoint(i).Video(j) = grdCRS.Rows(i).Cells(4 + (j * 2)).Value
                    gCrossPoint(i).Audio(j) = grdCRS.Rows(i).Cells(5 + (j * 2)).Value
                Next
            Case Else
                For j = 0 To stOutputMax - 1 '16
                    gCrossPoint(i).Video(j) = grdCRS.Rows(i).Cells(4 + (j * 2)).Value
                    gCrossPoint(i).Audio(j) = grdCRS.Rows(i).Cells(5 + (j * 2)).Value
                Next
        End Select

        ' The information message appears only when the user confirmed overwriting a named row.
        If OverwriteFlag Then
            MsgBox(My.Resources.STR189, MsgBoxStyle.Information)
        End If
        ' Only marks the form dirty; the device receives the change on Apply or OK.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：Delete(Initialize)
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub btnCmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim i As Integer
        Dim j As Integer
        Dim OverwriteFlag As Boolean = False

        If LoadFlag <> 2 Then Exit Sub

        '選択行を取得
        For Each o As DataGridViewCell In grdCRS.SelectedCells
            i = o.RowIndex
        Next

        ' The prompt appears only when the row has a name, so an unnamed row is cleared without
        ' asking.
        If grdCRS.Rows(i).Cells(1).Value <> "" Or grdCRS.Rows(i).Cells(2).Value <> "" Then
            If MsgBox("(" & My.Resources.STR_CRS_PNT & " No." & grdCRS.Rows(i).Cells(0).Value & ")" & vbCrLf & My.Resources.STR034, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            Else
                OverwriteFlag = True
            End If
        End If

        ' Names become empty and every routing cell from column 4 on becomes -1, which shows "--".
        ' Columns 0 and 3 keep their values.
        grdCRS.Rows(i).Cells(1).Value = ""
        grdCRS.Rows(i).Cells(2).Value = ""
        For j = 4 To grdCRS.ColumnCount - 1
            grdCRS.Rows(i).Cells(j).Value = -1
        Next
        gCrossPoint(i).NameUP = ""
        gCrossPoint(i).NameDown = ""

        ' Resets the same outputs in gCrossPoint to -1, using the output count DisplayPtnList
        ' used.
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6206 'V4,IXMETOR
                For j = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1 '16
                    gCrossPoint(i).Video(j) = -1
                    gCrossPoint(i).Audio(j) = -1
                Next
            Case Else
                For j = 0 To stOutputMax - 1 '16
                    gCrossPoint(i).Video(j) = -1
                    gCrossPoint(i).Audio(j) = -1
                Next
        End Select

        If OverwriteFlag Then
            MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
        End If
        ' Marks the form dirty so the cleared row is sent on the next Apply or OK.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：Form Dispose発生。グローバル変数instanceを破棄し二重起動を可能
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub frmCRSList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Resets the TASK_CRSLIST entry that Load sets to True.
        gTaskFlag(TASK_CRSLIST) = False
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：Form Load発生
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub GetCommandSendMe() '16/12/06

        ' Sends "@GCM,1" through "@GCM,n" with n = stCrossPointMax. It stops at the first empty
        ' reply, so later crosspoints are not queried. The replies are not read here.
        For intLoop As Integer = 0 To stCrossPointMax - 1
            If mSendMessage("@GCM," & (intLoop + 1), True, 3, True, True) = "" Then
                Exit For
            End If
        Next

    End Sub
    Private Sub frmCRSList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Try
            'Form生成時 
            lblComment.Font = grdCRS.Font
            LoadFlag = 0   'Form生成中
            ' Queries the device first, then reads the names from stName. Row i reads
            ' stName(2i+39) and stName(2i+40); for example, row 2 reads slots 43 and 44. These are
            ' the same slots SaveMe writes back.
            GetCommandSendMe()
            For i = 0 To stCrossPointMax - 1
                gCrossPoint(i).NameUP = stName((i * 2) + 39)
                gCrossPoint(i).NameDown = stName((i * 2) + 40)
            Next
            ' Set before the grid is built; frmCRSList_Disposed sets it back to False.
            gTaskFlag(TASK_CRSLIST) = True
            ' Called after the names are loaded, because each row copies NameUP and NameDown from
            ' gCrossPoint.
            Call DisplayPtnList()
            ' Starts with no pending changes, so OK closes without sending until something is
            ' edited.
            Call mClearDiffFlag(DiffFlag, btnApply)
            ' No copy source yet; Paste stays inactive until Copy marks a row.
            stCopyRow = -1
            ' Set last, so events raised while the grid is being filled reach handlers that still
            ' see LoadFlag 0 and return.
            LoadFlag = 2   'Form生成完了
            ' Cleared here; SaveMe sets it to True after a crosspoint is sent successfully.
            gCrossPointSetFlag = False

        Catch ex As Exception
            ' Any exception ends Load silently, leaving LoadFlag below 2, so every button and cell
            ' handler stays disabled.
            Exit Sub
        End Try

    End Sub

    '----------------------------------------------------------------------------
    '　　機能：Comboboxの文字列が選択(変更があっても選択されないことがあるため)
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub column_SelectIndexChanged(ByVal sender As Object, ByVal e As Object)
        ' Marks the form dirty as soon as a dropdown choice changes, before CellEndEdit commits
        ' the value into gCrossPoint.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：セル内容の変更発生の有無に関わらず発生
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub grdPtn_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCRS.CellEndEdit
        Dim row As Integer
        Dim column As Integer
        Dim st As String


        If LoadFlag <> 2 Then Exit Sub

        'データ変更時発生
        row = e.RowIndex
        column = e.ColumnIndex
        ' Convert.ToString turns the combo's integer Value into text. It is compared as a Double
        ' and stored as an Integer.
        st = Convert.ToString(grdCRS.Item(column, row).Value)
        ' Maps the column to a field: 1 is NameUP, 2 is NameDown, 3 is ignored, even columns 4 to
        ' 18 are Video((col-4)/2), and odd columns 5 to 19 are Audio((col-5)/2). For example,
        ' column 13 is Audio(4). Only a value that differs from gCrossPoint marks the form dirty.
        Select Case column
            Case 1
                'NAME(UP)
                If gCrossPoint(row).NameUP <> st Then
                    gCrossPoint(row).NameUP = st
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 2
                'NAME(Down)
                If gCrossPoint(row).NameDown <> st Then
                    gCrossPoint(row).NameDown = st
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 3
                Exit Sub
            Case 4
                'V-OUT1
                If gCrossPoint(row).Video(0) <> CDbl(st) Then
                    gCrossPoint(row).Video(0) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 5
                'A-OUT1
                If gCrossPoint(row).Audio(0) <> CDbl(st) Then
                    gCrossPoint(row).Audio(0) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If

            Case 6
                'V-OUT2
                If gCrossPoint(row).Video(1) <> CDbl(st) Then
                    gCrossPoint(row).Video(1) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 7
                'A-OUT2
                If gCrossPoint(row).Audio(1) <> CDbl(st) Then
                    gCrossPoint(row).Audio(1) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 8
                'V-OUT3
                If gCrossPoint(row).Video(2) <> CDbl(st) Then
                    gCrossPoint(row).Video(2) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 9
                'A-OUT3
                If gCrossPoint(row).Audio(2) <> CDbl(st) Then
                    gCrossPoint(row).Audio(2) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 10
                'V-OUT4
                If gCrossPoint(row).Video(3) <> CDbl(st) Then
                    gCrossPoint(row).Video(3) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 11
                'A-OUT4
                If gCrossPoint(row).Audio(3) <> CDbl(st) Then
                    gCrossPoint(row).Audio(3) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 12
                'V-OUT5
                If gCrossPoint(row).Video(4) <> CDbl(st) Then
                    gCrossPoint(row).Video(4) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 13
                'A-OUT5
                If gCrossPoint(row).Audio(4) <> CDbl(st) Then
                    gCrossPoint(row).Audio(4) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 14
                'V-OUT6
                If gCrossPoint(row).Video(5) <> CDbl(st) Then
                    gCrossPoint(row).Video(5) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 15
                'A-OUT6
                If gCrossPoint(row).Audio(5) <> CDbl(st) Then
                    gCrossPoint(row).Audio(5) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 16
                'V-OUT7
                If gCrossPoint(row).Video(6) <> CDbl(st) Then
                    gCrossPoint(row).Video(6) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 17
                'A-OUT7
                If gCrossPoint(row).Audio(6) <> CDbl(st) Then
                    gCrossPoint(row).Audio(6) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 18
                'V-OUT8
                If gCrossPoint(row).Video(7) <> CDbl(st) Then
                    gCrossPoint(row).Video(7) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 19
                'A-OUT8
                If gCrossPoint(row).Audio(7) <> CDbl(st) Then
                    gCrossPoint(row).Audio(7) = CInt(st)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case Else
                Exit Sub
        End Select

        ' Detaches the handler added in grdCRS_EditingControlShowing. A new delegate to the same
        ' method and instance compares equal, so RemoveHandler finds it. Without this, each edit
        ' would leave another handler attached.
        If Not IsNothing(dataGridViewComboBox) Then
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, New EventHandler(AddressOf Me.column_SelectIndexChanged)
            dataGridViewComboBox = Nothing
        End If

    End Sub

    '----------------------------------------------------------------------------
    '　　機能：ContextMenuStrip - コピー
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub コピーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles コピーToolStripMenuItem.Click
        ' Goes through the button so the same LoadFlag guard and row selection apply.
        Call btnCopy.PerformClick
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：ContextMenuStrip - ペースト
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub 貼り付けToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 貼り付けToolStripMenuItem.Click
        ' Goes through the Paste button, with the same guards as clicking it.
        Call btnPaste.PerformClick
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：ContextMenuStrip - エスケープ
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub 解除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 解除ToolStripMenuItem.Click
        ' Goes through the Escape button, which clears the copy highlight.
        Call btnEscape.PerformClick
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：ContextMenuStrip - 初期化
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub 初期化ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 初期化ToolStripMenuItem.Click
        ' Goes through the Delete button, including its confirmation prompt.
        Call btnDelete.PerformClick
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：保存
    '　引数　：pNo - 保存する行
    '　戻り値：Boolean - 
    '----------------------------------------------------------------------------
    Private Function SaveMe(ByVal pNo As Integer) As Boolean
        Dim BackPtnString As String = ""
        Dim i As Integer
        Dim ret As String

        SaveMe = False
        ' Builds "@ECM,pNo" followed by ",video,audio" for each output. For example, pNo 2 with
        ' two outputs, Video {3,0} and Audio {3,-1}, gives "@ECM,2,3,3,0,-1". pNo is 1-based, so
        ' gCrossPoint(pNo - 1) supplies the data.
        BackPtnString = "@ECM," & CStr(pNo)

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6206 'V4,IXMETOR
                For i = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1 '16
                    BackPtnString = BackPtnString & "," & gCrossPoint(pNo - 1).Video(i) & "," & gCrossPoint(pNo - 1).Audio(i)
                Next
            Case Else
                For i = 0 To stOutputMax - 1 '16
                    BackPtnString = BackPtnString & "," & gCrossPoint(pNo - 1).Video(i) & "," & gCrossPoint(pNo - 1).Audio(i)
                Next
        End Select

        ' The reply must contain the exact command text sent. Otherwise SaveMe returns False
        ' before touching stName or any flag.
        ret = mSendMessage(BackPtnString, True, 3, True, True)
        If InStr(ret, BackPtnString) = 0 Then
            Exit Function
        End If

        ' Names go to stName(2pNo+37) and stName(2pNo+38); for example, pNo 3 writes slots 43 and
        ' 44, which Load reads for row 2. Only pNo 1 to 9 are listed, so higher numbers send their
        ' routes without copying names.
        Select Case (pNo)
            Case 1
                stName(39) = gCrossPoint(pNo - 1).NameUp
                stName(40) = gCrossPoint(pNo - 1).NameDown
            Case 2
                stName(41) = gCrossPoint(pNo - 1).NameUp
                stName(42) = gCrossPoint(pNo - 1).NameDown
            Case 3
                stName(43) = gCrossPoint(pNo - 1).NameUp
                stName(44) = gCrossPoint(pNo - 1).NameDown
            Case 4
                stName(45) = gCrossPoint(pNo - 1).NameUp
                stName(46) = gCrossPoint(pNo - 1).NameDown
            Case 5
                stName(47) = gCrossPoint(pNo - 1).NameUp
                stName(48) = gCrossPoint(pNo - 1).NameDown
            Case 6
                stName(49) = gCrossPoint(pNo - 1).NameUp
                stName(50) = gCrossPoint(pNo - 1).NameDown
            Case 7
                stName(51) = gCrossPoint(pNo - 1).NameUp
                stName(52) = gCrossPoint(pNo - 1).NameDown
            Case 8
                stName(53) = gCrossPoint(pNo - 1).NameUp
                stName(54) = gCrossPoint(pNo - 1).NameDown
            Case 9
                stName(55) = gCrossPoint(pNo - 1).NameUp
                stName(56) = gCrossPoint(pNo - 1).NameDown
        End Select
        ' mSaveMe runs after stName is updated, and gCrossPointSetFlag records that a crosspoint
        ' was sent.
        Call mSaveMe()
        gCrossPointSetFlag = True
        ' LoadFlag is held at 1 while the dirty flag is cleared, so any handler raised meanwhile
        ' returns early; it is then set back to 2.
        LoadFlag = 1                  'Form生成中
        Call mClearDiffFlag(DiffFlag, btnApply)
        LoadFlag = 2                  'Form生成完了
        Return True
    End Function

    '----------------------------------------------------------------------------
    '　　機能：一度上記の「cell.OwningColumn is DataGridViewComboBoxColumn」でDataGridViewComboBoxColumnか
    'どうか判定し、「DataGridViewComboBoxColumnならSendKeys.Send("{F4}")でコンボボックスのドロップダウンをオー
    'プン」するようにしてみます。
    '　引数　：
    '　　　　：
    '　戻り値：
    '----------------------------------------------------------------------------
    Private Sub grdCRS_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdCRS.CellEnter
        If LoadFlag <> 2 Then Exit Sub

        ' Columns built in DisplayPtnList have no Name set, so an empty Name plus the combo type
        ' selects them. F4 opens the combo's dropdown. Any other column enters edit mode with its
        ' text selected.
        If grdCRS.Columns(e.ColumnIndex).Name = "" AndAlso
            TypeOf grdCRS.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
            SendKeys.Send("{F4}")
        Else
            grdCRS.BeginEdit(True)
        End If
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：コピー解除
    '　引数　：
    '　　　　：
    '　戻り値：
    '----------------------------------------------------------------------------
    Private Sub btnEscape_Click(sender As Object, e As EventArgs) Handles btnEscape.Click
        Dim i As Integer
        If LoadFlag <> 2 Then Exit Sub

        ' Restores the fore colour of every cell in the marked row, then forgets the source. With
        ' no mark, it only resets stCopyRow to -1.
        If stCopyRow <> -1 Then
            For i = 0 To grdCRS.ColumnCount - 1
                grdCRS.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
            Next
        End If

        stCopyRow = -1
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：閉じる
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If LoadFlag <> 2 Then Exit Sub

        ' Closes only once Load has finished.
        Close()
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：OK
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub

        ' While gTimeOutFlag is set, nothing is sent and the form stays open with an error.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        Else
            ' With no pending edits the form closes without sending; otherwise the user must
            ' confirm, and Cancel keeps the form open.
            If DiffFlag Then   'ユーザ入力があった場合
                If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
            Else
                Close()
                Exit Sub
            End If
        End If

        '反映ボタン押下時発生
        For i = 0 To stCrossPointMax - 1
            If Not SaveMe(i + 1) Then
                Call mSetDiffFlag(DiffFlag, btnApply)
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next
        Call mClearDiffFlag(DiffFlag, btnApply)

        MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Close()
    End Sub

    '----------------------------------------------------------------------------
    '　　機能：反映
    '　引数　：sender セット対象
    '　　　　：e       イベント発生時情報
    '　戻り値：なし
    '----------------------------------------------------------------------------
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub

        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        '反映ボタン押下時発生
        For i = 0 To stCrossPointMax - 1
            If Not SaveMe(i + 1) Then
                Call mSetDiffFlag(DiffFlag, btnApply)
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next      'i
        Call mClearDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub grdCRS_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdCRS.EditingControlShowing
        ' データグリッド上のコンボボックスのコントロールインスタンスを取得する。
        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then

            Dim grid As DataGridView = CType(sender, DataGridView)

            '編集中のコントロールがComboBoxの場合イベントをバインド
            If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
                ' Kept so grdPtn_CellEndEdit can detach the handler when editing ends.
                dataGridViewComboBox = CType(e.Control, DataGridViewComboBoxEditingControl)

                'ComboBoxのインデックス変更の追加
                AddHandler dataGridViewComboBox.SelectedIndexChanged, New EventHandler(AddressOf Me.column_SelectIndexChanged)
            End If

        End If
    End Sub
End Class
End Namespace
