Namespace TordaFen
''' <summary>
''' Grid of the 32 video outputs of frmVideoOutputEX32; PanelDataGridInput is its input twin. Row
''' index is the output number minus one and each board serves four rows (board = row \ 4). The
''' cells are rebuilt from Output() every second. Copy and paste or clear one output's group of
''' the current display mode, send it to the unit and raise NotificationEvent so the form reloads.
''' </summary>
Public Class PanelDataGridOutput

    ''' <summary>
    ''' Raised after every confirmed paste or delete, whether or not the send to the unit succeeded,
    ''' so the listener reloads either way.
    ''' </summary>
    Public Event NotificationEvent As EventHandler

    ''' <summary>Column groups: 2 to 6 output timing, 7 to 8 image effect, 9 to 12 output setting.</summary>
    Private Const RESOLUTION_COLUMN_INDEX As Integer = 2
    Private Const TEST_PATTERN_COLUMN_INDEX As Integer = 6
    Private Const BRIGHTNESS_COLUMN_INDEX As Integer = 7
    Private Const CONTRAST_COLUMN_INDEX As Integer = 8
    Private Const EQUALIZER_COLUMN_INDEX As Integer = 9
    ''' <summary>
    ''' LoadCells and ChangeDisplayMode both loop from RESOLUTION_COLUMN_INDEX to this index, which
    ''' is 11 columns. A new column needs a matching entry in the value array in LoadCells.
    ''' </summary>
    Private Const DEEP_COLOR_COLUMN_INDEX As Integer = 12

    ''' <summary>
    ''' Setting the property instead of this field also updates column visibility and cancels a
    ''' pending copy.
    ''' </summary>
    Private _DisplayMode As DisplayModeOutput = DisplayModeOutput.OUTPUT_TIMING_MODE
    ''' <summary>Row whose settings wait to be pasted, or -1 when no copy is pending.</summary>
    Private stCopyRow As Integer = -1
    ''' <summary>
    ''' Drives the once-a-second LoadCells refresh that the constructor sets up.
    ''' </summary>
    Private ForRefreshTimer As Timer

    Public Property DisplayMode As DisplayModeOutput
        Get
            Return _DisplayMode
        End Get
        Set(ByVal value As DisplayModeOutput)
            ' The field is assigned first because ChangeDisplayMode reads the property to choose
            ' the visible columns.
            _DisplayMode = value
            ChangeDisplayMode()
        End Set
    End Property

    Public Sub New()
        Me.InitializeComponent()
        Try
            Me.grdOutput.Rows.Add(32)
            For Index As Integer = 0 To 31
                Me.grdOutput(0, Index).Value = mDisplayOutputLabel(Index + 1)
                ' For example, row 13 is output 14 on board 13 \ 4 = 3. Rows on other boards are
                ' greyed and keep "--" in their data cells.
                If gStatus.OutWearing(Index \ 4) = OutputBoard.Degital Then
                    Me.grdOutput(1, Index).Value = My.Resources.STR_BORD_DIGITAL
                Else
                    Me.grdOutput(1, Index).Value = "--"
                    Me.grdOutput.Rows(Index).DefaultCellStyle.BackColor = Color.LightGray
                End If
            Next
            LoadCells()
            ForRefreshTimer = New Timer()
            ForRefreshTimer.Interval = 1000
            ' Each tick ignores its arguments and rewrites every data cell from Output(). Row
            ' colours are not touched, so the copy highlight survives the refresh.
            AddHandler ForRefreshTimer.Tick, Sub(a0, a1) LoadCells()
            ForRefreshTimer.Enabled = True
            ' Called last so the columns match the initial mode. With no copy pending, its escape
            ' step returns at once and only the buttons are set.
            ChangeDisplayMode()
        Catch ex As Exception
            ' A failure at any step skips the remaining setup, for example the timer start. The
            ' message goes only to the console.
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>Rows without a digital board show "--" in every data column.</summary>
    Private Sub LoadCells()
        For i As Integer = 0 To Me.grdOutput.RowCount - 1
            ' Eleven placeholders, one for each column from RESOLUTION_COLUMN_INDEX to
            ' DEEP_COLOR_COLUMN_INDEX.
            Dim v() As String = {"--", "--", "--", "--", "--", "--", "--", "--", "--", "--", "--"}
            If gStatus.OutWearing(i \ 4) = OutputBoard.Degital Then
                With Output(i)
                    v = {CStr(.Resolution), .PosH & "," & .PosV, .SizeH & "x" & .SizeV,
                         .MaskLeft & "," & .MaskRight & "," & .MaskTop & "," & .MaskBottom, CStr(.TestPattern),
                         CStr(.Brightness), "R:" & .ContrastR & " G:" & .ContrastG & " B:" & .ContrastB,
                         CStr(.Equalizer), CStr(.OutputMode), CStr(.HDCPOutputMode), CStr(.DeepColorOutput)}
                End With
            End If
            For col As Integer = RESOLUTION_COLUMN_INDEX To DEEP_COLOR_COLUMN_INDEX
                ' Each column reads the value at its offset from the first data column. For
                ' example, column 7 (brightness) reads v(5).
                Me.grdOutput(col, i).Value = v(col - RESOLUTION_COLUMN_INDEX)
            Next
        Next
    End Sub

    ''' <summary>Shows the columns of the mode and drops a pending copy (a paste moves one group).</summary>
    Private Sub ChangeDisplayMode()
        For col As Integer = RESOLUTION_COLUMN_INDEX To DEEP_COLOR_COLUMN_INDEX
            Select Case DisplayMode
                Case DisplayModeOutput.OUTPUT_TIMING_MODE
                    ' In timing mode, columns 2 to 6 are shown and all later data columns are
                    ' hidden.
                    Me.grdOutput.Columns(col).Visible = (col <= TEST_PATTERN_COLUMN_INDEX)
                Case DisplayModeOutput.IMAGE_EFFECT_MODE
                    Me.grdOutput.Columns(col).Visible = (col >= BRIGHTNESS_COLUMN_INDEX And col <= CONTRAST_COLUMN_INDEX)
                Case DisplayModeOutput.OUTPUT_SETTING_MODE
                    Me.grdOutput.Columns(col).Visible = (col >= EQUALIZER_COLUMN_INDEX)
            End Select
        Next
        ' Cancels any pending copy, because the copied group belongs to the mode that was just
        ' left.
        btnEscape_Click(Me, EventArgs.Empty)
        SetButtons()
    End Sub

    Private Function SelectedRow() As Integer
        If Me.grdOutput.SelectedCells.Count = 0 Then Return -1
        ' When several cells are selected, the row of the first entry in SelectedCells is used.
        Return Me.grdOutput.SelectedCells(0).RowIndex
    End Function

    ''' <summary>Copy needs a digital board; paste also a pending copy from another row.</summary>
    Private Sub SetButtons()
        Dim Row As Integer = SelectedRow()
        Dim fitted As Boolean = Row <> -1 AndAlso gStatus.OutWearing(Row \ 4) = OutputBoard.Degital
        btnCopy.Enabled = fitted
        btnDelete.Enabled = fitted
        ' Pasting onto the source row is disabled. And evaluates every operand, which here has no
        ' side effects.
        btnPaste.Enabled = fitted And stCopyRow <> -1 And stCopyRow <> Row
        btnEscape.Enabled = stCopyRow <> -1
    End Sub

    Private Sub grdOutput_SelectionChanged(sender As Object, e As EventArgs) Handles grdOutput.SelectionChanged
        SetButtons()
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Dim Row As Integer = SelectedRow()
        If Row = -1 OrElse gStatus.OutWearing(Row \ 4) <> OutputBoard.Degital Then Exit Sub
        ' Clears the highlight of an earlier source before marking the new one. The blue text
        ' stays through timer refreshes because LoadCells sets only values.
        btnEscape_Click(sender, e)
        Me.grdOutput.Rows(Row).DefaultCellStyle.ForeColor = Color.DodgerBlue
        stCopyRow = Row
        SetButtons()
    End Sub

    Private Sub btnEscape_Click(sender As Object, e As EventArgs) Handles btnEscape.Click
        If stCopyRow = -1 Then Exit Sub
        ' Color.Empty lets the row fall back to the grid's default text colour.
        Me.grdOutput.Rows(stCopyRow).DefaultCellStyle.ForeColor = Color.Empty
        stCopyRow = -1
        SetButtons()
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        Dim Row As Integer = SelectedRow()
        ' The handler checks the button conditions again. The copy stays pending after a paste, so
        ' one source can be pasted to several rows in turn.
        If stCopyRow = -1 OrElse Row = -1 OrElse gStatus.OutWearing(Row \ 4) <> OutputBoard.Degital Then Exit Sub
        If MsgBox(My.Resources.STR197, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        Select Case DisplayMode
            Case DisplayModeOutput.OUTPUT_TIMING_MODE
                CopyOutputTiming(Output(stCopyRow), Output(Row))
            Case DisplayModeOutput.IMAGE_EFFECT_MODE
                CopyImageEffect(Output(stCopyRow), Output(Row))
            Case DisplayModeOutput.OUTPUT_SETTING_MODE
                CopyOutputSetting(Output(stCopyRow), Output(Row))
        End Select
        ' The grid shows the new local values before sending, so it reflects Output() even when
        ' the send fails.
        LoadCells()
        If SaveMe(Row + 1) Then MsgBox(My.Resources.STR116, MsgBoxStyle.Information)
        ' Raised even when SaveMe returned False.
        RaiseEvent NotificationEvent(Me, EventArgs.Empty)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim Row As Integer = SelectedRow()
        If Row = -1 OrElse gStatus.OutWearing(Row \ 4) <> OutputBoard.Degital Then Exit Sub
        If MsgBox(My.Resources.STR034, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        Select Case DisplayMode
            Case DisplayModeOutput.OUTPUT_TIMING_MODE
                Output(Row).ClearOutputTiming()
            Case DisplayModeOutput.IMAGE_EFFECT_MODE
                Output(Row).ClearImageEffect()
            Case DisplayModeOutput.OUTPUT_SETTING_MODE
                Output(Row).ClearOutputSetting()
        End Select
        LoadCells()
        ' The success message appears only when every command of the group was accepted. A failure
        ' shows its own status message inside SaveMe.
        If SaveMe(Row + 1) Then MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
        RaiseEvent NotificationEvent(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Sends the current mode's group of one output (ch from 1). A command counts as accepted only
    ''' if the reply contains the text sent; the first failure stops the sequence.
    ''' </summary>
    Private Function SaveMe(ByVal ch As Integer) As Boolean
        Dim cmds As New List(Of String)
        ' ch counts from 1, so the output index is ch - 1. For example, ch 5 in image-effect mode
        ' with brightness 50 first sends "@SOB,5,50" and then the contrast command.
        With Output(ch - 1)
            Select Case DisplayMode
                Case DisplayModeOutput.OUTPUT_TIMING_MODE
                    cmds.Add("@SOT," & ch & "," & .Resolution)
                    cmds.Add("@SOP," & ch & "," & .PosH & "," & .PosV)
                    cmds.Add("@SOS," & ch & "," & .SizeH & "," & .SizeV)
                    cmds.Add("@SOM," & ch & "," & .MaskLeft & "," & .MaskRight & "," & .MaskTop & "," & .MaskBottom)
                    ' The group also sends values that have no grid column, such as back colour
                    ' here and sync output or CEC in the settings group. A paste or clear
                    ' therefore sends more than the visible cells.
                    cmds.Add("@SBC," & ch & "," & .BackColor.Red & "," & .BackColor.Green & "," & .BackColor.Blue)
                    cmds.Add("@STP," & ch & "," & .TestPattern)
                Case DisplayModeOutput.IMAGE_EFFECT_MODE
                    cmds.Add("@SOB," & ch & "," & .Brightness)
                    cmds.Add("@SOC," & ch & "," & .ContrastR & "," & .ContrastG & "," & .ContrastB)
                Case DisplayModeOutput.OUTPUT_SETTING_MODE
                    cmds.Add("@SEQ," & ch & "," & .Equalizer)
                    cmds.Add("@SDM," & ch & "," & .OutputMode)
                    cmds.Add("@SUY," & ch & "," & .SyncOutput)
                    cmds.Add("@SBO," & ch & "," & .VideoOutput)
                    cmds.Add("@SFF," & ch & "," & .VideoSwitching)
                    cmds.Add("@SFT," & ch & "," & .SwitchingSpeed)
                    cmds.Add("@SEN," & ch & "," & .HDCPOutputMode)
                    cmds.Add("@SHR," & ch & "," & .HDCPRetryCount)
                    cmds.Add("@SDC," & ch & "," & .DeepColorOutput)
                    cmds.Add("@SCE," & ch & "," & .CECConnect)
                    cmds.Add("@SVO," & ch & "," & .OutputConnector)
            End Select
        End With
        ' Commands go out in list order. Those sent before a failing one are not undone.
        For Each sCmd As String In cmds
            ' InStr returns 0 when the sent text does not appear anywhere in the reply, which also
            ' covers an empty reply.
            If InStr(mSendMessage(sCmd, True, 3, True, True), sCmd) = 0 Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return False
            End If
        Next
        Return True
    End Function
End Class
End Namespace
