' Shows the 32 entries of gCmdTBL in grdCmd and lets the user edit, copy, paste and delete them,
' sending changes through mSetCommandMessage and mSendMessage. Load marks the form in gTaskFlag,
' fills the grid and sets LoadFlag to 2, and no button handler acts until then. Copy stores a
' source row in stCopyRow and colors it, and Paste and Cancel work on that row; PasteFlag and
' EscapeFlag keep those two buttons enabled only while a source is held. Per-entry changes are
' tracked in stDiffFlag and form-wide changes in DiffFlag, which SaveMe reads to send changed
' entries. Menu items and double clicks forward to the buttons.
Namespace TordaFen
Public Class frmCmdList

    Dim stCopyRow As Integer '押されたコピーボタンの位置
    Dim stColor As Color 'グリッドの文字色の保持用
    ''' <summary>
    ''' One flag per entry, indices 0 to 31 matching grid rows; paste and delete set it, and SaveMe
    ''' clears it once that entry is sent through mSetCommandMessage.
    ''' </summary>
    Dim stDiffFlag(31) As Boolean
    Dim stClentRow As Integer '選択された行

    ''' <summary>
    ''' Holds 0 while Load runs and 2 once it finishes; handlers test for 2, so events raised while
    ''' the grid is being filled are ignored.
    ''' </summary>
    Dim LoadFlag As Integer 'フォーム生成の関係しているフラグ
    Dim DiffFlag As Boolean 'フォームに変更があった時
    ''' <summary>
    ''' Top row index of the vertical scroll, recorded by grdCmd_Scroll and reapplied by
    ''' DisplayCmdList so a refill keeps the view.
    ''' </summary>
    Dim stScrollPosition As Integer = 0
    ''' <summary>
    ''' Rebuilds all 32 rows from gCmdTBL as number, memo, port string and dray string. Str puts a
    ''' leading space before positive numbers, so entry 0 is shown as " 1". Any exception is caught
    ''' and discarded, leaving the grid as far as it got.
    ''' </summary>
    Sub DisplayCmdList()
        Dim i As Integer

        Try
            grdCmd.Rows.Clear() 'クリア
            With grdCmd.Rows
                For i = 0 To 31
                    .Add(
                        Str(i + 1),
                        gCmdTBL(i).memo,
                        gCmdTBL(i).portString,
                        gCmdTBL(i).drayString)
                Next
            End With
            grdCmd.Refresh()
            ' Restores the row last chosen for editing and the saved scroll position; both fields
            ' are 0 on first load.
            grdCmd.Rows.Item(stClentRow).Selected = True 'メモリ選択
            grdCmd.FirstDisplayedScrollingRowIndex = stScrollPosition
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmCmdList_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Cleared here and set in Load, so gTaskFlag(TASK_CMDLIST) is True only while this form exists.
        gTaskFlag(TASK_CMDLIST) = False
        If frmMainPanel.Enabled = False Then frmMainPanel.Enabled = True : frmMainPanel.Select()
    End Sub

    Private Sub frmCmdList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        LoadFlag = 0
        DiffFlag = False

        gTaskFlag(TASK_CMDLIST) = True 'フォーム生成

        For i = 0 To 31
            stDiffFlag(i) = False
        Next
        DisplayCmdList() 'データ表示

        ' No copy source exists at start, so the two calls below disable Paste and Cancel.
        stCopyRow = -1
        Call PasteFlag()
        Call EscapeFlag()
        LoadFlag = 2 'フォーム生成完了
    End Sub

    Private Sub btnCmdEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnCmdEdit.Click
        Dim row As DataGridViewRow
        Dim line As Integer

        If LoadFlag = 2 Then
            If gTimeOutFlag = True Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Enumerating SelectedRows leaves line at the last row visited; with no selection it
            ' stays 0, so the first entry is used.
            For Each row In grdCmd.SelectedRows
                line = row.Index
            Next
            stClentRow = line
            ' gCmdEditNo is one-based: grid row 4 sets it to 5. The dialog is shown modally and
            ' disposed once it closes.
            gCmdEditNo = line + 1
            frmCmd元.MdiParent = Me.MdiParent
            frmCmd元.ShowDialog()
            frmCmd元.Dispose()
        End If
    End Sub

    Private Sub btnCmdCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnCmdCopy.Click
        Dim row As DataGridViewRow
        Dim line As Integer
        Dim i As Integer

        If LoadFlag = 2 Then
            For Each row In grdCmd.SelectedRows
                line = row.Index
            Next
            ' Only one copy source is held: a pending one is cancelled first so its row gets its
            ' color back before the new row turns blue.
            If stCopyRow <> -1 Then
                Call btnCmdCancel_Click(sender, e)
            End If
            For i = 0 To grdCmd.ColumnCount - 1
                grdCmd.Rows(line).Cells(i).Style.ForeColor = Color.DodgerBlue
            Next i
            stCopyRow = line
            Call PasteFlag()
            Call EscapeFlag()
            DiffFlag = True   'フォーム表示の変更フラグ
        End If
    End Sub

    Private Sub btnCmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCmdCancel.Click
        Dim i As Integer

        If LoadFlag = 2 Then
            ' With no copy source nothing changes; EscapeFlag also keeps the Cancel button
            ' disabled in that state.
            If stCopyRow <> -1 Then
                For i = 0 To grdCmd.ColumnCount - 1
                    grdCmd.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
                Next i
                stCopyRow = -1
                Call PasteFlag()
                Call EscapeFlag()
                DiffFlag = True   'フォーム表示の変更フラグ
            End If
        End If
    End Sub

    Private Sub btnCmdPaste_Click(sender As System.Object, e As System.EventArgs) Handles btnCmdPaste.Click
        Dim row As Object
        Dim line As Integer
        Dim i As Integer
        Dim stData(3) As String
        Dim overwrite As Boolean = False

        If LoadFlag = 2 Then
            If stCopyRow <> -1 Then
                For Each row In grdCmd.SelectedRows
                    line = row.Index   'コピー先の行を求める
                Next
                ' A non-empty memo cell marks the target as in use, so the user must confirm
                ' overwriting; choosing Cancel leaves grid, table and flags untouched.
                If grdCmd.Rows(line).Cells(1).Value <> "" Then
                    If (MsgBox("(" + My.Resources.STR_CMD_LONG + " No." & grdCmd.Rows(line).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)) = MsgBoxResult.Cancel Then Exit Sub
                    overwrite = True
                End If
                ' Every cell after the number cell is saved into stData and then overwritten from
                ' the source row; cell 0, the entry number, is left alone.
                For i = 0 To grdCmd.ColumnCount - 2
                    stData(i) = grdCmd.Rows(line).Cells(1 + i).Value
                    grdCmd.Rows(line).Cells(1 + i).Value = grdCmd.Rows(stCopyRow).Cells(1 + i).Value   '内容をコピー
                Next i
                ' The old flag and table entry are kept so a failed send can put them back.
                Dim stOldDiff As Boolean = stDiffFlag(line)
                Dim stOldCmd = gCmdTBL(line)
                gCmdTBL(line).Initialize()   ' new arrays for the copy, so stOldCmd keeps the old ones
                stDiffFlag(line) = True   'フォーム表示の変更フラグ
                ' The grid cells and stDiffFlag are updated before the send. If mSetCommandMessage
                ' returns "", the earlier grid values, table entry and flag are put back.
                Call mCopyCommand(stCopyRow, line)
                If mSetCommandMessage(line) = "" Then   'gCmdTBL(line)のデータを実働データへコピーしてくれる
                    gCmdTBL(line) = stOldCmd
                    stDiffFlag(line) = stOldDiff
                    For i = 0 To grdCmd.ColumnCount - 2
                        grdCmd.Rows(line).Cells(1 + i).Value = stData(i)
                    Next i
                    MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    ' The completion message is shown only when an occupied entry was overwritten.
                    If overwrite = True Then
                        MsgBox(My.Resources.STR189, MsgBoxStyle.Information)
                    End If
                    DiffFlag = True   'フォーム表示の変更フラグ
                End If
            End If
        End If
    End Sub

    Private Sub btnCmdDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnCmdDelete.Click
        Dim row As DataGridViewRow
        Dim line As Integer
        Dim i As Integer
        Dim overwrite As Boolean = False

        If LoadFlag = 2 Then
            For Each row In grdCmd.SelectedRows
                line = row.Index   'コピー先の行を求める
            Next
            ' Only an entry with a non-empty memo asks for confirmation; an empty entry is deleted
            ' without a prompt.
            If grdCmd.Rows(line).Cells(1).Value <> "" Then
                If (MsgBox("(" + My.Resources.STR_CMD_LONG + " No." & grdCmd.Rows(line).Cells(0).Value & ")" & vbCrLf & My.Resources.STR034, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)) = MsgBoxResult.Cancel Then Exit Sub
                overwrite = True
            End If
            ' Each command is a prefix plus the one-based entry number, so grid row 4 sends
            ' "@DEC,5". If either send returns "", the method stops before gCmdTBL, stDiffFlag or
            ' the grid is touched.
            If mSendMessage("@DEC," & CStr(line + 1), True, 3, True, True) = "" Then   '解除
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If
            If mSendMessage("@GEC," & CStr(line + 1), True, 3, True, True) = "" Then   'イベントモニター設定問い合わせ
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Table entry, flag and grid cells are cleared only after both sends have succeeded.
            gCmdTBL(line).Clear() 'クリア
            stDiffFlag(line) = True
            For i = 0 To grdCmd.ColumnCount - 2
                grdCmd.Rows(line).Cells(1 + i).Value = ""   '内容を削除
            Next i
            If overwrite = True Then
                MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
            End If
            DiffFlag = True   'フォーム表示の変更フラグ
        End If
    End Sub

    Private Sub grdCmd_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        btnCmdEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Menu items reuse the button handlers through PerformClick, which does nothing while the
    ''' button is disabled, so the paste and cancel menus follow the button state.
    ''' </summary>
    Private Sub キー項目コピーToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        btnCmdCopy.PerformClick()
    End Sub

    Private Sub キー項目貼付ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        btnCmdPaste.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        btnCmdCancel.PerformClick()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 削除ToolStripMenuItem.Click
        btnCmdDelete.PerformClick()
    End Sub

    Private Sub 編集ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 編集ToolStripMenuItem.Click
        btnCmdEdit.PerformClick()
    End Sub

    Private Sub grdCmd_CellDoubleClick1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCmd.CellDoubleClick
        btnCmdEdit.PerformClick()
    End Sub

    Private Function SaveMe() As Boolean
        Dim i As Integer
        Dim DisplayFlag As Boolean
        Dim ReturnValue As Boolean

        SaveMe = False
        'イベントモニター設定変更チェック
        DisplayFlag = False
        For i = 0 To 31
            If stDiffFlag(i) = True Then DisplayFlag = True
        Next i
        If DisplayFlag = True Then
            For i = 0 To 31
                If stDiffFlag(i) = True Then
                    'ヘッダコードの更新
                    If Len(gCmdTBL(i).memo) = 0 Then   'メモは必須入力項目
                        Call mSendMessage("@DEC," & CStr(i + 1), True, 3, False, True)
                    Else
                        If mSetCommandMessage(i) = "" Then   'gCmdTBL(line)のデータを実働データへコピーしてくれる
                            Exit Function
                        End If
                        stDiffFlag(i) = False
                    End If
                End If
            Next i
        End If
        ReturnValue = True

        SaveMe = ReturnValue
        DiffFlag = False
    End Function
    ''' <summary>
    ''' Asks before saving when DiffFlag is set and closes only after SaveMe returns True; with no
    ''' changes it closes at once.
    ''' </summary>
    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs)
        If LoadFlag = 2 Then
            If DiffFlag = True Then
                If (MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel)) = MsgBoxResult.Cancel Then Exit Sub '保存しますか？
                If SaveMe() = True Then
                    MsgBox(My.Resources.STR002, MsgBoxStyle.Information) ' 保存完了
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closes without calling SaveMe, whatever DiffFlag holds.
    ''' </summary>
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        If LoadFlag = 2 Then
            Me.Close()
        End If
    End Sub

    Private Sub grdCmd_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCmd.CellContentClick

    End Sub

    Private Sub grdCmd_CellMouseEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCmd.CellMouseEnter

    End Sub

    Private Sub grdCmd_RowEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCmd.RowEnter

    End Sub

    ''' <summary>
    ''' Only vertical scrolls are recorded, and only after Load has finished, so scroll events
    ''' raised while Load fills the grid are not stored.
    ''' </summary>
    Private Sub grdCmd_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles grdCmd.Scroll
        If LoadFlag = 2 Then
            If e.ScrollOrientation = ScrollOrientation.VerticalScroll Then
                stScrollPosition = e.NewValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only disables Paste; enabling is left to EscapeFlag, which every caller runs right after
    ''' this.
    ''' </summary>
    Private Sub PasteFlag()

        If stCopyRow = -1 Then
            btnCmdPaste.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Enables Cancel and Paste together exactly when a copy source is held, that is when stCopyRow
    ''' is not -1.
    ''' </summary>
    Private Sub EscapeFlag()

        If stCopyRow = -1 Then
            btnCmdCancel.Enabled = False
            btnCmdPaste.Enabled = False
        Else
            btnCmdCancel.Enabled = True
            btnCmdPaste.Enabled = True
        End If

    End Sub
End Class
End Namespace
