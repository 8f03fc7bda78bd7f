' Edits the device's cross-point table in a grid. On load it sends an "@GCM" request for each
' cross point, copies saved names from stName into gCrossPoint, and adds five combo columns per
' output after the grid's first four columns. Cell edits, paste and delete write straight into
' gCrossPoint and mark the form changed through mSetDiffFlag. Apply and OK then send every cross
' point with SaveMe as an "@ECM" command and copy its names back into stName. The copy, paste,
' delete, escape, close, OK, Apply, cell-enter and cell-end-edit handlers act only once LoadFlag
' is 2, which Load sets last.
Namespace TordaFen
Public Class IXMETOR701AMPEditCrossPointForm
    ''' <summary>
    ''' 0 while loading, 1 while SaveMe clears the change flag, 2 once the form is ready; handlers
    ''' that need 2 return at once otherwise.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Change flag passed to mSetDiffFlag and mClearDiffFlag together with btnApply; OK only asks
    ''' for confirmation and saves when it is nonzero.
    ''' </summary>
    Dim DiffFlag As Integer
    ''' <summary>
    ''' Grid row marked by Copy as the paste source, or -1 when no row is marked.
    ''' </summary>
    Dim stCopyRow As Integer
    ''' <summary>
    ''' Fore colour that Escape puts back on the copied row's cells.
    ''' </summary>
    Dim stColor As System.Drawing.Color
    ''' <summary>
    ''' Row selected once DisplayPtnList has filled the grid.
    ''' </summary>
    Dim stClentRow As Integer
    Public Sub DisplayPtnList()
        Dim i As Integer
        Dim sPattenName(31, 1) As String
        ' Source for the main video and audio choices and for PinP video: "--" is -1, OFF is 0,
        ' and inputs 1..stInputMax map to their own numbers.
        Dim myTable As DataTable = New DataTable("ChannelTable")

        ' 表示用と値用カラムを追加
        myTable.Columns.Add("Display", GetType(String))
        myTable.Columns.Add("Value", GetType(Integer))
        ' 値を設定
        myTable.Rows.Add("--", -1)
        myTable.Rows.Add(My.Resources.STR_OFF, 0)
        For i = 0 To stInputMax - 1
            myTable.Rows.Add(My.Resources.STR_IN & CType(i + 1, String), i + 1)
        Next i

        ' Holds only "--" and OFF, so PinP audio can be unset or off but never given an input.
        Dim myTablePin As DataTable = New DataTable("PinPChannelTable")

        ' 表示用と値用カラムを追加
        myTablePin.Columns.Add("Display", GetType(String))
        myTablePin.Columns.Add("Value", GetType(Integer))
        ' 値を設定
        myTablePin.Rows.Add("--", -1)
        myTablePin.Rows.Add(My.Resources.STR_OFF, 0)

        ' Each output adds five columns in this order: video, audio, PinP video, PinP audio, PinP
        ' pattern. GetRowValues, paste and CellEndEdit all depend on this layout, which starts at
        ' column 4.
        For i = 0 To stOutputMax - 1

            Dim comboCol As DataGridViewComboBoxColumn = New DataGridViewComboBoxColumn()
            With comboCol
                .HeaderText = My.Resources.STR_OUT & " " & CType(i + 1, String) & " " & vbCrLf & My.Resources.STR_VIDEO
                .Width = 70
                .Resizable = DataGridViewTriState.False
                .DataSource = myTable
                .ValueMember = "Value"
                .DisplayMember = "Display"
            End With

            ' DataGridViewに追加
            grdCRS.Columns.Add(comboCol)
            Dim comboColAudio As DataGridViewComboBoxColumn = New DataGridViewComboBoxColumn()
            With comboColAudio
                .HeaderText = My.Resources.STR_OUT & " " & CType(i + 1, String) & " " & vbCrLf & My.Resources.STR_AUDIO
                .Width = 70
                .Resizable = DataGridViewTriState.False
                .DataSource = myTable
                .ValueMember = "Value"
                .DisplayMember = "Display"
            End With

            ' DataGridViewに追加
            grdCRS.Columns.Add(comboColAudio)
            'PinP
            Dim comboColVideoPIP As DataGridViewComboBoxColumn = New DataGridViewComboBoxColumn()
            With comboColVideoPIP
                .HeaderText = My.Resources.PinP & " " & vbCrLf & My.Resources.STR_VIDEO
                .Width = 70
                .Resizable = DataGridViewTriState.False
                .DataSource = myTable
                .ValueMember = "Value"
                .DisplayMember = "Display"
            End With

            ' DataGridViewに追加
            grdCRS.Columns.Add(comboColVideoPIP)
            Dim comboColAudioPIP As DataGridViewComboBoxColumn = New DataGridViewComboBoxColumn()
            With comboColAudioPIP
                .HeaderText = My.Resources.PinP & " " & vbCrLf & My.Resources.STR_AUDIO
                .Width = 70
                .Resizable = DataGridViewTriState.False
                .DataSource = myTablePin
                .ValueMember = "Value"
                .DisplayMember = "Display"
            End With

            ' DataGridViewに追加
            grdCRS.Columns.Add(comboColAudioPIP)
            ' A new pattern table is built for each output, with "--" as -1, OFF as 0 and patterns
            ' 1 to 5.
            Dim myTablePIPPattern As DataTable = New DataTable("PinPPatternTable")

            ' 表示用と値用カラムを追加
            myTablePIPPattern.Columns.Add("Display", GetType(String))
            myTablePIPPattern.Columns.Add("Value", GetType(Integer))
            ' 値を設定
            myTablePIPPattern.Rows.Add("--", -1)
            myTablePIPPattern.Rows.Add(My.Resources.STR_OFF, 0)
            myTablePIPPattern.Rows.Add(My.Resources.STR_PTN & CType(1, String), 1)
            myTablePIPPattern.Rows.Add(My.Resources.STR_PTN & CType(2, String), 2)
            myTablePIPPattern.Rows.Add(My.Resources.STR_PTN & CType(3, String), 3)
            myTablePIPPattern.Rows.Add(My.Resources.STR_PTN & CType(4, String), 4)
            myTablePIPPattern.Rows.Add(My.Resources.STR_PTN & CType(5, String), 5)
            'PinPパターン
            Dim comboColPin As DataGridViewComboBoxColumn = New DataGridViewComboBoxColumn()
            With comboColPin
                .HeaderText = My.Resources.PinP & " " & vbCrLf & My.Resources.STR_PTN
                .Width = 70
                .Resizable = DataGridViewTriState.False
                .DataSource = myTablePIPPattern
                .ValueMember = "Value"
                .DisplayMember = "Display"
            End With
            ' DataGridViewに追加
            grdCRS.Columns.Add(comboColPin)

        Next i


        ''クロスポイントパターン
        grdCRS.Rows.Clear()
        With grdCRS.Rows
            ' Rows are rebuilt from gCrossPoint, so the grid always reflects the shared data as it
            ' is at this point.
            For i = 0 To Module1.stCrossPointMax - 1
                .Add(GetRowValues(i))
            Next i
        End With
        grdCRS.Refresh()
        grdCRS.Rows(stClentRow).Selected = True

    End Sub
    ''' <summary>
    ''' Gives one grid row in column order: 1-based number, NameUp, NameDown, Name, then five values
    ''' per output. Example for output 1: Video(2), Audio(2), Video(3), Audio(3), PinPPattern(1).
    ''' </summary>
    Private Function GetRowValues(ByVal crossPointIndex As Integer) As Object()
        Dim values = New List(Of Object)()

        ' クロスポイント番号は1ベースで格納
        values.Add(crossPointIndex + 1)

        ' クロスポイント名
        values.Add(gCrossPoint(crossPointIndex).NameUp)
        values.Add(gCrossPoint(crossPointIndex).NameDown)
        values.Add(gCrossPoint(crossPointIndex).Name)

        'クロスポイント詳細
        Dim outIndex As Integer = 0
        For i As Integer = 0 To stOutputMax - 1
            For j = 0 To 1
                ' Even slots (j = 0) hold the main route and odd slots (j = 1) hold the PinP route
                ' for output i.
                outIndex = (i * 2) + j
                values.Add(gCrossPoint(crossPointIndex).Video(outIndex))
                values.Add(gCrossPoint(crossPointIndex).Audio(outIndex))
            Next j

            'PinP
            values.Add(gCrossPoint(crossPointIndex).PinPPattern(i))
        Next i

        Return values.ToArray()
    End Function

    ''' <summary>
    ''' Marks one row as the copy source by colouring all of its cells; a row that was already
    ''' marked is unmarked first through Escape.
    ''' </summary>
    Private Sub btnCmdCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Dim i As Integer
        Dim mCell As DataGridViewCell
        Dim mRow As Integer
        If LoadFlag <> 2 Then Exit Sub
        ' When several cells are selected, the row of the last cell enumerated is the one used.
        For Each mCell In grdCRS.SelectedCells
            mRow = mCell.RowIndex
        Next
        If stCopyRow <> -1 Then
            btnEscape_Click(sender, e)
        End If
        For i = 0 To grdCRS.ColumnCount - 1
            grdCRS.Rows(mRow).Cells(i).Style.ForeColor = Color.DodgerBlue
        Next i
        stCopyRow = mRow
    End Sub

    ''' <summary>
    ''' Copies every cell of the marked row except the number (0) and Name (3) into the selected
    ''' row, then rebuilds that row's gCrossPoint entry from the pasted cells.
    ''' </summary>
    Private Sub btnCmdPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        Dim i As Integer
        Dim mCell As DataGridViewCell
        Dim mRow As Integer
        Dim sParam(3) As String
        Dim mCheckFlag As Boolean = False
        Dim mSkipFlag As Boolean = False

        If LoadFlag <> 2 Then Exit Sub
        If stCopyRow = -1 Then Exit Sub


        For Each mCell In grdCRS.SelectedCells
            mRow = mCell.RowIndex
        Next
        ' A target row that already has either name needs confirmation first; once confirmed, a
        ' second message is shown after the paste.
        If grdCRS.Rows(mRow).Cells(1).Value <> "" Or grdCRS.Rows(mRow).Cells(2).Value <> "" Then
            If MsgBox("(" & My.Resources.STR_CRS_PNT & " No." _
                                                 & grdCRS.Rows(mRow).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035 _
                                                 , MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
            mSkipFlag = True
        End If

        For i = 1 To grdCRS.ColumnCount - 1
            If i = 3 Then Continue For
            grdCRS.Rows(mRow).Cells(i).Value = grdCRS.Rows(stCopyRow).Cells(i).Value
        Next i
        gCrossPoint(mRow).NameUp = grdCRS.Rows(mRow).Cells(1).Value
        gCrossPoint(mRow).NameDown = grdCRS.Rows(mRow).Cells(2).Value

        ' Reads the grid back in the same order that GetRowValues wrote it. EditChr moves through
        ' the five cells of each output, so for output 1 it reads cells 9..13.
        Dim Count As Integer = 4
        Dim EditChr As Integer = 0
        Dim EditChr1 As Integer = 0
        For i = 0 To stOutputMax - 1
            For j = 0 To 1
                EditChr1 = i * 2 + j
                gCrossPoint(mRow).Video(EditChr1) = CType(grdCRS.Rows(mRow).Cells(Count + EditChr).Value, Integer)
                EditChr = EditChr + 1
                gCrossPoint(mRow).Audio(EditChr1) = CType(grdCRS.Rows(mRow).Cells(Count + EditChr).Value, Integer)
                EditChr = EditChr + 1
            Next j
            'PinP
            gCrossPoint(mRow).PinPPattern(i) = CType(grdCRS.Rows(mRow).Cells(Count + EditChr).Value, Integer)
            EditChr = EditChr + 1
        Next i
        If mSkipFlag Then
            MsgBox(My.Resources.STR189, MsgBoxStyle.Information)
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' After confirmation, resets the selected row: both names become empty and every detail cell
    ''' and stored value becomes -1, which shows as "--".
    ''' </summary>
    Private Sub btnCmdDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim i As Integer
        Dim mCell As DataGridViewCell
        Dim mRow As Integer
        If LoadFlag <> 2 Then Exit Sub
        For Each mCell In grdCRS.SelectedCells
            mRow = mCell.RowIndex
        Next
        If MsgBox("(" & My.Resources.STR_CRS_PNT & " No." _
                                             & grdCRS.Rows(mRow).Cells(0).Value & ")" & vbCrLf & My.Resources.STR034 _
                                             , MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        grdCRS.Rows(mRow).Cells(1).Value = ""
        grdCRS.Rows(mRow).Cells(2).Value = ""
        For i = 4 To grdCRS.ColumnCount - 1
            grdCRS.Rows(mRow).Cells(i).Value = -1
        Next i
        gCrossPoint(mRow).NameUp = ""
        gCrossPoint(mRow).NameDown = ""
        Dim EditChr1 As Integer = 0
        For i = 0 To stOutputMax - 1
            For j = 0 To 1
                EditChr1 = i * 2 + j
                gCrossPoint(mRow).Video(EditChr1) = -1
                gCrossPoint(mRow).Audio(EditChr1) = -1
            Next j
            'PinP
            gCrossPoint(mRow).PinPPattern(i) = -1
        Next i
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub


    Private Sub IXMETOR701AMPEditCrossPointForm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Releases the task flag that Load sets, so TASK_CRSLIST is flagged only while this form
        ' exists.
        gTaskFlag(TASK_CRSLIST) = False
    End Sub
    Private Sub GetCommandSendMe()
        Dim i As Integer
        For i = 0 To stCrossPointMax - 1
            If mSendMessage("@GCM," _
                            & CType(i + 1, String) _
                            , True, 3, True, True) = "" Then Exit Sub
        Next i
    End Sub
    ''' <summary>
    ''' Attached to the open combo editor, so choosing an item marks the form changed even before
    ''' the cell edit is committed.
    ''' </summary>
    Private Sub column_SelectIndexChanged(sender As Object, e As Object)
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' Copies an edited cell into gCrossPoint and marks a change only when the value differs.
    ''' Column 0 is not handled and column 3 is ignored.
    ''' </summary>
    Private Sub grdPtn_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCRS.CellEndEdit
        Dim RRow As Integer
        Dim CCol As Integer
        Dim sValue As String
        Dim EditChr As Integer = 0

        ' The grid reuses its combo editing control from cell to cell, so the handler added in
        ' EditingControlShowing is removed here; otherwise each edit would add another.
        If dataGridViewComboBox IsNot Nothing Then
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, New EventHandler(AddressOf column_SelectIndexChanged)
            dataGridViewComboBox = Nothing
        End If

        If LoadFlag <> 2 Then Exit Sub
        RRow = e.RowIndex
        CCol = e.ColumnIndex
        sValue = CType(Me.grdCRS.Item(CCol, RRow).Value, String)
        If CCol = 1 Then
            If gCrossPoint(RRow).NameUp = sValue Then Exit Sub
            gCrossPoint(RRow).NameUp = sValue
            Call mSetDiffFlag(DiffFlag, btnApply)
        ElseIf CCol = 2 Then
            If gCrossPoint(RRow).NameDown = sValue Then Exit Sub
            gCrossPoint(RRow).NameDown = sValue
            Call mSetDiffFlag(DiffFlag, btnApply)
        ElseIf CCol = 3 Then
        Else
            ' For detail columns, k = (CCol - 3) Mod 5 and Fix((CCol - 3) / 5) give the output: k
            ' = 1..4 are main video, main audio, PinP video and PinP audio. Example: CCol 6 gives
            ' k = 3 and Video(0 * 2 + 1) = Video(1).
            If ((CCol - 3) Mod 5) = 1 Then '詳細１
                EditChr = Fix((CCol - 3) / 5) * 2
                If gCrossPoint(RRow).Video(EditChr) = sValue Then Exit Sub
                gCrossPoint(RRow).Video(EditChr) = sValue
                Call mSetDiffFlag(DiffFlag, btnApply)
            ElseIf ((CCol - 3) Mod 5) = 3 Then '詳細２
                EditChr = Fix((CCol - 3) / 5) * 2 + 1
                If gCrossPoint(RRow).Video(EditChr) = sValue Then Exit Sub
                gCrossPoint(RRow).Video(EditChr) = sValue
                Call mSetDiffFlag(DiffFlag, btnApply)
            ElseIf ((CCol - 3) Mod 5) = 2 Then '詳細１
                EditChr = Fix((CCol - 3) / 5) * 2
                If gCrossPoint(RRow).Audio(EditChr) = sValue Then Exit Sub
                gCrossPoint(RRow).Audio(EditChr) = sValue
                Call mSetDiffFlag(DiffFlag, btnApply)
            ElseIf ((CCol - 3) Mod 5) = 4 Then '詳細２
                EditChr = Fix((CCol - 3) / 5) * 2 + 1
                If gCrossPoint(RRow).Audio(EditChr) = sValue Then Exit Sub
                gCrossPoint(RRow).Audio(EditChr) = sValue
                Call mSetDiffFlag(DiffFlag, btnApply)
            ElseIf ((CCol - 3) Mod 5) = 0 Then
                EditChr = Fix((CCol - 3) / 5) - 1
                If gCrossPoint(RRow).PinPPattern(EditChr) = sValue Then Exit Sub
                gCrossPoint(RRow).PinPPattern(EditChr) = sValue
                Call mSetDiffFlag(DiffFlag, btnApply)
            End If
        End If

    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        Call btnCopy.PerformClick()
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 貼り付けToolStripMenuItem.Click
        Call btnPaste.PerformClick()
    End Sub

    Private Sub 解除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 解除ToolStripMenuItem.Click
        Call btnEscape.PerformClick()
    End Sub

    Private Sub 初期化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 初期化ToolStripMenuItem.Click
        Call btnDelete.PerformClick()
    End Sub
    Private Function SaveMe(ByVal pNo As Integer) As Boolean
        Dim sSendWork As String
        Dim i As Integer
        Dim EditChr As Integer = 0

        SaveMe = False
        sSendWork = "@ECM," & CType(pNo, String)
        'OUT
        For i = 1 To stOutputMax
            EditChr = 2 * (i - 1)
            sSendWork = sSendWork & "," & gCrossPoint(pNo - 1).Video(EditChr) _
                                    & "," & gCrossPoint(pNo - 1).Audio(EditChr)
        Next i

        'OUT pin
        For i = 1 To stOutputMax
            EditChr = 2 * (i - 1) + 1
            sSendWork = sSendWork & "," & gCrossPoint(pNo - 1).Video(EditChr) _
                                    & "," & gCrossPoint(pNo - 1).Audio(EditChr)
        Next i

        'OUT PinP
        For i = 1 To stOutputMax
            EditChr = i - 1
            sSendWork = sSendWork & "," & gCrossPoint(pNo - 1).PinPPattern(EditChr)
        Next i

        ' A reply that echoes the command counts as success. Only then are the names stored, at
        ' stName(37 + 2 * pNo) and stName(38 + 2 * pNo), the same slots Load reads. Only pNo 1 to
        ' 9 store names.
        If InStr(mSendMessage(sSendWork, True, 3, True, True), sSendWork) <> 0 Then
            Select Case pNo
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

            Call mSaveMe()

            gCrossPointSetFlag = True
            ' While LoadFlag is 1, every handler here that checks for 2 returns at once, so
            ' nothing reacts while the change flag is being cleared.
            LoadFlag = 1
            Call mClearDiffFlag(DiffFlag, btnApply)
            LoadFlag = 2
            SaveMe = True
        End If
    End Function
    ''' <summary>
    ''' Opens the editor as soon as a cell is entered. The combo columns added by DisplayPtnList
    ''' have no Name, so for them F4 is sent to drop the list open instead.
    ''' </summary>
    Private Sub grdCRS_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdCRS.CellEnter


        If LoadFlag <> 2 Then Exit Sub
        If grdCRS.Columns(e.ColumnIndex).Name = "" Then
            If TypeOf grdCRS.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                SendKeys.Send("{F4}")
                Exit Sub
            End If
        End If
        grdCRS.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' Unmarks the copy source by restoring stColor on its cells; it does nothing when no row is
    ''' marked.
    ''' </summary>
    Private Sub btnEscape_Click(sender As Object, e As EventArgs) Handles btnEscape.Click

        Dim i As Integer
        If LoadFlag <> 2 Then Exit Sub
        If stCopyRow = -1 Then Exit Sub
        For i = 0 To grdCRS.ColumnCount - 1
            grdCRS.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
        Next i
        stCopyRow = -1
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes at once when nothing has changed. Otherwise it asks for confirmation and saves every
    ''' cross point in order, stopping with an error at the first failure and leaving the form open.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim mRow As Integer
        If LoadFlag <> 2 Then Exit Sub
        ' gTimeOutFlag blocks both saving paths before any command is sent.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If DiffFlag <> 0 Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        Else
            Me.Close()
            Exit Sub
        End If
        For mRow = 0 To stCrossPointMax - 1
            If SaveMe(mRow + 1) = False Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next mRow
        Call mClearDiffFlag(DiffFlag, btnApply)
        MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the same way as OK but without confirmation and keeps the form open; cross points
    ''' before a failure stay sent.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        Dim mRow As Integer
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        For mRow = 0 To stCrossPointMax - 1
            If SaveMe(mRow + 1) = False Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next mRow
        Call mClearDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Hooks the combo editor's SelectedIndexChanged; the editor is kept in dataGridViewComboBox so
    ''' that CellEndEdit can unhook it.
    ''' </summary>
    Private Sub grdCRS_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) _
    Handles grdCRS.EditingControlShowing
        Dim dataGridView As DataGridView
        If TypeOf (e.Control) Is DataGridViewComboBoxEditingControl Then
            dataGridView = CType(sender, DataGridView)
            If TypeOf (e.Control) Is DataGridViewComboBoxEditingControl Then
                dataGridViewComboBox = CType(e.Control, DataGridViewComboBoxEditingControl)
                AddHandler dataGridViewComboBox.SelectedIndexChanged, New EventHandler(AddressOf column_SelectIndexChanged)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The combo editor currently hooked, or Nothing; set in EditingControlShowing and cleared in
    ''' CellEndEdit.
    ''' </summary>
    Private dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
    Private Sub IXMETOR701AMPEditCrossPointForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If any step throws, an error message is shown and LoadFlag stays 0, so every handler that
        ' checks for 2 does nothing.
        Try
            lblComment.Font = grdCRS.Font
            LoadFlag = 0
            Call GetCommandSendMe()
            ' Names are taken from stName in pairs starting at 39, so cross point i uses slots 39
            ' + 2i and 40 + 2i.
            For i = 0 To stCrossPointMax - 1
                gCrossPoint(i).NameUp = stName(39 + i * 2)
                gCrossPoint(i).NameDown = stName(40 + i * 2)
            Next i

            gTaskFlag(TASK_CRSLIST) = True

            Call DisplayPtnList()

            Call mClearDiffFlag(DiffFlag, btnApply)

            ' No row is marked for copying until Copy is used; LoadFlag becomes 2 only after
            ' everything else here has succeeded.
            stCopyRow = -1
            LoadFlag = 2
            gCrossPointSetFlag = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
End Class
End Namespace
