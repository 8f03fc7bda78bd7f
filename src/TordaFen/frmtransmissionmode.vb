' Lets the user pick which channels transmit, which single channel receives, and whether the
' device runs in normal or transmission mode, then writes the choice to the device as three
' commands. On load, the grid gets one row per output channel and, for the IXMETOR_6203 to
' IXMETOR_6208 range, two input rows. OutputTwist holds each row's device channel number in row
' order, and the saved settings in gRSTransmission tick the matching boxes. The loadflag field
' goes 0 during Load, 1 after layout and 2 on the first Paint, and every event handler waits for
' 2, so setup changes do not count as user edits. Edits set diffflag; OK and Apply call sendme,
' which opens the link, sends the send-channel, receive-channel and mode commands in that order,
' and clears the flag.
Imports System.Security.Permissions

Namespace TordaFen
Public Class frmtransmissionmode
    Private wtxportno(9) As TextBox             ' テキストボックスコントロール配列変数
    Private wlblportno(9) As Label              ' ラベルコントロール配列変数
    ''' <summary>
    ''' Set through mSetDiffFlag on grid or radio edits and cleared through mClearDiffFlag on the
    ''' first paint and after sendme; the OK button uses it to close without sending when nothing
    ''' changed.
    ''' </summary>
    Private diffflag As Boolean                 ' データ変更チェックフラグ変数 (変更あり=true)
    ''' <summary>
    ''' Holds 0 while Load runs, 1 after loadme, and 2 once the first Paint has fired; the button,
    ''' grid and radio handlers act only at 2.
    ''' </summary>
    Private loadflag As Integer                 ' フォーム起動後の待ち時間変数
    ''' <summary>
    ''' Form height; 329 is also the fixed height used when the grid is hidden, and
    ''' settransmissionmodesize raises it to fit the rows, up to stsizemax.
    ''' </summary>
    Private stsize As Integer = 329             ' フォームリサイズコントロール変数
    ''' <summary>
    ''' Height available inside grpRS, recomputed from stsize while the grid is sized and passed to
    ''' paintsize as the container height.
    ''' </summary>
    Private stgrpsize As Integer                ' フォームグループリサイズコントロール変数
    ''' <summary>
    ''' Number of grid rows, set once in settransmissionmode as output rows plus input rows; every
    ''' row loop runs from 0 to this value minus one.
    ''' </summary>
    Private Property OutputTwistCount() As Integer
    ''' <summary>
    ''' Device channel number for each grid row, kept index-aligned with the rows: 1 to stOutputMax
    ''' for outputs, then 105 and 106 for the two input rows. Ticked rows are sent to the device as
    ''' these numbers.
    ''' </summary>
    Private Property OutputTwist() As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' Cap on the form height; when fitting the rows would push stsize to this or beyond, the grid
    ''' scrolls instead of growing.
    ''' </summary>
    Private Const stsizemax As Integer = 768
    ''' <summary>
    ''' No body; the setup for this form runs in frmip_load, which handles the same Load event.
    ''' </summary>
    Private Sub frmTransmissionMode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    ' =============================================================================
    '
    ' ShortKey処理
    '
    ' =============================================================================
    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keydata As Keys) As Boolean
        ' Enter without Ctrl or Alt moves focus like Tab, and Shift+Enter moves backward, except
        ' when a Button has focus, where Enter keeps its default click. The test is an exact type
        ' match, so controls derived from Button take the Enter-as-Tab path. Any exception is
        ' swallowed and the function then returns False.
        Dim result As Boolean
        Dim activecontroll As Control
        activecontroll = ActiveControl
        Try
            If (Not activecontroll Is Nothing) Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", activecontroll.Name)
                If activecontroll.GetType Is GetType(Button) Then
                    result = MyBase.ProcessDialogKey(keydata)
                    Return result
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ' Masking with Keys.KeyCode strips the modifier bits, so Shift+Enter still matches
            ' here, while Ctrl+Enter and Alt+Enter fall through to the base handling.
            If ((keydata And Keys.KeyCode) = Keys.Return) AndAlso
           ((keydata And (Keys.Control Or Keys.Alt)) = 0) Then
                ' [Enter]キーの場合、[Tab]キーのように振る舞わせる
                ' (第1引数でShiftが押されているかを指定することができる)
                ProcessTabKey((keydata And Keys.Shift) <> Keys.Shift)
                ' Returning True marks the key as handled, so the base dialog-key processing never
                ' sees this Enter.
                Return True
            End If

            result = MyBase.ProcessDialogKey(keydata)
        Catch ex As Exception
        End Try

        Return result

    End Function
    ' =============================================================================
    ' 
    ' 機能      : -
    ' 
    ' 返り値    : True  - 出力OK
    '             False - 出力NG
    ' 
    ' 機能説明  : テキストボックス、コンボボックスの設定項目チェック・シーケンス
    '             にデータセット
    ' 
    ' 補足説明  : シーケンスの戻り値チェックは行わないためエラーになってもチェッ
    '             クはNG。
    '
    '
    '
    ' =============================================================================
    Private Function checkme() As Boolean
        ' Always returns True, so the STR004 branches that follow a failed check in OK and Apply
        ' are not reached.
        Dim result As Boolean = False
        result = True
        Return result
    End Function
    ' =============================================================================
    ' 
    ' 機能      : -
    ' 
    ' 返り値    : True  - 終了（エラーでも終了）
    '             False - 処理中止
    ' 
    ' 機能説明  : OKコマンドが押された時に最初に呼ばれる関数,
    '             「デフォルト値設定」コマンドから呼ばれる関数
    '
    ' 補足説明  : シーケンスの戻り値チェックは行わないためエラーになってもチェッ
    '             クはNG。
    ' 
    ' 備考      : なし
    ' 
    ' =============================================================================
    Private Function sendme() As Boolean
        ' Returns False only when mOpen fails; once the link opens it returns True whatever the
        ' device replies, since each command's reply is handled inside its own sender. Commands go
        ' in the order send channels, receive channel, mode, and a command whose parameter is
        ' empty is skipped. DoEvents lets pending window messages run before the Apply button
        ' state is reset by mClearDiffFlag and mClose is called.
        Dim result As Boolean = False

        If mOpen() Then
            SendBRIVIRIOCommandSetTransmitterSendChannel()
            SendBRIVIRIOCommandSetTransmitterReceiveChannel()
            SendBRIVIRIOCommandSetTransmissionMode()
            Application.DoEvents()
            mClearDiffFlag(diffflag, btnApply)
            mClose()
            result = True
        End If

        Return result
    End Function
    Private Function SendBRIVIRIOCommandSetTransmitterSendChannel() As String
        Dim result As String = ""
        Dim Message As String = "@SCQ"
        Dim parameter As String = GetParameterBRIVIRIOCommandSetTransmitterSendChannel()

        If String.IsNullOrEmpty(parameter) Then Return ""
        Message &= parameter

        Dim returnMessage As String = mSendMessage(Message, True, 3, False, True)

        ' InStr is 1-based and gives 0 when the sent text does not appear in the reply, which
        ' includes an empty reply.
        If InStr(returnMessage, Message) = 0 Then
            mClose()
        Else
            result = returnMessage
        End If

        Return result
    End Function
    ''' <summary>
    ''' Only machine types from IXMETOR_6203 through IXMETOR_6208 produce a parameter; any other
    ''' type gives "" and the command is skipped.
    ''' </summary>
    Private Function GetParameterBRIVIRIOCommandSetTransmitterSendChannel() As String
        Dim result As String = ""

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                result = GetParameterBRIVIRIOCommandSetTransmitterSendChannelInIXMETOR6208()
            Case Else
        End Select

        Return result
    End Function
    ''' <summary>
    ''' Walks every row, and for each whose send cell (column 1) holds a Boolean True appends ","
    ''' and that row's OutputTwist value. Rows whose cell value is not a Boolean are skipped. Output
    ''' rows and the input rows after them add their numbers the same way, so a ticked input row
    ''' adds 105 or 106.
    ''' </summary>
    Private Function GetParameterBRIVIRIOCommandSetTransmitterSendChannelInIXMETOR6208() As String
        Dim result As String = ""
        With Me
            For row As Integer = 0 To OutputTwistCount - 1 Step 1
                If (TypeOf .grdTransmission.Item(1, row).Value Is Boolean) Then
                    ' Not (Not x) turns the late-bound cell value into a Boolean without changing
                    ' it, so this is a plain test for True.
                    If Not (Not .grdTransmission.Item(1, row).Value) Then
                        If (row <= stOutputMax - 1) Then
                            result += ("," & OutputTwist(row).ToString)
                        Else
                            result += ("," & OutputTwist(row).ToString)
                        End If
                    End If
                End If
            Next
        End With

        Return result
    End Function
    Private Function SendBRIVIRIOCommandSetTransmitterReceiveChannel() As String
        Dim result As String = ""
        Dim Message As String = "@SCR"
        Dim parameter As String = GetParameterBRIVIRIOCommandSetTransmitterReceiveChannel()

        If String.IsNullOrEmpty(parameter) Then Return ""
        Message &= parameter

        Dim returnMessage As String = mSendMessage(Message, True, 3, False, True)

        If InStr(returnMessage, Message) = 0 Then
            mClose()
        Else
            result = returnMessage
        End If

        Return result
    End Function
    ''' <summary>
    ''' Same machine-type gate as the send-channel parameter; other types send no receive command.
    ''' </summary>
    Private Function GetParameterBRIVIRIOCommandSetTransmitterReceiveChannel() As String
        Dim result As String = ""

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                result = GetParameterBRIVIRIOCommandSetTransmitterReceiveChannelInIXMETOR6208()
            Case Else
        End Select

        Return result
    End Function
    ''' <summary>
    ''' Mirrors the send-channel builder but reads column 2, the receive column.
    ''' </summary>
    Private Function GetParameterBRIVIRIOCommandSetTransmitterReceiveChannelInIXMETOR6208() As String
        Dim result As String = ""
        With Me
            For row As Integer = 0 To OutputTwistCount - 1 Step 1
                If (TypeOf .grdTransmission.Item(2, row).Value Is Boolean) Then
                    If Not (Not .grdTransmission.Item(2, row).Value) Then
                        If (row <= stOutputMax - 1) Then
                            result += ("," & OutputTwist(row).ToString)
                        Else
                            result += ("," & OutputTwist(row).ToString)
                        End If

                    End If
                End If
            Next
        End With

        Return result
    End Function
    Private Function SendBRIVIRIOCommandSetTransmissionMode() As String
        Dim result As String = ""
        Dim Message As String = "@SCI"
        Dim parameter As String = GetParameterBRIVIRIOCommandSetTransmissionMode()

        If String.IsNullOrEmpty(parameter) Then Return ""
        Message &= parameter

        Dim returnMessage As String = mSendMessage(Message, True, 3, False, True)

        If InStr(returnMessage, Message) = 0 Then
            mClose()
        Else
            result = returnMessage
        End If

        Return result
    End Function
    Private Function GetParameterBRIVIRIOCommandSetTransmissionMode() As String
        Dim result As String = ""
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                result = GetParameterBRIVIRIOCommandSetTransmissionModeIn6208()
            Case Else
        End Select

        Return result
    End Function
    Private Function GetParameterBRIVIRIOCommandSetTransmissionModeIn6208() As String
        Dim result As String = ""
        ' Normal mode is tested first, so it takes precedence if both radios read as checked.
        If (Me.RadioNormalMode.Checked) Then
            result = ",0"
        ElseIf (Me.RadioTrandmissionMode.Checked) Then
            result = ",1"
        End If

        Return result
    End Function
    Private Sub frmtransmissionmode_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' 起動したタスクの抹消
        ' 画面を閉じた時に呼ばれる
        gTaskFlag(6) = False
    End Sub
    ' =============================================================================
    '
    ' 
    ' 機能說明  : フォームの初期設定
    '             ・フォームのコントロール配置
    ' 
    ' 補足說明  :
    ' 
    ' =============================================================================
    Private Sub loadme()
        ' settransmissionmode fills the grid and returns False when there are no rows or its setup
        ' threw; the form then hides the grid and mode group and uses fixed sizes, with height 329
        ' matching the initial stsize.
        If (settransmissionmode() = False) Then
            Me.grdTransmission.Visible = False
            Me.grpTransmissionMode.Visible = False
            Me.Size = New Point(418, 329)
            Me.grpRS.Size = New Point(386, 91)
            Exit Sub
        End If
        ' Width is the grid width plus twice the left offsets and margins of both the group and
        ' the grid, giving equal space on each side; height is stsize as already grown by
        ' settransmissionmodesize.
        Me.Size = New Point(((grpRS.Left + grpRS.Margin.Left) * 2) + (grdTransmission.Left + grdTransmission.Margin.Left) * 2 + grdTransmission.Width, stsize)
        ' The group box fills the form height minus three button-panel heights and its own top
        ' offset.
        Me.grpRS.Size = New Point(grdTransmission.Left * 2 + grdTransmission.Width, Me.Height - (TableLayoutPanel2.Height * 3) - grpRS.Top)
        ' Places the warning label under the grid, two bottom margins down.
        LabelTransmissionCritical.Location = New Point(grdTransmission.Location.X, grdTransmission.Location.Y + grdTransmission.Height + grdTransmission.Margin.Bottom * 2)
        ' Shifts the button panel so the right edge of btnApply inside it lines up with the right
        ' edge of grpRS.
        TableLayoutPanel2.Left = grpRS.Left + grpRS.Width - (btnApply.Left + btnApply.Width)
    End Sub
    ' =============================================================================
    '
    ' 
    ' 機能說明  : フォームの初期設定
    '             ・フォームのコントロール配置
    ' 
    ' 補足說明  :
    ' 
    ' =============================================================================
    Private Sub frmip_load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Handlers test loadflag, so the grid and radio changes made by loadme neither set
        ' diffflag nor trigger the receive-lock logic.
        loadflag = 0                                                         ' フォーム起動後データセット待ち
        ' Marks this task as running; the Disposed handler clears the same slot when the form goes
        ' away.
        gTaskFlag(6) = True
        loadme()
        ' Value 1 does not yet enable the handlers; the first Paint moves it to 2.
        loadflag = 1                                                          ' フォームの起動
    End Sub
    ' =============================================================================
    ' 
    ' 機能      : "OK"ボタン押下
    ' 
    ' 返り値    : なし
    ' 
    ' 機能説明  : パラメータ送信
    '             フォームクローズ
    ' 
    ' 補足説明  : データが変更されていない場合は送信しないで、フォームク
    '             ローズのみ
    ' 
    ' =============================================================================
    Private Sub btnfok_click(sender As Object, e As EventArgs) Handles btnFOK.Click
        ' Clicks before the first Paint are ignored. With no edits the form just closes without
        ' contacting the device; with edits the user confirms first, and on success the form
        ' closes, while on failure it stays open with the error shown.
        If loadflag = 2 Then                        ' データセット完了後の処理実行
            If Not checkme() Then                  ' 設定チェックメソッドを呼び出し
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Sub
            End If
            If diffflag = True Then
                If MsgBox(My.Resources.STR013, vbQuestion + vbOKCancel) = vbCancel Then
                    Exit Sub
                End If
            Else
                Me.Close()
                Exit Sub
            End If
            If sendme() = True Then
                MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
                Me.Close()
            Else
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            End If
        End If
    End Sub
    ' =============================================================================
    ' 
    ' 機能      : "キャンセル"ボタン押下
    ' 
    ' 返り値    : なし
    ' 
    ' 機能説明  : フォームクローズ
    ' 
    ' 補足説明  : -
    ' 
    ' =============================================================================
    Private Sub btnfcancel2_click(sender As Object, e As EventArgs) Handles btnFCancel2.Click
        ' Closes only once the first paint has completed; earlier clicks are ignored.
        If loadflag = 2 Then
            Me.Close()
        End If
    End Sub
    ' =============================================================================
    ' 
    ' 機能      : "適用"ボタン押下
    ' 
    ' 返り値    : なし
    ' 
    ' 機能説明  : パラメータ送信
    ' 
    ' 補足説明  : -
    ' 
    ' =============================================================================
    Private Sub btnapply_click(sender As Object, e As EventArgs) Handles btnApply.Click
        ' Sends without the confirmation that OK asks for, keeps the form open, and shows STR003
        ' rather than STR004 when the link cannot be opened.
        If loadflag = 2 Then                                    ' データセット完了後の処理実行
            If Not checkme() Then                            ' 設定チェックメソッドを呼び出し
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Sub
            End If
            If sendme() = False Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            End If
        End If
    End Sub
    ' =============================================================================
    ' 
    ' 機能      : System.Windows.Forms.Form Formイベント Paint
    ' 
    ' 返り値    : なし
    ' 
    ' 機能説明  :
    ' 
    ' 補足説明  : 
    '
    '
    ' =============================================================================
    Private Sub frmtransmissionmode_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ' The first Paint after load clears any change mark made during setup and switches the
        ' handlers on; later paints do nothing here.
        If loadflag <> 2 Then
            mClearDiffFlag(diffflag, btnApply)                                                 ' データセットされて無いことを示す
            loadflag = 2                                              ' データセット完了
        End If
    End Sub
    ' =============================================================================
    ' 
    ' 機能      : テキストボックス、コンボボックスにフォーカスが入った時選択状態
    '             にする
    ' 
    ' 返り値    : なし
    '
    ' 機能説明  :  全てのコントロールエンタイベント処理コール関数
    ' 
    '               lexembox002                 テキストボックス
    '               compobox002                 コンボボックス
    '
    '
    ' 補足説明  : 
    ' 
    ' =============================================================================
    Private Sub mycontrolselect_enter()
        ' Selects all text in the second child control of the focused control, treated as a
        ' TextBox; if there is no focused control, no such child, or a child of another type, the
        ' exception is swallowed.
        Try
            If loadflag <> 2 Then
                Exit Sub
            End If
            Dim selecttextbox As TextBox
            selecttextbox = ActiveControl.Controls.Item(1)
            selecttextbox.SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ' =============================================================================
    ' 
    ' 機能      : リモートコントロールの設定
    ' 
    ' 返り値    : True  - 設定項目あり
    '             False - 設定項目無し
    ' 
    ' 機能説明  : データグリッドビューの設定
    '
    ' 補足説明  : 
    '
    '
    ' 備考      : なし
    ' 
    ' =============================================================================
    Private Function settransmissionmode() As Boolean
        ' Builds the grid in a fixed order: radio state from gRSTransmission.Mode (1 means
        ' transmission mode), rows and OutputTwist entries, two checkbox columns, disabled receive
        ' cells for every row, the saved send and receive ticks, then headers and sizing. Returns
        ' True only when at least one row exists and no exception occurred; an exception is
        ' written to the console and leaves False.
        Dim result As Boolean
        Dim transmissioncolumn(2) As DataGridViewCheckBoxColumn    'チェックボックス列を格納する配列の宣言 
        Dim transmissioncheckboxcell(10) As UserDataGridViewCheckBox 'チェックボックスセル配列を格納する配列の宣言
        Try
            result = False
            ' Runs while loadflag is 0, so the confirmation prompt in the transmission radio
            ' handler does not appear here.
            If (gRSTransmission.Mode = 1) Then
                Me.RadioTrandmissionMode.Checked = True
            Else
                Me.RadioNormalMode.Checked = True
            End If

            With Me.grdTransmission
                Me.stgrpsize = Me.grpRS.Height
                ' Rows are added before the new columns; column 0, holding the channel name passed
                ' to Rows.Add, already exists, so the two added columns become 1 (send) and 2
                ' (receive).
                OutputTwistCount = OutputCount() + CountTransmissionChannel()

                For c As Integer = 0 To 1 Step 1   'データグリッドビューのチェックボックスを列数ぶん作成
                    transmissioncolumn(c) = New DataGridViewCheckBoxColumn()
                    Me.grdTransmission.Columns.Add(transmissioncolumn(c))
                Next
                ' データグリッドビュー各チェックボックスの設定
                For row As Integer = 0 To OutputTwistCount - 1
                    ' Every receive cell starts as a disabled custom cell; TransmissionRecievCheck
                    ' then enables or locks them.
                    datagridviewcheckbox_refresh(Me.grdTransmission, 2, row, False, False)
                Next
                ' Send ticks are applied first; the receive handling that follows only touches
                ' column 2.
                transmissionsendcheck()
                TransmissionRecievCheck()
                For c As Integer = 0 To .Columns.Count - 1                                      ' ヘッダーテキストの中央寄せを行う
                    .Columns(c).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Next
                .Columns(0).DefaultCellStyle.BackColor = Color.LightGray            ' チャンネル名列の背景色を設定
                ' Columns 1 and 2 get two-line headers and a width of 120, which
                ' settransmissionmodesize later adds into the grid width.
                .Columns(1).HeaderText = My.Resources.STR_RS_Transmission_Send & vbCrLf & My.Resources.STR_CH
                .Columns(1).Width = 120
                .Columns(2).HeaderText = My.Resources.STR_RS_Transmission_Reciev & vbCrLf & My.Resources.STR_CH
                .Columns(2).Width = 120
            End With
            ' With no rows the sizing is skipped and the False result makes loadme hide the grid.
            If OutputTwistCount > 0 Then
                Call settransmissionmodesize(OutputTwistCount)
                result = True
            End If
        Catch ex As Exception
            Console.Write(ex.Message)
        End Try
        Return result
    End Function
    ' =============================================================================
    ' 
    ' 機能      : 設定可能なマルチ受信チャンネル数を取得する
    ' 
    ' 返り値    : 設定可能な受信チャンネル数
    ' 
    ' 機能説明  : マルチ受信が設定可能なチャンネル数を返す
    ' 
    ' 補足説明  :
    '
    ' 
    ' =============================================================================
    Private Function OutputCount() As Integer
        ' Adds one row per output channel 1 to stOutputMax and appends the same number to
        ' OutputTwist, keeping the list aligned with the rows; returns stOutputMax, or 0 when it
        ' is below 1.
        Dim result As Integer
        Dim count As Integer = 0

        For index As Integer = 1 To stOutputMax Step 1           'チャンネル数分の行数を行追加
            Me.grdTransmission.Rows.Add(GetOutputChannelName(index))
            OutputTwist.Add(index)
            count += 1
        Next

        result = count

        Return result
    End Function
    ''' <summary>
    ''' Returns 0 and adds no rows for machine types outside IXMETOR_6203 to IXMETOR_6208.
    ''' </summary>
    Private Function CountTransmissionChannel() As Integer
        Dim result As Integer
        Dim count As Integer = 0
        ' 機種ごとのループ数が異なるため機種ごとのLoop制御をする
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                count = CountTransmissionChannelInIXMETOR6208()
            Case Else
        End Select

        result = count

        Return result
    End Function
    Private Function CountTransmissionChannelInIXMETOR6208() As Integer
        Dim result As Integer
        Dim TemporaryInputSource As Integer
        Dim count As Integer = 0

        ' Adds rows for input channels 5 and 6 after all output rows, so their indexes start at
        ' stOutputMax.
        For index As Integer = 5 To 6 Step 1           'チャンネル数分の行数を行追加
            Me.grdTransmission.Rows.Add(GetInputChannelName(index))
            ' "10" & index gives the string "105" or "106", which is converted to the Integer 105
            ' or 106 on assignment; these are the numbers the device commands carry for the input
            ' rows.
            TemporaryInputSource = "10" & index
            OutputTwist.Add(TemporaryInputSource)
            count += 1
        Next

        result = count

        Return result
    End Function
    ' =============================================================================
    ' 
    ' 機能      : トランスミッション設定の項目を再設定する
    ' 
    ' 返り値    : True  - 解析成功
    '             False - 解析失敗
    ' 
    ' 機能説明  :
    ' 
    ' 補足説明  :
    '
    ' =============================================================================
    Private Function transmissionsendcheck() As Boolean
        ' Ticks the send cell of every row whose OutputTwist value appears anywhere in
        ' gRSTransmission.SendChannel; rows not listed keep their current value, and repeated
        ' entries just set True again.
        Dim result As Boolean
        For indexOutput As Integer = 0 To OutputTwistCount - 1
            For setcheck As Integer = 0 To gRSTransmission.SendChannel.Length - 1
                If gRSTransmission.SendChannel(setcheck) = OutputTwist(indexOutput) Then
                    grdTransmission.Item(1, indexOutput).Value = True
                End If
            Next
        Next
        Return result
    End Function
    Private Function TransmissionRecievCheck() As Boolean
        ' Finds the first row whose OutputTwist equals gRSTransmission.ReceiveChannel. Rows before
        ' it get enabled, unchecked cells; that row gets an enabled, ticked cell, and every row
        ' whose receive value is False is rebuilt as a disabled, read-only gray cell, so only the
        ' saved receive channel can be changed. After a match the outer loop does nothing more;
        ' with no match every row ends enabled and unchecked. Example: ReceiveChannel 105 with
        ' four outputs ticks row 4.
        Dim result As Boolean
        Dim recievcheckflag As Boolean = False
        For indexOutput As Integer = 0 To OutputTwistCount - 1
            If Not (recievcheckflag) Then
                If gRSTransmission.ReceiveChannel = OutputTwist(indexOutput) Then
                    recievcheckflag = True
                    Me.datagridviewcheckbox_refresh(Me.grdTransmission, 2, indexOutput, True, True)

                    For row As Integer = 0 To OutputTwistCount - 1
                        If grdTransmission.Item(2, row).Value = False Then
                            Me.datagridviewcheckbox_refresh(Me.grdTransmission, 2, row, False, False)
                            Me.setcellstate(grdTransmission, 2, row, True)
                        End If
                    Next
                Else
                    Me.datagridviewcheckbox_refresh(Me.grdTransmission, 2, indexOutput, True, False)
                End If
            End If

        Next
        Return result
    End Function
    ''' <summary>
    ''' Grows stsize until the grid fits the space paintsize reports, or until stsize reaches
    ''' stsizemax. For each row count index, when the header plus index rows plus 2 no longer fits,
    ''' stsize is recomputed to hold exactly those rows plus the label, mode group, buttons and
    ''' offsets, and stgrpsize follows, widening the space tested for the next index. At the cap the
    ''' grid shows index-1 rows and adds scroll bar width; otherwise it shows all count rows.
    ''' </summary>
    Private Function settransmissionmodesize(count As Integer) As Boolean
        Dim result As Boolean
        ' Makes room for the mode group and warning label before any row is measured.
        Me.stsize += Me.grpTransmissionMode.Height + Me.LabelTransmissionCritical.Height
        ' Space below the grid for the button panel and two label heights, passed to paintsize as
        ' its margin.
        Dim grptransmissionmodebuttonsize As Integer = Me.TableLayoutPanel2.Height + Me.LabelTransmissionCritical.Height * 2
        Dim tableheight As Integer = Me.Height - (Me.grpRS.Location.Y + Me.grpRS.Height)
        ' Height taken by the warning label and the mode group with their bottom margins, passed
        ' to paintsize as the part of the group that does not hold the grid.
        Dim grdTransmissiongrphight As Integer = Me.LabelTransmissionCritical.Height + Me.LabelTransmissionCritical.Margin.Bottom + Me.grpTransmissionMode.Height + Me.grpTransmissionMode.Margin.Bottom
        With Me.grdTransmission
            Me.stgrpsize = Me.grpRS.Height

            LabelTransmissionCritical.Text = My.Resources.STR_Transmission_Agenda

            For index As Integer = 1 To count
                ' Example: with header height 23, row height 22 and 100 available, index 4 needs
                ' 23 + 88 + 2 = 113, which meets the test and enlarges stsize.
                If (.ColumnHeadersHeight + ((.Rows(0).Height * index) + 2)) >= (paintsize(Me.stgrpsize, Me.grdTransmission, grptransmissionmodebuttonsize, grdTransmissiongrphight)) Then

                    Me.stsize = .ColumnHeadersHeight + ((.Rows(0).Height * index) + 2) + grdTransmissiongrphight + (.Location.Y + grptransmissionmodebuttonsize) + Me.grpRS.Location.Y
                    Me.stgrpsize = stsize - (Me.TableLayoutPanel2.Height * 3) - Me.grpRS.Location.Y
                    Dim paintheight As Integer = CInt(paintsize(Me.stgrpsize, Me.grdTransmission, grptransmissionmodebuttonsize, grdTransmissiongrphight))

                    If Me.stsize >= stsizemax Then
                        ' One row fewer than the count that overflowed, so the grid fits under the
                        ' cap and scrolls the rest.
                        .Height = .ColumnHeadersHeight + (.Rows(0).Height * (index - 1) + .Margin.Bottom)
                        ' Only this capped grid can scroll, so only here is the vertical scroll
                        ' bar width added.
                        .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + SystemInformation.VerticalScrollBarWidth + .Margin.Right
                        .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        Me.stsize = stsizemax
                        Me.stgrpsize = stsize - (Me.TableLayoutPanel2.Height * 3) - Me.grpRS.Location.Y
                        Me.LabelTransmissionCritical.Location = New Point(.Location.X, .Location.Y + .Height + .Margin.Bottom * 2)
                        result = True
                        Return result
                    End If
                End If
            Next
            ' Reached when every row fits under the cap, so the grid is sized to show all count
            ' rows.
            .Height = .ColumnHeadersHeight + (.Rows(0).Height * count + .Margin.Bottom)
            .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + .Margin.Right
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.LabelTransmissionCritical.Location = New Point(.Location.X, .Location.Y + .Height + .Margin.Bottom * 2)
            result = True
        End With

        Return result
    End Function
    ''' <summary>
    ''' Height left for a control inside a container: container height minus the control's top and
    ''' the margin, minus the part that does not hold it, e.g. 300 - (40 + 60) - 80 = 120. The
    ''' control is late bound and the result comes back as Object, which callers compare or convert
    ''' with CInt.
    ''' </summary>
    Private Function paintsize(contenersize As Integer, paintcontroll As Object, Optional ByVal marginsize As Integer = 0, Optional ByVal nopaintsize As Integer = 0) As Object
        Dim result As Object
        result = contenersize - (paintcontroll.location.y + marginsize) - nopaintsize
        Return result 'paintcontroll.yが枠内に表示される部分の高さ = contenersizeからコンボボックスの位置と表示されないレイアウトのサイズを引いた大きさ
    End Function
    ' =============================================================================
    ' 
    ' 機能      : チェックボックス再設定
    ' 
    ' 返り値    : なし
    ' 
    ' 機能説明  : チェックボックスを有効にして初期値を設定する
    ' 
    ' 補足説明  : 
    ' 
    ' =============================================================================
    Private Sub datagridviewcheckbox_refresh(gridview As DataGridView, columnindex As Integer, i As Integer, enabed As Boolean, checkvalue As Boolean)
        ' Replaces the cell at column columnindex, row i with a new UserDataGridViewCheckBox whose
        ' Enabled is enabed, then sets its value to checkvalue when they differ; callers follow
        ' with setcellstate when the cell must be read-only. Only slot i of the local 11-element
        ' array is used, so i must be 0 to 10; a larger row index throws before the cell is
        ' replaced, and the Catch writes the message to the console.
        Dim datagridviewcheckboxcell(10) As UserDataGridViewCheckBox 'チェックボックスセル配列を格納する配列の宣言
        Try
            datagridviewcheckboxcell(i) = New UserDataGridViewCheckBox  'チェックボックスセルのインスタンスの作成
            datagridviewcheckboxcell(i).Enabled = enabed
            gridview.Rows(i).Cells(columnindex) = datagridviewcheckboxcell(i) 'データグリッドビューのチェックボックスの設定
            If gridview.Item(columnindex, i).Value <> checkvalue Then
                gridview.Item(columnindex, i).Value = checkvalue
            End If
        Catch ex As Exception
            Console.Write(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as the other overload but does not set a value on the new cell.
    ''' </summary>
    Private Sub datagridviewcheckbox_refresh(gridview As DataGridView, columnindex As Integer, i As Integer, enabed As Boolean)
        Dim datagridviewcheckboxcell(10) As UserDataGridViewCheckBox 'チェックボックスセル配列を格納する配列の宣言
        Try
            datagridviewcheckboxcell(i) = New UserDataGridViewCheckBox  'チェックボックスセルのインスタンスの作成
            datagridviewcheckboxcell(i).Enabled = enabed
            gridview.Rows(i).Cells(columnindex) = datagridviewcheckboxcell(i) 'データグリッドビューのチェックボックスの設定
        Catch ex As Exception
            Console.Write(ex.Message)
        End Try
    End Sub
    ' =============================================================================
    ' 
    ' 機能      : datagrid上でのセル選択状態の変化が行われた場合に呼ばれる
    ' 
    ' 返り値    : なし
    ' 
    ' 機能説明  : 状態変化が行われた場合
    '             チェック実行後、チェックセルを無効もしくは有効にする
    ' 
    ' 補足説明  : データ変更フラグstgridchangeがTrueの場合です。
    '             データ変更フラグは一連の動作が完了すれば自動でダウンされます。
    ' =============================================================================
    Private Sub grdtransmission_cellvaluechanged(sender As Object, e As DataGridViewCellEventArgs) Handles grdTransmission.CellValueChanged
        ' Keeps the receive column to a single choice. When a receive cell becomes True, every
        ' other row's receive cell is replaced by a disabled, read-only gray cell; when it becomes
        ' False, recievcellenabled reopens all rows if no receive cell is still True. Send-column
        ' changes need no handling here, and the CommitEdit in the dirty-state handler makes this
        ' fire on each click.
        If loadflag = 2 Then
            Dim recievdatagridviewcheckboxcell(10) As UserDataGridViewCheckBox
            Try
                If e.ColumnIndex = 2 Then               'トランスミッション設定列の場合
                    ' Cells that hold no Boolean value are ignored.
                    If Not (TypeOf grdTransmission.Item(e.ColumnIndex, e.RowIndex).Value Is Boolean) Then
                        Exit Sub
                    End If
                    If CType(grdTransmission.Item(e.ColumnIndex, e.RowIndex).Value, Boolean) Then
                        For setcheck As Integer = 0 To OutputTwistCount - 1
                            If setcheck <> e.RowIndex Then
                                Me.datagridviewcheckbox_refresh(Me.grdTransmission, 2, setcheck, False)
                                Me.setcellstate(grdTransmission, 2, setcheck, True)
                            End If
                        Next
                    Else
                        Me.recievcellenabled()
                    End If
                End If
            Catch ex As Exception
                Console.Write(ex.Message)
            End Try
        End If
    End Sub
    ' =============================================================================
    ' 
    ' 機能      : データグリッドビュー
    ' 
    ' 返り値    : なし
    ' 
    ' 機能説明  : 
    ' 
    ' 補足説明  :
    ' 
    ' =============================================================================
    Private Sub recievcellenabled(rowindex As Integer)
        ' Reopens only the given row, and only when no receive cell is ticked.
        Dim change As Boolean = True
        ' Comparing with change, which is True, simply tests that cellcheckflag returned True.
        If change = cellcheckflag(grdTransmission, 2, True) Then
            Me.datagridviewcheckbox_refresh(Me.grdTransmission, 2, rowindex, True)
            Me.setcellstate(grdTransmission, 2, rowindex, False)
        End If
    End Sub
    ''' <summary>
    ''' Reopens every receive cell as enabled, writable and white, but only when cellcheckflag finds
    ''' no ticked receive cell.
    ''' </summary>
    Private Sub recievcellenabled()
        Dim change As Boolean = True
        If change = cellcheckflag(grdTransmission, 2, True) Then

            For row As Integer = 0 To OutputTwistCount - 1
                Me.datagridviewcheckbox_refresh(Me.grdTransmission, 2, row, True)
                Me.setcellstate(grdTransmission, 2, row, False)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns False if any cell in the column holds a Boolean equal to value and True otherwise; a
    ''' grid with no rows or no Boolean values in the column gives True.
    ''' </summary>
    Private Function cellcheckflag(gridview As DataGridView, columnindex As Integer, value As Boolean) As Boolean
        Dim result As Boolean = True
        For rowindex As Integer = 0 To gridview.Rows.Count - 1
            If TypeOf gridview.Item(columnindex, rowindex).Value Is Boolean Then
                If gridview.Item(columnindex, rowindex).Value = value Then
                    result = False
                End If
            End If
        Next
        Return result
    End Function
    ''' <summary>
    ''' Locks the cell as read-only with a gray background, or unlocks it with white, so the colour
    ''' shows the user which rows are locked.
    ''' </summary>
    Private Sub setcellstate(gridview As DataGridView, columnindex As Integer, rowindex As Integer, readonlyflag As Boolean)
        If readonlyflag Then
            gridview.Item(columnindex, rowindex).ReadOnly = True
            gridview.Item(columnindex, rowindex).Style.BackColor = Color.Gray
        Else
            gridview.Item(columnindex, rowindex).ReadOnly = False
            gridview.Item(columnindex, rowindex).Style.BackColor = Color.White
        End If
    End Sub

    Private Sub grdtransmission_currentcelldirtystatechanged(sender As Object, e As EventArgs) Handles grdTransmission.CurrentCellDirtyStateChanged
        If loadflag = 2 Then
            ' Commits the click at once so CellValueChanged fires on each tick rather than when
            ' the cell loses focus; any grid edit sets the change mark.
            grdTransmission.CommitEdit(DataGridViewDataErrorContexts.Commit)
            mSetDiffFlag(diffflag, btnApply)                                              ' データが変更されていることを示す
        End If
    End Sub

    ''' <summary>
    ''' Clears the whole selection whenever it includes a channel-name cell or a locked cell, so
    ''' those cells never show as selected; SelectionChanged applies the same rule.
    ''' </summary>
    Private Sub grdtransmission_paint(sender As Object, e As PaintEventArgs) Handles grdTransmission.Paint
        Dim cell As DataGridViewCell
        For Each cell In grdTransmission.SelectedCells
            If cell.ColumnIndex = 0 Or cell.ReadOnly Then
                grdTransmission.ClearSelection()
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same rule as the grid Paint handler, applied when the selection changes.
    ''' </summary>
    Private Sub grdtransmission_selectionchanged(sender As Object, e As EventArgs) Handles grdTransmission.SelectionChanged
        Dim cell As DataGridViewCell
        For Each cell In grdTransmission.SelectedCells
            If cell.ColumnIndex = 0 Or cell.ReadOnly Then
                grdTransmission.ClearSelection()
                Exit Sub
            End If
        Next
    End Sub
    Private Sub grdtransmission_validated(sender As Object, e As EventArgs)
    End Sub

    Private Sub custamdatagridviews1_cellcontentclick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub userdatagridview1_cellcontentclick(sender As Object, e As DataGridViewCellEventArgs) Handles grdTransmission.CellContentClick

    End Sub
    ''' <summary>
    ''' Choosing normal mode clears the transmission radio and marks a change; clearing this radio
    ''' does nothing here.
    ''' </summary>
    Private Sub radionormalmode_checkedchanged(sender As Object, e As EventArgs) Handles RadioNormalMode.CheckedChanged
        If loadflag = 2 Then
            If Me.RadioNormalMode.Checked = True Then
                Me.RadioTrandmissionMode.Checked = False
                mSetDiffFlag(diffflag, btnApply)
            End If
        End If
    End Sub
    Private Sub grptransmissionmode_enter(sender As Object, e As EventArgs) Handles grpTransmissionMode.Enter

    End Sub
    Private Sub radiotrandmissionmode_checkedchanged(sender As Object, e As EventArgs) Handles RadioTrandmissionMode.CheckedChanged
        If loadflag = 2 Then
            ' Selecting transmission mode asks for confirmation with STR_Transmission_Critical; on
            ' OK it clears normal mode and marks a change.
            If Me.RadioTrandmissionMode.Checked = True AndAlso MsgBox(My.Resources.STR_Transmission_Critical, vbExclamation + vbOKCancel) = vbOK Then
                Me.RadioNormalMode.Checked = False
                mSetDiffFlag(diffflag, btnApply)
                Exit Sub
            End If
            ' Reached on Cancel, and also when this event fires because the transmission radio was
            ' cleared, so cancelling returns the form to normal mode.
            Me.RadioNormalMode.Checked = True
        End If
    End Sub
    Private Function GetOutputChannelName(channelNumber As Integer) As String
        ' Joins the upper and lower names from VideoOutputTable; when both are empty it falls back
        ' to STR_IN followed by the number, e.g. STR_IN & 3.
        Dim channelName As String = ModuleName.VideoOutputTable.GetNameUp(channelNumber) & ModuleName.VideoOutputTable.GetNameDown(channelNumber)
        Return IIf(Not String.IsNullOrEmpty(channelName), channelName, My.Resources.STR_IN & channelNumber)
    End Function
    Private Function GetInputChannelName(channelNumber As Integer) As String
        ' Same naming rule using InputTable, called with channel numbers 5 and 6.
        Dim channelName As String = ModuleName.InputTable.GetNameUp(channelNumber) & ModuleName.InputTable.GetNameDown(channelNumber)
        Return IIf(Not String.IsNullOrEmpty(channelName), channelName, My.Resources.STR_IN & channelNumber)
    End Function

End Class
End Namespace
