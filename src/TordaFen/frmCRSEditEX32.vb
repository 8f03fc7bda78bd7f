' Edits one crosspoint preset, numbered by gPresetMemoryNo, on a working copy and sends it to the
' unit. Load copies the stored preset into stMemory, builds the output grid with LoadChannel, then
' fills its cells with DisplayChannel. The Send button writes the chosen input into stMemory for
' one output or for all outputs, and the switching mode decides whether that covers video, audio
' or both. SaveMe stores the name fields, sends the whole routing, and copies stMemory back into
' gCrossPoint only when the reply echoes the command. LoadFlag keeps every change handler inactive
' until loading has finished.
Namespace TordaFen
Public Class frmCRSEditEX32
    ''' <summary>
    ''' 0 while Load runs and 2 once the form is ready. Handlers return early unless it is 2, so
    ''' filling controls during Load does not mark the preset as changed.
    ''' </summary>
    Private LoadFlag As Integer
    Private ScrollFlag As Boolean

    Private stSelectRowIndex As Integer '現在選択状態の行番号

    ''' <summary>
    ''' Working copy of the preset being edited. Send and the grid use only this copy, and
    ''' gCrossPoint is overwritten from it only after a confirmed save.
    ''' </summary>
    Private stMemory As tagCrossPoint
    ''' <summary>
    ''' Chooses which half of a crosspoint Send writes: video, audio or both.
    ''' </summary>
    Private stSwitchingMode As Integer
    Private previousValue As String

    ''' <summary>
    ''' Set through mSetDiffFlag by every edit and cleared by mClearDiffFlag after a successful
    ''' save. Together with btnApply.Enabled it decides whether OK asks to save before closing.
    ''' </summary>
    Private DiffFlag As Boolean
    ''' <summary>
    ''' Form width and grid left edge captured at load, used by LoadChannel to centre the grid
    ''' horizontally.
    ''' </summary>
    Private stWidth As Integer

    Private stLeft As Integer
    ''' <summary>
    ''' Last form height handled by Resize, so repeated events at the same height do no work.
    ''' </summary>
    Private RecentHeight As Integer '起動時のグリッド高さの記録 20131203

    ''' <summary>
    ''' Number of output groups placed side by side in each grid row. Each group uses three columns
    ''' (label, video, audio), so the default 2 shows six columns.
    ''' </summary>
    Private gRowMax As Integer = 2 '表示行数 デフォルトは2行
    ''' <summary>
    ''' False from KeyDown to KeyUp on the OK button. While a key is held there, a click with
    ''' pending changes does nothing.
    ''' </summary>
    Private OKFlag As Boolean = True

    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim ctl As Control = Me.ActiveControl
        Try
            If (ctl IsNot Nothing) Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", ctl.Name)
                If (ctl.GetType Is GetType(Button)) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            ' Enter キーが入力されたか調べる 
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso
                    (keyData And (Keys.Alt Or Keys.Control)) = Keys.None Then
                ' Shift キーが押されているか調べる
                ' TabKeyイベントを発生させる
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                Return True
            End If


            Return MyBase.ProcessDialogKey(keyData)

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Only the 32-bit model shows the mode label, colouring it per mode. The 16-bit model forces
    ''' video mode and the 8-bit model forces audio mode, and both hide the label, so Send can touch
    ''' only the half those models use.
    ''' </summary>
    Public Sub DisplaySwitchingMode()
        Select Case gModelType
            Case eModel.bit32 'quad
                lblSwitchingMode.Visible = True '微妙に状態が変わった場合のために
                Select Case stSwitchingMode
                    Case SWITCHING_MODE_VA
                        lblSwitchingMode.BackColor = Color.Orange
                        lblSwitchingMode.Text = "V&A"
                    Case SWITCHING_MODE_V
                        lblSwitchingMode.BackColor = Color.LightGreen
                        lblSwitchingMode.Text = "Video"
                    Case SWITCHING_MODE_A
                        ' Red with alpha 100, so the label's background shows partly through.
                        lblSwitchingMode.BackColor = Color.FromArgb(100, 255, 0, 0) '透過
                        lblSwitchingMode.Text = "Audio"

                End Select

            Case eModel.bit16
                'zone1,2ch時,VとAをラベルで表示
                stSwitchingMode = SWITCHING_MODE_V
                lblSwitchingMode.Visible = False
            Case eModel.bit8
                stSwitchingMode = SWITCHING_MODE_A
                lblSwitchingMode.Visible = False
        End Select

    End Sub
    ''' <summary>
    ''' Wraps DisplayChannel so a failure is only logged, then repaints at once and pumps pending
    ''' messages, so the grid is current before the caller continues.
    ''' </summary>
    Public Sub DisplayChannelSelect()
        Try
            DisplayChannel()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Me.Refresh()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The order matters: capture sizes, reset LoadFlag, load names and the preset copy, build the
    ''' grid, set the switching mode and ranges, then set LoadFlag to 2 and redraw. If anything
    ''' throws, the catch still sets LoadFlag to 2 so the form does not stay unresponsive.
    ''' </summary>
    Private Sub frmCRSEditEX32_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            stWidth = Me.Width
            stLeft = grdChannel.Left

            LoadFlag = 0
            Me.Text = My.Resources.STR_CRS_PNT & " " & gPresetMemoryNo

            chkCheck.Checked = CrossPointTable.GetNameDisplayFlag(gPresetMemoryNo)
            txCh1Up.Text = CrossPointTable.GetNameUp(gPresetMemoryNo)
            txCh1Down.Text = CrossPointTable.GetNameDown(gPresetMemoryNo)

            ' A fresh object filled by Copy from the stored preset at index gPresetMemoryNo - 1
            ' (presets are numbered from 1), so editing never touches gCrossPoint directly.
            stMemory = New tagCrossPoint
            stMemory.Copy(gCrossPoint(gPresetMemoryNo - 1))

            Call LoadChannel()

            DisplayChannelSelect() '本来ならDisplayChannel

            Select Case gModelType
                Case eModel.bit32
                    grpSwitchingMode.Visible = True
                    stSwitchingMode = SWITCHING_MODE_VA
                Case eModel.bit16
                    grpSwitchingMode.Visible = False
                    stSwitchingMode = SWITCHING_MODE_V
                Case eModel.bit8
                    grpSwitchingMode.Visible = False
                    stSwitchingMode = SWITCHING_MODE_A
            End Select
            DisplaySwitchingMode()

            ' The labels are set explicitly here because the ValueChanged handlers ignore events
            ' while LoadFlag is 0.
            numIN1.Maximum = stInputMax
            numOUT1.Maximum = stOutputMax
            SetLabelIn(numIN1.Value)
            SetLabelOut(numOUT1.Value)

            LoadFlag = 2   ' Now loadflag 2, initialize completed. 
            ' Fills the cells a second time now that loading is marked complete.
            DisplayChannel()
            btnFOK.Select() '20160426
        Catch ex As Exception
            LoadFlag = 2  ' Now loadflag 2, initialize completed. 
        End Try
    End Sub

    ''' <summary>
    ''' Any paint also unlocks the handlers, which covers the case where Load stopped before
    ''' reaching its own assignment.
    ''' </summary>
    Private Sub frmCRSEditEX32_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        LoadFlag = 2  ' Now loadflag 2, initialize completed. 
    End Sub

    ''' <summary>
    ''' Returns True only when the unit echoes the command. Name fields go to CrossPointTable before
    ''' the connection is opened, so they are stored even if mOpen or the send then fails.
    ''' </summary>
    Private Function SaveMe() As Boolean
        Dim i As Integer
        Dim OutBuffer As String
        Dim RcvBuffer As String

        ' Before loading completes this exits with the default False result, without saving
        ' anything.
        If LoadFlag <> 2 Then Exit Function

        SaveMe = False

        With CrossPointTable
            .SetNameDisplayFlag(chkCheck.Checked, gPresetMemoryNo)
            .SetNameUp(txCh1Up.Text, gPresetMemoryNo)
            .SetNameDown(txCh1Down.Text, gPresetMemoryNo)
        End With
        mSaveMe()

        ' Call User Preset Memory Setting on unit 
        If mOpen() = False Then Exit Function

        ' Builds the command from the preset number followed by each output's inputs in output
        ' order. For example, preset 3 on the 32-bit model with two outputs, Video {1,2} and Audio
        ' {1,0}, gives "@ECM,3,1,1,2,0". The 16-bit model sends video only, the 8-bit model sends
        ' audio only, and any other model sends both.
        OutBuffer = "@ECM," & CStr(gPresetMemoryNo)
        For i = 0 To stOutputMax - 1
            Select Case gModelType
                Case eModel.bit32
                    OutBuffer = OutBuffer & "," & stMemory.Video(i) & "," & stMemory.Audio(i)
                Case eModel.bit16
                    OutBuffer = OutBuffer & "," & stMemory.Video(i)
                Case eModel.bit8
                    OutBuffer = OutBuffer & "," & stMemory.Audio(i)
                Case Else
                    OutBuffer = OutBuffer & "," & stMemory.Video(i) & "," & stMemory.Audio(i)
            End Select
        Next
        ' By BHR-S2300 programming
        RcvBuffer = mSendMessage(OutBuffer, True, 3, True, True) '20200204 ERV-SW対応

        ' Closed whatever the reply, before the reply is examined.
        mClose()

        ' Success means the sent command occurs in the reply. Only then does the edited copy
        ' replace the stored preset and the change flag clear, so a failed save leaves both the
        ' table and the Apply state as they were.
        If InStr(RcvBuffer, OutBuffer) Then
            gCrossPoint(gPresetMemoryNo - 1).Copy(stMemory)
            mClearDiffFlag(DiffFlag, btnApply)
            SaveMe = True
        End If
    End Function

    ''' <summary>
    ''' Closes at once when nothing changed or Apply is disabled. Otherwise it asks for
    ''' confirmation, saves and closes. Cancel at the prompt, or a failed save, keeps the form open
    ''' so the edits are not lost.
    ''' </summary>
    Private Sub btnFOK_Click(sender As Object, e As EventArgs) Handles btnFOK.Click
        If LoadFlag <> 2 Then Exit Sub

        If DiffFlag = False Or btnApply.Enabled = False Then

            Me.Close()
        Else
            If OKFlag = False Then Exit Sub

            If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
            If SaveMe() Then '20190426
                MsgBox(My.Resources.STR002, MsgBoxStyle.Information) 'SAVED
            Else
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) 'SAVE FAILED
                Exit Sub
            End If
            Me.Close()
        End If

    End Sub

    Private Sub btnFCancel_Click(sender As Object, e As EventArgs) Handles btnFCancel.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves without closing. Success is silent, and SaveMe clears the change flag on success.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If LoadFlag <> 2 Then Exit Sub

        If SaveMe() = False Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The name-display check box and both name fields mark the preset as changed through
    ''' mSetDiffFlag.
    ''' </summary>
    Private Sub chkCheck_CheckedChanged(sender As Object, e As EventArgs) Handles chkCheck.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txCh1Up_Enter(sender As Object, e As EventArgs) Handles txCh1Up.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Marks a change on any key press, even one that leaves the text unchanged.
    ''' </summary>
    Private Sub txCh1Up_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txCh1Up.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txCh1Up_TextChanged(sender As Object, e As EventArgs) Handles txCh1Up.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txCh1Down_Enter(sender As Object, e As EventArgs) Handles txCh1Down.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txCh1Down_TextChanged(sender As Object, e As EventArgs) Handles txCh1Down.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numCh_Enter(sender As Object, e As EventArgs)
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' The three mode buttons only change what Send will write next. Existing routing in stMemory
    ''' stays as it is.
    ''' </summary>
    Private Sub btnVA_Click(sender As Object, e As EventArgs) Handles btnVA.Click
        '20160425
        stSwitchingMode = SWITCHING_MODE_VA
        DisplaySwitchingMode()
    End Sub

    Private Sub btnVideo_Click(sender As Object, e As EventArgs) Handles btnVideo.Click
        '20160425
        stSwitchingMode = SWITCHING_MODE_V
        DisplaySwitchingMode()
    End Sub

    Private Sub btnAudio_Click(sender As Object, e As EventArgs) Handles btnAudio.Click
        '20160425
        stSwitchingMode = SWITCHING_MODE_A
        DisplaySwitchingMode()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid rows from scratch, then sizes, centres and hides columns according to
    ''' gRowMax and the output count. DisplayChannel later refreshes the cell values in place and
    ''' depends on the row layout made here.
    ''' </summary>
    Private Sub LoadChannel()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer

        Dim pVideoView(stOutputMax - 1) As String
        Dim pAudioView(stOutputMax - 1) As String

        ' 出力チャンネル名のロード
        ' チャンル設定のロード
        Dim pArray(stOutputMax - 1) As Integer

        ' Outputs run down the first column group, then the next. With stOutputMax 8 and gRowMax
        ' 2, rowmaxnum is 4, row 0 shows outputs 1 and 5, and row 3 shows outputs 4 and 8. Integer
        ' division means outputs beyond rowmaxnum * gRowMax get no cell.
        Dim rowmaxnum As Integer = stOutputMax \ gRowMax
        Dim DisplayMapping(rowmaxnum - 1, gRowMax - 1) As Integer
        Dim m As Integer
        m = 0
        For j = 0 To gRowMax - 1
            For i = 0 To rowmaxnum - 1
                DisplayMapping(i, j) = m
                m = m + 1
            Next
        Next

        ' Output numbers are one-based. Index 0 of mDisplayOutputCRS asks for the video text and 1
        ' for the audio text.
        For i = 0 To stOutputMax - 1
            pArray(i) = (i + 1)
            pVideoView(i) = mDisplayOutputCRS(0, pArray(i), gPresetMemoryNo, True)
            pAudioView(i) = mDisplayOutputCRS(1, pArray(i), gPresetMemoryNo, True)
        Next

        With grdChannel

            .Rows.Clear()

            ' Each row gets three values per group. The Case Else branch fills four groups, so the
            ' grid is expected to have twelve columns.
            For i = 0 To rowmaxnum - 1
                Select Case gRowMax
                    Case 1
                        .Rows.Add(mDisplayOutputLabel(DisplayMapping(i, 0) + 1),
                                  pVideoView(DisplayMapping(i, 0)),
                                  pAudioView(DisplayMapping(i, 0))
                                  )
                    Case 2
                        .Rows.Add(mDisplayOutputLabel(DisplayMapping(i, 0) + 1),
                                  pVideoView(DisplayMapping(i, 0)),
                                  pAudioView(DisplayMapping(i, 0)),
                                  mDisplayOutputLabel(DisplayMapping(i, 1) + 1),
                                  pVideoView(DisplayMapping(i, 1)),
                                  pAudioView(DisplayMapping(i, 1))
                                  )
                    Case Else
                        .Rows.Add(mDisplayOutputLabel(DisplayMapping(i, 0) + 1),
                                  pVideoView(DisplayMapping(i, 0)),
                                  pAudioView(DisplayMapping(i, 0)),
                                  mDisplayOutputLabel(DisplayMapping(i, 1) + 1),
                                  pVideoView(DisplayMapping(i, 1)),
                                  pAudioView(DisplayMapping(i, 1)),
                                  mDisplayOutputLabel(DisplayMapping(i, 2) + 1),
                                  pVideoView(DisplayMapping(i, 2)),
                                  pAudioView(DisplayMapping(i, 2)),
                                  mDisplayOutputLabel(DisplayMapping(i, 3) + 1),
                                  pVideoView(DisplayMapping(i, 3)),
                                  pAudioView(DisplayMapping(i, 3))
                                  )
                End Select
            Next
            ' With 64 outputs the grid scrolls, and k adds the scroll bar width to the total
            ' width. Otherwise the grid is sized to show every row and is disabled, which keeps it
            ' display-only.
            If stOutputMax = 64 Then
                grdChannel.ScrollBars = ScrollBars.Vertical
                k = SystemInformation.VerticalScrollBarWidth

                .Height = Math.Round(.ColumnHeadersHeight + .Rows(0).Height * (stInputMax / (gRowMax * 2)) + 2, 0) ' 74
                .Enabled = True

            Else
                grdChannel.ScrollBars = ScrollBars.None
                k = 0
                .Height = Math.Round(.Rows(0).Height + .Rows(1).Height * (stInputMax / gRowMax), 0)
                .Enabled = False
            End If

            ' l is the space left to the right of the grid, and the grid moves right by half of
            ' it. For example, stWidth 1000, stLeft 50 and width 900 give l = 50 and Left = 75.
            ' Other gRowMax values keep the designer widths.
            Select Case gRowMax
                Case 1
                    .Columns(0).Width = lblIN.Width  ' 148 ' (150 Col1) + (149.5 Col2)
                    .Columns(1).Width = lblIN.Width
                    .Columns(2).Width = lblIN.Width
                    .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + k
                    l = stWidth - (stLeft + .Width)
                    .Left = stLeft + l / 2    ' 335.5 Col1 + 1st (160.75 Col2) + 2nd (160.75 Col2)
                    lblCrossPointEx.Left = .Left
                Case 2
                    .Columns(0).Width = 150 '148     ' (150 Col1) + (149.5 Col2)
                    .Columns(1).Width = .Columns(0).Width
                    .Columns(2).Width = .Columns(0).Width
                    .Columns(3).Width = .Columns(0).Width
                    .Columns(4).Width = .Columns(0).Width
                    .Columns(5).Width = .Columns(0).Width
                    .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + .Columns(3).Width + .Columns(4).Width + .Columns(5).Width + k
                    l = stWidth - (stLeft + .Width)
                    .Left = stLeft + l / 2    ' 335.5 Col1 + 1st (160.75 Col2) + 2nd (160.75 Col2)
                    lblCrossPointEx.Left = .Left
            End Select

            ' Hides the column groups that gRowMax does not use, out of the twelve columns
            ' (indices 0 to 11).
            Select Case gRowMax
                Case 1
                    .Columns(3).Visible = False
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                    .Columns(6).Visible = False
                    .Columns(7).Visible = False
                    .Columns(8).Visible = False
                    .Columns(9).Visible = False
                    .Columns(10).Visible = False
                    .Columns(11).Visible = False
                Case 2
                    .Columns(6).Visible = False
                    .Columns(7).Visible = False
                    .Columns(8).Visible = False
                    .Columns(9).Visible = False
                    .Columns(10).Visible = False
                    .Columns(11).Visible = False
            End Select

            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Updates only the video and audio cells of the rows LoadChannel created, using the same
    ''' column-major mapping. Column 1 + i*3 holds video and 2 + i*3 holds audio for group i, and
    ''' the label columns are left as they are.
    ''' </summary>
    Private Sub DisplayChannel()
        Dim i As Integer
        Dim j As Integer
        Dim pVideoView(stOutputMax - 1) As String
        Dim pAudioView(stOutputMax - 1) As String

        ' 出力チャンネル名のロード
        ' チャンル設定のロード
        Dim pArray(stOutputMax - 1) As Integer

        Dim rowmaxnum As Integer = stOutputMax \ gRowMax
        Dim DisplayMapping(rowmaxnum - 1, gRowMax - 1) As Integer
        Dim n As Integer
        n = 0
        For j = 0 To gRowMax - 1
            For i = 0 To rowmaxnum - 1
                DisplayMapping(i, j) = n
                n = n + 1
            Next
        Next
        For i = 0 To stOutputMax - 1
            pArray(i) = (i + 1)
            pVideoView(i) = mDisplayOutputCRS(0, pArray(i), gPresetMemoryNo, True)
            pAudioView(i) = mDisplayOutputCRS(1, pArray(i), gPresetMemoryNo, True)
        Next
        With grdChannel

            rowmaxnum = 0 ' for Row Index
            For row_index = 0 To .RowCount - 1
                For i = 0 To gRowMax - 1

                    .Item(1 + i * 3, row_index).Value = pVideoView(DisplayMapping(row_index, i))
                    .Item(2 + i * 3, row_index).Value = pAudioView(DisplayMapping(row_index, i))
                    rowmaxnum = rowmaxnum + 1
                Next
            Next
        End With
        grdChannel.Refresh()
    End Sub

    '出力先チャンネル確認処理
    '20210128 CrossPointに関する表示関数を追加
    Private Function mDisplayOutputCRS(ByVal pVideoAudioFlag As Integer, ByVal pNo As Integer, ByVal pMemoryNo As Integer, ByVal pNoControl As Boolean) As String
        Dim pStr As String
        Dim pInputNo As Integer
        pStr = "---"

        If mChkOutCh(pNo) = False Then Return pStr  ' Out of Channel No skip
        If BoardSetFlag(pNo) = False Then Return pStr ' Board UnSet to skip()
        If pVideoAudioFlag = 0 Then
            pInputNo = stMemory.Video(pNo - 1) ' 編集中Presetからみればkeep
        Else
            pInputNo = stMemory.Audio(pNo - 1)
        End If

        If pInputNo > 0 Then
            ' 接続先チャンネル有り
            If mChkInCh(pInputNo) = True Then
                Dim pStr1 As String

                pStr1 = InputTable.GetNameUp(pInputNo) & InputTable.GetNameDown(pInputNo)
                If Len(pStr1) Then
                    pStr = pStr1
                Else
                    pStr = My.Resources.STR_IN & CStr(pInputNo)
                End If
            End If

        ElseIf pInputNo = 0 Then
            pStr = My.Resources.STR_OFF

        Else
            ' Impeccable data, in this case, display nothing '20101009
        End If

        Return pStr
    End Function

    Private Sub numIN1_Enter(sender As Object, e As EventArgs) Handles numIN1.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub numIN1_LostFocus(sender As Object, e As EventArgs) Handles numIN1.LostFocus
        mNumericUpDownLostFocus(numIN1)
    End Sub

    Private Sub numOUT1_Enter(sender As Object, e As EventArgs) Handles numOUT1.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub numOUT1_LostFocus(sender As Object, e As EventArgs) Handles numOUT1.LostFocus
        mNumericUpDownLostFocus(numOUT1)
    End Sub

    ''' <summary>
    ''' A positive input is shown in red when mChkInCh rejects it, with its label or a numbered
    ''' default. 0 shows the off text, and a negative value shows the no-control text.
    ''' </summary>
    Private Sub SetLabelIn(ByVal pValue As Integer)
        Dim pStr As String = ""

        Try
            If pValue > 0 Then
                If mChkInCh(pValue) = False Then
                    lblIN.ForeColor = Color.Red
                Else
                    lblIN.ForeColor = Color.Black
                End If

                pStr = GetInputLabelText(pValue)
                If Len(pStr) Then
                    lblIN.Text = pStr
                Else
                    lblIN.Text = My.Resources.STR_IN & CStr(pValue)
                End If
            ElseIf pValue = 0 Then
                lblIN.Text = My.Resources.STR_OFF_LM
            Else
                lblIN.Text = My.Resources.STR_NO_CONTROL

            End If
        Catch ex As Exception
            Console.WriteLine("SetLabelIn Error = " & ex.Message & " pValue=" & pValue)
        End Try
    End Sub

    ''' <summary>
    ''' Any nonzero value, negative included, takes the name branch. 0 shows the all-outputs text,
    ''' matching Send, where output 0 means every output.
    ''' </summary>
    Private Sub SetLabelOut(ByVal pValue As Integer)

        Try
            Dim pStr As String = ""
            If pValue Then
                If mChkOutCh(pValue) = False Then
                    lblOUT.ForeColor = Color.Red
                Else
                    lblOUT.ForeColor = Color.Black
                End If

                pStr = VideoOutputTable.GetNameUp(pValue) & VideoOutputTable.GetNameDown(pValue)
                If Len(pStr) Then
                    lblOUT.Text = pStr
                Else
                    lblOUT.Text = My.Resources.STR_OUT & CStr(pValue)
                End If
            Else
                lblOUT.Text = My.Resources.STR_ALLOUT  ' Sale At
            End If
        Catch ex As Exception
            Console.WriteLine("SetLabelOut Error = " & ex.Message & " pValue=" & pValue)
        End Try
    End Sub

    Private Sub numIN1_ValueChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub numOUT1_ValueChanged(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Selects all text in child 1 of the active control when it is a TextBox, which suits the
    ''' up-down controls' edit part. When the control has no such child, the exception is swallowed
    ''' and nothing is selected.
    ''' </summary>
    Private Sub MyControlSelect_Enter()
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label21_Click(sender As Object, e As EventArgs) Handles Label21.Click

    End Sub

    ''' <summary>
    ''' Clearing every selection keeps the grid free of highlighted cells.
    ''' </summary>
    Private Sub grdChannel_SelectionChanged(sender As Object, e As EventArgs) Handles grdChannel.SelectionChanged
        grdChannel.ClearSelection()
    End Sub

    Private Sub frmCRSEditEX32_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        '20220116 テーブル行列を参考にせず、フォームからの生数値を採用する

        If LoadFlag <> 2 OrElse stInputMax <> 64 Then Exit Sub

        With grdChannel
            If RecentHeight = Me.Height Then Exit Sub
            RecentHeight = Me.Height

            .Height = 0
            Dim availableHeight As Integer = TableLayoutPanel2.Location.Y + TableLayoutPanel2.Margin.Top - .Location.Y ' FORM1.HEIGHT
            For I As Double = 1 To stOutputMax / 2
                If .ColumnHeadersHeight + (.Rows(0).Height * I + 2) >= availableHeight Then
                    .Height = Math.Round(.ColumnHeadersHeight + (.Rows(0).Height * (I - 1) + 2), 0)
                    .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + .Columns(3).Width + .Columns(4).Width + .Columns(5).Width + SystemInformation.VerticalScrollBarWidth
                    Exit Sub
                End If
            Next
            .Height = Math.Round(.ColumnHeadersHeight + (.Rows(0).Height * (stOutputMax / 2) + 2), 0)
            .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + .Columns(3).Width + .Columns(4).Width + .Columns(5).Width
        End With

    End Sub

    ''' <summary>
    ''' Refreshes the input label after loading. Before then, Load sets it directly.
    ''' </summary>
    Private Sub numIN1_ValueChanged_1(sender As Object, e As EventArgs) Handles numIN1.ValueChanged
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            SetLabelIn(numIN1.Value)
        Catch ex As Exception
            Console.WriteLine("numIN1_ValueChanged Error = " & ex.Message)
        End Try
    End Sub

    Private Sub numOUT1_ValueChanged_1(sender As Object, e As EventArgs) Handles numOUT1.ValueChanged
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            SetLabelOut(numOUT1.Value)
        Catch ex As Exception
            Console.WriteLine("numOUT1_ValueChanged Error = " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes the chosen input into stMemory, then redraws and marks the preset changed. Nothing is
    ''' written to the unit until a save. It does nothing in demo mode, and it stops without a
    ''' message when a nonzero input or output fails its channel check.
    ''' </summary>
    Private Sub btnSend1_Click_1(sender As Object, e As EventArgs) Handles btnSend1.Click
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        If stDemoFlag Then
            Exit Sub
        End If

        '20100318 check channel error
        If numIN1.Value > 0 Then
            If mChkInCh(numIN1.Value) = False Then
                Exit Sub
            End If
        End If
        If numOUT1.Value > 0 Then
            If mChkOutCh(numOUT1.Value) = False Then
                Exit Sub
            End If
        End If

        Select Case stSwitchingMode
            Case SWITCHING_MODE_VA 'All
                ' Output 0 means all outputs. Each output receives the input when mChkInOutCh
                ' accepts the pair and -1 otherwise, and the grid shows -1 as "---". Otherwise
                ' only the chosen output changes, at index numOUT1 - 1.
                If numOUT1.Value = 0 Then
                    For i = 0 To stOutputMax - 1
                        If mChkInOutCh(numIN1.Value, i + 1) = True Then
                            stMemory.Video(i) = numIN1.Value
                            stMemory.Audio(i) = numIN1.Value

                        Else
                            stMemory.Video(i) = -1
                            stMemory.Audio(i) = -1
                        End If
                    Next i
                Else
                    stMemory.Video(numOUT1.Value - 1) = numIN1.Value
                    stMemory.Audio(numOUT1.Value - 1) = numIN1.Value
                End If

            Case SWITCHING_MODE_V 'Video
                If numOUT1.Value = 0 Then
                    For i = 0 To stOutputMax - 1
                        If mChkInOutCh(numIN1.Value, i + 1) = True Then
                            stMemory.Video(i) = numIN1.Value
                        Else
                            stMemory.Video(i) = -1
                        End If
                    Next i
                Else
                    stMemory.Video(numOUT1.Value - 1) = numIN1.Value
                End If

            Case SWITCHING_MODE_A ' Audio
                If numOUT1.Value = 0 Then
                    For i = 0 To stOutputMax - 1
                        If mChkInOutCh(numIN1.Value, i + 1) = True Then
                            stMemory.Audio(i) = numIN1.Value
                        Else
                            stMemory.Audio(i) = -1
                        End If
                    Next i
                Else
                    stMemory.Audio(numOUT1.Value - 1) = numIN1.Value
                End If
            ' For any other mode, the all-outputs check tests each output's current video input
            ' rather than numIN1, then writes both halves.
            Case Else

                '20191108 Fix Bug of abnormal operation on Channel means out of Range Crosspoint Table in case of Zone2 on P1 Mode
                If numOUT1.Value = 0 Then
                    For i = 0 To stOutputMax - 1
                        If mChkInOutCh(stMemory.Video(i), i + 1) = True Then
                            stMemory.Video(i) = numIN1.Value
                            stMemory.Audio(i) = numIN1.Value
                        Else
                            stMemory.Video(i) = -1
                            stMemory.Audio(i) = -1
                        End If
                    Next i
                Else
                    stMemory.Video(numOUT1.Value - 1) = numIN1.Value
                    stMemory.Audio(numOUT1.Value - 1) = numIN1.Value
                End If
        End Select
        DisplayChannelSelect()
        numIN1.Maximum = stInputMax

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Key down and up on OK toggle OKFlag, so a held key cannot trigger the save prompt through a
    ''' click.
    ''' </summary>
    Private Sub btnFOK_KeyDown(sender As Object, e As KeyEventArgs) Handles btnFOK.KeyDown
        OKFlag = False
    End Sub

    Private Sub btnFOK_KeyUp(sender As Object, e As KeyEventArgs) Handles btnFOK.KeyUp
        OKFlag = True
    End Sub

End Class
End Namespace
