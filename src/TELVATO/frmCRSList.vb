' Edits a table of crosspoints, each holding two name strings plus a video and an audio input
' choice per output, and writes the result to a connected device. On load it sends one "@GCM"
' query per crosspoint, copies the names from stName into gCrossPoint, builds a pair of combo-box
' columns for each output and fills one grid row per crosspoint. Cell edits, paste and delete
' write straight into gCrossPoint and mark DiffFlag through mSetDiffFlag. OK and Apply then push
' every crosspoint through SaveMe, which sends an "@ECM" command and, when the reply echoes it,
' stores the names back into stName and calls mSaveMe. LoadFlag holds off every handler until
' loading has finished, and stCopyRow carries the copy source between copy, paste and escape.
Namespace TELVATO
''' <summary>
''' オーデイオ・ビデオ選択クラス
''' </summary>
''' <remarks></remarks>
Public Class frmCRSList

    ''' <summary>
    ''' Set to 0 at the start of load and to 2 once the grid is filled; every handler exits unless
    ''' it is 2, so events raised while rows are being added are ignored.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Passed to mSetDiffFlag and mClearDiffFlag together with btnApply, so it tracks unsent
    ''' changes and is what btnOK checks before sending anything.
    ''' </summary>
    Dim DiffFlag As Integer

    ''' <summary>
    ''' Grid row index of the copy source, or -1 when nothing is marked; paste refuses to run while
    ''' it is -1.
    ''' </summary>
    Dim stCopyRow As Integer = -1
    ''' <summary>
    ''' Fore color written back onto the copy-source row when its marking is cleared.
    ''' </summary>
    Dim stColor As Color
    ''' <summary>
    ''' Row index selected after the grid is filled.
    ''' </summary>
    Dim stClentRow As Integer

    '----------------------------------------------------------------------------
    '機能：入出力データをグリッドビューに表示する
    '引数：なし
    '戻値：なし
    '----------------------------------------------------------------------------
    Public Sub DisplayPtnList()
        Dim TempButton(8, 1) As String
        Dim ChannelTable As DataTable
        Dim ChannelRow As DataRow
        Dim ValueStr As String
        '
        ChannelTable = New DataTable("ChannelTable")
        ' Shared lookup for every channel combo box: "--" maps to -1 (unset), OFF to 0 and each
        ' input to its 1-based number, so with stInputMax = 4 the stored values are -1, 0, 1, 2,
        ' 3, 4.
        With ChannelTable
            .Columns.Add("Display", GetType(String))
            .Columns.Add("Value", GetType(Integer))
            .Rows.Add("--", -1)
            .Rows.Add(My.Resources.STR_OFF, 0)
            For I = 0 To stInputMax - 1
                .Rows.Add(My.Resources.STR_IN & CStr(I + 1), I + 1)
            Next
        End With
        '
        For J = 0 To stOutputMax - 1
            ' Each output J gets a video column and then an audio column, appended after the fixed
            ' leading columns, so output J's video sits at cell 4 + 2*J and its audio at 5 + 2*J;
            ' for J = 1 that is cells 6 and 7, the layout that paste and CellEndEdit index by.
            Dim col As New DataGridViewComboBoxColumn
            col.HeaderText = My.Resources.STR_OUT & " " & CStr(J + 1) & " " & My.Resources.STR_VIDEO
            col.Width = 70

            col.Resizable = DataGridViewTriState.False

            ' Both columns bind to the same table and use "Value" as the stored member, so a cell
            ' holds the integer channel code while the list shows its text.
            col.DataSource = ChannelTable

            col.ValueMember = "Value"
            col.DisplayMember = "Display"
            grdCRS.Columns.Add(col)

            Dim col2 As New DataGridViewComboBoxColumn
            col2.HeaderText = My.Resources.STR_OUT & " " & CStr(J + 1) & " " & My.Resources.STR_AUDIO
            col2.Width = 70

            col2.Resizable = DataGridViewTriState.False

            col2.DataSource = ChannelTable

            col2.ValueMember = "Value"
            col2.DisplayMember = "Display"
            grdCRS.Columns.Add(col2)

        Next

        Dim MyRows As DataGridViewRowCollection

        ' Rows are cleared before refilling so that the row index stays equal to the gCrossPoint
        ' index, which every other handler relies on.
        grdCRS.Rows.Clear()

        MyRows = grdCRS.Rows

        ' Each row is number (1-based), NameUp, NameDown, Name, then video/audio pairs; the Select
        ' picks how many pairs to pass from the output count.
        For I = 0 To stCrossPointMax - 1
            Select Case stOutputMax - 1
                Case 0
                    MyRows.Add(1 + I, gCrossPoint(I).NameUp, gCrossPoint(I).NameDown, gCrossPoint(I).Name, gCrossPoint(I).Video(0), gCrossPoint(I).Audio(0), gCrossPoint(I).Video(1), gCrossPoint(I).Audio(1))
                Case 1
                    MyRows.Add(1 + I, gCrossPoint(I).NameUp, gCrossPoint(I).NameDown, gCrossPoint(I).Name, gCrossPoint(I).Video(0), gCrossPoint(I).Audio(0), gCrossPoint(I).Video(1), gCrossPoint(I).Audio(1), gCrossPoint(I).Video(2), gCrossPoint(I).Audio(2))
                Case 2
                    MyRows.Add(1 + I, gCrossPoint(I).NameUp, gCrossPoint(I).NameDown, gCrossPoint(I).Name, gCrossPoint(I).Video(0), gCrossPoint(I).Audio(0), gCrossPoint(I).Video(1), gCrossPoint(I).Audio(1), gCrossPoint(I).Video(2), gCrossPoint(I).Audio(2))
                Case 3
                    MyRows.Add(1 + I, gCrossPoint(I).NameUp, gCrossPoint(I).NameDown, gCrossPoint(I).Name, gCrossPoint(I).Video(0), gCrossPoint(I).Audio(0), gCrossPoint(I).Video(1), gCrossPoint(I).Audio(1), gCrossPoint(I).Video(2), gCrossPoint(I).Audio(2), gCrossPoint(I).Video(3), gCrossPoint(I).Audio(3))
            End Select
        Next

        MyRows = Nothing
        grdCRS.Refresh()
        ' Row selection is set explicitly so the copy, paste and delete handlers, which read
        ' SelectedCells, have a row to act on.
        grdCRS.Rows(stClentRow).Selected = True
        ''
    End Sub

    '----------------------------------------------------------------------------
    '機能：指定した行をコピー
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub btnCmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        Dim ColIndex, RowIndex As Integer


        ' The LoadFlag = 2 check is repeated in each handler so buttons and menu items do nothing
        ' until the form has finished loading.
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        ' Only the row index of the last selected cell survives the loop; with no selection
        ' RowIndex stays 0.
        For Each C As DataGridViewCell In grdCRS.SelectedCells
            RowIndex = C.RowIndex
        Next

        ' Clears the marking of any previous copy source first, so at most one row is shown as the
        ' source.
        If stCopyRow <> -1 Then Call btnEscape_Click(sender, e)

        ' The source row is only marked in DodgerBlue here; no values are read until paste, so
        ' edits made to it in between are what gets pasted.
        For ColIndex = 0 To grdCRS.ColumnCount - 1
            grdCRS.Rows(RowIndex).Cells(ColIndex).Style.ForeColor = Color.DodgerBlue
        Next
        stCopyRow = RowIndex

    End Sub

    '----------------------------------------------------------------------------
    '機能：ペーストする
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub btnCmdPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Dim ColIndex, RowIndex As Integer
        Dim Temp(3) As String


        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If stCopyRow = -1 Then
            Exit Sub
        End If

        For Each C As DataGridViewCell In grdCRS.SelectedCells
            RowIndex = C.RowIndex
        Next

        ' A target with a non-empty NameUp counts as already in use, so the user must confirm the
        ' overwrite.
        If grdCRS.Rows(RowIndex).Cells(1).Value <> "" Then
            If MsgBox("(" & My.Resources.STR_CRS_PNT & " " & grdCRS.Rows(RowIndex).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' Starts at column 1 and skips column 3, so the row number and the Name column of the
        ' target are kept while NameUp, NameDown and every channel pair are copied.
        For ColIndex = 1 To grdCRS.ColumnCount - 1
            If ColIndex <> 3 Then
                grdCRS.Rows(RowIndex).Cells(ColIndex).Value = grdCRS.Rows(stCopyRow).Cells(ColIndex).Value
            End If
        Next

        ' The grid is updated first and gCrossPoint is then filled from the grid cells, so the
        ' stored data matches what is displayed.
        gCrossPoint(RowIndex).NameUp = CStr(grdCRS.Rows(RowIndex).Cells(1).Value)
        gCrossPoint(RowIndex).NameDown = CStr(grdCRS.Rows(RowIndex).Cells(2).Value)

        For I = 0 To stOutputMax - 1
            gCrossPoint(RowIndex).Video(I) = CInt(grdCRS.Rows(RowIndex).Cells(4 + (I * 2)).Value)
            gCrossPoint(RowIndex).Audio(I) = CInt(grdCRS.Rows(RowIndex).Cells(5 + (I * 2)).Value)
        Next

        ''

        Call mSetDiffFlag(DiffFlag, btnApply)


    End Sub

    '----------------------------------------------------------------------------
    '機能：削除する
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub btnCmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Resets the selected crosspoint to empty names and every channel to -1, in both the grid
        ' and gCrossPoint, after a confirmation.
        Dim RowIndex As Integer

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        For Each C As DataGridViewCell In grdCRS.SelectedCells
            RowIndex = C.RowIndex
        Next

        If MsgBox("(" & My.Resources.STR_CRS_PNT & " " & grdCRS.Rows(RowIndex).Cells(0).Value & ")" & vbCrLf & My.Resources.STR034, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "") = MsgBoxResult.No Then
            Exit Sub
        End If

        grdCRS.Rows(RowIndex).Cells(1).Value = ""
        grdCRS.Rows(RowIndex).Cells(2).Value = ""
        ' Every column from 4 onward is a channel column, so setting them all to -1 shows "--" for
        ' each output.
        For I = 4 To grdCRS.ColumnCount - 1
            grdCRS.Rows(RowIndex).Cells(I).Value = -1
        Next

        gCrossPoint(RowIndex).NameUp = ""
        gCrossPoint(RowIndex).NameDown = ""
        For I = 0 To stOutputMax - 1
            gCrossPoint(RowIndex).Video(I) = -1
            gCrossPoint(RowIndex).Audio(I) = -1
        Next
        ' The change is only held locally; it reaches the device when OK or Apply runs SaveMe.
        MsgBox(My.Resources.STR016, MsgBoxStyle.Information, "")

        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    '----------------------------------------------------------------------------
    '機能：フォームの終期処理
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub frmPattenList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears the task flag that load sets to True, so it is only set while this form exists.
        gTaskFlag(32) = False
    End Sub


    '----------------------------------------------------------------------------
    '機能：パターン名称、画面検索の信号機器ステータスオーデイオ・ビデオの命令送信
    '引数：なし
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub GetCommandSendMe()
        ' Sends "@GCM,n" for n = 1 to stCrossPointMax and stops at the first empty reply, so later
        ' crosspoints are not queried after one fails.
        Dim stReadData As String

        For I = 0 To stCrossPointMax - 1
            stReadData = mSendMessage("@GCM," & CStr(I + 1), True, 3, True)
            If stReadData = "" Then Exit For
        Next
    End Sub

    '----------------------------------------------------------------------------
    '機能：フォームのロード時の処理
    '引数:なし
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub frmPattenList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Zero while loading so the grid events fired by DisplayPtnList are ignored.
        LoadFlag = 0

        '入出力データの取り出し
        Call GetCommandSendMe()

        'クロスポイント名称の取り出し
        For I = 0 To stCrossPointMax - 1
            gCrossPoint(I).NameUp = stName(39 + (I * 2))
            gCrossPoint(I).NameDown = stName(39 + (I * 2) + 1)
        Next
        ' Set before the grid is filled and cleared again in the Disposed handler.
        gTaskFlag(32) = True
        '
        '入出力データの表示
        Call DisplayPtnList()
        ' Loading counts as no change, so the diff flag is cleared after the grid is filled.
        Call mClearDiffFlag(DiffFlag, btnApply)
        '
        LoadFlag = 2
        ' SaveMe sets this to True after a successful write, so it shows whether this session has
        ' saved anything.
        gCrossPointSetFlag = False
    End Sub

    '----------------------------------------------------------------------------
    '機能：セル編集後の処理
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub grdPtn_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCRS.CellEndEdit

        Dim CurRow, CurCol As Integer
        Dim Temp As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        CurRow = e.RowIndex
        CurCol = e.ColumnIndex
        ' Convert.ToString turns a Nothing cell into an empty string, so the comparisons below
        ' work on text.
        Temp = Convert.ToString(grdCRS(CurCol, CurRow).Value)

        ' Column numbers follow the DisplayPtnList layout: 1 and 2 are the names, and from 4 each
        ' even column is a video and each odd one an audio channel; other columns are not stored.
        Select Case CurCol
            Case 1
                If gCrossPoint(CurRow).NameUp <> Temp Then
                    gCrossPoint(CurRow).NameUp = Temp
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 2
                If gCrossPoint(CurRow).NameDown <> Temp Then
                    gCrossPoint(CurRow).NameDown = Temp
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 4
                ' The stored integer is compared with the text converted by CDbl, so gCrossPoint
                ' and the diff flag change only when the chosen channel really differs.
                If gCrossPoint(CurRow).Video(0) <> CDbl(Temp) Then
                    gCrossPoint(CurRow).Video(0) = CInt(Temp)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 5
                If gCrossPoint(CurRow).Audio(0) <> CDbl(Temp) Then
                    gCrossPoint(CurRow).Audio(0) = CInt(Temp)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 6
                If gCrossPoint(CurRow).Video(1) <> CDbl(Temp) Then
                    gCrossPoint(CurRow).Video(1) = CInt(Temp)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 7
                If gCrossPoint(CurRow).Audio(1) <> CDbl(Temp) Then
                    gCrossPoint(CurRow).Audio(1) = CInt(Temp)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 8
                If gCrossPoint(CurRow).Video(2) <> CDbl(Temp) Then
                    gCrossPoint(CurRow).Video(2) = CInt(Temp)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 9
                If gCrossPoint(CurRow).Audio(2) <> CDbl(Temp) Then
                    gCrossPoint(CurRow).Audio(2) = CInt(Temp)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 10
                If gCrossPoint(CurRow).Video(3) <> CDbl(Temp) Then
                    gCrossPoint(CurRow).Video(3) = CInt(Temp)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
            Case 11
                If gCrossPoint(CurRow).Audio(3) <> CDbl(Temp) Then
                    gCrossPoint(CurRow).Audio(3) = CInt(Temp)
                    Call mSetDiffFlag(DiffFlag, btnApply)
                End If
        End Select
    End Sub

    '----------------------------------------------------------------------------
    '機能：コピーメニュー
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub コピーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles コピーToolStripMenuItem.Click
        ' The menu items trigger their buttons with PerformClick so the same handlers and LoadFlag
        ' checks run for both.
        btnCopy.PerformClick()
    End Sub

    '----------------------------------------------------------------------------
    '機能：貼り付けメニュー
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub 貼り付けToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 貼り付けToolStripMenuItem.Click
        btnPaste.PerformClick()
    End Sub

    '----------------------------------------------------------------------------
    '機能：解除メニュー
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub 解除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 解除ToolStripMenuItem.Click
        btnEscape.PerformClick()
    End Sub

    '----------------------------------------------------------------------------
    '機能：初期化メニュー
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub 初期化ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 初期化ToolStripMenuItem.Click
        btnDelete.PerformClick()
    End Sub

    '----------------------------------------------------------------------------
    '機能：クロスポイントの設定を送信
    '引数：ByVal pNo as Integer
    '戻値：True=成功　False=失敗
    '----------------------------------------------------------------------------
    Private Function SaveMe(ByVal pNo As Integer) As Boolean
        ' Takes the 1-based crosspoint number; gCrossPoint is indexed with pNo - 1.
        Dim stSendData As String = "@ECM," & CStr(pNo)
        Dim stReadData As String
        SaveMe = False
        '
        For I = 0 To stOutputMax - 1
            ' Appends each output's video then audio code, so pNo = 2 with outputs (video 1, audio
            ' 2) and (video 0, audio -1) gives "@ECM,2,1,2,0,-1".
            stSendData = stSendData & "," & gCrossPoint(pNo - 1).Video(I) & "," & gCrossPoint(pNo - 1).Audio(I)
        Next
        stReadData = mSendMessage(stSendData, True, 3, True)

        ' Success means the reply contains the exact command that was sent; any other reply
        ' returns False without touching stName or the diff flag.
        If InStr(stReadData, stSendData) = 0 Then
            Exit Function
        End If
        '
        Select Case pNo - 1
            ' Crosspoint k (0-based) stores its names in stName(39 + 2*k) and stName(40 + 2*k),
            ' the slots load reads from; only k from 0 to 8 are handled here.
            Case 0
                stName(39) = gCrossPoint(pNo - 1).NameUp
                stName(40) = gCrossPoint(pNo - 1).NameDown
            Case 1
                stName(41) = gCrossPoint(pNo - 1).NameUp
                stName(42) = gCrossPoint(pNo - 1).NameDown
            Case 2
                stName(43) = gCrossPoint(pNo - 1).NameUp
                stName(44) = gCrossPoint(pNo - 1).NameDown
            Case 3
                stName(45) = gCrossPoint(pNo - 1).NameUp
                stName(46) = gCrossPoint(pNo - 1).NameDown
            Case 4
                stName(47) = gCrossPoint(pNo - 1).NameUp
                stName(48) = gCrossPoint(pNo - 1).NameDown
            Case 5
                stName(49) = gCrossPoint(pNo - 1).NameUp
                stName(50) = gCrossPoint(pNo - 1).NameDown
            Case 6
                stName(51) = gCrossPoint(pNo - 1).NameUp
                stName(52) = gCrossPoint(pNo - 1).NameDown
            Case 7
                stName(53) = gCrossPoint(pNo - 1).NameUp
                stName(54) = gCrossPoint(pNo - 1).NameDown
            Case 8
                stName(55) = gCrossPoint(pNo - 1).NameUp
                stName(56) = gCrossPoint(pNo - 1).NameDown
        End Select
        '
        Call mSaveMe()
        ' Because each successful SaveMe clears DiffFlag, the OK and Apply loops set it again
        ' themselves when a later crosspoint fails.
        gCrossPointSetFlag = True
        Call mClearDiffFlag(DiffFlag, btnApply)
        SaveMe = True

    End Function


    Private Sub grdCRS_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCRS.CellEnter
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' The combo columns built in DisplayPtnList have no Name, so entering one of them sends F4
        ' to drop its list open, while other cells go straight into edit mode with their text
        ' selected.
        If grdCRS.Columns(e.ColumnIndex).Name = "" AndAlso (TypeOf grdCRS.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn) Then
            SendKeys.Send("{F4}")
        Else
            grdCRS.BeginEdit(True)
        End If
    End Sub


    '----------------------------------------------------------------------------
    '機能：解除をクリック
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub btnEscape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscape.Click
        Dim ColIndex As Integer

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        ' Nothing to clear when no copy source is marked.
        If stCopyRow = -1 Then Exit Sub

        For ColIndex = 0 To grdCRS.ColumnCount - 1
            ' Every cell in the source row gets stColor back, undoing the DodgerBlue marking from
            ' copy.
            grdCRS.Rows(stCopyRow).Cells(ColIndex).Style.ForeColor = stColor
        Next
        stCopyRow = -1
    End Sub

    '----------------------------------------------------------------------------
    '機能：キャンセルをクリック
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without sending, so changes made since the last send stay unsent.
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Me.Close()
    End Sub

    '----------------------------------------------------------------------------
    '機能：確定をクリック
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim I As Integer
        Dim flg As Boolean

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        ' When gTimeOutFlag is set, an error is shown and nothing is sent.
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' With no pending changes the form simply closes; otherwise the user must confirm before
        ' every crosspoint is sent.
        If DiffFlag <> 0 Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        Else
            Me.Close()
            Exit Sub
        End If

        ' Every crosspoint is sent in order, numbered from 1; the loop stops at the first failure,
        ' so crosspoints before it are saved and later ones are not sent.
        For I = 0 To stCrossPointMax - 1
            flg = SaveMe(I + 1)

            ' The failed send marks the form as changed again so the pending state is kept, then
            ' the error is shown and the form stays open.
            If flg = False Then
                Call mSetDiffFlag(DiffFlag, btnApply)
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next
        ' Reached only when all crosspoints were accepted, after which the success message is
        ' shown and the form closes.
        Call mClearDiffFlag(DiffFlag, btnApply)
        MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Me.Close()
        Exit Sub
    End Sub

    '----------------------------------------------------------------------------
    '機能：適用をクリック
    '引数：Byval sender as System.Object
    '　　　Byval e as System.EventArgs
    '戻値：なし
    '----------------------------------------------------------------------------
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim I As Integer
        Dim flg As Boolean

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Same send loop as OK, but without a confirmation and without checking DiffFlag, so all
        ' crosspoints are sent even when nothing changed, and the form stays open.
        For I = 0 To stCrossPointMax - 1
            flg = SaveMe(I + 1)

            If flg = False Then
                Call mSetDiffFlag(DiffFlag, btnApply)
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next
        ' All crosspoints were accepted, so no change is pending.
        Call mClearDiffFlag(DiffFlag, btnApply)

        Exit Sub
    End Sub

    Private Sub grdCRS_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCRS.CellContentClick

    End Sub
End Class
End Namespace
