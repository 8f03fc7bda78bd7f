' Shows the stored settings of one channel in combo boxes, a spin box, radio buttons and a button,
' and turns each user change into a text command of the form "@XXX,channel,value" that is passed
' to mSendMessage. Index chooses which Output entry and which OutWearing slot are read.
' OrdinaryNumber is the channel number written into every command, and both change only when a
' Channel with a different Number is assigned. Constructing the panel or setting Channel runs
' Initialize, which runs ReLoad. ReLoad detaches every change handler while it copies values into
' the controls and then reattaches them, so those assignments are not sent back as commands.
Imports System.ComponentModel
Namespace TordaFen
Public Class PanelOutputSetting
    Implements IFromChannel
    Private _Channel As Channel
    ''' <summary>
    ''' Position of this channel's entry in Output, also divided by 4 to pick the OutWearing slot.
    ''' It starts at 0, so a panel with no Channel shows entry 0.
    ''' </summary>
    Private Index As Integer = 0
    ''' <summary>
    ''' Channel number put into every command, and the value Initialize compares with
    ''' Channel.Number. Because it starts at 1, assigning a Channel whose Number is 1 leaves Index
    ''' at 0 instead of reading AccessIndexValue.
    ''' </summary>
    Private OrdinaryNumber As Integer = 1

    ''' <summary>
    ''' Initialize must follow InitializeComponent because it writes into the designer-created
    ''' controls; with no Channel yet it loads entry 0 of Output.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initialize()
    End Sub

    ''' <summary>
    ''' Hidden from the designer's property grid, so the channel is only ever set from code.
    ''' </summary>
    <Browsable(False)>
    <DesignOnly(False)>
    Public Property Channel As Channel Implements IFromChannel.Channel
        Get
            Return _Channel
        End Get
        Set(value As Channel)
            Me._Channel = value
            ' Every assignment reloads the controls, even when the same channel is assigned again.
            Initialize()
        End Set
    End Property

    ''' <summary>
    ''' Loading sets SelectedIndex, Value and Checked, which raise change events; with the handlers
    ''' detached, none of those events reach the send methods. The Finally reattaches the handlers
    ''' even when loading throws part way.
    ''' </summary>
    Public Sub ReLoad()
        RemoveEventHandler()
        Try
            LoadOutputSetting()
        Finally
            SetEventHandler()
        End Try
    End Sub

    ''' <summary>
    ''' Errors are swallowed here. If a stored value is out of range for its control, loading stops
    ''' part way, but ReLoad still reattaches the handlers, so the panel keeps sending changes.
    ''' </summary>
    Private Sub Initialize()
        Try
            If Me.Channel IsNot Nothing Then
                ' Index and OrdinaryNumber are refreshed only when the number differs, so
                ' reassigning a channel with the same Number keeps the earlier Index.
                If Me.OrdinaryNumber <> Me.Channel.Number Then
                    Me.Index = Me.Channel.AccessIndexValue
                    Me.OrdinaryNumber = Me.Channel.Number
                End If
            End If
            ReLoad()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The numHDCPRetryCount handler is removed twice, but removing a delegate that is not attached
    ''' has no effect. btnHDCP_Click is also wired by its Handles clause. This removal takes that
    ''' delegate off, and SetEventHandler adds one back, so after each ReLoad a click runs it once.
    ''' </summary>
    Private Sub RemoveEventHandler()
        RemoveHandler optRetryAlways.CheckedChanged, AddressOf optRetryAlways_CheckedChangedEvent
        RemoveHandler optRetryCount.CheckedChanged, AddressOf optRetryCount_CheckedChangedEvent
        RemoveHandler optRetryNone.CheckedChanged, AddressOf optRetryNone_CheckedChangedEvent
        RemoveHandler numHDCPRetryCount.ValueChanged, AddressOf numHDCPRetryCount_ValueChangedEvent
        RemoveHandler cmbEqualizer.SelectedIndexChanged, AddressOf cmbEqualizer_SelectedIndexChangedEvent
        RemoveHandler cmbOutputMode.SelectedIndexChanged, AddressOf cmbOutputMode_SelectedIndexChangedEvent
        RemoveHandler cmbSyncOutput.SelectedIndexChanged, AddressOf cmbSyncOutput_SelectedIndexChangedEvent
        RemoveHandler cmbVideoOutput.SelectedIndexChanged, AddressOf cmbVideoOutput_SelectedIndexChangedEvent
        RemoveHandler cmbVideoSwitching.SelectedIndexChanged, AddressOf cmbVideoSwitching_SelectedIndexChangedEvent
        RemoveHandler numSwitchingSpeed.ValueChanged, AddressOf numSwitchingSpeed_ValueChangedEvent
        RemoveHandler cmbHDCPOutputMode.SelectedIndexChanged, AddressOf cmbHDCPOutputMode_SelectedIndexChangedEvent
        RemoveHandler numHDCPRetryCount.ValueChanged, AddressOf numHDCPRetryCount_ValueChangedEvent
        RemoveHandler btnHDCP.Click, AddressOf btnHDCP_Click
    End Sub

    Private Sub SetEventHandler()
        AddHandler optRetryAlways.CheckedChanged, AddressOf optRetryAlways_CheckedChangedEvent
        AddHandler optRetryCount.CheckedChanged, AddressOf optRetryCount_CheckedChangedEvent
        AddHandler optRetryNone.CheckedChanged, AddressOf optRetryNone_CheckedChangedEvent
        AddHandler numHDCPRetryCount.ValueChanged, AddressOf numHDCPRetryCount_ValueChangedEvent
        AddHandler cmbEqualizer.SelectedIndexChanged, AddressOf cmbEqualizer_SelectedIndexChangedEvent
        AddHandler cmbOutputMode.SelectedIndexChanged, AddressOf cmbOutputMode_SelectedIndexChangedEvent
        AddHandler cmbSyncOutput.SelectedIndexChanged, AddressOf cmbSyncOutput_SelectedIndexChangedEvent
        AddHandler cmbVideoOutput.SelectedIndexChanged, AddressOf cmbVideoOutput_SelectedIndexChangedEvent
        AddHandler cmbVideoSwitching.SelectedIndexChanged, AddressOf cmbVideoSwitching_SelectedIndexChangedEvent
        AddHandler numSwitchingSpeed.ValueChanged, AddressOf numSwitchingSpeed_ValueChangedEvent
        AddHandler cmbHDCPOutputMode.SelectedIndexChanged, AddressOf cmbHDCPOutputMode_SelectedIndexChangedEvent
        AddHandler btnHDCP.Click, AddressOf btnHDCP_Click
    End Sub

    ''' <summary>
    ''' SetBoardMode and LoadVideoSwitching run first. The items of cmbVideoSwitching must exist
    ''' before its SelectedIndex is set, because a ComboBox throws for an index at or beyond its
    ''' item count.
    ''' </summary>
    Private Sub LoadOutputSetting()
        'MODE
        SetBoardMode()
        'リスト
        LoadVideoSwitching(Me.cmbVideoSwitching)
        '値を設定
        '0-based
        Me.cmbEqualizer.SelectedIndex = Output(Me.Index).Equalizer
        Me.cmbOutputMode.SelectedIndex = Output(Me.Index).OutputMode
        Me.cmbSyncOutput.SelectedIndex = Output(Me.Index).SyncOutput
        Me.cmbVideoOutput.SelectedIndex = Output(Me.Index).VideoOutput
        Me.cmbVideoSwitching.SelectedIndex = Output(Me.Index).VideoSwitching
        mSetValue(Me.numSwitchingSpeed, Output(Me.Index).SwitchingSpeed)
        Me.cmbHDCPOutputMode.SelectedIndex = Output(Me.Index).HDCPOutputMode

        ' -1 and 0 map to their own radio buttons, and any other number selects the count option.
        ' Only a positive number is copied into numHDCPRetryCount, so a stored -3 checks the count
        ' option but leaves the spin box at its previous value.
        Select Case Output(Me.Index).HDCPRetryCount
            Case -1
                Me.optRetryAlways.Checked = True
                Me.numHDCPRetryCount.Enabled = False
            Case 0
                Me.optRetryNone.Checked = True
                Me.numHDCPRetryCount.Enabled = False
            Case Else
                Me.optRetryCount.Checked = True
                Me.numHDCPRetryCount.Enabled = True
                If Output(Me.Index).HDCPRetryCount > 0 Then
                    Me.numHDCPRetryCount.Value = CDec(Output(Me.Index).HDCPRetryCount)
                End If
        End Select
        ' Index \ 4 is integer division, so indexes 0 to 3 read slot 0 and index 6 reads slot 1. A
        ' negative slot value disables the whole panel.
        If gStatus.OutWearing(Me.Index \ 4) < 0 Then
            Me.Enabled = False
        Else
            Me.Enabled = True
        End If
    End Sub

    Private Sub SetBoardMode()
        ' Only OutputBoard.Degital shows the panel; Analog and any other value hide it. This runs
        ' before the values load, so a hidden panel is still filled.
        Select Case gStatus.OutWearing(Me.Index \ 4)
            Case OutputBoard.Degital
                Me.Visible = True
            Case OutputBoard.Analog
                Me.Visible = False
            Case Else
                Me.Visible = False
        End Select
    End Sub

    Private Sub LoadVideoSwitching(ByVal pComboBox As ComboBox)
        With pComboBox
            ' Clearing first keeps repeated ReLoad calls from stacking duplicate items. It also
            ' leaves no selection until LoadOutputSetting sets SelectedIndex.
            .Items.Clear()
            .Items.Add(My.Resources.STR084)
            .Items.Add(My.Resources.STR085)
            .Items.Add(My.Resources.STR086)
        End With
    End Sub

    '---------INIでの出力値---------
    'EQUALIZER
    '0:JAPAN
    '1:U.S.A.2
    '2:U.S.A.1
    '3:CUSTOMER

    'VIDEO OUTPUT
    '0:OFF
    '1:SIGNAL
    '2:FREEZE

    'SYNC OUTPUT
    '0:WHITE
    '1:VERTICAL

    'VIDEO SWITHING
    '0:HARD
    '1:BLACK
    '2:FREEZE

    'SWITCHING SPEED
    '単位(1s=1000ms)
    'レンジ 100〜2000ms、10単位で切り捨て

    'HDCP OUTPUT
    '0:MIRROR
    '1:THRU
    '2:STANDBY

    'HDCP RETRY COUNT
    '0〜で最後の数値でない限り数値の入力有効
    '0:NONE
    '-1:ALWAYS

    Private Sub cmbEqualizer_SelectedIndexChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Unlike the other combo handlers, this one detaches every handler for the whole send, so
        ' no other control's change is sent while the equalizer command is being handled.
        ' SetEventHandler at the end restores them.
        RemoveEventHandler()
        '選択不可にする
        Me.cmbEqualizer.Enabled = False
        ' The combo is disabled while the send call runs and re-enabled after it returns. Select
        ' then gives it focus back, since disabling a focused control moves focus elsewhere.
        SEQSend(Me.OrdinaryNumber, Me.cmbEqualizer)
        '選択不可を解除
        Me.cmbEqualizer.Enabled = True
        Me.cmbEqualizer.Select()
        SetEventHandler()
    End Sub

    Private Sub cmbOutputMode_SelectedIndexChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        '選択不可にする
        Me.cmbOutputMode.Enabled = False
        ' Sends the new zero-based position. For example, channel 2 with the second item selected
        ' gives "@SDM,2,1".
        SDMSend(Me.OrdinaryNumber, Me.cmbOutputMode)
        '選択不可を解除
        Me.cmbOutputMode.Enabled = True
        Me.cmbOutputMode.Select()
    End Sub

    Private Sub cmbSyncOutput_SelectedIndexChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        '選択不可にする
        Me.cmbSyncOutput.Enabled = False
        SUYSend(Me.OrdinaryNumber, Me.cmbSyncOutput)
        '選択不可を解除
        Me.cmbSyncOutput.Enabled = True
        Me.cmbSyncOutput.Select()
    End Sub

    Private Sub cmbVideoOutput_SelectedIndexChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        '選択不可にする
        Me.cmbVideoOutput.Enabled = False
        SBOSend(Me.OrdinaryNumber, Me.cmbVideoOutput)
        '選択不可を解除
        Me.cmbVideoOutput.Enabled = True
        Me.cmbVideoOutput.Select()
    End Sub

    Private Sub cmbVideoSwitching_SelectedIndexChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        '選択不可にする
        Me.cmbVideoSwitching.Enabled = False
        SFFSend(Me.OrdinaryNumber, Me.cmbVideoSwitching)
        '選択不可を解除
        Me.cmbVideoSwitching.Enabled = True
        Me.cmbVideoSwitching.Select()
    End Sub

    Private Sub numSwitchingSpeed_ValueChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        '選択不可にする
        Me.numSwitchingSpeed.Enabled = False
        ' This truncates to a multiple of 10 within the designer range of 100 to 2000, so a typed
        ' 1237 becomes 1230 before it is sent. This handler is detached while Value is assigned,
        ' so the assignment does not raise ValueChanged into it again.
        RemoveHandler numSwitchingSpeed.ValueChanged, AddressOf numSwitchingSpeed_ValueChangedEvent
        Me.numSwitchingSpeed.Value = Fix(Me.numSwitchingSpeed.Value / 10) * 10
        AddHandler numSwitchingSpeed.ValueChanged, AddressOf numSwitchingSpeed_ValueChangedEvent
        ' The truncated value is what gets sent, not the one the user typed.
        SFTSend(Me.OrdinaryNumber, Me.numSwitchingSpeed)
        '選択不可を解除
        Me.numSwitchingSpeed.Enabled = True
        Me.numSwitchingSpeed.Focus()
    End Sub

    Private Sub cmbHDCPOutputMode_SelectedIndexChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        '選択不可にする
        Me.cmbHDCPOutputMode.Enabled = False
        SENSend(Me.OrdinaryNumber, Me.cmbHDCPOutputMode)
        '選択不可を解除
        Me.cmbHDCPOutputMode.Enabled = True
        Me.cmbHDCPOutputMode.Select()
    End Sub

    Private Sub numHDCPRetryCount_ValueChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A change in the spin box is sent only while the count option is selected; with
            ' Always or None checked, nothing is sent. Exceptions raised inside this block are
            ' discarded.
            If optRetryCount.Checked Then
                'コントローラー使用不能
                Me.numHDCPRetryCount.Enabled = False
                ' 値送信
                SHRSend(Me.OrdinaryNumber, CInt(Me.numHDCPRetryCount.Value))
                'コントローラー使用可能
                Me.numHDCPRetryCount.Enabled = True
                Me.numHDCPRetryCount.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' HAUSend asks for confirmation first, so the button also stays disabled while that message
    ''' box is open.
    ''' </summary>
    Private Sub btnHDCP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHDCP.Click
        'HDCPコネクションを確立する
        'コントローラー使用不能
        Me.btnHDCP.Enabled = False
        ' 値送信
        HAUSend(Me.OrdinaryNumber)
        'コントローラー使用可能
        Me.btnHDCP.Enabled = True
        Me.btnHDCP.Select()
    End Sub


    '0-based
    'イコライザーの設定を伝送する　書式@SEQ,ch,value<CR>value:(0-based)
    Private Function SEQSend(ByVal pCh As Integer, ByVal pControl As ComboBox) As String
        Dim Value As String
        Dim Command As String
        ' SelectedIndex is zero-based, so channel 3 with the third item selected gives "@SEQ,3,2".
        ' The reply from mSendMessage is returned, but the handlers ignore it.
        Command = "@SEQ," & pCh & "," & pControl.SelectedIndex
        Value = mSendMessage(Command, True, 3, True, True)
        SEQSend = Value
    End Function

    Private Function SDMSend(ByVal pCh As Integer, ByVal pControl As ComboBox) As String
        Dim Value As String
        Dim Command As String
        Command = "@SDM," & pCh & "," & pControl.SelectedIndex
        Value = mSendMessage(Command, True, 3, True, True)
        SDMSend = Value
    End Function

    Private Function SDCSend(ByVal pCh As Integer, ByVal pControl As ComboBox) As String
        Dim Value As String
        Dim Command As String
        ' Same form as the other combo senders: "@SDC,channel,position".
        Command = "@SDC," & pCh & "," & pControl.SelectedIndex
        Value = mSendMessage(Command, True, 3, True, True)
        SDCSend = Value
    End Function

    Private Function SUYSend(ByVal pCh As Integer, ByVal pControl As ComboBox) As String
        Dim Value As String
        Dim Command As String
        Command = "@SUY," & pCh & "," & pControl.SelectedIndex
        Value = mSendMessage(Command, True, 3, True, True)
        SUYSend = Value
    End Function

    Private Function SBOSend(ByVal pCh As Integer, ByVal pControl As ComboBox) As String
        Dim Value As String
        Dim Command As String
        Command = "@SBO," & pCh & "," & pControl.SelectedIndex
        Value = mSendMessage(Command, True, 3, True, True)
        SBOSend = Value
    End Function

    Private Function SFFSend(ByVal pCh As Integer, ByVal pControl As ComboBox) As String
        Dim Value As String
        Dim Command As String
        Command = "@SFF," & pCh & "," & pControl.SelectedIndex
        Value = mSendMessage(Command, True, 3, True, True)
        SFFSend = Value
    End Function

    Private Function SFTSend(ByVal pCh As Integer, ByVal pControl As NumericUpDown) As String
        Dim Value As String
        Dim Command As String
        ' Value is a Decimal and is written in its displayed form, so a truncated speed of 1230 on
        ' channel 1 gives "@SFT,1,1230".
        Command = "@SFT," & pCh & "," & pControl.Value
        Value = mSendMessage(Command, True, 3, True, True)
        SFTSend = Value
    End Function

    Private Function SWCSend(ByVal pCh As Integer, ByVal pControl As PictureBox, ByVal pSwitching As ComboBox) As String
        Dim Value As String = ""
        Dim Command As String
        'SWC送信
        Command = "@SWC," & pCh & "," & pControl.BackColor.R & "," & pControl.BackColor.G & "," & pControl.BackColor.B
        Value = mSendMessage(Command, True, 3, True, True)
        SWCSend = Value
    End Function

    Private Function SENSend(ByVal pCh As Integer, ByVal pControl As ComboBox) As String
        Dim Value As String
        Dim Command As String
        Command = "@SEN," & pCh & "," & pControl.SelectedIndex
        Value = mSendMessage(Command, True, 3, True, True)
        SENSend = Value
    End Function

    Private Function SHRSend(ByVal pCh As Integer, ByVal pCount As Integer) As String
        Dim Value As String = ""
        Dim Command As String
        ' Unlike the other senders, this one catches failures and returns an empty string, so the
        ' radio-button handlers can call it without their own Try.
        Try
            ' pCount follows the retry encoding: -1 for always, 0 for none, and a positive number
            ' for the count. For example, always on channel 1 gives "@SHR,1,-1".
            Command = "@SHR," & pCh & "," & pCount
            Value = mSendMessage(Command, True, 3, True, True)
        Catch ex As Exception
        End Try
        SHRSend = Value
    End Function

    Private Function SCESend(ByVal pCh As Integer, ByVal pControl As ComboBox) As String
        Dim Value As String
        Dim Command As String
        Command = "@SCE," & pCh & "," & pControl.SelectedIndex
        Value = mSendMessage(Command, True, 3, True, True)
        SCESend = Value
    End Function

    Private Function SVOSend(ByVal pCh As Integer, ByVal pValue As Integer) As String
        Dim Value As String
        Dim Command As String
        ' pValue is written as given, with no range check here.
        Command = "@SVO," & pCh & "," & pValue
        Value = mSendMessage(Command, True, 3, True, True)
        SVOSend = Value
    End Function

    Private Function HAUSend(ByVal pCh As Integer) As String
        Dim Value As String = ""
        Dim Command As String
        ' Any answer other than Cancel goes ahead; Cancel sends nothing and returns an empty
        ' string.
        If MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Cancel Then
            Command = "@HAU," & pCh
            Value = mSendMessage(Command, True, 3, False, True)
            ' InStr returns 0 when the text is absent, so the success message appears only when
            ' the reply contains the sent command, such as "@HAU,4".
            If InStr(Value, Command) <> 0 Then
                MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
            End If
        End If
        HAUSend = Value
    End Function

    Private Function SFLSend(ByVal pValue As Integer) As String
        Dim Value As String
        Dim Command As String
        ' This command carries no channel number, only the value, e.g. "@SFL,5".
        Command = "@SFL," & pValue
        Value = mSendMessage(Command, True, 3, True, True)
        SFLSend = Value
    End Function

    ''' <summary>
    ''' CheckedChanged fires both when this button is checked and when it is unchecked, and the
    ''' command is sent only when it is checked.
    ''' </summary>
    Private Sub optRetryAlways_CheckedChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.optRetryAlways.Checked Then
            Me.numHDCPRetryCount.Enabled = False
            SHRSend(Me.OrdinaryNumber, -1)
        End If
    End Sub

    ''' <summary>
    ''' This handler sends only on check, using whatever count the spin box holds at that moment.
    ''' </summary>
    Private Sub optRetryCount_CheckedChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.optRetryCount.Checked Then
            Me.numHDCPRetryCount.Enabled = True
            SHRSend(Me.OrdinaryNumber, CInt(Me.numHDCPRetryCount.Value))
        Else
            ' Unchecking happens when another retry option is chosen. The spin box is disabled
            ' without sending, because the newly checked button's handler sends its own value.
            Me.numHDCPRetryCount.Enabled = False
        End If
    End Sub

    Private Sub optRetryNone_CheckedChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Sends 0, the encoding for no retries. When LoadOutputSetting checks this button, nothing
        ' is sent, because the handlers are detached at that point.
        If Me.optRetryNone.Checked Then
            Me.numHDCPRetryCount.Enabled = False
            SHRSend(Me.OrdinaryNumber, 0)
        End If
    End Sub

    Private Sub PanelOutputSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
