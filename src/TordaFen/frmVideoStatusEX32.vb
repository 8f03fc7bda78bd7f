' Shows the status of 32 input channels, 32 output channels, the fans and the power units of a
' connected device in four grids, and keeps those grids current. On load, every group is queried
' with text commands and each grid is rebuilt with one row per channel or unit, so row index i
' always stands for channel or unit i + 1. A timer then refreshes one group per tick in a fixed
' cycle. The refresh button re-queries all four groups while the form and timer are disabled.
' Values are read from the shared arrays gGSS and gStatus after the queries are sent, and the
' shared gTaskFlag entry is set while the form is open and cleared when it is disposed.
Imports System.ComponentModel

Namespace TordaFen
Public Class frmVideoStatusEX32
    '-------------------------------------------------------------------------------
    '   定数のセット
    '-------------------------------------------------------------------------------
    Private Const INDEX_INPUT_STATUS_1 As Integer = 0
    Private Const INDEX_INPUT_STATUS_2 As Integer = 1
    Private Const INDEX_INPUT_STATUS_3 As Integer = 2
    Private Const INDEX_INPUT_STATUS_4 As Integer = 3
    Private Const INDEX_INPUT_START As Integer = 1
    ''' <summary>
    ''' Outputs share gGSS with inputs. Output n is queried as channel n + 32, so output 1 is
    ''' channel 33 and is stored in gGSS row 32.
    ''' </summary>
    Private Const INDEX_OUTPUT_START As Integer = 33
    ''' <summary>
    ''' For outputs, column 1 holds the scaler code and column 0 holds the status text, which is the
    ''' reverse of the input column order.
    ''' </summary>
    Private Const INDEX_OUTPUT_STATUS_1 As Integer = 1
    Private Const INDEX_OUTPUT_STATUS_2 As Integer = 0
    '-------------------------------------------------------------------------------
    '   変数宣言
    '-------------------------------------------------------------------------------
    Private TimerCounter As Integer     '   ステータスの取得用カウンター
    ''' <summary>
    ''' Cleared while a tick is being handled and set again afterwards, so a tick that arrives
    ''' during an update does nothing.
    ''' </summary>
    Private TimerFlag As Boolean

    '-------------------------------------------------------------------------------
    '   フォームロード
    '   引数    なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub frmVideoStatusEX32_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' All four status groups are queried first. If gTimeOutFlag is set afterwards, the label
        ' shows the read message in red, and the grids, the timer and the task flag are left
        ' unset.
        If mLoadStatus(True) = False Then
            If gTimeOutFlag Then
                ToolStripStatus()
                Return
            End If
        End If
        ' The rows must exist before the timer starts, because the Display methods only write into
        ' rows that are already there.
        LoadTabStatus()
        SetTimerStatus()
        ' Marks this window as open. The Disposed handler clears the flag again.
        gTaskFlag(TASK_VIDEO_STATUS) = True
    End Sub

    '-------------------------------------------------------------------------------
    '   RESETボタン
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' While a timeout is flagged, the button does nothing at all.
        If gTimeOutFlag Then
            Exit Sub
        End If
        ' The refresh runs with the form and the timer disabled, so a timer tick cannot query the
        ' device at the same time.
        RunActionInWaitForm(Sub() RefreshTabStatus())
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Disposing raises Disposed, which clears gTaskFlag(TASK_VIDEO_STATUS).
        Me.Dispose()
    End Sub

    '-------------------------------------------------------------------------------
    '   タイマー設定
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Sub SetTimerStatus()
        'Tick設定
        TimerCounter = 0
        ' Each tick handles one of four groups, so with a 3000 ms interval every group is
        ' refreshed about every 12 seconds.
        TimerStatus.Interval = 3000
        TimerFlag = True
        ' SetTimerStatus is called only from Load, so this handler is attached once. This method
        ' sets the interval, the counter and the flag but does not itself enable the timer.
        AddHandler TimerStatus.Tick,
            Sub(a0, a1)
                TimerStatus_Tick()
            End Sub
    End Sub

    '-------------------------------------------------------------------------------
    '   タイマーイベント
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Sub TimerStatus_Tick()
        ' Re-entry guard. The flag is dropped before the work and raised again after the Try, even
        ' when an exception was caught.
        If TimerFlag = True Then
            TimerFlag = False
            Try
                ' The counter cycles through 0, 1, 2 and 3: inputs, outputs, fans and power, in
                ' that order. It then returns to 0.
                Select Case TimerCounter
                    Case 0
                        GetInStatus()
                        DisplayInput()
                        ' The counter advances only after both calls succeed. If GetOutStatus
                        ' throws, TimerCounter stays at 1 and outputs are tried again on the next
                        ' tick.
                        TimerCounter += 1
                    Case 1
                        GetOutStatus()
                        DisplayOutput()
                        TimerCounter += 1
                    Case 2
                        GetFanStatus()
                        DisplayFanStatus()
                        TimerCounter += 1
                    Case 3
                        GetPowerStatus()
                        DisplayPower()
                        TimerCounter = 0
                End Select
            Catch ex As Exception
                ' Exceptions are only written to the console, so a failing device query leaves the
                ' grids showing their last values.
                Console.Write(ex.Message)
            End Try
            TimerFlag = True
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '   リフレッシュボタンイベント
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Sub RefreshTabStatus()
        ' Same queries and timeout handling as Load, but existing rows are updated in place
        ' instead of being rebuilt.
        If mLoadStatus(True) = False Then
            If gTimeOutFlag Then
                ToolStripStatus()
                Return
            End If
        End If
        ' Relies on the rows built by LoadTabStatus. If Load returned early, the row-count checks
        ' in the Display methods stop them without writing anything.
        DisplayTabStatus()
    End Sub

    '-------------------------------------------------------------------------------
    '   タブステータス設定
    '   引数　　なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub DisplayTabStatus()
        DisplayInput()          '   入力ステータスセット
        DisplayOutput()         '   出力ステータスセット
        DisplayFanStatus()      '   ファン状態セット
        DisplayPower()          '   電源状態セット
    End Sub


    '-------------------------------------------------------------------------------
    '   タブステータス格納
    '   引数　　なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub LoadTabStatus()
        ' Each Load method clears its grid and adds every row again. This must run before any
        ' Display method writes into the grid.
        LoadInput()             '   入力ステータスセット
        LoadOutput()            '   出力ステータスセット
        LoadFanStatus()         '   ファン状態セット
        LoadPowerStatus()       '   電源状態セット
    End Sub

    '-------------------------------------------------------------------------------
    '   入力状態格納
    '   引数　　なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub LoadInput()
        Dim vStatus As String = ""
        With grdInput
            .Rows.Clear()
            ' A row is added for every channel from 1 to 32 whatever its state. This keeps row i
            ' aligned with channel i + 1 for DisplayInput.
            For i As Integer = 0 To 31
                Dim wCh As Integer = i + 1
                ' A channel rejected by mChkInCh gets a row of dashes.
                If mChkInCh(wCh) = True Then
                    ' Reset for each channel. A code that matches no Case leaves the cell empty
                    ' rather than showing dashes.
                    vStatus = ""
                    Select Case GetStatus(wCh, INDEX_INPUT_STATUS_1)
                        Case "H24"
                            vStatus = My.Resources.STR094
                        Case "H30"
                            vStatus = My.Resources.STR095
                        Case "H36"
                            vStatus = My.Resources.STR191
                        Case "D"
                            vStatus = "DVI"
                        Case "R"
                            vStatus = "RGB"
                        Case "Y"
                            vStatus = "YPbPr"
                        Case "V"
                            vStatus = My.Resources.STR096
                        Case "S"
                            vStatus = My.Resources.STR097
                        Case "N"
                            vStatus = My.Resources.STR098
                    End Select
                    ' i / 4 is floating division and Int floors it. For example, channels 1 to 4
                    ' use InWearing(0) and channel 6 (i = 5, 1.25) uses InWearing(1). A value of 1
                    ' fills all four detail columns, 2 fills only the first two, and any other
                    ' value adds a dashed row for that channel.
                    If gStatus.InWearing(Int(i / 4)) = INPUT_DIGITAL Then
                        .Rows.Add(mDisplayInputLabel(wCh), vStatus, GetStatus(wCh, INDEX_INPUT_STATUS_2), GetStatus(wCh, INDEX_INPUT_STATUS_3), GetStatus(wCh, INDEX_INPUT_STATUS_4))
                    Else
                        If gStatus.InWearing(Int(i / 4)) = INPUT_ANALOG Then
                            .Rows.Add(mDisplayInputLabel(wCh), vStatus, GetStatus(wCh, INDEX_INPUT_STATUS_2), "---", "---")
                        Else
                            .Rows.Add(mDisplayInputLabel(wCh), "---", "---", "---", "---")
                        End If
                    End If
                Else
                    .Rows.Add(mDisplayInputLabel(wCh), "---", "---", "---", "---")
                End If
            Next
            .Refresh()
        End With
    End Sub

    '-------------------------------------------------------------------------------
    '   出力状態格納
    '   引数　　なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub LoadOutput()
        With grdMonitor
            .Rows.Clear()
            ' One row is always added for each of the 32 outputs. Row i is output i + 1, and its
            ' status is stored under channel i + 33.
            For i As Integer = 0 To 31
                Dim wCh As Integer = i + 1
                ' Only outputs on a digital board are read. Four outputs share a board entry, so
                ' outputs 1 to 4 use OutWearing(0).
                If gStatus.OutWearing(Int(i / 4)) = OutputBoard.Degital Then
                    Dim vScaler As String
                    Dim vStatus As String
                    Select Case Me.GetStatus(wCh + 32, INDEX_OUTPUT_STATUS_1)
                        Case "H24"
                            vScaler = My.Resources.STR094
                        Case "H30"
                            vScaler = My.Resources.STR095
                        Case "D"
                            vScaler = "DVI"
                        Case "C"
                            vScaler = My.Resources.STR099
                        Case "O"
                            vScaler = My.Resources.STR155
                        Case "N"
                            vScaler = My.Resources.STR100
                        ' An unknown scaler code shows dashes, but the status cell is still read
                        ' from column 0.
                        Case Else
                            vScaler = "---"
                    End Select
                    ' An empty status text is shown as dashes so that the cell is never blank.
                    If GetStatus(wCh + 32, INDEX_OUTPUT_STATUS_2) <> "" Then
                        vStatus = GetStatus(wCh + 32, INDEX_OUTPUT_STATUS_2)
                    Else
                        vStatus = "---"
                    End If

                    .Rows.Add(mDisplayOutputLabel(wCh), vScaler, vStatus)
                Else
                    .Rows.Add(mDisplayOutputLabel(wCh), "---", "---")
                End If
            Next
            .Refresh()
        End With
    End Sub

    '-------------------------------------------------------------------------------
    '   FANステータス格納
    '   引数　　なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub LoadFanStatus()
        ' Queries the fans again so that the rows are built from the latest reply. The number of
        ' rows comes from gFanMax.
        GetFanStatus()
        With grdFan
            .Rows.Clear()
            Dim vStatus As String
            Dim vRpm As String
            For i As Integer = 0 To gFanMax - 1
                ' Status 0 shows OK and 1 shows NG, both with the rpm value. Any other value shows
                ' dashes in both cells.
                Select Case gStatus.Fan(i).Status
                    Case 0
                        vStatus = My.Resources.STR_OK
                        vRpm = gStatus.Fan(i).rpm & " rpm"
                    Case 1
                        vStatus = My.Resources.STR_NG
                        vRpm = gStatus.Fan(i).rpm & " rpm"
                    Case Else
                        vStatus = "---"
                        vRpm = "---"
                End Select
                ' Str puts a leading space before a positive number, so unit 1 is labelled " 1".
                .Rows.Add(Str(i + 1), vStatus, vRpm)
                ' Only status 1 turns the status text red. Every other status, dashes included,
                ' stays black, and the colour also holds while the cell is selected.
                .Item(1, i).Style.ForeColor = IIf(gStatus.Fan(i).Status = 1, Color.Red, Color.Black)
                .Item(1, i).Style.SelectionForeColor = IIf(gStatus.Fan(i).Status = 1, Color.Red, Color.Black)
                ' The rpm cell copies the status cell's colour, so both cells of a failed fan are
                ' red.
                .Item(2, i).Style.ForeColor = .Item(1, i).Style.ForeColor
                .Item(2, i).Style.SelectionForeColor = .Item(2, i).Style.ForeColor
            Next
            .Refresh()
        End With
    End Sub

    '-------------------------------------------------------------------------------
    '   PWステータス格納
    '   引数　　なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub LoadPowerStatus()
        ' Queries the power units again before building one row for each of the gPowerMax units.
        GetPowerStatus()
        With grdPower
            .Rows.Clear()
            Dim vStatus As String
            For i = 0 To gPowerMax - 1
                ' Power uses the same codes as the fans: 0 is OK, 1 is NG, and anything else shows
                ' dashes.
                Select Case gStatus.Power(i)
                    Case 0
                        vStatus = My.Resources.STR_OK
                    Case 1
                        vStatus = My.Resources.STR_NG
                    Case Else
                        vStatus = "---"
                End Select
                .Rows.Add(Str(i + 1), vStatus)
                ' Only status 1 is shown in red, both normally and while selected.
                .Item(1, i).Style.ForeColor = IIf(gStatus.Power(i) = 1, Color.Red, Color.Black)
                .Item(1, i).Style.SelectionForeColor = IIf(gStatus.Power(i) = 1, Color.Red, Color.Black)
            Next
            .Refresh()
        End With
    End Sub

    '-------------------------------------------------------------------------------
    '   入力設定
    '   引数　　なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub DisplayInput()
        Dim vStatus As String = ""

        For i As Integer = 0 To 31
            ' Channels rejected by mChkInCh are skipped, so they keep the dashes that LoadInput
            ' wrote.
            If mChkInCh(i + 1) = True Then
                Dim wCh As Integer = i + 1
                With grdInput
                    vStatus = ""
                    Select Case GetStatus(wCh, INDEX_INPUT_STATUS_1)
                        Case "H24"
                            vStatus = My.Resources.STR094
                        Case "H30"
                            vStatus = My.Resources.STR095
                        Case "H36"
                            vStatus = My.Resources.STR191
                        Case "D"
                            vStatus = "DVI"
                        Case "R"
                            vStatus = "RGB"
                        Case "Y"
                            vStatus = "YPbPr"
                        Case "V"
                            vStatus = My.Resources.STR096
                        Case "S"
                            vStatus = My.Resources.STR097
                        Case "N"
                            vStatus = My.Resources.STR098
                    End Select
                    ' Stops the whole loop if the grid has fewer than 5 columns or no row for this
                    ' channel, which is the case when LoadInput never ran. Without this check,
                    ' Item would be indexed out of range.
                    If .ColumnCount < 5 OrElse .RowCount < wCh Then
                        Exit For
                    End If
                    ' A board value that is neither digital nor analog leaves the row untouched.
                    ' In that case the dashes from LoadInput remain.
                    If gStatus.InWearing(Int(i / 4)) = INPUT_DIGITAL Then
                        .Item(1, i).Value = vStatus
                        .Item(2, i).Value = GetStatus(wCh, INDEX_INPUT_STATUS_2)
                        .Item(3, i).Value = GetStatus(wCh, INDEX_INPUT_STATUS_3)
                        .Item(4, i).Value = GetStatus(wCh, INDEX_INPUT_STATUS_4)
                    ElseIf gStatus.InWearing(Int(i / 4)) = INPUT_ANALOG Then
                        .Item(1, i).Value = vStatus
                        .Item(2, i).Value = GetStatus(wCh, INDEX_INPUT_STATUS_2)
                        .Item(3, i).Value = "---"
                        .Item(4, i).Value = "---"
                    End If
                    .Refresh()
                End With
            End If
        Next
    End Sub

    '-------------------------------------------------------------------------------
    '   出力設定
    '   引数　　なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub DisplayOutput()
        For i As Integer = 0 To 31
            Dim wCh As Integer = i + 1
            With grdMonitor
                ' Outputs that are not on a digital board are reset to dashes on every pass.
                If gStatus.OutWearing(Int(i / 4)) = OutputBoard.Degital Then
                    ' Unlike LoadOutput, the scaler cell is written inside each Case instead of
                    ' being collected first.
                    Dim vScaler As String = Me.GetStatus(wCh + 32, INDEX_OUTPUT_STATUS_1)
                    Select Case vScaler
                        Case "H24"
                            grdMonitor.Item(1, i).Value = My.Resources.STR094
                        Case "H30"
                            grdMonitor.Item(1, i).Value = My.Resources.STR095
                        Case "D"
                            grdMonitor.Item(1, i).Value = "DVI"
                        Case "C"
                            grdMonitor.Item(1, i).Value = My.Resources.STR099
                        Case "O"
                            grdMonitor.Item(1, i).Value = My.Resources.STR155
                        Case "N"
                            grdMonitor.Item(1, i).Value = My.Resources.STR100
                        ' An unknown scaler code sets both cells to dashes and skips the status
                        ' read for this output.
                        Case Else
                            grdMonitor.Item(1, i).Value = "---"
                            grdMonitor.Item(2, i).Value = "---"
                            Continue For
                    End Select
                    ' Stops updating the remaining outputs when the grid lacks the columns or the
                    ' row for this output.
                    If .ColumnCount < 3 OrElse .RowCount < wCh Then
                        Exit For
                    End If
                    ' An empty status text is shown as dashes, as in LoadOutput.
                    If GetStatus(wCh + 32, INDEX_OUTPUT_STATUS_2) <> "" Then
                        .Item(2, i).Value = GetStatus(wCh + 32, INDEX_OUTPUT_STATUS_2)

                    Else
                        .Item(2, i).Value = "---"
                    End If
                Else
                    .Item(1, i).Value = "---"
                    .Item(2, i).Value = "---"
                End If
            End With
        Next
    End Sub

    '-------------------------------------------------------------------------------
    '   FAN設定
    '   引数　　なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub DisplayFanStatus()
        With grdFan
            Dim vStatus As String
            Dim vRpm As String

            ' Mapping and colours match LoadFanStatus. The difference is that the values are
            ' written into existing rows.
            For i As Integer = 0 To gFanMax - 1
                Select Case gStatus.Fan(i).Status
                    Case 0
                        vStatus = My.Resources.STR_OK
                        vRpm = gStatus.Fan(i).rpm & " rpm"
                    Case 1
                        vStatus = My.Resources.STR_NG
                        vRpm = gStatus.Fan(i).rpm & " rpm"
                    Case Else
                        vStatus = "---"
                        vRpm = "---"
                End Select
                ' If the grid has fewer rows than gFanMax, for example because LoadFanStatus never
                ' ran, the method returns before Refresh.
                If grdFan.ColumnCount < 3 OrElse grdFan.RowCount < i + 1 Then
                    Exit Sub
                End If
                grdFan.Item(1, i).Value = vStatus
                grdFan.Item(2, i).Value = vRpm
                grdFan.Item(1, i).Style.ForeColor = IIf(gStatus.Fan(i).Status = 1, Color.Red, Color.Black)
                grdFan.Item(1, i).Style.SelectionForeColor = IIf(gStatus.Fan(i).Status = 1, Color.Red, Color.Black)
                ' Keeps the rpm cell in the same colour as the status cell.
                grdFan.Item(2, i).Style.ForeColor = grdFan.Item(1, i).Style.ForeColor
                grdFan.Item(2, i).Style.SelectionForeColor = grdFan.Item(2, i).Style.ForeColor
            Next
            .Refresh()
        End With
    End Sub

    '-------------------------------------------------------------------------------
    '   PW設定
    '   引数　　なし
    '   戻り値  なし
    '-------------------------------------------------------------------------------
    Private Sub DisplayPower()
        With grdPower
            Dim vStatus As String
            ' Mapping and colours match LoadPowerStatus. The values are written into existing rows
            ' only.
            For i = 0 To gPowerMax - 1
                Select Case gStatus.Power(i)
                    Case 0
                        vStatus = My.Resources.STR_OK
                    Case 1
                        vStatus = My.Resources.STR_NG
                    Case Else
                        vStatus = "---"
                End Select
                ' Returns without Refresh once there is no row for unit i + 1 or the grid has
                ' fewer than two columns.
                If grdPower.ColumnCount < 2 OrElse grdPower.RowCount < i + 1 Then
                    Exit Sub
                End If
                grdPower.Item(1, i).Value = vStatus
                grdPower.Item(1, i).Style.ForeColor = IIf(gStatus.Power(i) = 1, Color.Red, Color.Black)
                grdPower.Item(1, i).Style.SelectionForeColor = IIf(gStatus.Power(i) = 1, Color.Red, Color.Black)
            Next
            .Refresh()
        End With
    End Sub

    '-------------------------------------------------------------------------------
    '   ToolStripに読み込みステータス表示
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Sub ToolStripStatus()
        ' The colour is set only when it differs, so the label is not changed needlessly.
        If lblStatus.ForeColor <> Color.Red Then
            lblStatus.ForeColor = Color.Red
        End If
        lblStatus.Text = My.Resources.STR003
        ' Refresh repaints the label at once, so the message shows even while the UI thread is
        ' still busy.
        Me.lblStatus.Refresh()
    End Sub

    '-------------------------------------------------------------------------------
    '   ステータス取得
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Function mLoadStatus(ByVal pMode As Boolean) As Boolean
        mLoadStatus = False

        ' All four queries share one Try, so an exception in one skips the ones that follow. For
        ' example, a failure in GetOutStatus means the fan and power queries are not sent.
        Try
            GetInStatus()           '   プライマリステータス取得
            GetOutStatus()          '   セカンダリステータス取得
            GetFanStatus()          '   FANステータス取得
            GetPowerStatus()        '   PWステータス取得
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function

    '-------------------------------------------------------------------------------
    '   入力ステータス取得
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Function GetInStatus()
        ' Sends one @GSS query for each input channel that passes mChkInCh. Channel 3, for
        ' example, sends "@GSS,3,0".
        For i = 0 To 31
            Dim wCh As Integer = 1 + i
            If mChkInCh(wCh) = True Then
                GetInAndOutStatus(wCh)
            End If
        Next
    End Function

    '-------------------------------------------------------------------------------
    '   出力ステータス取得
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Function GetOutStatus()
        For i = 0 To 31
            ' Output i + 1 is queried as channel 33 + i, so output 5 sends "@GSS,37,0". Only
            ' outputs on digital boards are queried, using the same board check as the display
            ' methods.
            Dim wCh As Integer = INDEX_OUTPUT_START + i
            If gStatus.OutWearing(Int(i / 4)) = OutputBoard.Degital Then
                GetInAndOutStatus(wCh)
            End If
        Next
    End Function

    '-------------------------------------------------------------------------------
    '   入力ステータス、出力ステータス取得
    '   引数　ch:チャンネルセット
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Function GetInAndOutStatus(ByVal ch As Integer) As Boolean
        ' Builds the per-channel query text "@GSS,<channel>,0" and returns whether the reply
        ' echoed it.
        Return GetCommmand("@GSS," & ch & ",0")
    End Function

    '-------------------------------------------------------------------------------
    '   FANステータス取得
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Function GetFanStatus() As Boolean
        ' A single query covers all fans.
        Return GetCommmand("@GFS")
    End Function

    '-------------------------------------------------------------------------------
    '   電源ステータス取得
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Function GetPowerStatus() As Boolean
        ' A single query covers all power units.
        Return GetCommmand("@GPS")
    End Function

    '-------------------------------------------------------------------------------
    '   ステータス取得
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Function GetCommmand(ByVal wMsg As String) As Boolean
        GetCommmand = False
        ' Success means the reply text contains the sent command somewhere, because InStr returns
        ' 0 when it is not found. For example, if "@GFS" is sent, any reply that contains "@GFS"
        ' counts as success.
        If InStr(mSendMessage(wMsg, True, 3, True, True), wMsg) <> 0 Then
            GetCommmand = True
        End If
    End Function

    '-------------------------------------------------------------------------------
    '   ステータス設定
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Function GetStatus(ByVal ch As Integer, ByVal status As Integer) As String
        ' ch is 1-based and gGSS rows are 0-based. Input channel 1 reads row 0, and output 1,
        ' queried as channel 33, reads row 32.
        GetStatus = gGSS(ch - 1, status)
    End Function

    '-------------------------------------------------------------------------------
    '   Action実行
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Sub RunActionInWaitForm(action As Action)
        ' Disabling the form blocks further clicks while the action runs. Stopping the timer keeps
        ' a tick from sending queries at the same time.
        Me.Enabled = False
        TimerStatus.Enabled = False
        Try
            action()

        Finally
            ' The Finally block turns the timer and the form back on even if the action throws.
            ' The timer is enabled here whatever its earlier state was.
            TimerStatus.Enabled = True
            Me.Enabled = True
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    '   フォームクローズ
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Sub frmVideoStatusEX32_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Clears the flag that Load set, so the task entry reads closed once the form is gone.
        gTaskFlag(TASK_VIDEO_STATUS) = False

    End Sub


    '-------------------------------------------------------------------------------
    '   クロースイベント
    '   引数　　なし
    '   戻り値　なし
    '-------------------------------------------------------------------------------
    Private Sub frmVideoStatusEX32_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Leaves the re-entry flag in its ready state and stops the timer, so no further tick runs
        ' while the form closes.
        TimerFlag = True
        TimerStatus.Enabled = False
    End Sub
End Class
End Namespace
