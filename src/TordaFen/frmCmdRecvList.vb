' Shows the 32 receive-command slots of gRecvCmdTBL in a grid and lets the user edit, copy, paste
' and delete them, sending changes through mSendMessage and mSetRecvCommandMessage. Load fills the
' grid with DisplayRecvCmdList, records the default text color and sets LoadFlag to 2, which the
' edit and close handlers require before they act. Copy marks a source row in blue and keeps it in
' stCopyRow; paste and delete flag slots in stDiffFlag, and SaveMe later sends each flagged slot.
' DiffFlag records any change so the OK path can confirm before saving. Menu items and
' double-click reuse the buttons through PerformClick.
Namespace TordaFen
Public Class frmCmdRecvList

    ''' <summary>
    ''' Load state: 0 while loading and 2 once loading is done; edit, apply, OK and close ignore
    ''' clicks until it is 2.
    ''' </summary>
    Dim LoadFlag As Integer

    ''' <summary>
    ''' Grid row index of the copy source, or -1 when nothing is copied; EscapeFlag and the paste
    ''' and cancel handlers depend on it.
    ''' </summary>
    Dim stCopyRow As Integer
    ''' <summary>
    ''' Foreground color of the first grid cell after loading, used by cancel to undo the blue copy
    ''' highlight.
    ''' </summary>
    Dim stColor As Color

    ''' <summary>
    ''' One flag per slot; an upper bound of 31 gives 32 elements, index 0 to 31. Paste and delete
    ''' set a flag, and SaveMe clears it once that slot is sent.
    ''' </summary>
    Dim stDiffFlag(31) As Boolean

    ''' <summary>
    ''' True once anything changed since load or the last successful SaveMe; btnFOK_Click uses it to
    ''' decide whether to confirm and save.
    ''' </summary>
    Dim DiffFlag As Boolean

    '--------------------------------------------------------------------------------------------------------------------------------
    '　表示メイン処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Sub DisplayRecvCmdList()
        Dim i As Integer
        Dim strJudge As String

        ' strJudge is not reset per row, so a judeg value other than 0, 1 or 2 shows the label of
        ' the previous row, or the run label on the first row.
        strJudge = My.Resources.STR_EXEC
        With grdRecvCmd.Rows
            ' Clearing first makes a reload rebuild all 32 rows instead of appending to them.
            .Clear()
            For i = 0 To 31
                Select Case gRecvCmdTBL(i).judeg
                    Case 0
                        strJudge = My.Resources.STR_STOP
                    Case 1
                        strJudge = My.Resources.STR_EXEC
                    Case 2
                        strJudge = My.Resources.STR_RETRY
                End Select
                ' Column 0 holds the one-based slot number; Str keeps a leading space for positive
                ' numbers, so index 0 shows as " 1".
                .Add(New Object() {Str(i + 1), gRecvCmdTBL(i).memo, strJudge})
            Next
        End With
        grdRecvCmd.Refresh()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　更新ボタン処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnCmdEdit_Click(sender As Object, e As EventArgs) Handles btnCmdEdit.Click
        Dim index As Integer

        If (LoadFlag <> 2) Then Exit Sub
        If (gTimeOutFlag) Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The loop keeps the index of the last row in SelectedRows; with no selection index stays
        ' 0, so slot 1 is edited.
        For Each selectedRow As DataGridViewRow In grdRecvCmd.SelectedRows
            index = selectedRow.Index
        Next
        ' The dialog gets a one-based slot number, so grid row 4 becomes slot 5.
        gRecvCmdEditNo = index + 1

        ' Cleared before the dialog so the grid row is updated only when the dialog sets it to
        ' True.
        gRecvCmdSetFlag = False
        frmCmdRecv.ShowDialog()
        frmCmdRecv.Dispose()
        If (gRecvCmdSetFlag) Then
            grdRecvCmd.Rows(index).Cells(1).Value = gRecvCmdMemo
            ' gRecvCmdJydeg is compared as text; a value other than "0", "1" or "2" leaves the
            ' judgement cell as it was.
            Select Case gRecvCmdJydeg
                Case "0"
                    grdRecvCmd.Rows(index).Cells(2).Value = My.Resources.STR_STOP
                Case "1"
                    grdRecvCmd.Rows(index).Cells(2).Value = My.Resources.STR_EXEC
                Case "2"
                    grdRecvCmd.Rows(index).Cells(2).Value = My.Resources.STR_RETRY
            End Select
        End If

        ' Set even when the dialog was closed without saving.
        DiffFlag = True
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　終了となったときの処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub frmCmdRecvList_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' Clears the entry in gTaskFlag that Load set for this form.
        gTaskFlag(TASK_RECVLIST) = False

        ' Re-enables and focuses frmMainPanel if it was left disabled while this form was open.
        If (frmMainPanel.Enabled = False) Then
            frmMainPanel.Enabled = True
            frmMainPanel.Select()
        End If
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　起動時の処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub frmCmdRecvList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' LoadFlag stays 0 during loading, so handlers that check for 2 do nothing until loading
        ' finishes.
        LoadFlag = 0
        gTaskFlag(TASK_RECVLIST) = True

        For i = 0 To 31
            stDiffFlag(i) = False
        Next

        Call DisplayRecvCmdList()

        ' Read only after the grid is filled, since Rows(0) exists only once DisplayRecvCmdList
        ' has added rows.
        stColor = grdRecvCmd.Rows(0).Cells(0).Style.ForeColor
        ' With no copy source at start, EscapeFlag below disables Cancel and Paste.
        stCopyRow = -1

        Call EscapeFlag()

        ' Filling the grid is not a change, so DiffFlag is reset after it.
        DiffFlag = False
        LoadFlag = 2
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　コピーボタン処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnCmdCopy_Click(sender As Object, e As EventArgs) Handles btnCmdCopy.Click
        Dim i As Integer
        Dim index As Integer

        For Each selectedRow As DataGridViewRow In grdRecvCmd.SelectedRows
            index = selectedRow.Index
        Next

        ' Only one copy source is kept: an earlier highlight is undone through the cancel handler
        ' before the new row is marked.
        If (stCopyRow <> -1) Then Call btnCmdCancel_Click(sender, e)

        For i = 0 To grdRecvCmd.ColumnCount - 1
            grdRecvCmd.Rows(index).Cells(i).Style.ForeColor = Color.DodgerBlue
        Next
        stCopyRow = index

        ' Enables Cancel and Paste now that stCopyRow is set.
        Call EscapeFlag()

        DiffFlag = True
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　CANCELボタン処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnCmdCancel_Click(sender As Object, e As EventArgs) Handles btnCmdCancel.Click
        Dim i As Integer

        ' Has no effect when no row is marked.
        If (stCopyRow <> -1) Then
            For i = 0 To grdRecvCmd.ColumnCount - 1
                grdRecvCmd.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
            Next
            stCopyRow = -1

            Call EscapeFlag()

            DiffFlag = True
        End If
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　貼付ボタン処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnCmdPaste_Click(sender As Object, e As EventArgs) Handles btnCmdPaste.Click
        Dim i As Integer
        Dim index As Integer

        Dim buf(3) As String
        Dim OWRITE_FLAG As Boolean

        OWRITE_FLAG = False

        ' Paste needs a copy source; without one the click does nothing.
        If (stCopyRow <> -1) Then
            For Each selectedRow In grdRecvCmd.SelectedRows
                index = selectedRow.Index
            Next

            ' A non-empty memo cell counts as an occupied slot, so the user must confirm the
            ' overwrite; Cancel leaves everything unchanged.
            If (grdRecvCmd.Rows(index).Cells(1).Value <> "") Then
                If (MsgBox("(" & My.Resources.STR_RECV_CMD & " No." & grdRecvCmd.Rows(index).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "") = MsgBoxResult.Cancel) Then
                    Exit Sub
                Else
                    OWRITE_FLAG = True
                End If
            End If

            ' Copies every column after the slot number, so column 0 keeps the target's own
            ' number; with three columns i runs 0 to 1 and cells 1 and 2 are copied.
            For i = 0 To grdRecvCmd.ColumnCount - 2
                grdRecvCmd.Rows(index).Cells(1 + i).Value = grdRecvCmd.Rows(stCopyRow).Cells(1 + i).Value
            Next

            ' Marks the target slot for SaveMe even though it is also sent right below.
            stDiffFlag(index) = True

            ' Called with the zero-based source and target row indexes before the target slot is
            ' sent.
            Call mCopyRecvCommand(stCopyRow, index)

            ' An empty reply counts as a failed send; the grid already shows the pasted values and
            ' stDiffFlag keeps the slot for a later SaveMe.
            If (mSetRecvCommandMessage(index) = "") Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Else
                ' The overwrite notice appears only when an occupied slot was replaced.
                If (OWRITE_FLAG = True) Then
                    MsgBox(My.Resources.STR189, MsgBoxStyle.Information)
                End If
                DiffFlag = True
            End If
        End If
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　削除ボタン処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnCmdDelete_Click(sender As Object, e As EventArgs) Handles btnCmdDelete.Click
        Dim index As Integer
        Dim OWRITE_FLAG As Boolean

        OWRITE_FLAG = False

        ' As in edit, the last selected row wins and no selection means row 0.
        For Each selectedRow As DataGridViewRow In grdRecvCmd.SelectedRows
            index = selectedRow.Index
        Next

        If (grdRecvCmd.Rows(index).Cells(1).Value <> "") Then
            If (MsgBox("(" & My.Resources.STR_RECV_CMD & " No." & grdRecvCmd.Rows(index).Cells(0).Value & ")" & vbCrLf & My.Resources.STR034, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel) Then
                Exit Sub
            Else
                OWRITE_FLAG = True
            End If
        End If

        ' The device gets two commands for the one-based slot: @DEC with 100 plus the slot number,
        ' so row 0 sends "@DEC,101", then @GRC with the slot number itself, "@GRC,1". If either
        ' reply is empty the method stops before the table or grid is touched.
        If (mSendMessage("@DEC," & (100 + (index + 1)), True, 3, True, True) = "") Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        If (mSendMessage("@GRC," & (index + 1), True, 3, True, True) = "") Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Flags the slot so SaveMe resends it, choosing @DEC when the table memo is empty.
        stDiffFlag(index) = True

        gRecvCmdTBL(index).Clear()

        ' The grid row shows an empty memo and the run label.
        grdRecvCmd.Rows(index).Cells(1).Value = ""
        grdRecvCmd.Rows(index).Cells(2).Value = My.Resources.STR_EXEC

        If (OWRITE_FLAG) Then MsgBox(My.Resources.STR016, MsgBoxStyle.Information)

        DiffFlag = True
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　ダブルクリック処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub grdRecvCmd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdRecvCmd.CellDoubleClick
        ' Goes through the edit button handler, so its LoadFlag and timeout checks still apply.
        btnCmdEdit.PerformClick()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　キー項目コピー処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub キー項目コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        ' Copy from the context menu runs the copy button handler.
        btnCmdCopy.PerformClick()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　キー項目貼付処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub キー項目貼付ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        ' PerformClick raises Click only when the button can be selected, so this does nothing
        ' while EscapeFlag keeps Paste disabled.
        btnCmdPaste.PerformClick()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　キャンセルキー処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' Like paste, this does nothing while Cancel is disabled.
        btnCmdCancel.PerformClick()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　データ削除キー処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除ToolStripMenuItem.Click
        ' Delete from the context menu runs the delete button handler with its confirmation.
        btnCmdDelete.PerformClick()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　データ更新キー処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub 編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 編集ToolStripMenuItem.Click
        ' Edit from the context menu follows the same path as a double-click.
        btnCmdEdit.PerformClick()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　フォームイベント処理
    '--------------------------------------------------------------------------------------------------------------------------------
    '(1)フォーム終了時の処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Function SaveMe() As Boolean
        Dim i As Integer

        Dim fCnt As Boolean
        Dim strRet As String
        SaveMe = False

        fCnt = False
        ' The first pass only checks whether any slot is flagged; when none is, SaveMe succeeds
        ' without sending anything.
        For i = 0 To 31
            If (stDiffFlag(i)) Then fCnt = True
        Next

        If (fCnt) Then
            ' Slots are sent in ascending order; a failure stops the loop, so earlier slots are
            ' already sent and cleared while later ones keep their flags for another try.
            For i = 0 To 31
                If (stDiffFlag(i))
                    ' An empty memo in the table deletes the slot with @DEC and 100 plus the
                    ' one-based number, so index 4 sends "@DEC,105"; otherwise the full command is
                    ' sent.
                    If (Len(gRecvCmdTBL(i).memo) = 0) Then
                        strRet = mSendMessage("@DEC," & (100 + (i + 1)), True, 3, True, True)
                    Else
                        strRet = mSetRecvCommandMessage(i)
                    End If
                    ' An empty reply counts as a failed send: the flag stays set and SaveMe
                    ' returns False.
                    If (strRet = "") Then
                        MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                        Exit Function
                    End If
                    stDiffFlag(i) = False
                End If
            Next
        End If

        SaveMe = True

        ' DiffFlag is cleared only after every flagged slot was sent.
        DiffFlag = False
    End Function

    '--------------------------------------------------------------------------------------------------------------------------------
    '　適用ボタン処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnFApply_Click(sender As Object, e As EventArgs)
        If (LoadFlag <> 2) Then Exit Sub

        ' The result of SaveMe is ignored; failures show only through its own message box.
        Call SaveMe()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　OKボタン処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnFOK_Click(sender As Object, e As EventArgs)
        If (LoadFlag <> 2) Then Exit Sub

        ' With no changes the form closes without asking; with changes the user confirms, and
        ' Cancel keeps the form open.
        If (DiffFlag) Then
            If (MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel) Then Exit Sub
        Else
            Me.Close()
            Exit Sub
        End If

        ' The form closes only when SaveMe returns True.
        If (SaveMe() = True) Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　閉じるボタン処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If (LoadFlag <> 2) Then Exit Sub

        ' Closes without calling SaveMe, so slots still flagged are not sent from here.
        Me.Close()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　PASTEBボタンの有効無効制御判定処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub PasteFlag()
        ' Only disables; re-enabling Paste is done by EscapeFlag.
        If (stCopyRow = -1) Then
            btnCmdPaste.Enabled = False
        End If
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------
    '　ESCAPE/PASTEボタンの有効無効制御判定処理
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub EscapeFlag()
        ' Cancel and Paste are enabled together exactly when a copy source exists.
        If (stCopyRow = -1) Then
            btnCmdCancel.Enabled = False
            btnCmdPaste.Enabled = False
        Else
            btnCmdCancel.Enabled = True
            btnCmdPaste.Enabled = True
        End If
    End Sub

End Class
End Namespace
