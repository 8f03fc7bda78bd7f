' A dialog for editing a chain of ten linked command numbers held in gLinkCmd, shown next to a
' 32-row list of commands from gCmdTBL. Load fills both grids and clears the change flag before it
' sets LoadFlag to 2, and the OK, Cancel and Apply handlers act only at that value. The up, down,
' delete and add buttons change only the link grid, and each marks the form as changed through
' mSetDiffFlag. Saving copies the grid's first column back into gLinkCmd and sends it as an @SCC
' message through mSendMessage. A non-empty reply sets gLinkCmdSetFlag and clears the change flag.
Option Explicit On

Namespace TordaFen
Public Class frmCmdLinkDetail
    ''' <summary>
    ''' Set to 0 while Load runs and to 2 once both grids are filled, so button clicks during
    ''' loading do nothing.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Set by every grid edit and cleared after a successful save; Button1 reads it to decide
    ''' whether to ask before saving.
    ''' </summary>
    Private DiffFlag  As Integer

    ''' <summary>
    ''' Column 0 holds the command number from Str(i + 1), so entry i appears as i + 1; btnAdd
    ''' copies columns 0 and 1 from here into the link grid.
    ''' </summary>
    Public Sub DisplayCmdList()
        Dim i As Integer

        With grdCmd
            .Rows.Clear()
            .RowTemplate.Height = 24
            With .Rows
                For i = 0 To 31
                    .Add(Str(i + 1), gCmdTBL(i).memo, gCmdTBL(i).portString, gCmdTBL(i).drayString)
                Next i
            End With
            .Refresh()
        End With
    End Sub

    Private Sub frmCmdLinkDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LoadFlag = 0

        lblMemo.Visible = True
        ' With name "A" and memo "B" the label reads "A(B)"; an empty memo shows just the name,
        ' and a memo equal to the name shows it once.
        If gLinkCmdMemo <> gLinkCmdName Then
            If Len(gLinkCmdMemo) Then
                lblMemo.Text = gLinkCmdName + "(" + gLinkCmdMemo + ")"
            Else
                lblMemo.Text = gLinkCmdName
            End If
        Else
            lblMemo.Text = gLinkCmdMemo
        End If

        GridDisplayMeLink()
        DisplayCmdList()

        mClearDiffFlag(DiffFlag, btnApply)

        LoadFlag = 2

    End Sub

    ''' <summary>
    ''' Always adds ten rows: an entry that tests nonzero shows its number with the memo at
    ''' gCmdTBL(number - 1), because command numbers start at 1, and any other entry gives a blank
    ''' row.
    ''' </summary>
    Private Sub GridDisplayMeLink()

        grdLink.Rows.Clear()
        With grdLink
            With .Rows

                For i As Integer = 0 To 9
                    If gLinkCmd(i) Or (gLinkCmd(i) > 1) Then .Add(gLinkCmd(i), gCmdTBL(gLinkCmd(i) - 1).memo) _
                    Else .Add("", "")
                Next i

            End With
        End With

    End Sub

    ''' <summary>
    ''' The last row in SelectedRows gives the index, which stays 0 when nothing is selected, so the
    ''' top row or no selection exits; otherwise the row swaps both cells with the row above, and
    ''' the selection moves with it.
    ''' </summary>
    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click

        Dim selIndex As Integer
        Dim display(2) As String

        For Each selRow As Object In grdLink.SelectedRows
            selIndex = selRow.Index
        Next selRow

        If selIndex < 1 Then
            Exit Sub
        End If

        For i As Integer = 0 To 1
            display(i) = CType(grdLink.Rows(selIndex - 1).Cells(i).Value, String)
        Next i

        For i As Integer = 0 To 1
            grdLink.Rows(selIndex - 1).Cells(i).Value = grdLink.Rows(selIndex).Cells(i).Value
        Next i

        For i As Integer = 0 To 1
            grdLink.Rows(selIndex).Cells(i).Value = display(i)
        Next i

        If selIndex > 0 Then
            grdLink.Rows(selIndex - 1).Selected = True

        Else
            grdLink.Rows(0).Selected = True
        End If

        mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    ''' <summary>
    ''' Index 9 is the last of the ten rows, so only rows 0 to 8 can swap down; the selection
    ''' follows the moved row only when that row holds a number.
    ''' </summary>
    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click

        Dim selIndex As Integer
        Dim display(2) As String

        For Each selRow As Object In grdLink.SelectedRows
            selIndex = selRow.Index
        Next selRow

        If selIndex > 8 Then
            Exit Sub
        End If

        For i As Integer = 0 To 1
            display(i) = CType(grdLink.Rows(selIndex + 1).Cells(i).Value, String)
        Next i

        For i As Integer = 0 To 1
            grdLink.Rows(selIndex + 1).Cells(i).Value = grdLink.Rows(selIndex).Cells(i).Value
        Next i

        For i As Integer = 0 To 1
            grdLink.Rows(selIndex).Cells(i).Value = display(i)
        Next i

        If grdLink.Rows(selIndex + 1).Cells(0).Value <> Nothing Then
            grdLink.Rows(selIndex + 1).Selected = True
        Else
            grdLink.Rows(selIndex).Selected = True
        End If

        mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    ''' <summary>
    ''' Appending an empty row after the removal keeps the grid at ten rows, so the later entries
    ''' shift up and a blank row is added at the bottom.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        Dim selIndex As Integer

        For Each selRow As Object In grdLink.SelectedRows
            selIndex = selRow.Index
        Next selRow

        grdLink.Rows.RemoveAt(selIndex)
        grdLink.Rows.Add()
        If selIndex > 0 Then
            grdLink.Rows(selIndex - 1).Selected = True
        End If

        mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    ''' <summary>
    ''' Inserting above the selected link row and then dropping the last row keeps ten rows; with
    ''' link row 2 selected, old rows 2–8 move to 3–9 and old row 9 is lost.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        Dim selIndexCmd As Integer
        Dim selIndexLink As Integer
        Dim display(2) As String

        For Each selRowCmd As Object In grdCmd.SelectedRows
            selIndexCmd = selRowCmd.Index
        Next selRowCmd

        For Each selRowLink As Object In grdLink.SelectedRows
            selIndexLink = selRowLink.Index
        Next selRowLink

        For i As Integer = 0 To 1
            display(i) = CType(grdCmd.Rows(selIndexCmd).Cells(i).Value, String)
        Next i

        grdLink.Rows.Insert(selIndexLink, display)

        grdLink.Rows.RemoveAt(grdLink.Rows.Count - 1)

        mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    ''' <summary>
    ''' gCmdEditNo receives the zero-based row index of the selected command, and frmCmd元 opens
    ''' modally unless the TASK_CMDEDIT flag is set, in which case frmCmd元 is only selected.
    ''' </summary>
    Private Sub btnCmdEdit_Click(sender As Object, e As EventArgs)
        Dim cmdNo As Integer

        For Each selCmd As DataGridViewRow In grdCmd.SelectedRows
            cmdNo = selCmd.Index
        Next selCmd

        If gTaskFlag(TASK_CMDEDIT) Then
            frmCmd元.Select()
        Else
            gCmdEditNo = cmdNo
            frmCmd元.MdiParent = Me.MdiParent

            frmCmd元.ShowDialog()
        End If

    End Sub

    Private Function SendSCC(ByVal pNo As Integer) As String
        Dim cmd As String = ""

        Dim No As Integer = pNo

        cmd += "@SCC," + CType(No, String)

        For i As Integer = 0 To 9
            cmd += "," + CStr(gLinkCmd(i))
        Next

        cmd = mSendMessage(cmd, True, 3, True, True)

        Return cmd
    End Function

    ' SCC Set Command Link
    Private Function SaveMe() As Boolean

        Dim Ret As Boolean = False
        Dim tmp As Integer

        ' Blank cells and values of 0 or less become 0; Int turns the text from the command list,
        ' such as " 5", into 5.
        For i As Integer = 0 To 9
            gLinkCmd(i) = 0
            If grdLink.Rows(i).Cells(0).Value <> Nothing Then
                tmp = CType(Int(grdLink.Rows(i).Cells(0).Value), Integer)
                If tmp > 0 Then
                    gLinkCmd(i) = tmp
                End If
            End If
        Next

        ' A chain the device did not take (no reply) is not saved: the change is kept.
        If SendSCC(gLinkCmdNo) = "" Then Return Ret

        gLinkCmdSetFlag = True

        mClearDiffFlag(DiffFlag, btnApply)

        Ret = True
        Return Ret

    End Function

    ''' <summary>
    ''' Acts as OK: a timeout shows STR003 and leaves the form open, no change closes at once, and a
    ''' change asks STR013, closing only after a successful save.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If LoadFlag = 2 Then
            If gTimeOutFlag Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Else
                If DiffFlag Then
                    If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                Else
                    Close()
                    Exit Sub
                End If

                If SaveMe() Then
                    mClearDiffFlag(DiffFlag, btnApply)
                    MsgBox(My.Resources.STR002, MsgBoxStyle.Information)

                    Close()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Closes without saving, so edits in the grid never reach gLinkCmd.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        If LoadFlag = 2 Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Saves but leaves the form open; if the save fails, btnApply stays marked as changed.
    ''' </summary>
    Private Sub btnApply_Click_1(sender As Object, e As EventArgs) Handles btnApply.Click

        If LoadFlag = 2 Then
            SaveMe()
        End If

    End Sub
End Class
End Namespace
