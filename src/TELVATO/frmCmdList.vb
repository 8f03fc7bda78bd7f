' Lists the 32 entries of gCmdTBL in grdCmd and lets the user edit, copy, paste and delete them.
' Paste and delete are sent at once through mSetCommandMessage and mSendMessage, and an empty
' reply counts as a timeout. Load sets LoadFlag to 2 only after the grid is filled, and each
' button handler exits until then. The per-row stDiffFlag and the form-wide DiffFlag record
' changes, and SaveMe resends the flagged rows. Copy, Cancel and Paste share stCopyRow, while the
' context-menu items and the double-click only raise the matching button clicks.
Imports System.Drawing.Color
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.Screen
Imports System.Windows.Forms

Namespace TELVATO
Public Class frmCmdList
    ''' <summary>
    ''' Grid index of the row marked by Copy, or -1 when nothing is marked; Paste leaves it set, so
    ''' one copied row can be pasted into several targets.
    ''' </summary>
    Dim stCopyRow As Integer
    Dim stColor As Color
    ''' <summary>
    ''' One flag per command row 0 to 31; SaveMe resends only flagged rows and clears a flag after a
    ''' successful send.
    ''' </summary>
    Dim stDiffFlag(31) As Boolean
    Dim stClentRow As Integer   'ｸﾘｯｸｲﾍﾞﾝﾄ発生時の列保存
    ''' <summary>
    ''' Holds 2 only once Load has finished DisplayCmdList; handlers compare against 2 so they do
    ''' nothing before the form is ready.
    ''' </summary>
    Dim LoadFlag As Integer
    Dim DiffFlag As Boolean     'ﾃﾞｰﾀの変更があったらTrue （更新時にはFalse)


    ''' <summary>
    ''' Rebuilds all 32 rows from gCmdTBL. Column 0 is the 1-based number from Str, which adds a
    ''' leading space for positive values, so index 4 shows " 5".
    ''' </summary>
    Public Sub DisplayCmdList()
        Dim s As Integer
        'ｸﾘｱｰ
        grdCmd.Rows.Clear()
        'ｺﾏﾝﾄﾞ描画
        For s = 0 To 31
            grdCmd.Rows.Add(Str(s + 1), gCmdTBL(s).memo, gCmdTBL(s).portString, gCmdTBL(s).drayString)
        Next
        grdCmd.Refresh()
        ' Reselects the row saved by the last Edit, or row 0 before any Edit; stClentRow must stay
        ' within 0 to 31.
        grdCmd.Rows(stClentRow).Selected = True

    End Sub
    Private Sub frmCmdList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Pairs with the True set in Load, so gTaskFlag(2) is True only while this form exists.
        gTaskFlag(2) = False

    End Sub
    Private Sub frmCmdList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s As Integer
        LoadFlag = 0
        DiffFlag = False
        stCopyRow = -1
        '画面展開中フラグセット
        gTaskFlag(2) = True
        ' Every row starts clean, so SaveMe sends nothing until a paste or delete flags a row.
        For s = 0 To 31
            stDiffFlag(s) = False
        Next s

        Call DisplayCmdList()
        LoadFlag = 2
    End Sub

    Private Sub btnCmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdEdit.Click
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim RowIndex As Integer
        ' With several rows selected the last one enumerated wins; with none selected RowIndex
        ' stays 0 and command 1 is used.
        For Each dgr As DataGridViewRow In grdCmd.SelectedRows
            RowIndex = dgr.Index
        Next
        'ｲﾝﾃﾞｯｸｽはｾﾙ0番から始まって編集No.は１番から始まる
        stClentRow = RowIndex
        gCmdEditNo = RowIndex + 1

        frmCmd.MdiParent = Me.MdiParent
        frmCmd.ShowDialog()
        frmCmd.Dispose()

    End Sub

    Private Sub btnCmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdCopy.Click
        If LoadFlag <> 2 Then Exit Sub
        Dim RowIndex As Integer
        For Each dgr As DataGridViewRow In grdCmd.SelectedRows
            RowIndex = dgr.Index
        Next

        ' Only one row can be marked, so an earlier mark is first undone through the Cancel
        ' handler, which restores its colour.
        If stCopyRow <> -1 Then
            Call btnCmdCancel_Click(sender, e)
        End If

        '行全てを色付け
        Dim i As Integer
        For i = 0 To (grdCmd.ColumnCount - 1)
            grdCmd.Rows(RowIndex).Cells(i).Style.ForeColor = System.Drawing.Color.DodgerBlue
        Next i

        ' Copy only marks the row; no data moves until Paste.
        stCopyRow = RowIndex
        DiffFlag = True

    End Sub


    Private Sub btnCmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdCancel.Click
        If LoadFlag <> 2 Then Exit Sub
        Dim i As Integer
        ' Nothing is marked, so there is no colour to restore.
        If stCopyRow = -1 Then Exit Sub

        For i = 0 To (grdCmd.ColumnCount - 1)
            grdCmd.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
        Next i
        stCopyRow = -1
        DiffFlag = True

    End Sub

    Private Sub btnCmdPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdPaste.Click
        If LoadFlag <> 2 Then Exit Sub
        Dim RowIndex As Integer
        Dim i As Integer
        Dim Args(3) As String
        Dim sendStr As String

        If stCopyRow = -1 Then Exit Sub

        For Each dgr As Object In grdCmd.SelectedRows
            RowIndex = dgr.Index
        Next
        'ｺﾏﾝﾄﾞが入っている状態で貼り付けした場合、処理を確認する。（キャンセルの場合は実行しない)
        If grdCmd.Rows(RowIndex).Cells(1).Value <> "" Then
            If (MsgBox("(" & My.Resources.STR_CMD_LONG & grdCmd.Rows(RowIndex).Cells(0).Value & ")" & vbCrLf & My.Resources.STR035 _
                      , MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "")) = MsgBoxResult.Cancel Then _
                      Exit Sub
        End If

        ' With four grid columns i runs from 0 to 2, so cells 1 to 3 are copied, and the target's
        ' old text is kept in Args for rollback.
        For i = 0 To (grdCmd.ColumnCount - 2)
            Args(i) = grdCmd.Rows(RowIndex).Cells(1 + i).Value
            grdCmd.Rows(RowIndex).Cells(1 + i).Value = grdCmd.Rows(stCopyRow).Cells(1 + i).Value
        Next i

        ' The old flag and table entry are kept so a failed send can restore the row exactly as it
        ' was.
        Dim wOldDiff As Boolean = stDiffFlag(RowIndex)
        Dim wOldCmd = gCmdTBL(RowIndex)
        gCmdTBL(RowIndex).Initialize()   ' new arrays for the copy, so wOldCmd keeps the old ones
        stDiffFlag(RowIndex) = True     'フラグセット

        ' The target entry is filled by mCopyCommand, called with the source index and then the
        ' target index, before mSetCommandMessage sends it.
        Call mCopyCommand(stCopyRow, RowIndex)

        sendStr = (mSetCommandMessage(RowIndex))
        ' An empty reply is treated as a timeout. The earlier grid values, gCmdTBL entry and
        ' stDiffFlag are put back.
        If sendStr = "" Then            'メッセ－ジがタイムオ－バ－のときは、警告し中止する。
            gCmdTBL(RowIndex) = wOldCmd
            stDiffFlag(RowIndex) = wOldDiff
            For i = 0 To (grdCmd.ColumnCount - 2)
                grdCmd.Rows(RowIndex).Cells(1 + i).Value = Args(i)
            Next i
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' The row was already sent, but DiffFlag still makes the OK path ask and save.
        DiffFlag = True

    End Sub

    Private Sub btnCmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdDelete.Click
        If LoadFlag <> 2 Then Exit Sub
        Dim RowIndex As Integer
        Dim i As Integer
        Dim sendStr As String
        For Each dgr As DataGridViewRow In grdCmd.SelectedRows
            RowIndex = dgr.Index
        Next

        If (MsgBox(My.Resources.STR110 & My.Resources.STR_CMD_LONG & " " & grdCmd.Rows(RowIndex).Cells(0).Value & My.Resources.STR114 & " ?" _
                 , MsgBoxStyle.Question + MsgBoxStyle.OkCancel)) = MsgBoxResult.Cancel Then _
                 Exit Sub

        ' Row index 4 sends "@DEC,5" and then "@GEC,5". An empty reply to either stops before the
        ' table entry and the grid are cleared.
        sendStr = mSendMessage("@DEC," & RowIndex + 1, True, 3, True)
        If sendStr = "" Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        sendStr = mSendMessage("@GEC," & RowIndex + 1, True, 3, True)
        If sendStr = "" Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        gCmdTBL(RowIndex).Clear()
        ' Flagged so that SaveMe, seeing an empty memo, sends the clear again.
        stDiffFlag(RowIndex) = True     'ﾌﾗｸﾞOn

        For i = 0 To (grdCmd.ColumnCount - 2)
            grdCmd.Rows(RowIndex).Cells(i + 1).Value = ""
        Next i

        MsgBox(My.Resources.STR_CMD_LONG & " " & grdCmd.Rows(RowIndex).Cells(0).Value & My.Resources.STR112 _
                , MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

        DiffFlag = True

    End Sub

    Private Sub grdCmd_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        btnCmdEdit.PerformClick()

    End Sub

    ''' <summary>
    ''' The menu items go through PerformClick, so the buttons' LoadFlag checks still apply.
    ''' </summary>
    Private Sub キー項目コピーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        btnCmdCopy.PerformClick()
    End Sub

    Private Sub キー項目貼付ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        btnCmdPaste.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        btnCmdCancel.PerformClick()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除ToolStripMenuItem.Click
        btnCmdDelete.PerformClick()
    End Sub

    Private Sub 編集ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 編集ToolStripMenuItem.Click
        btnCmdEdit.PerformClick()
    End Sub

    Private Sub grdCmd_CellDoubleClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCmd.CellDoubleClick

        btnCmdEdit.PerformClick()

    End Sub

    Private Function SaveMe() As Boolean
        Dim s As Integer
        Dim result As String
        Dim dirtyFlag As Boolean
        Dim saveFlag As Boolean
        saveFlag = False

        'ｺﾏﾝﾄﾞ書き込み処理
        dirtyFlag = False
        ' A first pass decides whether any row is flagged at all.
        For s = 0 To 31
            If stDiffFlag(s) Then dirtyFlag = True
        Next s
        If dirtyFlag Then
            For s = 0 To 31
                If stDiffFlag(s) = True Then
                    ' An empty memo sends @DEC instead of the full command; this row's flag is not
                    ' cleared here, so every save sends it again.
                    If Len(gCmdTBL(s).memo) = 0 Then  '設定文字なしならｸﾘｱｰする。
                        result = mSendMessage("@DEC," & s + 1, True, 3, True)
                    Else
                        result = mSetCommandMessage(s)     'stDiffFlag()=Trueの場合は、gCmdTBL()を全部テレグラム化する。
                        ' Exit Function returns the default False. Rows sent before this keep
                        ' their cleared flags, and this row and later ones stay flagged for the
                        ' next save.
                        If result = "" Then
                            Exit Function
                        End If
                        stDiffFlag(s) = False
                    End If
                End If
            Next s
        End If

        ' Reached only when every flagged row with a memo got a reply.
        saveFlag = True
        DiffFlag = False

        Return (saveFlag)

    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ret As Boolean
        Dim answer As Boolean

        '通常のロード中はリターン
        If LoadFlag <> 2 Then Exit Sub

        ' With no changes the form just closes. Otherwise Cancel in the dialog keeps the form
        ' open, and OK saves and closes only if SaveMe returns True.
        If DiffFlag = True Then
            answer = ((MsgBox(My.Resources.STR013, MsgBoxStyle.Question _
                  + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel))
            If answer = True Then Exit Sub
        Else
            Close()
            Exit Sub
        End If

        '以降はDiffFlag() = Trueの場合
        ret = SaveMe()
        ' On a failed save the form stays open with its flags intact, so the user can try again.
        If ret = True Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Close()
        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'ｺﾏﾝﾄﾞ一覧の終了なのでコマンドの保存処理は実行しない。ダイアログだけ閉じる。
        If LoadFlag <> 2 Then Exit Sub
        Close()
    End Sub
End Class
End Namespace
