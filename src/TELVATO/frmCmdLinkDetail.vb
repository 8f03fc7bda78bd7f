' Edits one linked-command chain of up to ten steps: the selected command's label is shown, the
' ten-row grdLink is filled from gLinkCmd, and grdCmd lists the 32 commands in gCmdTBL to pick
' from. Up, Down, Del and Add change only the grid, which always keeps ten rows, and each of them
' calls mSetDiffFlag with DiffFlag and btnApply. Only SaveMe copies the grid back into gLinkCmd
' and sends the chain to the device as an @SCC message. Apply saves and stays open, Button1 saves
' and closes, and Cancel closes without saving.
Namespace TELVATO
Public Class frmCmdLinkDetail
    ''' <summary>
    ''' Stays 0 while Load runs and is set to 2 at its end; the Button1, Cancel and Apply handlers
    ''' do nothing until it is 2.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' A nonzero value makes Button1 ask before saving; zero makes it close at once.
    ''' </summary>
    Dim DiffFlag As Integer

    ''' <summary>
    ''' Rows are numbered 1 to 32 with Str, which gives a positive number a leading space (" 5");
    ''' Int in SaveMe reads such a value back as 5.
    ''' </summary>
    Sub DisplayCmdList()
        Dim i As Integer
        grdCmd.Rows.Clear()
        For i = 0 To 31
            grdCmd.Rows.Add(Str(i + 1), gCmdTBL(i).memo, gCmdTBL(i).portString, gCmdTBL(i).drayString)
        Next
        grdCmd.Refresh()
    End Sub

 
    Private Sub frmCmdLinkDatail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadFlag = 0                   '' initilize 
        lblMemo.Visible = True
        ' A memo that differs from the name and is not empty shows as "name(memo)", an empty memo
        ' shows the name alone, and a memo equal to the name shows once.
        If gLinkCmdMemo <> gLinkCmdName Then
            If Len(gLinkCmdMemo) Then
                lblMemo.Text = gLinkCmdName & "(" & gLinkCmdMemo & ")"   '' access to global variable at module1
            Else
                lblMemo.Text = gLinkCmdName
            End If
        Else
            lblMemo.Text = gLinkCmdMemo
        End If
        GridDisplayMeLink()
        DisplayCmdList()

        Call mClearDiffFlag(DiffFlag, btnApply)          ' 2015 2.27
        LoadFlag = 2
    End Sub
    ''' <summary>
    ''' Each nonzero gLinkCmd entry is a 1-based command number, so gCmdTBL is read one lower: an
    ''' entry of 5 shows "5" with gCmdTBL(4).memo. A zero gives a blank row.
    ''' </summary>
    Private Sub GridDisplayMeLink()
        Dim i As Integer

        With grdLink.Rows
            .Clear()
            For i = 0 To 9
                If gLinkCmd(i) <> 0 Or gLinkCmd(i) > 1 Then
                    .Add(gLinkCmd(i), gCmdTBL(gLinkCmd(i) - 1).memo)
                Else
                    .Add("", "")
                End If
            Next
        End With
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Dim indexval As Integer
        Dim ainfo(2) As String
        Dim j As Integer, k As Integer

        ' When several rows are selected, the last one visited is used; with none selected the
        ' index stays 0.
        For Each x In grdLink.SelectedRows
            indexval = x.Index
        Next

        ' Row 0 has no row above it, so nothing changes.
        If indexval < 1 Then                                                  '2015 215 up at beginning
        Else
            ' Both cells, number and memo, are swapped with the row above, and the selection moves
            ' up with the entry.
            For j = 0 To 1
                ainfo(j) = grdLink.Rows(indexval - 1).Cells(j).Value
            Next
            For k = 0 To 1
                grdLink.Rows(indexval - 1).Cells(k).Value = grdLink.Rows(indexval).Cells(k).Value
            Next
            For k = 0 To 1
                grdLink.Rows(indexval).Cells(k).Value = ainfo(k)
            Next

            If indexval <= 0 Then                                             ''2015 2.15 indexval 0..9    
                grdLink.Rows(0).Selected = True
            Else
                grdLink.Rows(indexval - 1).Selected = True
            End If

            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Dim indexval As Integer
        Dim ainfo(2) As String
        Dim j As Integer, k As Integer

        For Each x In grdLink.SelectedRows
            indexval = x.Index
        Next
        ' Row 9 is the last of the ten rows, so it cannot move down.
        If indexval >= 9 Then                                                  '2015 2.15   
        Else
            For j = 0 To 1
                ainfo(j) = grdLink.Rows(indexval + 1).Cells(j).Value
            Next
            For k = 0 To 1
                grdLink.Rows(indexval + 1).Cells(k).Value = grdLink.Rows(indexval).Cells(k).Value
            Next
            For k = 0 To 1
                grdLink.Rows(indexval).Cells(k).Value = ainfo(k)
            Next
            ' After the swap, row indexval + 1 holds the entry that moved. The selection follows
            ' it unless that entry is blank.
            If grdLink.Rows(indexval + 1).Cells(0).Value <> Nothing Then
                grdLink.Rows(indexval + 1).Selected = True                                  '2015 2.15
            Else
                grdLink.Rows(indexval).Selected = True
            End If
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim indexval As Integer
        For Each x In grdLink.SelectedRows
            indexval = x.Index
        Next

        ' The rows below move up one place, and the blank row appended next keeps the count at
        ' ten.
        grdLink.Rows.RemoveAt(indexval)                            '' need to delete from gLinkCmd after Apply button down
        grdLink.Rows.Add()
        If indexval > 0 Then
            grdLink.Rows(indexval - 1).Selected = True
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim j As Integer
        Dim ainfo(2) As String
        Dim indexval As Integer, indexval2 As Integer

        For Each x In grdCmd.SelectedRows
            indexval = x.Index
        Next
        For Each x In grdLink.SelectedRows
            indexval2 = x.Index
        Next

        For j = 0 To 1
            ' Copies the number and memo of the picked command; the number keeps the leading space
            ' from Str.
            ainfo(j) = grdCmd.Rows(indexval).Cells(j).Value                               ''2015 00
        Next

        ' The new entry goes in above the selected link row, and the rows below it move down.
        ' Removing the last row keeps ten rows, so the old row 9 is lost; adding at row 3 moves
        ' rows 3 to 8 into 4 to 9.
        grdLink.Rows.Insert(indexval2, ainfo)                                    ' 2015 2.16 ok 
        grdLink.Rows.RemoveAt(grdLink.Rows.Count - 1)
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub btnCmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim indexval As Integer

        '' CAUTION if you want control master screen you have to change "Form.Show" to "Form.ShowDialog"

        For Each x As DataGridViewRow In grdCmd.SelectedRows
            indexval = x.Index
        Next

        ' When gTaskFlag(3) is set, frmCmd is only brought forward. Otherwise it opens as a modal
        ' dialog with gCmdEditNo set to the 0-based selected row.
        If gTaskFlag(3) Then           'copy
            frmCmd.Select()
        Else
            gCmdEditNo = indexval      ' edit target cmd number
            frmCmd.MdiParent = Me.MdiParent
            frmCmd.ShowDialog()
        End If
    End Sub

    Private Function SendSCC(ByVal pNo As Integer) As String
        Dim cmdStr As String, answer As String, aLen As Integer, i As Integer
        SendSCC = ""
        aLen = pNo
        ' With pNo 4 and a chain of 5 then 2, the message is "@SCC,4,5,2,0,0,0,0,0,0,0,0". The
        ' device's reply is returned unchanged.
        cmdStr = "@SCC" & "," & aLen
        For i = 0 To 9
            cmdStr = cmdStr & "," & gLinkCmd(i)
        Next
        answer = mSendMessage(cmdStr, True, 3, True)
        SendSCC = answer
    End Function

    Private Function SaveMe() As Boolean
        Dim i As Integer
        Dim answer As String, xxx As Integer

        SaveMe = False                                             ''2015 2.18 close(X)
        For i = 0 To 9
            gLinkCmd(i) = 0
            ' A blank row or a value that is not positive leaves the step at 0.
            If grdLink.Rows(i).Cells(0).Value <> Nothing Then     ''2015 2.16  Empty ''"" overwrite 0 to empty
                xxx = Int(grdLink.Rows(i).Cells(0).Value)
                If xxx > 0 Then gLinkCmd(i) = xxx
            End If
        Next

        answer = SendSCC(gLinkCmdNo)
        ' A chain the device did not take (no echo) is not saved: SaveMe stays False and the
        ' change is kept, so the form stays open.
        If answer = "" Then Exit Function
        ' gLinkCmd already holds the new chain, assigned before the send.
        gLinkCmdSetFlag = True              '' intermedia flag
        Call mClearDiffFlag(DiffFlag, btnApply)
        SaveMe = True
    End Function


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim answer As Boolean
        If LoadFlag <> 2 Then Exit Sub                     '2015 1005 error avoid

        ' While gTimeOutFlag is set, Button1 only shows STR003; it neither saves nor closes.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        Else
            If DiffFlag Then                                         ''2015 2.18 close(X)    
                ' After the user confirms, the form closes only when SaveMe succeeds, so a failed
                ' send leaves it open with the edits still in the grid.
                If MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = vbCancel Then Exit Sub
            Else
                Me.Close()
                Exit Sub
            End If
            answer = SaveMe()                                              '' ismac no twice check ?? 2015 2.8
            If answer Then
                Call mClearDiffFlag(DiffFlag, btnApply)
                MsgBox(My.Resources.STR002, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If LoadFlag <> 2 Then Exit Sub
        ' Grid edits reach gLinkCmd only through SaveMe, so closing here leaves the stored chain
        ' as it was.
        Me.Close()
    End Sub

    Private Sub btnApply_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim answer As Boolean
        If LoadFlag <> 2 Then Exit Sub

        ' Apply saves the same way as Button1 but never closes the form, and its result is not
        ' shown to the user.
        answer = SaveMe()  ' not to close 
    End Sub

End Class
End Namespace
