' Builds the command-link settings form: on load it sizes and labels the toggle check boxes for
' the machine type, copies stored toggle states into them, and fills grdLink from the 240-entry
' gCmdLinkTBL. GridLinkDraw marks every table entry visible, then calls ToggleMake and a
' model-specific naming routine, then adds one grid row per entry whose wCmdFlag is still 1.
' Hidden entries are skipped, so grid rows are packed together, and wID and wCmdLink are indexed
' by grid row rather than by table entry. The context-menu handlers only forward to the form's
' buttons, so a menu item and its button share one code path.
Namespace TordaFen
Partial Public Class frmCmdLink
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the S-series command names. GridLinkDraw calls it after the model-specific SetName
    ''' routine, so what it writes here replaces what that routine wrote. Each entry set here gets
    ''' wCmdFlag 1 and a wName caption, and the grid shows only flagged entries.
    ''' </summary>
    Private Sub SetNameMSDS()

        Dim index As Integer
        Dim cnt As Integer

        Const COMMAND_NAME_CNT As Integer = 18

        '可変部分のクリア
        index = COMMAND_NAME_CNT + stOutputMax * 2
        ' Clearing starts after the fixed names plus two slots per output. With stOutputMax 1 it
        ' starts at 18 + 2 = 20, and with 2 it starts at 22. Every slot from there to the end is
        ' hidden unless it is flagged again below.
        For cnt = index To wCmdFlag.Count - 1
            wCmdFlag(cnt) = 0
        Next cnt

        ' Slots 22 and 23 are fixed. They are set whether or not the clear above started before
        ' them.
        index = 22
        wCmdFlag(index) = 1
        wName(index) = My.Resources.STR_SWITCHER + " " + My.Resources.STR_POWER + " " + My.Resources.STR_ON
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = My.Resources.STR_STANDBY

        ' Slots 24–30 pair stName(237)/(238) with the name pairs 1/2 through 13/14, and slot 31
        ' pairs them with 19/20. This group always includes 11/12 and 13/14, whatever stInputMax
        ' is.
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(237), stName(238), stName(1), stName(2))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(237), stName(238), stName(3), stName(4))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(237), stName(238), stName(5), stName(6))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(237), stName(238), stName(7), stName(8))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(237), stName(238), stName(9), stName(10))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(237), stName(238), stName(11), stName(12))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(237), stName(238), stName(13), stName(14))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(237), stName(238), stName(19), stName(20))

        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(245), stName(246), stName(1), stName(2))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(245), stName(246), stName(3), stName(4))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(245), stName(246), stName(5), stName(6))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(245), stName(246), stName(7), stName(8))
        index = index + 1
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(245), stName(246), stName(9), stName(10))
        ' Only stInputMax 7 fills slots 37 and 38. For any other value they stay cleared, so the
        ' grid has no rows for them.
        Select Case stInputMax
            Case 7
                index = index + 1
                wCmdFlag(index) = 1
                wName(index) = Join4(stName(245), stName(246), stName(11), stName(12))
                index = index + 1
                wCmdFlag(index) = 1
                wName(index) = Join4(stName(245), stName(246), stName(13), stName(14))
        End Select
        ' The index is reset to a fixed 39 instead of counting on. This puts the 19/20 entry in
        ' the same slot whether or not the two optional entries above were written.
        index = 39
        wCmdFlag(index) = 1
        wName(index) = Join4(stName(245), stName(246), stName(19), stName(20))

        ' The second pair of groups fills slots 40–47 and 48–55. It runs only when stOutputMax is
        ' exactly 2. With stOutputMax 1 these slots lie in the range cleared above and stay
        ' hidden.
        If stOutputMax = 2 Then
            index = index + 1
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(239), stName(240), stName(1), stName(2))
            index = index + 1
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(239), stName(240), stName(3), stName(4))
            index = index + 1
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(239), stName(240), stName(5), stName(6))
            index = index + 1
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(239), stName(240), stName(7), stName(8))
            index = index + 1
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(239), stName(240), stName(9), stName(10))
            Select Case stInputMax
                Case 7
                    index = index + 1
                    wCmdFlag(index) = 1
                    wName(index) = Join4(stName(239), stName(240), stName(11), stName(12))
                    index = index + 1
                    wCmdFlag(index) = 1
                    wName(index) = Join4(stName(239), stName(240), stName(13), stName(14))
            End Select
            ' Fixed slot 47, for the same reason as slot 39.
            index = 47
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(239), stName(240), stName(19), stName(20))

            index = index + 1
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(247), stName(248), stName(1), stName(2))
            index = index + 1
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(247), stName(248), stName(3), stName(4))
            index = index + 1
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(247), stName(248), stName(5), stName(6))
            index = index + 1
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(247), stName(248), stName(7), stName(8))
            index = index + 1
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(247), stName(248), stName(9), stName(10))
            Select Case stInputMax
                Case 7
                    index = index + 1
                    wCmdFlag(index) = 1
                    wName(index) = Join4(stName(247), stName(248), stName(11), stName(12))
                    index = index + 1
                    wCmdFlag(index) = 1
                    wName(index) = Join4(stName(247), stName(248), stName(13), stName(14))
            End Select
            ' Fixed slot 55 closes the last group, in the same way.
            index = 55
            wCmdFlag(index) = 1
            wName(index) = Join4(stName(247), stName(248), stName(19), stName(20))
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds grdLink from scratch. Every table entry starts visible, then the toggle and naming
    ''' steps decide which entries stay flagged, and the grid gets one row per flagged entry in
    ''' table order. It also resets stDisplayRowCount, wID and wCmdLink, so after it returns they
    ''' describe exactly the rows just drawn.
    ''' </summary>
    Public Sub GridLinkDraw()
        Dim cnt As Integer
        Dim cnt_t As Integer
        Dim index As Integer


        ' All 240 entries start flagged and named from the table. The ToggleMake and SetName steps
        ' below work from this baseline, so this loop must run first.
        For cnt = 0 To 239
            wCmdFlag(cnt) = 1
            wCmdName(cnt) = gCmdLinkTBL(cnt).name
        Next cnt

        index = 0
        ' Each ToggleMake call receives the index returned by the previous call, so the order of
        ' the calls is the order of the slots they use. EX32 handles toggles 0–9. S-series handles
        ' 0–9, plus 10 when there are at least two outputs. Every other model handles 0–8. These
        ' counts match the check boxes laid out in SetEX32, SetMSDS and frmCmdLink_Load.
        If stCommandFlag = True Then
            Select Case stMachineType
                Case IXMETOR_EX32
                    index = ToggleMake(0, index)
                    index = ToggleMake(1, index)
                    index = ToggleMake(2, index)
                    index = ToggleMake(3, index)
                    index = ToggleMake(4, index)
                    index = ToggleMake(5, index)
                    index = ToggleMake(6, index)
                    index = ToggleMake(7, index)
                    index = ToggleMake(8, index)
                    index = ToggleMake(9, index)
                Case Else
                    If IsIXMETOR_SSeries() Then
                        index = ToggleMake(0, index)
                        index = ToggleMake(1, index)
                        index = ToggleMake(2, index)
                        index = ToggleMake(3, index)
                        index = ToggleMake(4, index)
                        index = ToggleMake(5, index)
                        index = ToggleMake(6, index)
                        index = ToggleMake(7, index)
                        index = ToggleMake(8, index)
                        index = ToggleMake(9, index)
                        If stOutputMax >= 2 Then
                            index = ToggleMake(10, index)
                        End If
                    Else
                        index = ToggleMake(0, index)
                        index = ToggleMake(1, index)
                        index = ToggleMake(2, index)
                        index = ToggleMake(3, index)
                        index = ToggleMake(4, index)
                        index = ToggleMake(5, index)
                        index = ToggleMake(6, index)
                        index = ToggleMake(7, index)
                        index = ToggleMake(8, index)
                    End If

            End Select
        End If

        ' A machine type not listed here gets no naming routine, and its wName entries stay as
        ' they were.
        Select Case stMachineType
            Case IXMETOR_804FD
                SetName804FD()
            Case IXMETOR_5401 _
                    , IXMETOR_5401SL _
                    , IXMETOR_5402 _
                    , IXMETOR_5402SL _
                    , IXMETOR_5403 _
                    , TELVATO
                SetName5404()
            Case IXMETOR_502 _
                    , IXMETOR_501
                SetName502()
            Case IXMETOR_702 _
                    , IXMETOR_701
                SetName702()
            Case IXMETOR_EX32
                SetNameEX32()
            Case IXMETOR_701UHD _
                        , IXMETOR_702UHD _
                        , IXMETOR_801UHD _
                        , IXMETOR_802UHD
                SetNameIXMETOR801UHD()
            Case IXMETOR_701AMP
                SetNameIXMETOR701AMP()
            Case IXMETOR_6203 _
                        , IXMETOR_6204 _
                        , IXMETOR_6206 _
                        , IXMETOR_6208
                SetNameIXMETOR6208()
        End Select

        ' Runs after the model switch, so the S-series flags and names replace any set above.
        If IsIXMETOR_SSeries() Then
            SetNameMSDS()
        End If

        ' All 240 rows × 10 columns are cleared before refilling. Rows past the new row count
        ' therefore hold zeros rather than data left from a previous draw.
        stDisplayRowCount = 0
        For cnt = 0 To 239
            wID(cnt) = 0
            For cnt_t = 0 To 9
                wCmdLink(cnt, cnt_t) = 0
            Next cnt_t
        Next cnt

        With grdLink.Rows
            .Clear()

            ' Flagged entries are packed into consecutive rows, so wCmdLink and wID use the grid
            ' row number, not the table index. For example, if entries 0, 1 and 3 are flagged,
            ' grid row 2 holds entry 3's id and data.
            For cnt = 0 To 239
                If wCmdFlag(cnt) = 1 Then
                    For cnt_t = 0 To 9
                        wCmdLink(stDisplayRowCount, cnt_t) = gCmdLinkTBL(cnt).dt(cnt_t)
                    Next cnt_t
                    wID(stDisplayRowCount) = gCmdLinkTBL(cnt).id

                    ' The columns are command name, caption and the ten link values. A link value
                    ' of 0 is shown as an empty cell.
                    .Add(wCmdName(cnt), wName(cnt), IIf(wCmdLink(stDisplayRowCount, 0) <> 0, wCmdLink(stDisplayRowCount, 0), ""), _
                                                    IIf(wCmdLink(stDisplayRowCount, 1) <> 0, wCmdLink(stDisplayRowCount, 1), ""), _
                                                    IIf(wCmdLink(stDisplayRowCount, 2) <> 0, wCmdLink(stDisplayRowCount, 2), ""), _
                                                    IIf(wCmdLink(stDisplayRowCount, 3) <> 0, wCmdLink(stDisplayRowCount, 3), ""), _
                                                    IIf(wCmdLink(stDisplayRowCount, 4) <> 0, wCmdLink(stDisplayRowCount, 4), ""), _
                                                    IIf(wCmdLink(stDisplayRowCount, 5) <> 0, wCmdLink(stDisplayRowCount, 5), ""), _
                                                    IIf(wCmdLink(stDisplayRowCount, 6) <> 0, wCmdLink(stDisplayRowCount, 6), ""), _
                                                    IIf(wCmdLink(stDisplayRowCount, 7) <> 0, wCmdLink(stDisplayRowCount, 7), ""), _
                                                    IIf(wCmdLink(stDisplayRowCount, 8) <> 0, wCmdLink(stDisplayRowCount, 8), ""), _
                                                    IIf(wCmdLink(stDisplayRowCount, 9) <> 0, wCmdLink(stDisplayRowCount, 9), ""))
                    stDisplayRowCount = stDisplayRowCount + 1
                End If
            Next cnt
        End With
    End Sub

    ''' <summary>
    ''' The order of steps matters. The toggle check boxes are laid out before GetToggle sets them.
    ''' The grid is drawn before its first cell's colour is read and before DisplayCmdList runs.
    ''' </summary>
    Private Sub frmCmdLink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblcomment.Font = grpExtCtrl.Font
        chktgl1.Font = grpExtCtrl.Font
        chktgl2.Font = grpExtCtrl.Font
        chktgl3.Font = grpExtCtrl.Font
        chktgl4.Font = grpExtCtrl.Font
        chktgl5.Font = grpExtCtrl.Font
        chktgl6.Font = grpExtCtrl.Font
        chktgl7.Font = grpExtCtrl.Font
        chktgl8.Font = grpExtCtrl.Font

        gTaskFlag(TASK_CMDLINK) = True

        ' LoadFlag stays 0 for the whole setup and is set to 2 only as the last step, which marks
        ' the load as finished.
        LoadFlag = 0

        ' When command support is off, the whole toggle group is disabled. The same flag also
        ' skips GetToggle here and the ToggleMake calls in GridLinkDraw.
        grpCmd.Enabled = stCommandFlag

        If stMachineType = IXMETOR_EX32 Then
            SetEX32()
        ElseIf IsIXMETOR_SSeries() Then
            SetMSDS()
        Else
            ' Other models use only chktgl1–chktgl9, matching the nine toggles handled in
            ' GridLinkDraw and GetToggle.
            chktgl10.Visible = False
            chktgl11.Visible = False
        End If
        If stCommandFlag = True Then
            GetToggle()
        End If


        GridLinkDraw()
        ' This reads the first row, so GridLinkDraw must have added at least one row. Rows(0)
        ' throws on an empty grid.
        stColor = grdLink.Rows(0).Cells(0).Style.ForeColor

        DisplayCmdList()

        ' -1 is a value no row index can have, so the copy state starts empty.
        stCopyRow = -1

        EscapeFlag()

        DiffFlag = False

        LoadFlag = 2
    End Sub
    ''' <summary>
    ''' Gives the ten EX32 toggle check boxes one common width and labels them with the ten-key
    ''' caption plus 0–9. It lines them up from x = 5, then moves btnToggle past the last box and
    ''' widens grpCmd so its original right margin is kept.
    ''' </summary>
    Private Sub SetEX32()
        Dim w As Integer
        Dim w1 As Integer
        Dim cnt As Integer
        Dim p As Integer
        Dim chk As Integer
        Dim loc As Point
        w = chktgl1.Width
        Dim lst As New List(Of CheckBox)
        ' p is the gap between btnToggle and the group's right edge. It is read before anything
        ' moves so the same gap can be restored at the end.
        p = grpCmd.Width - btnToggle.Right
        loc = New Point(5, 0)
        lst.Add(chktgl1)
        lst.Add(chktgl2)
        lst.Add(chktgl3)
        lst.Add(chktgl4)
        lst.Add(chktgl5)
        lst.Add(chktgl6)
        lst.Add(chktgl7)
        lst.Add(chktgl8)
        lst.Add(chktgl9)
        lst.Add(chktgl10)

        ' The check-box glyph width is added to each text width so the caption fits beside the
        ' box.
        Using g As Graphics = Me.CreateGraphics

            Dim glf As Size = CheckBoxRenderer.GetGlyphSize(g, Windows.Forms.VisualStyles.CheckBoxState.UncheckedNormal)
            chk = glf.Width
        End Using

        For cnt = 0 To lst.Count - 1
            Using bmp As New Bitmap(lst(cnt).Width, lst(cnt).Height), g As Graphics = Graphics.FromImage(bmp)
            Dim str As String = My.Resources.STR_TEN_KEY & CStr(cnt)
            ' Width = text width + 1.5 glyph widths, rounded to Integer on assignment. For
            ' example, 40.3 + 1.5 × 13 = 59.8 becomes 60. w keeps the largest width found and
            ' never falls below chktgl1's starting width.
            w1 = g.MeasureString(str, lst(cnt).Font).Width + chk * 1.5
            If w < w1 Then w = w1
            End Using
        Next
        For cnt = 0 To lst.Count - 1
            lst(cnt).Width = w
            lst(cnt).Text = My.Resources.STR_TEN_KEY & CStr(cnt)
            ' The boxes sit edge to edge, with box n starting at 5 + n × w. For example, with w =
            ' 60, box 3 is at x = 185. Y is left unchanged.
            lst(cnt).Location = New Point(loc.X + cnt * w, lst(cnt).Location.Y)
        Next
        btnToggle.Location = New Point(lst.Last.Right, btnToggle.Location.Y)
        ' Only the width changes; the group keeps its height.
        grpCmd.Size = New Point(btnToggle.Right + p, grpCmd.Height)
        chktgl10.Visible = True

    End Sub
    ''' <summary>
    ''' Uses the same layout steps as SetEX32, but for eleven check boxes labelled F1–F9 and
    ''' FN1–FN2. chktgl11 is shown only when there are at least two outputs.
    ''' </summary>
    Private Sub SetMSDS()
        Dim w As Integer
        Dim w1 As Integer
        Dim cnt As Integer
        Dim p As Integer
        Dim chk As Integer
        Dim loc As Point
        w = chktgl1.Width
        Dim lst As New List(Of CheckBox)
        p = grpCmd.Width - btnToggle.Right
        loc = New Point(5, 0)
        lst.Add(chktgl1)
        lst.Add(chktgl2)
        lst.Add(chktgl3)
        lst.Add(chktgl4)
        lst.Add(chktgl5)
        lst.Add(chktgl6)
        lst.Add(chktgl7)
        lst.Add(chktgl8)
        lst.Add(chktgl9)
        lst.Add(chktgl10)
        lst.Add(chktgl11)

        Using g As Graphics = Me.CreateGraphics
            Dim glf As Size = CheckBoxRenderer.GetGlyphSize(g, Windows.Forms.VisualStyles.CheckBoxState.UncheckedNormal)
            chk = glf.Width
        End Using

        ' The widths are measured from the STR_TEN_KEY captions, not from the F and FN captions
        ' set below. The common width therefore comes from those strings.
        For cnt = 0 To lst.Count - 1
            Using bmp As New Bitmap(lst(cnt).Width, lst(cnt).Height), g As Graphics = Graphics.FromImage(bmp)
            Dim str As String = My.Resources.STR_TEN_KEY & CStr(cnt)
            w1 = g.MeasureString(str, lst(cnt).Font).Width + chk * 1.5
            If w < w1 Then w = w1
            End Using
        Next
        For cnt = 0 To 8
            lst(cnt).Width = w
            lst(cnt).Text = "F" & CStr(cnt + 1)
            lst(cnt).Location = New Point(loc.X + cnt * w, lst(cnt).Location.Y)
        Next
        ' Boxes 9 and 10 get the captions FN1 and FN2, from cnt − 8.
        For cnt = 9 To 10
            lst(cnt).Width = w
            lst(cnt).Text = "FN" & CStr(cnt - 8)
            lst(cnt).Location = New Point(loc.X + cnt * w, lst(cnt).Location.Y)
        Next
        ' btnToggle is placed after chktgl11 even when that box is hidden, so the box's slot stays
        ' reserved in the row.
        btnToggle.Location = New Point(lst.Last.Right, btnToggle.Location.Y)
        grpCmd.Size = New Point(btnToggle.Right + p, grpCmd.Height)
        chktgl10.Visible = True
        ' This matches the eleventh toggle, which GridLinkDraw builds only when stOutputMax is at
        ' least 2.
        If stOutputMax >= 2 Then
            chktgl11.Visible = True
        Else
            chktgl11.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A double-click on a cell goes through btnEdit's own Click path.
    ''' </summary>
    Private Sub grdLink_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        btnEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' The menu items forward to buttons through PerformClick. PerformClick raises Click only when
    ''' the button can be selected, so while a button is disabled or hidden its menu item does
    ''' nothing.
    ''' </summary>
    Private Sub キー項目コピーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        btnCopy.PerformClick()
    End Sub

    Private Sub キー項目貼付ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        btnPaste.PerformClick()
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem1 forwards to btnCansel.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        btnCansel.PerformClick()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除ToolStripMenuItem.Click
        btnDelete.PerformClick()
    End Sub

    Private Sub 編集ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 編集ToolStripMenuItem.Click
        btnEdit.PerformClick()
    End Sub
    ''' <summary>
    ''' Copies the stored gToggle states onto the check boxes. A value of 1 checks a box; any other
    ''' value unchecks it and removes its ContextMenuStrip. A checked box keeps whatever menu it
    ''' already had, so running this again never gives a removed menu back. EX32 reads entries 0–9,
    ''' S-series reads 0–10, and other models read 0–8.
    ''' </summary>
    Private Sub GetToggle()

        If stMachineType = IXMETOR_EX32 Then
            If gToggle(0) = 1 Then
                chktgl1.Checked = True
            Else
                chktgl1.Checked = False
                chktgl1.ContextMenuStrip = Nothing
            End If
            If gToggle(1) = 1 Then
                chktgl2.Checked = True
            Else
                chktgl2.Checked = False
                chktgl2.ContextMenuStrip = Nothing
            End If
            If gToggle(2) = 1 Then
                chktgl3.Checked = True
            Else
                chktgl3.Checked = False
                chktgl3.ContextMenuStrip = Nothing
            End If
            If gToggle(3) = 1 Then
                chktgl4.Checked = True
            Else
                chktgl4.Checked = False
                chktgl4.ContextMenuStrip = Nothing
            End If
            If gToggle(4) = 1 Then
                chktgl5.Checked = True
            Else
                chktgl5.Checked = False
                chktgl5.ContextMenuStrip = Nothing
            End If
            If gToggle(5) = 1 Then
                chktgl6.Checked = True
            Else
                chktgl6.Checked = False
                chktgl6.ContextMenuStrip = Nothing
            End If
            If gToggle(6) = 1 Then
                chktgl7.Checked = True
            Else
                chktgl7.Checked = False
                chktgl7.ContextMenuStrip = Nothing
            End If
            If gToggle(7) = 1 Then
                chktgl8.Checked = True
            Else
                chktgl8.Checked = False
                chktgl8.ContextMenuStrip = Nothing
            End If
            If gToggle(8) = 1 Then
                chktgl9.Checked = True
            Else
                chktgl9.Checked = False
                chktgl9.ContextMenuStrip = Nothing
            End If
            If gToggle(9) = 1 Then
                chktgl10.Checked = True
            Else
                chktgl10.Checked = False
                chktgl10.ContextMenuStrip = Nothing
            End If

        ElseIf IsIXMETOR_SSeries() Then
            If gToggle(0) = 1 Then
                chktgl1.Checked = True
            Else
                chktgl1.Checked = False
                chktgl1.ContextMenuStrip = Nothing
            End If
            If gToggle(1) = 1 Then
                chktgl2.Checked = True
            Else
                chktgl2.Checked = False
                chktgl2.ContextMenuStrip = Nothing
            End If
            If gToggle(2) = 1 Then
                chktgl3.Checked = True
            Else
                chktgl3.Checked = False
                chktgl3.ContextMenuStrip = Nothing
            End If
            If gToggle(3) = 1 Then
                chktgl4.Checked = True
            Else
                chktgl4.Checked = False
                chktgl4.ContextMenuStrip = Nothing
            End If
            If gToggle(4) = 1 Then
                chktgl5.Checked = True
            Else
                chktgl5.Checked = False
                chktgl5.ContextMenuStrip = Nothing
            End If
            If gToggle(5) = 1 Then
                chktgl6.Checked = True
            Else
                chktgl6.Checked = False
                chktgl6.ContextMenuStrip = Nothing
            End If
            If gToggle(6) = 1 Then
                chktgl7.Checked = True
            Else
                chktgl7.Checked = False
                chktgl7.ContextMenuStrip = Nothing
            End If
            If gToggle(7) = 1 Then
                chktgl8.Checked = True
            Else
                chktgl8.Checked = False
                chktgl8.ContextMenuStrip = Nothing
            End If
            If gToggle(8) = 1 Then
                chktgl9.Checked = True
            Else
                chktgl9.Checked = False
                chktgl9.ContextMenuStrip = Nothing
            End If
            If gToggle(9) = 1 Then
                chktgl10.Checked = True
            Else
                chktgl10.Checked = False
                chktgl10.ContextMenuStrip = Nothing
            End If
            ' gToggle(10) is applied even when chktgl11 is hidden because stOutputMax is below 2.
            If gToggle(10) = 1 Then
                chktgl11.Checked = True
            Else
                chktgl11.Checked = False
                chktgl11.ContextMenuStrip = Nothing
            End If
        Else
            If gToggle(0) = 1 Then
                chktgl1.Checked = True
            Else
                chktgl1.Checked = False
                chktgl1.ContextMenuStrip = Nothing
            End If
            If gToggle(1) = 1 Then
                chktgl2.Checked = True
            Else
                chktgl2.Checked = False
                chktgl2.ContextMenuStrip = Nothing
            End If
            If gToggle(2) = 1 Then
                chktgl3.Checked = True
            Else
                chktgl3.Checked = False
                chktgl3.ContextMenuStrip = Nothing
            End If
            If gToggle(3) = 1 Then
                chktgl4.Checked = True
            Else
                chktgl4.Checked = False
                chktgl4.ContextMenuStrip = Nothing
            End If
            If gToggle(4) = 1 Then
                chktgl5.Checked = True
            Else
                chktgl5.Checked = False
                chktgl5.ContextMenuStrip = Nothing
            End If
            If gToggle(5) = 1 Then
                chktgl6.Checked = True
            Else
                chktgl6.Checked = False
                chktgl6.ContextMenuStrip = Nothing
            End If
            If gToggle(6) = 1 Then
                chktgl7.Checked = True
            Else
                chktgl7.Checked = False
                chktgl7.ContextMenuStrip = Nothing
            End If
            If gToggle(7) = 1 Then
                chktgl8.Checked = True
            Else
                chktgl8.Checked = False
                chktgl8.ContextMenuStrip = Nothing
            End If
            If gToggle(8) = 1 Then
                chktgl9.Checked = True
            Else
                chktgl9.Checked = False
                chktgl9.ContextMenuStrip = Nothing
            End If
        End If
    End Sub
End Class
End Namespace
