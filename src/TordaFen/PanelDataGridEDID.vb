' Shows a grid of 32 input channels with each one's EDID source, PC and AV resolution, audio
' format and speaker layout, and lets the user copy one channel's settings onto another or clear a
' channel. Each row's board slot is its row index divided by 4, and the slot's gStatus.InWearing
' value decides whether the row shows data and which buttons are enabled. A one-second timer
' redraws the data columns from gVideoInput. Paste and delete change gVideoInput first and then
' push the channel to the device through SaveMeEDID, which must see each command echoed back.
' stCopyRow holds the pending copy source between Copy, Paste and Escape clicks.
Namespace TordaFen
Public Class PanelDataGridEDID
    Private _DisplayMode As Integer = 0
    Dim MODE_MAX As Integer = 2

    ''' <summary>
    ''' Grid column positions for the data cells. Columns 0 and 1 hold the input name and board
    ''' type, and LoadInputEDID clears the range from EDID_DATA_COLUMN_INDEX to SPEAKER_COLUMN_INDEX
    ''' as one block.
    ''' </summary>
    Private EDID_DATA_COLUMN_INDEX As Integer = 2
    Private PC_RESOLUTION_COLUMN_INDEX As Integer = 3
    Private AV_RESOLUTION_COLUMN_INDEX As Integer = 4
    Private PCM_COLUMN_INDEX As Integer = 5
    Private SPEAKER_COLUMN_INDEX As Integer = 6

    ''' <summary>
    ''' Row index of the pending copy source, or -1 when nothing is being copied. PasteFlag and
    ''' EscapeFlag both read it to decide whether their buttons are enabled.
    ''' </summary>
    Private stCopyRow As Integer = -1
    Private stColor As Color
    Private ForRefreshTimer As Timer

    Public Sub New()

        ' この設計ツールで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initialize()

    End Sub

    ''' <summary>
    ''' Any exception during setup is only written to the console, so a failure can leave the grid
    ''' or the refresh timer unset without telling the user.
    ''' </summary>
    Private Sub Initialize()
        Try
            SetDataGridInput()
            SetForRefreshTimer()

            btnEdit.Visible = False

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The rows are filled before the columns are styled. Sorting is turned off so that row index N
    ''' always stays channel N+1, which SaveMe and the board-slot maths both rely on.
    ''' </summary>
    Private Sub SetDataGridInput()
        '行を初期化する
        InitializeDataGridInput()


        For Each dgvc As DataGridViewColumn In Me.grdInput.Columns
            dgvc.SortMode = DataGridViewColumnSortMode.NotSortable
            dgvc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
    End Sub

    ''' <summary>
    ''' Redraws the data columns every 1000 ms. Device-side changes therefore appear without any
    ''' user action, and edits made only in the grid are overwritten on the next tick.
    ''' </summary>
    Private Sub SetForRefreshTimer()
        ForRefreshTimer = New Timer
        ForRefreshTimer.Interval = 1000
        AddHandler ForRefreshTimer.Tick, AddressOf Refresh_grdInput
        ForRefreshTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the fixed 32 rows: column 0 gets the input name and SetBoardColumn fills column 1.
    ''' </summary>
    Private Sub InitializeDataGridInput()
        Me.grdInput.Rows.Add(32)

        Dim IputName As String
        Dim Counter As Integer

        For Counter = 0 To 31 Step 1
            Dim row As Integer = Counter + 1
            ' The name is the upper and lower parts from InputTable joined together, looked up by
            ' 1-based channel number.
            IputName = InputTable.GetNameUp(row) + InputTable.GetNameDown(row)

            If IputName <> "" Then
                Me.grdInput(0, Counter).Value = IputName
            Else
                ' With no stored name, a default label is used: resource text, a space and the
                ' channel number, so row index 4 becomes channel 5.
                Me.grdInput(0, Counter).Value = My.Resources.Resources.STR_IN + Space(1) + CStr(row)
            End If
        Next

        ' Freezing the name column keeps it visible while the user scrolls sideways through the
        ' data columns.
        grdInput.Columns(0).Frozen = True

        SetBoardColumn()
    End Sub
    Private Sub Refresh_grdInput(sender As Object, e As EventArgs)
        LoadInputEDID()
    End Sub
    ''' <summary>
    ''' Four consecutive rows share one board slot. For example, row 13 gives Int(13/4) = 3, so rows
    ''' 12 to 15 all show the type of slot 3.
    ''' </summary>
    Private Sub SetBoardColumn()
        Dim Counter As Integer

        For Counter = 0 To 31 Step 1
            Select Case gStatus.InWearing(Int(Counter / 4))
                Case INPUT_DIGITAL
                    Me.grdInput(1, Counter).Value = My.Resources.Resources.STR_BORD_DIGITAL
                Case INPUT_ANALOG
                    Me.grdInput(1, Counter).Value = My.Resources.Resources.STR_BORD_ANALOG
                ' Slots that are neither digital nor analog get "--" and a grey background for the
                ' whole row, which stays for the life of the grid.
                Case Else
                    Me.grdInput(1, Counter).Value = "--"
                    Me.grdInput.Rows(Counter).DefaultCellStyle.BackColor = Color.LightGray
            End Select
        Next
        grdInput.Columns(1).Frozen = True
    End Sub
    ''' <summary>
    ''' Called on every timer tick and after a delete. It rewrites columns 2 to 6 of every row from
    ''' the current gVideoInput data.
    ''' </summary>
    Private Sub LoadInputEDID()
        Dim Row As Integer
        For Row = 0 To grdInput.RowCount - 1 Step 1
            ' Rows whose slot value is below INPUT_DIGITAL get "--" in every data column.
            ' Otherwise each Set…Cell method decides its own cell, and some of them show data only
            ' for digital slots.
            If gStatus.InWearing(Int(Row / 4)) < INPUT_DIGITAL Then

                For Column As Integer = EDID_DATA_COLUMN_INDEX To SPEAKER_COLUMN_INDEX
                    grdInput(Column, Row).Value = "--"
                Next
            Else
                SetEDIDDataCell(Row)
                SetPCResolutionCell(Row)
                SetAVResolutionCell(Row)
                SetAudioFormatCell(Row)
                SetSpeakerCell(Row)
            End If

        Next Row
    End Sub

    ''' <summary>
    ''' EDID codes map to text by range. 0 is unregistered, 1 to 32 name an output monitor, and 101
    ''' to 132 name copied data numbered from the code minus 100, so 105 shows as copy 5. Any other
    ''' code, and any non-digital slot, leaves "--".
    ''' </summary>
    Private Sub SetEDIDDataCell(i As Integer)
        Dim strDataDisp As String = "--"
        If gStatus.InWearing(Int(i / 4)) = INPUT_DIGITAL Then
            Select Case gVideoInput.VideoInput(i).EDID
                Case 0
                    strDataDisp = My.Resources.Resources.STR156 ' 非登録
                Case 1 To 32
                    strDataDisp = My.Resources.Resources.STR_OUT + CStr(gVideoInput.VideoInput(i).EDID) + Space(1) + My.Resources.Resources.STR_MOINTOR
                Case 101 To 132
                    strDataDisp = My.Resources.Resources.STR_COPY_DATA + CStr(gVideoInput.VideoInput(i).EDID - 100)
            End Select
        End If

        grdInput(EDID_DATA_COLUMN_INDEX, i).Value = strDataDisp
    End Sub
    ''' <summary>
    ''' Unlike the other cells, this one does not check the slot type, so analog rows also show
    ''' their PC resolution. Codes outside 0 to 17 show "--".
    ''' </summary>
    Private Sub SetPCResolutionCell(i As Integer)
        Dim strDisp As String = "--"
        Dim PcResolution As Integer
        PcResolution = gVideoInput.VideoInput(i).PC
        Select Case PcResolution
            Case 0
                strDisp = My.Resources.Resources.STR126
            Case 1
                strDisp = My.Resources.Resources.STR127
            Case 2
                strDisp = My.Resources.Resources.STR128
            Case 3
                strDisp = My.Resources.Resources.STR129
            Case 4
                strDisp = My.Resources.Resources.STR130
            Case 5
                strDisp = My.Resources.Resources.STR131
            Case 6
                strDisp = My.Resources.Resources.STR132
            Case 7
                strDisp = My.Resources.Resources.STR133
            Case 8
                strDisp = My.Resources.Resources.STR134
            Case 9
                strDisp = My.Resources.Resources.STR135
            Case 10
                strDisp = My.Resources.Resources.STR136
            Case 11
                strDisp = My.Resources.Resources.STR137
            Case 12
                strDisp = My.Resources.Resources.STR138
            Case 13
                strDisp = My.Resources.Resources.STR139
            Case 14
                strDisp = My.Resources.Resources.STR151
            Case 15
                strDisp = My.Resources.Resources.STR154
            Case 16
                strDisp = My.Resources.Resources.STR140
            Case 17
                strDisp = My.Resources.Resources.STR141
        End Select

        grdInput(PC_RESOLUTION_COLUMN_INDEX, i).Value = strDisp

    End Sub
    ''' <summary>
    ''' Only digital slots show an AV resolution. Codes outside 0 to 5 show "--".
    ''' </summary>
    Private Sub SetAVResolutionCell(i As Integer)
        Dim strDisp As String = "--"
        Dim AvResolution As Integer
        If gStatus.InWearing(Int(i / 4)) = INPUT_DIGITAL Then
            AvResolution = gVideoInput.VideoInput(i).AV
            Select Case AvResolution
                Case 0
                    strDisp = My.Resources.Resources.STR_UN_USED
                Case 1
                    strDisp = My.Resources.Resources.STR143
                Case 2
                    strDisp = My.Resources.Resources.STR148
                Case 3
                    strDisp = My.Resources.Resources.STR151
                Case 4
                    strDisp = My.Resources.Resources.STR154
                Case 5
                    strDisp = My.Resources.Resources.STR122
            End Select
        End If
        grdInput(AV_RESOLUTION_COLUMN_INDEX, i).Value = strDisp
    End Sub
    ''' <summary>
    ''' Only the first entry of the Freq array is shown. Codes 1 to 7 map to resource text, and 0 or
    ''' anything else leaves "--".
    ''' </summary>
    Private Sub SetAudioFormatCell(i As Integer)
        Dim strDisp As String = "--"
        Dim AudioFreq As Integer
        If gStatus.InWearing(Int(i / 4)) = INPUT_DIGITAL Then
            AudioFreq = gVideoInput.VideoInput(i).Freq(0)
            Select Case AudioFreq
                Case 1
                    strDisp = My.Resources.Resources.STR_Freq1
                Case 2
                    strDisp = My.Resources.Resources.STR_Freq2
                Case 3
                    strDisp = My.Resources.Resources.STR_Freq3
                Case 4
                    strDisp = My.Resources.Resources.STR_Freq4
                Case 5
                    strDisp = My.Resources.Resources.STR_Freq5
                Case 6
                    strDisp = My.Resources.Resources.STR_Freq6
                Case 7
                    strDisp = My.Resources.Resources.STR_Freq7
            End Select

        End If
        grdInput(PCM_COLUMN_INDEX, i).Value = strDisp
    End Sub
    ''' <summary>
    ''' Shows the speaker count, then one label per position code until the channels those positions
    ''' represent reach SpeakerCount.
    ''' </summary>
    Private Sub SetSpeakerCell(i As Integer)
        Dim strDisp As String = "--"
        If gStatus.InWearing(Int(i / 4)) = INPUT_DIGITAL Then
            strDisp = My.Resources.Resources.STR_SPEAKER_NUMBER + ":" + CStr(gVideoInput.VideoInput(i).SpeakerCount)

            ' lsTotalSp counts channels rather than entries: some position codes add 2 and others
            ' add 1. With SpeakerCount 4 and positions 0 and 3, the total reaches 4 after two
            ' entries, so the third pass exits and only two labels are added.
            Dim lsTotalSp As Integer = 0
            For sp As Integer = 0 To gVideoInput.VideoInput(i).SpeakerCount - 1
                If gVideoInput.VideoInput(i).SpeakerCount <= lsTotalSp Then Exit For

                Dim addSp As String = ""
                Select Case gVideoInput.VideoInput(i).SpeakerPosition(sp)
                    Case 0
                        addSp = My.Resources.Resources.STR_Speaker1
                        lsTotalSp += 2
                    Case 1
                        addSp = My.Resources.Resources.STR_Speaker2
                        lsTotalSp += 1
                    Case 2
                        addSp = My.Resources.Resources.STR_Speaker3
                        lsTotalSp += 1
                    Case 3
                        addSp = My.Resources.Resources.STR_Speaker4
                        lsTotalSp += 2
                    Case 4
                        addSp = My.Resources.Resources.STR_Speaker5
                        lsTotalSp += 1
                    Case 5
                        addSp = My.Resources.Resources.STR_Speaker6
                        lsTotalSp += 2
                    Case 6
                        addSp = My.Resources.Resources.STR_Speaker7
                        lsTotalSp += 2
                    Case 7
                        addSp = My.Resources.Resources.STR_Speaker8
                        lsTotalSp += 2
                    Case 8
                        addSp = My.Resources.Resources.STR_Speaker9
                        lsTotalSp += 2
                    Case 9
                        addSp = My.Resources.Resources.STR_Speaker10
                        lsTotalSp += 1
                    Case 10
                        addSp = My.Resources.Resources.STR_Speaker11
                        lsTotalSp += 1
                End Select
                strDisp = strDisp + Space(1) + addSp
            Next sp
        End If
        grdInput(SPEAKER_COLUMN_INDEX, i).Value = strDisp
    End Sub
    ''' <summary>
    ''' The last cell in SelectedCells gives the row. If nothing is selected, Row stays 0.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Dim Row As Integer
        Dim Column As Integer
        For Each dvCell As DataGridViewCell In grdInput.SelectedCells
            Row = dvCell.RowIndex
        Next
        If gStatus.InWearing(Int(Row / 4)) >= 0 Then
            ' A new copy first cancels any pending one, which restores that row's colour before
            ' the new source row is painted blue.
            If stCopyRow <> -1 Then
                btnEscape_Click(sender, e)
            End If
            For Column = 0 To grdInput.ColumnCount - 1 Step 1
                grdInput.Rows(Row).Cells(Column).Style.ForeColor = Color.DodgerBlue
            Next
            stCopyRow = Row
            EscapeFlag()
        End If
    End Sub
    ''' <summary>
    ''' Restores the source row's text colour to stColor and clears stCopyRow. It then refreshes the
    ''' Paste and Escape buttons so both become disabled.
    ''' </summary>
    Private Sub btnEscape_Click(sender As Object, e As EventArgs) Handles btnEscape.Click
        If stCopyRow <> -1 Then
            For Column As Integer = 0 To grdInput.ColumnCount - 1 Step 1
                grdInput.Rows(stCopyRow).Cells(Column).Style.ForeColor = stColor
            Next
            stCopyRow = -1
            PasteFlag()
            EscapeFlag()
        End If
    End Sub

    ''' <summary>
    ''' The user must confirm before an existing row is overwritten. The grid cells are copied for
    ''' immediate display, and gVideoInput is then copied and sent to the device as 1-based channel
    ''' Row+1.
    ''' </summary>
    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        Dim Row As Integer
        Dim Column As Integer
        Dim SpeakerRow(3) As String
        If stCopyRow <> -1 Then
            For Each dvCell As DataGridViewCell In grdInput.SelectedCells
                Row = dvCell.RowIndex
            Next
            If gStatus.InWearing(Int(Row / 4)) >= 0 Then
                If grdInput.Rows(Row).Cells(1).Value <> "" Then
                    If MsgBox(My.Resources.Resources.STR115, vbOKCancel + vbQuestion) = vbCancel Then
                        Exit Sub
                    End If
                End If
                ' The EDID cell is copied only when both the source and target slots are digital.
                ' Columns 3 and onward are copied whatever the slot type.
                If gStatus.InWearing(Int(stCopyRow / 4)) = INPUT_DIGITAL And gStatus.InWearing(Int(Row / 4)) = INPUT_DIGITAL Then
                    grdInput.Rows(Row).Cells(2).Value = grdInput.Rows(stCopyRow).Cells(2).Value
                End If

                For Column = 3 To grdInput.ColumnCount - 1 Step 1
                    grdInput.Rows(Row).Cells(Column).Value = grdInput.Rows(stCopyRow).Cells(Column).Value
                Next

                gVideoInput.CopyInputEDID(gVideoInput.VideoInput(stCopyRow), gVideoInput.VideoInput(Row))

                If SaveMe(Row + 1) Then
                    MsgBox(My.Resources.Resources.STR116, vbInformation)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The scroll position is taken before the reload so that the view stays put. If no row was
    ''' displayed (-1), the view scrolls to the cleared row instead.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim Row As Integer
        Dim FirstScreenRow As Integer
        For Each dvCell As DataGridViewCell In grdInput.SelectedCells
            Row = dvCell.RowIndex
            FirstScreenRow = grdInput.FirstDisplayedScrollingRowIndex
        Next
        If gStatus.InWearing(Int(Row / 4)) >= 0 Then
            If MsgBox(My.Resources.Resources.STR034, vbOKCancel + vbQuestion) = vbCancel Then
                Exit Sub
            End If
            ' The data is cleared in gVideoInput first, then the grid is redrawn from it, and then
            ' the cleared channel is sent to the device.
            gVideoInput.ClearInputEDID(Row)

            Call LoadInputEDID()
            grdInput.Rows(Row).Selected = True
            If FirstScreenRow <> -1 Then
                grdInput.FirstDisplayedScrollingRowIndex = FirstScreenRow
            Else
                grdInput.FirstDisplayedScrollingRowIndex = Row
            End If

            If SaveMe(Row + 1) Then
                MsgBox(My.Resources.Resources.STR016, vbInformation)
            End If
        End If
    End Sub

    Private Function SaveMe(ch As Integer)
        Return SaveMeEDID(ch)
    End Function

    ''' <summary>
    ''' Sends five commands in a fixed order: EDID, PC, AV, audio and speakers. Each reply must
    ''' contain the exact text that was sent, since InStr returns 0 when it is absent. On the first
    ''' mismatch, a red status message is shown, the remaining commands are skipped and False is
    ''' returned, so the device may be left partly updated.
    ''' </summary>
    Private Function SaveMeEDID(ch As Integer) As Boolean
        Dim Counter As Integer
        Dim msg As String
        Dim ps As Integer = ch - 1

        ' ch is the 1-based channel and ps is its 0-based index. For example, ch 3 with EDID 105
        ' sends "@SED,3,105".
        msg = "@SED" + "," + CStr(ch) + "," + CStr(gVideoInput.VideoInput(ps).EDID)
        If InStr(mSendMessage(msg, True, 3, True, True), msg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.Resources.STR081, 3000)
            Return False
        End If

        msg = "@SVF" + "," + CStr(ch) + "," + CStr(gVideoInput.VideoInput(ps).PC)
        If InStr(mSendMessage(msg, True, 3, True, True), msg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.Resources.STR081, 3000)
            Return False
        End If
        msg = "@SHF" + "," + CStr(ch) + "," + CStr(gVideoInput.VideoInput(ps).AV)
        If InStr(mSendMessage(msg, True, 3, True, True), msg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.Resources.STR081, 3000)
            Return False
        End If

        ' Only the first Audio and Freq entries are sent, which matches what SetAudioFormatCell
        ' displays.
        msg = "@SAF" + "," + CStr(ch) + "," + CStr(gVideoInput.VideoInput(ps).Audio(0)) + "," + CStr(gVideoInput.VideoInput(ps).Freq(0))
        If InStr(mSendMessage(msg, True, 3, True, True), msg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.Resources.STR081, 3000)
            Return False
        End If

        ' The message carries the count followed by every stored position. The number of positions
        ' comes from SpeakerPositionCount, not from SpeakerCount.
        msg = "@SSP" + "," + CStr(ch) + "," + CStr(gVideoInput.VideoInput(ps).SpeakerCount)
        For Counter = 0 To gVideoInput.VideoInput(ps).SpeakerPositionCount - 1
            msg = msg + "," + CStr(gVideoInput.VideoInput(ps).SpeakerPosition(Counter))
        Next Counter
        If InStr(mSendMessage(msg, True, 3, True, True), msg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.Resources.STR081, 3000)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The enabled state of all four buttons is recomputed from the newly selected row on every
    ''' selection change.
    ''' </summary>
    Private Sub grdInput_SelectionChanged(sender As Object, e As EventArgs) Handles grdInput.SelectionChanged
        CopyFlag()
        PasteFlag()
        EscapeFlag()
        DeleteFlag()
    End Sub

    ''' <summary>
    ''' Only the first selected row is checked. If no whole row is selected, the loop does not run
    ''' and the button keeps its previous state.
    ''' </summary>
    Private Sub CopyFlag()
        Dim r As DataGridViewRow
        For Each r In grdInput.SelectedRows
            Select Case gStatus.InWearing(Int(r.Index / 4))
                Case INPUT_DIGITAL, INPUT_ANALOG
                    btnCopy.Enabled = True
                Case Else
                    btnCopy.Enabled = False
            End Select
            Exit For
        Next
    End Sub

    ''' <summary>
    ''' Paste is enabled only when a copy is pending, the selected row is not the source row, and
    ''' both rows' slots have the same InWearing value.
    ''' </summary>
    Private Sub PasteFlag()
        Dim r As DataGridViewRow
        If stCopyRow = -1 Then
            btnPaste.Enabled = False
        Else
            For Each r In grdInput.SelectedRows
                If stCopyRow = r.Index Then
                    btnPaste.Enabled = False
                    Exit Sub
                ElseIf gStatus.InWearing(Int(r.Index / 4)) = gStatus.InWearing(Int(stCopyRow / 4)) Then
                    btnPaste.Enabled = True
                Else
                    btnPaste.Enabled = False
                End If
                Exit For
            Next
        End If
    End Sub

    ''' <summary>
    ''' Escape is disabled whenever no copy is pending. Otherwise it is enabled only when the
    ''' selected row's slot is digital or analog.
    ''' </summary>
    Private Sub EscapeFlag()
        Dim r As DataGridViewRow
        If stCopyRow = -1 Then
            btnEscape.Enabled = False
            Exit Sub
        End If
        For Each r In grdInput.SelectedRows
            If gStatus.InWearing(Int(r.Index / 4)) = INPUT_DIGITAL Then
                btnEscape.Enabled = True
            ElseIf gStatus.InWearing(Int(r.Index / 4)) = INPUT_ANALOG Then
                btnEscape.Enabled = True
            Else
                btnEscape.Enabled = False
            End If
            Exit For
        Next
    End Sub

    ''' <summary>
    ''' Delete follows the same rule as Copy: enabled for digital or analog slots, judged from the
    ''' first selected row only.
    ''' </summary>
    Private Sub DeleteFlag()
        Dim r As DataGridViewRow
        For Each r In grdInput.SelectedRows
            Select Case gStatus.InWearing(Int(r.Index / 4))
                Case INPUT_DIGITAL
                    btnDelete.Enabled = True
                Case INPUT_ANALOG
                    btnDelete.Enabled = True
                Case Else
                    btnDelete.Enabled = False
            End Select
            Exit For
        Next
    End Sub

    Private Sub PanelDataGridEDID_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
