' Fills the command-link form's grid from the shared command table and builds per-row display data
' for toggle commands. DisplayCmdList writes 32 numbered grid rows from gCmdTBL. ToggleMake writes
' two consecutive entries for one toggle command into the shared wCmdFlag, wName and wCmdName
' arrays and returns the next free row index, so a caller can chain calls by passing each result
' into the next one. Join4 joins name pieces with an optional dash, and the Disposed handler
' clears the form's task flag and returns focus to the main panel.
Namespace TordaFen
Partial Public Class frmCmdLink
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from scratch; clearing first keeps repeated calls from appending duplicate
    ''' rows. gCmdTBL must hold at least 32 entries, indices 0 to 31.
    ''' </summary>
    Public Sub DisplayCmdList()
        Dim i As Integer

        grdCmd.Rows.Clear()
        For i = 0 To 31
            ' Str puts a leading space before positive numbers, so the first column reads " 1" to
            ' " 32" rather than bare digits. The other three cells come straight from the entry's
            ' memo, portString and drayString fields.
            grdCmd.Rows.Add(Str(i + 1), gCmdTBL(i).memo, gCmdTBL(i).portString, gCmdTBL(i).drayString)
        Next i

        grdCmd.Refresh()

    End Sub

    ''' <summary>
    ''' Runs when the form is disposed, however it was closed. Clearing gTaskFlag(TASK_CMDLINK)
    ''' marks this task as no longer open, and the main panel is re-enabled and focused only if it
    ''' was disabled.
    ''' </summary>
    Private Sub frmCmdLink_Disposed(sender As System.Object, e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_CMDLINK) = False
        If frmMainPanel.Enabled = False Then
            frmMainPanel.Enabled = True
            frmMainPanel.Select()
        End If
    End Sub

    ''' <summary>
    ''' Writes two consecutive entries starting at pRow and returns the index after them, so for IDs
    ''' 0 to 10 the result is pRow + 2. Any other ID writes nothing and returns pRow unchanged. When
    ''' gToggle(pCommandID) is 1, both entries get flag 1 and a name pair. Otherwise the first entry
    ''' gets flag 1, a name pair and the matching checkbox caption in wCmdName, and the second entry
    ''' gets flag 0 and an empty name.
    ''' </summary>
    Private Function ToggleMake(pCommandID As Integer, pRow As Integer) As Integer
        Dim wRow As Integer

        wRow = pRow
        ' For IDs 0 to 8, the first name pair is stName(21 + 2*ID) and stName(22 + 2*ID), and the
        ' second pair sits 46 entries later. Example: with ID 2, gToggle(2) = 1 and pRow = 4,
        ' wName(4) gets stName(25) & stName(26), wName(5) gets stName(71) & stName(72), and the
        ' function returns 6.
        If pCommandID = 0 Then
            ' CLO‚Ì•\Ž¦Ý’è
            If gToggle(pCommandID) = 1 Then
                ' ‚P‚Â‚ÉŒŸ‰º‚µ‚Ä‚é‚Æ‚«
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(21) & stName(22)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(67) & stName(68)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                ' The checkbox caption is written only in this branch, and only to the first of
                ' the two entries; the branch above leaves wCmdName untouched.
                wCmdName(wRow) = chktgl1.Text
                wName(wRow) = stName(21) & stName(22)

                wRow += 1
                ' Flag 0 with an empty name marks the second entry as unused while the row still
                ' advances by two, so each command takes the same number of entries whatever its
                ' toggle state.
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1

            End If

        ElseIf pCommandID = 1 Then
            ' CNT‚Ì•\Ž¦Ý’è
            If gToggle(pCommandID) = 1 Then
                ' ‚P‚Â‚ÉŒŸ‰º‚µ‚Ä‚é‚Æ‚«
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(23) & stName(24)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(69) & stName(70)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                wCmdName(wRow) = chktgl2.Text
                wName(wRow) = stName(23) & stName(24)

                wRow += 1
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1
            End If

        ElseIf pCommandID = 2 Then
            ' ‰ïŽh‚Ì•\Ž¦Ý’è
            If gToggle(pCommandID) = 1 Then
                ' ‚P‚Â‚ÉŒŸ‰º‚µ‚Ä‚é‚Æ‚«
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(25) & stName(26)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(71) & stName(72)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                wCmdName(wRow) = chktgl3.Text
                wName(wRow) = stName(25) & stName(26)

                wRow += 1
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1

            End If

        ElseIf pCommandID = 3 Then
            ' Œ´“_l‚P‚Ì•\Ž¦Ý’è
            If gToggle(pCommandID) = 1 Then
                ' ‚P‚Â‚ÉŒŸ‰º‚µ‚Ä‚é‚Æ‚«
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(27) & stName(28)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(73) & stName(74)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                wCmdName(wRow) = chktgl4.Text
                wName(wRow) = stName(27) & stName(28)

                wRow += 1
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1
            End If

        ElseIf pCommandID = 4 Then
            ' Œ´“_l‚Q‚Ì•\Ž¦Ý’è
            If gToggle(pCommandID) = 1 Then
                ' ‚P‚Â‚ÉŒŸ‰º‚µ‚Ä‚é‚Æ‚«
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(29) & stName(30)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(75) & stName(76)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                wCmdName(wRow) = chktgl5.Text
                wName(wRow) = stName(29) & stName(30)

                wRow += 1
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1
            End If

        ElseIf pCommandID = 5 Then
            ' ƒ}ƒ‹ƒ`ŒŠi‚oiLo) ‚Ì•\Ž¦Ý’è
            If gToggle(pCommandID) = 1 Then
                ' ‚P‚Â‚ÉŒŸ‰º‚µ‚Ä‚é‚Æ‚«
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(31) & stName(32)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(77) & stName(78)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                wCmdName(wRow) = chktgl6.Text
                wName(wRow) = stName(31) & stName(32)
                wRow += 1
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1
            End If

        ElseIf pCommandID = 6 Then
            ' ƒ}ƒ‹ƒ`ŒŠi‚g‚h ‚Ì•\Ž¦Ý’è
            If gToggle(pCommandID) = 1 Then
                ' ‚P‚Â‚ÉŒŸ‰º‚µ‚Ä‚é‚Æ‚«
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(33) & stName(34)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(79) & stName(80)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                wCmdName(wRow) = chktgl7.Text
                wName(wRow) = stName(33) & stName(34)

                wRow += 1
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1
            End If

        ElseIf pCommandID = 7 Then
            ' ƒ}ƒ‹ƒ`Šg‘å•ªŽq ‚Ì•\Ž¦Ý’è
            If gToggle(pCommandID) = 1 Then
                ' ‚P‚Â‚ÉŒŸ‰º‚µ‚Ä‚é‚Æ‚«
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(35) & stName(36)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(81) & stName(82)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                wCmdName(wRow) = chktgl8.Text
                wName(wRow) = stName(35) & stName(36)

                wRow += 1
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1
            End If

        ElseIf pCommandID = 8 Then
            ' ID 8 follows the same index pattern: 37/38 for the first pair, 83/84 for the second,
            ' and chktgl9 for the caption.
            If gToggle(pCommandID) = 1 Then
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(37) & stName(38)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = stName(83) & stName(84)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                wCmdName(wRow) = chktgl9.Text
                wName(wRow) = stName(37) & stName(38)

                wRow += 1
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1
            End If

        ElseIf pCommandID = 9 Then
            ' ƒ}ƒ‹ƒ`Šg‘å•ªŽq ‚Ì•\Ž¦Ý’è
            If gToggle(pCommandID) = 1 Then
                ' ‚P‚Â‚ÉŒŸ‰º‚µ‚Ä‚é‚Æ‚«
                wCmdFlag(wRow) = 1
                ' IDs 9 and 10 take their names from CommandTable's plane A and plane B getters
                ' instead of stName. The up part comes before the down part, and plane B feeds
                ' only the second entry.
                wName(wRow) = ModuleName.CommandTable.GetNameUpPlaneA(9) & ModuleName.CommandTable.GetNameDownPlaneA(9)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = ModuleName.CommandTable.GetNameUpPlaneB(9) & ModuleName.CommandTable.GetNameDownPlaneB(9)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                wCmdName(wRow) = chktgl10.Text
                wName(wRow) = ModuleName.CommandTable.GetNameUpPlaneA(9) & ModuleName.CommandTable.GetNameDownPlaneA(9)

                wRow += 1
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1
            End If
        ElseIf pCommandID = 10 Then
            ' ƒ}ƒ‹ƒ`Šg‘å•ªŽq ‚Ì•\Ž¦Ý’è
            If gToggle(pCommandID) = 1 Then
                ' ‚P‚Â‚ÉŒŸ‰º‚µ‚Ä‚é‚Æ‚«
                wCmdFlag(wRow) = 1
                wName(wRow) = ModuleName.CommandTable.GetNameUpPlaneA(10) & ModuleName.CommandTable.GetNameDownPlaneA(10)

                wRow += 1
                wCmdFlag(wRow) = 1
                wName(wRow) = ModuleName.CommandTable.GetNameUpPlaneB(10) & ModuleName.CommandTable.GetNameDownPlaneB(10)

                wRow += 1
            Else
                wCmdFlag(wRow) = 1
                wCmdName(wRow) = chktgl11.Text
                wName(wRow) = ModuleName.CommandTable.GetNameUpPlaneA(10) & ModuleName.CommandTable.GetNameDownPlaneA(10)

                wRow += 1
                wCmdFlag(wRow) = 0
                wName(wRow) = ""
                wRow += 1
            End If
        End If
        Return wRow
    End Function


    Private Function Join4(pString1 As String, pstring2 As String, pString3 As String, pString4 As String) As String
        ' Len gives the combined length of the third and fourth parts, and VB treats any nonzero
        ' length as True, so the dash is added only when at least one of them has text. Example:
        ' ("P", "1", "Q", "2") gives "P1-Q2". If both of the last two parts have zero length, only
        ' the first two are joined.
        If Len(pString3 & pString4) Then
            Return pString1 & pstring2 & "-" & pString3 & pString4
        Else
            Return pString1 & pstring2
        End If

    End Function

End Class
End Namespace
