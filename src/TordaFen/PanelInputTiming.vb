' A Windows Forms panel that shows and edits the input timing of one channel's video input:
' horizontal total, start and display width, vertical start and display width, tracking,
' auto-start timing and signal calculation mode. Assigning Channel calls Initiarize, which takes
' the channel number and index, reads the matching status record from gVideoInput and rebuilds the
' controls in SetControl. Each edit handler sends an "@" command made of a code, the channel
' number and the new value through mSendMessage. The two buttons start automatic adjustment on the
' device, issue get commands and then reload the controls from InputTimingStatus.
Namespace TordaFen
Public Class PanelInputTiming

    Implements IFromChannel

    ''' <summary>
    ''' The setter always calls Initiarize after storing the value, so assigning the same channel
    ''' again still reloads the status and redraws every control.
    ''' </summary>
    Public Property Channel As Channel Implements IFromChannel.Channel
        Set(ByVal value As Channel)
            _Channel = value

            Initiarize()
        End Set
        Get
            Return _Channel
        End Get
    End Property
    Private _Channel As Channel
    ''' <summary>
    ''' Channel number used in every per-channel command and in the signal check. It starts at 1,
    ''' and Initiarize changes it and Index only when the new channel's Number differs from it. So a
    ''' channel whose Number is 1 on the first assignment leaves Index at 0.
    ''' </summary>
    Private OrdinaryNumber As Integer = 1
    ''' <summary>
    ''' Row into gVideoInput.VideoInput and gGSS. BoardMode divides it by 4 to pick the board slot.
    ''' </summary>
    Private Index As Integer = 0

    ''' <summary>
    ''' Record for this input, read in Initiarize and used both to fill the controls and after the
    ''' auto-adjust commands to reload them.
    ''' </summary>
    Private InputTimingStatus As tagVideoInputPort
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    Private Sub Initiarize()
        If (Me.Channel IsNot Nothing) AndAlso (OrdinaryNumber <> Me.Channel.Number) Then
            OrdinaryNumber = Me.Channel.Number
            Index = Channel.AccessIndexValue
        End If

        ' This read runs even when Channel is Nothing, and then uses whatever Index was left from
        ' before.
        InputTimingStatus = gVideoInput.VideoInput(Index)

        Me.RunActionInInvaliding(AddressOf SetControl)
    End Sub
    ''' <summary>
    ''' The handlers are detached before any Value or SelectedIndex is written, because those writes
    ''' raise ValueChanged and SelectedIndexChanged. If the handlers were attached, merely loading
    ''' the panel would send set commands back to the device.
    ''' </summary>
    Private Sub SetControl()
        Try
            Call RemoveEventHandler()
            Call ExistSignalMode()
            Call SignalTypeMode()
            Call BoardMode()

            ' cmbKeisoku index 0 becomes -1 in the @AIT command sent by btnAspect_Click.
            cmbKeisoku.SelectedIndex = 0

            ' SelectedIndex outside the list throws: cmbStart has items 0 to 2 and cmbKnown 0 to
            ' 1. The Finally below still re-adds the handlers, even when a step fails.
            cmbStart.SelectedIndex = InputTimingStatus.AutoStart
            cmbKnown.SelectedIndex = gVideoInput.AutoSignalCalc

        Catch ex As Exception
            ' Errors are only logged. Controls after the failing step keep their old state, but
            ' the Finally still reattaches the handlers.
            Console.WriteLine(ex.Message)
        Finally
            Call SetEventHandler()
        End Try
    End Sub
    ''' <summary>
    '''     入力信号の有無に応じてコントロールを変更する
    '''     Argument: None
    '''     Return:   None
    ''' </summary>
    Private Sub ExistSignalMode()
        ' The check uses the channel number rather than Index. With no signal, the numeric boxes
        ' are hidden but keep their previous values.
        If ExistInputSingnal(OrdinaryNumber) Then   ' (このカメラが有効ならば)
            LabelHTotal.Visible = True
            LabelHStart.Visible = True
            LabelHDisplay.Visible = True
            LabelVStart.Visible = True
            LabelVDisplay.Visible = True
            LabelDot1.Visible = True
            LabelDot2.Visible = True
            LabelDot3.Visible = True
            LabelLine1.Visible = True
            LabelLine2.Visible = True

            numHTotal.Visible = True
            numHStart.Visible = True
            numVStart.Visible = True
            numHWide.Visible = True
            numVWide.Visible = True

            ' NumericUpDown.Value throws when the value is outside Minimum to Maximum. The
            ' exception ends SetControl at this point and skips the signal-type, board and combo
            ' steps.
            numHTotal.Value = InputTimingStatus.HTotal
            numHStart.Value = InputTimingStatus.HStart
            numVStart.Value = InputTimingStatus.VStart
            numHWide.Value = InputTimingStatus.HDisplay
            numVWide.Value = InputTimingStatus.VDisplay

        Else   ' (このカメラが無効ならば)
            LabelHTotal.Visible = False
            LabelHStart.Visible = False
            LabelHDisplay.Visible = False
            LabelVStart.Visible = False
            LabelVDisplay.Visible = False
            LabelDot1.Visible = False
            LabelDot2.Visible = False
            LabelDot3.Visible = False
            LabelLine1.Visible = False
            LabelLine2.Visible = False

            numHTotal.Visible = False
            numHStart.Visible = False
            numVStart.Visible = False
            numHWide.Visible = False
            numVWide.Visible = False
        End If
    End Sub
    ''' <summary>
    '''     種別に応じてコントロールを変更する
    '''     Argument: None
    '''     Return : None
    ''' </summary>
    Private Sub SignalTypeMode()
        ' Only the exact strings "R" or "Y" in the first column enable the auto-adjust buttons and
        ' tracking. Any other value, including an empty one, disables them.
        Dim str As String = gGSS(Index, 0)
        If str = "R" OrElse str = "Y" Then      ' (信号がRGBまたはコンポジットならば)
            btnExc.Enabled = True             '    自動調整に連動するコントロールを有効にする
            btnAspect.Enabled = True
            LabelTracking.Visible = True
            numTrack.Visible = True

            numTrack.Value = InputTimingStatus.Trak
        Else                                ' (信号がRGB/コンポジット以外ならば)
            btnExc.Enabled = False            '    自動調整に連動するコントロールを無効にする
            btnAspect.Enabled = False
            LabelTracking.Visible = False
            numTrack.Visible = False
        End If
    End Sub
    ''' <summary>
    '''      ボードの状態に応じてコントロールを変更する
    '''      Argument: None
    '''      Return: None
    ''' </summary>
    Private Sub BoardMode()
        ' Integer division groups four indexes per board. For example, Index 5 gives 5 \ 4 = 1.
        ' Only an analog board enables the panel; digital or any other value disables the whole
        ' control, not just the analog group.
        Select Case gStatus.InWearing(Index \ 4)
            Case INPUT_DIGITAL
                grpAnalog.Visible = False
                Me.Enabled = False
            Case INPUT_ANALOG
                grpAnalog.Visible = True
                Me.Enabled = True
            Case Else
                grpAnalog.Visible = False
                Me.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Must stay paired with RemoveEventHandler. Calling AddHandler twice without a removal in
    ''' between would attach a handler twice and send each command twice.
    ''' </summary>
    Private Sub SetEventHandler()
        ' イベントハンドラを設定します
        AddHandler numHTotal.ValueChanged, AddressOf numHTotal_ValueChangedEvent
        AddHandler numHStart.ValueChanged, AddressOf numHStart_ValueChangedEvent
        AddHandler numHWide.ValueChanged, AddressOf numHWide_ValueChangedEvent
        AddHandler numVStart.ValueChanged, AddressOf numVStart_ValueChangedEvent
        AddHandler numVWide.ValueChanged, AddressOf numVWide_ValueChangedEvent
        AddHandler cmbStart.SelectedIndexChanged, AddressOf cmbStart_SelectedIndexChangedEvent
        AddHandler cmbKnown.SelectedIndexChanged, AddressOf cmbKnown_SelectedIndexChangedEvent
        AddHandler numTrack.ValueChanged, AddressOf numTrack_ValueChangedEvent
        AddHandler numHStart.GotFocus, AddressOf SetValueStartH
        AddHandler numHWide.GotFocus, AddressOf SetValueWideH
    End Sub
    ''' <summary>
    ''' RemoveHandler for a delegate that is not attached does nothing, so the first SetControl
    ''' call, made before any handler exists, is harmless.
    ''' </summary>
    Private Sub RemoveEventHandler()
        ' イベントハンドラを削除します
        RemoveHandler numHTotal.ValueChanged, AddressOf numHTotal_ValueChangedEvent
        RemoveHandler numHStart.ValueChanged, AddressOf numHStart_ValueChangedEvent
        RemoveHandler numHWide.ValueChanged, AddressOf numHWide_ValueChangedEvent
        RemoveHandler numVStart.ValueChanged, AddressOf numVStart_ValueChangedEvent
        RemoveHandler numVWide.ValueChanged, AddressOf numVWide_ValueChangedEvent
        RemoveHandler cmbStart.SelectedIndexChanged, AddressOf cmbStart_SelectedIndexChangedEvent
        RemoveHandler cmbKnown.SelectedIndexChanged, AddressOf cmbKnown_SelectedIndexChangedEvent
        RemoveHandler numTrack.ValueChanged, AddressOf numTrack_ValueChangedEvent
        RemoveHandler numHStart.GotFocus, AddressOf SetValueStartH
        RemoveHandler numHWide.GotFocus, AddressOf SetValueWideH
    End Sub
    ''' <summary>
    '''      [水平合計画素数]スピンボタンクリック処理
    '''      Arguments: sender   (I/O) イベント発生オブジェクト
    '''                 e        (I/ )
    '''      Return   : なし
    ''' </summary>
    Private Sub numHTotal_ValueChangedEvent(sender As Object, e As EventArgs)
        ' The command is the code, the channel number and the value, separated by commas. For
        ' example, channel 2 with the value 1344 gives "@SHT,2,1344". This handler has no Try, so
        ' a failure in the send leaves this method uncaught.
        Dim sendMessage As String = "@SHT," & CStr(OrdinaryNumber) & "," & CStr(numHTotal.Value)
        Dim str As String = mSendMessage(sendMessage, True, 3, False, True)
        InStr(str, sendMessage)  ' コマンドエコーバックコードは含まない
    End Sub
    ''' <summary>
    '''      [水平表示開始位置]スピンボタンクリック処理
    '''      Arguments: sender    (I/O) イベント発生オブジェクト
    '''                 e         (I/ )
    '''      Return   : なし
    ''' </summary>
    Private Sub numHStart_ValueChangedEvent(sender As Object, e As EventArgs)
        Dim sendMessage As String
        Try
            ' Same format as @SHT, with the horizontal start value.
            sendMessage = "@SHS," & CStr(OrdinaryNumber) & "," & CStr(numHStart.Value)
            Call mSendMessage(sendMessage, True, 3, False, True)
        Catch ex As Exception
            Console.WriteLine("numHStart_ValueChanged Error !!! = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    '''      [水平表示幅]スピンボタンクリック処理
    '''      Arguments: sender     (I/O) イベント発生オブジェクト
    '''                 e         (I/ )
    '''      Return   : なし
    ''' </summary>
    Private Sub numHWide_ValueChangedEvent(sender As Object, e As EventArgs)
        Dim sendMessage As String
        Try
            ' Same format, with the horizontal display width.
            sendMessage = "@SHD," & CStr(OrdinaryNumber) & "," & CStr(numHWide.Value)
            Call mSendMessage(sendMessage, True, 3, False, True)
        Catch ex As Exception
            Console.WriteLine("numHWide_ValueChanged Error !!! = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    '''      [垂直表示位置]スピンボタンクリック処理
    '''      Arguments: sender   (I/O) イベント発生オブジェクト
    '''                 e        (I/ )
    '''      Return   : なし
    ''' </summary>
    Private Sub numVStart_ValueChangedEvent(sender As Object, e As EventArgs)
        Dim sendMessage As String
        Dim str As String
        Try
            ' Same format, with the vertical start value.
            sendMessage = "@SVS," & CStr(OrdinaryNumber) & "," & CStr(numVStart.Value)
            str = mSendMessage(sendMessage, True, 3, False, True)

            InStr(str, sendMessage)              ' コマンドエコーバックコードは含まない
        Catch ex As Exception
            Console.WriteLine("numVStart_ValueChanged Error !!! = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    '''      [垂直表示幅]スピンボタンクリック処理
    '''      Arguments: sender   (I/O) イベント発生オブジェクト
    '''                 e        (I/ )
    '''      Return   : なし
    ''' </summary>
    Private Sub numVWide_ValueChangedEvent(sender As Object, e As EventArgs)
        Try
            ' The box stays disabled while the send and the @GVS read run, which blocks
            ' further edits while the device recalculates.
            numVWide.Enabled = False

            ' The vertical display width is sent first, and then @GVS asks for the vertical start,
            ' which may be changed by the new width.
            Dim sendMessage As String = "@SVD," & CStr(OrdinaryNumber) & "," & CStr(numVWide.Value)
            Dim str As String = mSendMessage(sendMessage, True, 3, False, True)
            InStr(str, sendMessage)             ' コマンドエコーバックコードは含まない

            ' VStartのチェック
            str = mSendMessage("@GVS", True, 3, True, True)
            ' A non-empty reply counts as success, and numVStart is reloaded from
            ' InputTimingStatus. An empty reply leaves numVStart as it was.
            If (str <> "") Then   ' VStartが取得できた
                mSetValue(numVStart, InputTimingStatus.VStart)
                numVWide.Enabled = True
                numVWide.Focus()
            End If

        Catch ex As Exception
            Console.WriteLine("numVWide_ValueChanged Error !!! = " & ex.Message)
        Finally
            ' Runs on every path, so the box is enabled again even when the @GVS reply was empty
            ' or an exception occurred.
            numVWide.Enabled = True
        End Try
    End Sub
    ''' <summary>
    '''     [実行]ボタンクリック処理
    '''     Arguments:  sender   (I/O) イベント発生オブジェクト
    '''                 e        (i/ )
    '''     Return   : None
    ''' </summary>
    Private Sub btnExc_Click(sender As Object, e As EventArgs) Handles btnExc.Click
        Dim sendMessage As String
        Dim receiveMessage As String
        Dim str As String
        Try
            ' タイムアウトが発生した場合は処理をスキップします
            If gTimeOutFlag Then
                ' Exit Sub inside Try still runs the Finally block, so btnExc is re-enabled even
                ' on this path.
                MsgBox(My.Resources.STR003, vbCritical)
                Exit Sub
            End If

            ' The label is shown and Refresh paints it before the send, which blocks the UI
            ' thread.
            lblInfo.Visible = True            '   表示設定中ならば実行を抑止する
            Refresh()
            btnExc.Enabled = False

            sendMessage = "@AIS," & CStr(OrdinaryNumber)
            ' Sends @AIS with the channel number. This and @AIT pass 15 where the plain set
            ' commands pass 3.
            receiveMessage = mSendMessage(sendMessage, True, 15, False, True)

            lblInfo.Visible = False           '   解除
            ' DoEvents lets the hidden label repaint before the message boxes that follow.
            Application.DoEvents()

            ' InStr returns the position of the echo, or 0. A non-zero position counts as True.
            ' For example, a reply containing "@AIS,2" counts as success for channel 2.
            If InStr(receiveMessage, sendMessage) Then
                Call GetCommandMe()            ' Vstart取得
                Call SetValueMe()              ' VStartセット
                Call SetValueMe2()
                MsgBox(My.Resources.STR080, vbInformation)              ' 「処理を終了しました」
            ElseIf InStr(receiveMessage, "@ERR,3") Then
                MsgBox(My.Resources.STR193, vbCritical)              ' エラーイベント発生
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR050, 3000)
            Else
                str = frmMainPanel.ToolStripStatusLabel1.Text
                ' Len of the status bar text is used as a Boolean, so an empty status text shows
                ' no message.
                If Len(str) Then MsgBox(str, vbCritical)
            End If
        Catch ex As Exception
            Console.WriteLine("btnExc_Click Error !!! = " & ex.Message)
        Finally

            btnExc.Enabled = True

        End Try
    End Sub
    Private Sub cmbKeisoku_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    '''     [アスペクト解析]ボタンクリック処理
    '''     Arguments:  sender   (I/O) イベント発生オブジェクト
    '''                 e        (i/ )
    '''     Return   : なし
    ''' </summary>
    Private Sub btnAspect_Click(sender As Object, e As EventArgs) Handles btnAspect.Click
        Dim sendMessage As String
        Dim receiveMessage As String

        Try
            ' タイムアウトが発生した場合は処理をスキップします
            If gTimeOutFlag Then
                MsgBox(My.Resources.STR003, vbCritical)
                Exit Sub
            End If

            lblInfo.Visible = True            '  表示設定中ならば実行を抑止する
            Refresh()

            ' The combo index is shifted down by one: index 0 sends -1 and index 2 sends 1. For
            ' example, channel 2 with index 0 gives "@AIT,2,-1".
            sendMessage = "@AIT," & CStr(OrdinaryNumber) & "," & CStr(cmbKeisoku.SelectedIndex - 1)
            receiveMessage = mSendMessage(sendMessage, True, 15, False, True)

            lblInfo.Visible = False           '   解除

            ' Here the completion message comes before the values are reread, the reverse of
            ' btnExc_Click.
            If InStr(receiveMessage, sendMessage) Then
                MsgBox(My.Resources.STR080, vbInformation)              ' 「処理を終了しました」
                Call GetCommandMe()           ' Vstart取得
                Call SetValueMe()             ' VStartセット
                Call SetValueMe2()
            ElseIf InStr(receiveMessage, "@ERR,3") Then
                MsgBox(My.Resources.STR193, vbCritical)              ' エラーイベント発生
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR050, 3000)
            Else
                Dim str As String = frmMainPanel.ToolStripStatusLabel1.Text
                If Len(str) Then MsgBox(str, vbCritical)
            End If

        Catch ex As Exception
            Console.WriteLine("btnAspect_Click Error !!! = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    '''     [開始タイミング]コンボボックス選択処理
    '''     Arguments:  sender   (I/O) イベント発生オブジェクト
    '''                 e        (i/ )
    '''     Return   : なし
    ''' </summary>
    Private Sub cmbStart_SelectedIndexChangedEvent(sender As Object, e As EventArgs)
        Dim sendMessage As String
        Try
            cmbStart.Enabled = False           '   [開始タイミング]コンボボックスを無効にする
            ' Sends the selected index as the start-timing value. If mSendMessage throws, the
            ' Catch only logs, so the box is left disabled.
            sendMessage = "@SIS," & CStr(OrdinaryNumber) & "," & CStr(cmbStart.SelectedIndex)
            Call mSendMessage(sendMessage, True, 3, False, True)
            cmbStart.Enabled = True            '   [開始タイミング]コンボボックスを有効にする
            cmbStart.Select()
        Catch ex As Exception
            Console.WriteLine("cmbStart_SelectedIndexChanged Error !!! = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    '''     [信号方式]コンボボックス選択処理
    '''     Arguments:  sender   (I/O) イベント発生オブジェクト
    '''                 e        (i/ )
    '''     Return   : なし
    ''' </summary>
    Private Sub cmbKnown_SelectedIndexChangedEvent(sender As Object, e As EventArgs)
        Dim sendMessage As String
        Try
            cmbKnown.Enabled = False           '   [信号方式]コンボボックスを無効にする
            ' Carries no channel number, which matches AutoSignalCalc being read from gVideoInput
            ' as a whole rather than from the per-port record.
            sendMessage = "@SSM," & CStr(cmbKnown.SelectedIndex)
            Call mSendMessage(sendMessage, True, 3, False, True)
            cmbKnown.Enabled = True            '   [信号方式]コンボボックスを有効にする
            cmbKnown.Select()
        Catch ex As Exception
            Console.WriteLine("cmbKnown_SelectedIndexChanged Error !!! = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    '''     [Tracking]スピンボックス数値変更処理
    '''     Arguments:  sender   (I/O) イベント発生オブジェクト
    '''                 e        (i/ )
    '''     Return   : なし
    ''' </summary>
    Private Sub numTrack_ValueChangedEvent(sender As Object, e As EventArgs)
        Dim sendMessage As String
        Try
            numTrack.Enabled = False
            ' Same format as the other set commands, with the tracking value.
            sendMessage = "@STK," & CStr(OrdinaryNumber) & "," & CStr(numTrack.Value)
            Call mSendMessage(sendMessage, True, 3, False, True)
            numTrack.Enabled = True
            numTrack.Select()
        Catch ex As Exception
            Console.WriteLine("numTrack_ValueChanged Error !!! = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    '''     Vstartの取得と表示
    '''     Arguments: なし
    '''     Return: なし
    ''' </summary>
    Private Sub GetCommandMe()
        ' Issues the five get commands in a fixed order and stops at the first empty reply, so
        ' later values are not requested. The replies are not parsed here. The fourth argument is
        ' True only for these get commands and for @GVS above.
        Dim str As String
        str = mSendMessage("@GHT", True, 3, True, True)
        If str = "" Then Exit Sub
        str = mSendMessage("@GHS", True, 3, True, True)
        If str = "" Then Exit Sub
        str = mSendMessage("@GHD", True, 3, True, True)
        If str = "" Then Exit Sub
        str = mSendMessage("@GVS", True, 3, True, True)
        If str = "" Then Exit Sub

        str = mSendMessage("@GVD", True, 3, True, True)
        If str = "" Then Exit Sub
    End Sub
    ''' <summary>
    '''     SetValueMe2
    '''     Arguments: なし
    '''     Return: なし
    ''' </summary>
    Private Sub SetValueMe2()
        ' The handlers are attached at this point. A ComboBox raises SelectedIndexChanged only
        ' when the index actually changes, so a changed value here sends @SIS or @SSM back to the
        ' device.
        cmbStart.SelectedIndex = InputTimingStatus.AutoStart
        cmbKnown.SelectedIndex = gVideoInput.AutoSignalCalc
        mSetValue(numTrack, InputTimingStatus.Trak)

    End Sub
    ''' <summary>
    '''     VStartの表示
    '''     Arguments: なし
    '''     Return: なし
    ''' </summary>
    Private Sub SetValueMe()
        ' Reloads all five timing boxes from InputTimingStatus, with HTotal first.
        mSetValue(numHTotal, InputTimingStatus.HTotal)
        mSetValue(numHStart, InputTimingStatus.HStart)
        mSetValue(numHWide, InputTimingStatus.HDisplay)
        mSetValue(numVStart, InputTimingStatus.VStart)
        mSetValue(numVWide, InputTimingStatus.VDisplay)
    End Sub
    ''' <summary>
    '''     水平表示開始位置設定上限設定
    ''' </summary>
    Private Sub SetValueStartH(sender As Object, e As EventArgs)
        ' Run on focus, so the limit follows the current total and width. For example, 1344 - 1024
        ' gives a maximum of 320. If the difference is below 64, Maximum is set first and
        ' NumericUpDown pulls Minimum down with it; the next line then raises both to 64. Lowering
        ' Maximum below the current Value clamps Value, which raises ValueChanged and sends @SHS.
        numHStart.Maximum = numHTotal.Value - numHWide.Value
        numHStart.Minimum = 64
    End Sub
    ''' <summary>
    '''     水平表示幅設定上限設定
    ''' </summary>
    Private Sub SetValueWideH(sender As Object, e As EventArgs)
        ' Leaves room for the smallest start of 64. For example, a total of 1344 allows a width of
        ' up to 1280.
        numHWide.Maximum = numHTotal.Value - 64
        numHStart.Minimum = 64
    End Sub
End Class
End Namespace
