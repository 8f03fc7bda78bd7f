' A settings panel for one output channel reads that channel's stored output settings into its
' controls and sends each user change to the device as a comma-separated command string that
' starts with "@". Setting ChannelNumber reruns Initialize, which fills the CEC and connector
' lists and then calls ReLoad. ReLoad detaches the control event handlers, copies values from
' Output(Index) into the controls, applies the enable rules for the machine type and
' gVideoFunction.ModeSelect, and reattaches the handlers. Detaching first stops the code's own
' SelectedIndex, Value and Checked assignments from sending commands back. The 1-based channel
' number goes into every command, while Index is used only for the Output and gStatus lookups.
Namespace TordaFen
Public Class PanelOutputSetting2

#Region "クラス定数"
#End Region

#Region "クラス変数"
    ''' <summary>
    ''' Channel number as it appears in outgoing commands, starting at 1; Index derives the lookup
    ''' position from it.
    ''' </summary>
    Private Property _ChannelNumber As Integer = 1
#End Region

#Region "コンストラクタ"
    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first because Initialize fills and reads the designer
        ' controls; a newly built panel therefore loads channel 1 until ChannelNumber is set.
        Initialize()
    End Sub
#End Region

#Region "クラスプロパティ"
    Public Property ChannelNumber() As Integer
        Get
            Return _ChannelNumber
        End Get
        Set(ByVal Value As Integer)
            ' The field is assigned before Initialize because Index, the enable rules and every
            ' sender read it; any assignment reloads the panel, even one that repeats the current
            ' value.
            _ChannelNumber = Value
            Initialize()
        End Set
    End Property
    Public ReadOnly Property Index() As Integer
        Get
            ' OrdinaryNumberToIndex converts the channel number into the subscript used for
            ' Output(...) and, after integer division by 4, for gStatus.OutWearing(...).
            Return _ChannelNumber.OrdinaryNumberToIndex()
        End Get
    End Property
#End Region

#Region "パブリックメソッド"
    '再読み込み
    Public Sub ReLoad()
        RemoveEventHandler() '登録されているコントロールイベントの解除
        Try
            ' An exception from the load still propagates out of ReLoad, but the Finally block
            ' applies the enable rules and reattaches the handlers first, so the panel does not
            ' stay detached.
            LoadOutputSetting() '出力設定データ読込み、コントロール内容への反映
        Finally
            ChangeEnableControls() '機種・映像機能毎の利／不可へのコントロールの変更
            SetEventHandler() '登録されていないコントロールイベントの登録
        End Try
    End Sub
#End Region

#Region "プライベートメソッド"
    '初期化
    Private Sub Initialize()
        ' Exceptions are swallowed here. If a stored value is outside a combo box's item range,
        ' loading stops at that point, but the control states and event handlers are still
        ' applied by ReLoad.
        Try
            InitControls() 'コントロールの初期値設定
            ReLoad() '再読込み
        Catch ex As Exception
        End Try
    End Sub

    'イベントハンドラの登録解除
    Private Sub RemoveEventHandler()
        ' Removing a handler that is not attached does nothing in VB, so this can safely run
        ' before the first SetEventHandler. btnHDCP1, btnWipColor1 and
        ' cmbDeepColorOutput1_SelectedIndexChanged are wired with Handles and are not part of this
        ' pair.
        RemoveHandler optRetryAlways1.CheckedChanged, AddressOf optRetryAlways_CheckedChangedEvent
        RemoveHandler optRetryCount1.CheckedChanged, AddressOf optRetryCount_CheckedChangedEvent
        RemoveHandler optRetryNone1.CheckedChanged, AddressOf optRetryNone_CheckedChangedEvent
        RemoveHandler numHDCPRetryCount1.ValueChanged, AddressOf numHDCPRetryCount_ValueChangedEvent
        RemoveHandler cmbEqualizer1.SelectedIndexChanged, AddressOf cmbEqualizer_SelectedIndexChangedEvent
        RemoveHandler cmbOutputMode1.SelectedIndexChanged, AddressOf cmbOutputMode_SelectedIndexChangedEvent
        RemoveHandler cmbDeepColorOutput1.SelectedIndexChanged, AddressOf cmbDeepColorOutput_SelectedIndexChangedEvent
        RemoveHandler cmbSyncOutput1.SelectedIndexChanged, AddressOf cmbSyncOutput_SelectedIndexChangedEvent
        RemoveHandler cmbVideoOutput1.SelectedIndexChanged, AddressOf cmbVideoOutput_SelectedIndexChangedEvent
        RemoveHandler cmbVideoSwitching1.SelectedIndexChanged, AddressOf cmbVideoSwitching_SelectedIndexChangedEvent
        RemoveHandler numSwitchingSpeed1.ValueChanged, AddressOf numSwitchingSpeed_ValueChangedEvent
        RemoveHandler cmbHDCPOutputMode1.SelectedIndexChanged, AddressOf cmbHDCPOutputMode_SelectedIndexChangedEvent
        RemoveHandler cmbCECConnect1.SelectedIndexChanged, AddressOf cmbCECConnect_SelectedIndexChangedEvent
        RemoveHandler cmbOutputConnector1.SelectedIndexChanged, AddressOf cmbOutputConnector1_SelectedIndexChangedEvent
        RemoveHandler cmbHDBaseTLongReachMode.SelectedIndexChanged, AddressOf cmbHDBaseTLongReachMode_SelectedIndexChangedEvent
    End Sub

    'イベントハンドラの登録
    Private Sub SetEventHandler()
        ' Each call must follow a RemoveEventHandler, because AddHandler on an attached handler
        ' adds a second subscription and every change would then be sent twice.
        AddHandler optRetryAlways1.CheckedChanged, AddressOf optRetryAlways_CheckedChangedEvent
        AddHandler optRetryCount1.CheckedChanged, AddressOf optRetryCount_CheckedChangedEvent
        AddHandler optRetryNone1.CheckedChanged, AddressOf optRetryNone_CheckedChangedEvent
        AddHandler numHDCPRetryCount1.ValueChanged, AddressOf numHDCPRetryCount_ValueChangedEvent
        AddHandler cmbEqualizer1.SelectedIndexChanged, AddressOf cmbEqualizer_SelectedIndexChangedEvent
        AddHandler cmbOutputMode1.SelectedIndexChanged, AddressOf cmbOutputMode_SelectedIndexChangedEvent
        AddHandler cmbDeepColorOutput1.SelectedIndexChanged, AddressOf cmbDeepColorOutput_SelectedIndexChangedEvent
        AddHandler cmbSyncOutput1.SelectedIndexChanged, AddressOf cmbSyncOutput_SelectedIndexChangedEvent
        AddHandler cmbVideoOutput1.SelectedIndexChanged, AddressOf cmbVideoOutput_SelectedIndexChangedEvent
        AddHandler cmbVideoSwitching1.SelectedIndexChanged, AddressOf cmbVideoSwitching_SelectedIndexChangedEvent
        AddHandler numSwitchingSpeed1.ValueChanged, AddressOf numSwitchingSpeed_ValueChangedEvent
        AddHandler cmbHDCPOutputMode1.SelectedIndexChanged, AddressOf cmbHDCPOutputMode_SelectedIndexChangedEvent
        AddHandler cmbCECConnect1.SelectedIndexChanged, AddressOf cmbCECConnect_SelectedIndexChangedEvent
        AddHandler cmbOutputConnector1.SelectedIndexChanged, AddressOf cmbOutputConnector1_SelectedIndexChangedEvent
        AddHandler cmbHDBaseTLongReachMode.SelectedIndexChanged, AddressOf cmbHDBaseTLongReachMode_SelectedIndexChangedEvent
    End Sub

    '機種・映像機能毎の利／不可へのコントロールの変更
    Private Sub ChangeEnableControls()
        ' Only machine types that fall in the IXMETOR_6203 To IXMETOR_6208 range, as Select Case
        ' compares them, get enable rules; for any other type the controls keep their current
        ' enabled state.
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                ChangeEnableControlsInIXMETOR6208Series()
        End Select
    End Sub

    '機種・映像機能毎の利／不可へのコントロールの変更
    Private Sub ChangeEnableControlsInIXMETOR6208Series()
        ' ModeSelect values other than 0, 1 and 2 leave every control as it was.
        Select Case gVideoFunction.ModeSelect
            Case 0 'モードセレクトOFF
                ChangeEnableControlsInIXMETOR6208SeriesModeSelectOff()
            Case 1 'モードセレクトオーバレイ
                ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverray()
            Case 2 'モードセレクト4K
                ChangeEnableControlsInIXMETOR6208SeriesModeSelect4K()
        End Select
    End Sub

    '機種・映像機能毎の利／不可へのコントロールの変更(IXMETOR-6208 Series モードセレクトOFF)
    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelectOff()
        ' Only mode-select OFF sets the panel's own Enabled state, from the output status entry.
        ' It does not touch cmbEqualizer1 or cmbHDBaseTLongReachMode.
        Me.Enabled = (gStatus.OutWearing(Index \ 4) >= 0)
        ' The OFF rules only ever enable, so they undo any disabling left behind by the overlay or
        ' 4K rules when the mode changes back to OFF.
        cmbOutputMode1.Enabled = True
        cmbDeepColorOutput1.Enabled = True
        cmbSyncOutput1.Enabled = True
        cmbVideoOutput1.Enabled = True
        cmbVideoSwitching1.Enabled = True
        numSwitchingSpeed1.Enabled = True
        GroupBox14.Enabled = True
        cmbHDCPOutputMode1.Enabled = True
        grpHDCP1.Enabled = True
        cmbCECConnect1.Enabled = True
        cmbOutputConnector1.Enabled = True
        btnHDCP1.Enabled = True
    End Sub

    '機種・映像機能毎の利／不可へのコントロールの変更(IXMETOR-6208 Series モードセレクトオーバレイ)
    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverray()
        ' CBool is needed because IsExsistNumberOnlyWindow has no declared return type and returns
        ' an Object.
        If CBool(IsExsistNumberOnlyWindow()) Then
            ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverrayOnlyWindow()
        Else
            ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverrayNormal()
        End If
    End Sub

    '機種・映像機能毎の利／不可へのコントロールの変更(IXMETOR-6208 Series,NumberOnlyWindow)モードセレクトオーバレイ
    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverrayOnlyWindow()
        Select Case ChannelNumber
            ' These are the only channels for which IsExsistNumberOnlyWindow can return True
            ' (channel 4 on IXMETOR_6203, 7 or 8 on IXMETOR_6206). On them only video output,
            ' video switching and switching speed stay editable, and this is the only rule that
            ' also disables the equalizer and the long reach mode.
            Case 4, 7, 8
                cmbEqualizer1.Enabled = False
                cmbOutputMode1.Enabled = False
                cmbDeepColorOutput1.Enabled = False
                cmbSyncOutput1.Enabled = False
                cmbVideoOutput1.Enabled = True
                cmbVideoSwitching1.Enabled = True
                numSwitchingSpeed1.Enabled = True
                GroupBox14.Enabled = False
                cmbHDCPOutputMode1.Enabled = False
                grpHDCP1.Enabled = False
                cmbCECConnect1.Enabled = False
                cmbOutputConnector1.Enabled = False
                btnHDCP1.Enabled = False
                cmbHDBaseTLongReachMode.Enabled = False
        End Select
    End Sub

    '機種・映像機能毎の利／不可へのコントロールの変更(IXMETOR-6208 Series)モードセレクトオーバレイ
    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverrayNormal()
        Select Case ChannelNumber
            ' In overlay mode every channel from 1 to 8 ends up in the same state, with everything
            ' enabled except sync output; a channel outside 1 to 8 matches neither case and is
            ' left unchanged.
            Case 1, 5
                cmbOutputMode1.Enabled = True
                cmbDeepColorOutput1.Enabled = True
                cmbSyncOutput1.Enabled = False
                cmbVideoOutput1.Enabled = True
                cmbVideoSwitching1.Enabled = True
                numSwitchingSpeed1.Enabled = True
                GroupBox14.Enabled = True
                cmbHDCPOutputMode1.Enabled = True
                grpHDCP1.Enabled = True
                cmbCECConnect1.Enabled = True
                cmbOutputConnector1.Enabled = True
                btnHDCP1.Enabled = True
            Case 2, 3, 4, 6, 7, 8
                cmbOutputMode1.Enabled = True
                cmbDeepColorOutput1.Enabled = True
                cmbSyncOutput1.Enabled = False
                cmbVideoOutput1.Enabled = True
                cmbVideoSwitching1.Enabled = True
                numSwitchingSpeed1.Enabled = True
                GroupBox14.Enabled = True
                cmbHDCPOutputMode1.Enabled = True
                grpHDCP1.Enabled = True
                cmbCECConnect1.Enabled = True
                cmbOutputConnector1.Enabled = True
                btnHDCP1.Enabled = True
        End Select
    End Sub

    '機種・映像機能毎の利／不可へのコントロールの変更(IXMETOR-6208 Series モードセレクトΦ4K,)
    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelect4K()
        Select Case ChannelNumber
            ' Odd channels get every control. Even channels lose sync output, video output, video
            ' switching, switching speed and GroupBox14; for example, channel 6 falls into the
            ' second case.
            Case 1, 3, 5, 7
                cmbOutputMode1.Enabled = True
                cmbDeepColorOutput1.Enabled = True
                cmbSyncOutput1.Enabled = True
                cmbVideoOutput1.Enabled = True
                cmbVideoSwitching1.Enabled = True
                numSwitchingSpeed1.Enabled = True
                GroupBox14.Enabled = True
                cmbHDCPOutputMode1.Enabled = True
                grpHDCP1.Enabled = True
                cmbCECConnect1.Enabled = True
                cmbOutputConnector1.Enabled = True
                btnHDCP1.Enabled = True
            Case 2, 4, 6, 8
                cmbOutputMode1.Enabled = True
                cmbDeepColorOutput1.Enabled = True
                cmbSyncOutput1.Enabled = False
                cmbVideoOutput1.Enabled = False
                cmbVideoSwitching1.Enabled = False
                numSwitchingSpeed1.Enabled = False
                GroupBox14.Enabled = False
                cmbHDCPOutputMode1.Enabled = True
                grpHDCP1.Enabled = True
                cmbCECConnect1.Enabled = True
                cmbOutputConnector1.Enabled = True
                btnHDCP1.Enabled = True
        End Select
    End Sub

    '出力設定データ読込み、コントロール内容への反映
    Private Sub LoadOutputSetting()
        ' The list is rebuilt before the SelectedIndex assignment below, because Items.Clear
        ' resets the selection to -1. After the rebuild only -1, 0, 1 or 2 are accepted, and any
        ' other stored value throws and ends the load there.
        Call LoadVideoSwitching(cmbVideoSwitching1)
        ' Each stored value is used directly as a list position, so the item order in each combo
        ' must match the stored numbering. An out-of-range value here also skips every assignment
        ' after it.
        cmbEqualizer1.SelectedIndex = Output(Index).Equalizer
        cmbOutputMode1.SelectedIndex = Output(Index).OutputMode
        cmbDeepColorOutput1.SelectedIndex = Output(Index).DeepColorOutput
        cmbSyncOutput1.SelectedIndex = Output(Index).SyncOutput
        cmbVideoOutput1.SelectedIndex = Output(Index).VideoOutput
        cmbVideoSwitching1.SelectedIndex = Output(Index).VideoSwitching
        Call mSetValue(numSwitchingSpeed1, Output(Index).SwitchingSpeed)
        Select Case stMachineType
            ' On IXMETOR_6203 and IXMETOR_6206 the channels with a number-only window keep their
            ' previous swatch colour. Color.FromArgb throws if any stored component lies outside 0
            ' to 255.
            Case IXMETOR_6203, IXMETOR_6206
                If Not IsExsistNumberOnlyWindow() Then '　NumberOnlyWindowでない場合
                    picWipColor1.BackColor = Color.FromArgb(Output(Index).WipeColor.Red, Output(Index).WipeColor.Green, Output(Index).WipeColor.Blue)
                End If
            Case Else
                picWipColor1.BackColor = Color.FromArgb(Output(Index).WipeColor.Red, Output(Index).WipeColor.Green, Output(Index).WipeColor.Blue)
        End Select

        cmbHDCPOutputMode1.SelectedIndex = Output(Index).HDCPOutputMode
        ' Retry encoding: -1 means always, 0 means none and a positive number is a count, the same
        ' values the option handlers send through SHRSend. For example, a stored 3 checks
        ' optRetryCount1, enables the spinner and sets it to 3.
        Select Case Output(Index).HDCPRetryCount
            Case -1
                optRetryAlways1.Checked = True
                numHDCPRetryCount1.Enabled = False
            Case 0
                optRetryNone1.Checked = True
                numHDCPRetryCount1.Enabled = False
            Case Else
                optRetryCount1.Checked = True
                numHDCPRetryCount1.Enabled = True
                ' A stored value below -1 still selects the count option but leaves the spinner
                ' value untouched.
                If Output(Index).HDCPRetryCount > 0 Then
                    numHDCPRetryCount1.Value = Output(Index).HDCPRetryCount
                End If
        End Select
        cmbCECConnect1.SelectedIndex = Output(Index).CECConnect
        cmbOutputConnector1.SelectedIndex = Output(Index).OutputConnector
        ' The long reach mode is read from Output(Index) like the other values.
        cmbHDBaseTLongReachMode.SelectedIndex = Output(Index).HDBaseTOutputLongRearchMode

        ' Integer division gives one status entry for each run of four indices, so Index 0 to 3
        ' read entry 0 and Index 5 reads entry 1; a negative entry disables the whole panel.
        If gStatus.OutWearing(Index \ 4) < 0 Then
            'Hnadling Chip
            Me.Enabled = False
        Else
            Me.Enabled = True
        End If
    End Sub

    '映像切替込み、コンボボックスコントロール項目設定
    Private Sub LoadVideoSwitching(ByVal pComboBox As System.Windows.Forms.ComboBox)
        With pComboBox
            ' Clearing first keeps the list at exactly three items on every reload; the chosen
            ' position 0, 1 or 2 is what SFFSend transmits.
            .Items.Clear()
            .Items.Add(My.Resources.STR084) 'O/O PART-->LL
            .Items.Add(My.Resources.STR085) 'Straight-->LS
            .Items.Add(My.Resources.STR086) 'UpConvert-->UC
        End With
    End Sub

    'イベントハンドラ登録メソッド(ComboBox-cmbEqualizer)
    Private Sub cmbEqualizer_SelectedIndexChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The handlers stay detached for the whole send, so no control change made meanwhile
        ' triggers another command; SetEventHandler restores them once focus is back.
        Call RemoveEventHandler() 'イベントハンドラ登録解除
        With Me.cmbEqualizer1
            ' Disabling blocks further input on this control until mSendMessage returns; Select
            ' afterwards puts focus back on the control, since disabling it takes focus away.
            .Enabled = False
            Call SEQSend(ChannelNumber, Me.cmbEqualizer1)
            .Enabled = True
            .Select() 'フォーカス設定
        End With
        Call SetEventHandler() 'イベントハンドラ登録
    End Sub

    'イベントハンドライベント登録メソッド(Combobox-cmbOutputMode)<Output video setup>
    Private Sub cmbOutputMode_SelectedIndexChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.cmbOutputMode1
            .Enabled = False
            ' This handler and the remaining ones keep the other handlers attached and only
            ' disable their own control while sending.
            Call SDMSend(ChannelNumber, Me.cmbOutputMode1)
            .Enabled = True
            .Select() 'フォーカス設定
        End With
    End Sub

    Private Sub cmbDeepColorOutput_SelectedIndexChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.cmbDeepColorOutput1
            .Enabled = False
            Call SDCSend(ChannelNumber, Me.cmbDeepColorOutput1)
            .Enabled = True
            .Select() 'フォーカス設定
        End With
    End Sub

    Private Sub cmbSyncOutput_SelectedIndexChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.cmbSyncOutput1
            .Enabled = False
            Call SUYSend(ChannelNumber, Me.cmbSyncOutput1)
            .Enabled = True
            .Select() 'フォーカス設定
        End With
    End Sub

    Private Sub cmbVideoOutput_SelectedIndexChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.cmbVideoOutput1
            .Enabled = False
            Call SBOSend(ChannelNumber, Me.cmbVideoOutput1)
            .Enabled = True
            .Select() 'フォーカス設定
        End With

    End Sub

    Private Sub cmbVideoSwitching_SelectedIndexChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.cmbVideoSwitching1
            .Enabled = False
            Call SFFSend(ChannelNumber, Me.cmbVideoSwitching1)
            .Enabled = True
            .Select() 'フォーカス設定
        End With

    End Sub

    Private Sub numSwitchingSpeed_ValueChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.numSwitchingSpeed1
            .Enabled = False
            ' Rounds toward zero to a multiple of 10 before sending; for example, 47 gives
            ' Fix(4.7) = 4 and then 40. The assignment changes Value, so ValueChanged is raised
            ' again for the rounded value.
            Me.numSwitchingSpeed1.Value = Fix(Me.numSwitchingSpeed1.Value / 10) * 10
            Call SFTSend(ChannelNumber, Me.numSwitchingSpeed1)
            .Enabled = True
            .Focus() 'フォーカス設定
        End With

    End Sub

    Private Sub cmbHDCPOutputMode_SelectedIndexChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.cmbHDCPOutputMode1
            .Enabled = False
            Call SENSend(ChannelNumber, Me.cmbHDCPOutputMode1)
            .Enabled = True
            .Select() 'フォーカス設定
        End With

    End Sub

    Private Sub numHDCPRetryCount_ValueChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The retry count is sent only while the count option is selected; with always or none
            ' selected, changing the spinner sends nothing. Any exception from the conversion or
            ' the send is dropped.
            If optRetryCount1.Checked Then
                Me.numHDCPRetryCount1.Enabled = False
                Call SHRSend(ChannelNumber, Convert.ToInt32(Me.numHDCPRetryCount1.Value))
                Me.numHDCPRetryCount1.Enabled = True
                Me.numHDCPRetryCount1.Focus() 'フォーカス設定
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbCECConnect_SelectedIndexChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.cmbCECConnect1
            .Enabled = False
            Call SCESend(ChannelNumber, Me.cmbCECConnect1)
            .Enabled = True
            .Select() 'フォーカス設定
        End With

    End Sub

    Private Sub cmbOutputConnector1_SelectedIndexChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.cmbOutputConnector1
            .Enabled = False
            ' The connector handler passes the bare position rather than the control, because
            ' SVOSend picks a different encoding depending on the machine type.
            Call SVOSend(ChannelNumber, Me.cmbOutputConnector1.SelectedIndex)
            .Enabled = True
            .Select() 'フォーカス設定
        End With
    End Sub

    Private Sub btnHDCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHDCP1.Click
        With Me.btnHDCP1
            .Enabled = False
            ' The button stays disabled through both the confirmation dialog in HAUSend and the
            ' send.
            Call HAUSend(ChannelNumber)
            .Enabled = True
            .Select() 'フォーカス設定
        End With
    End Sub


    'データ送信メソッド<Output video setup>
    Private Function SEQSend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.ComboBox) As String
        Dim strSend As String
        ' Builds "@SEQ,<channel>,<position>"; for example, channel 3 with the third item selected
        ' gives "@SEQ,3,2". Every sender in this class passes True, 3, True, True to mSendMessage
        ' except HAUSend, whose fourth argument is False.
        strSend = "@SEQ," & pCh & "," & pControl.SelectedIndex
        SEQSend = mSendMessage(strSend, True, 3, True, True)
    End Function

    'データ送信メソッド<Output video setup>
    Private Function SDMSend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.ComboBox) As String
        Dim strSend As String
        strSend = "@SDM," & pCh & "," & pControl.SelectedIndex
        SDMSend = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Function SDCSend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.ComboBox) As String
        Dim strSend As String
        strSend = "@SDC," & pCh & "," & pControl.SelectedIndex
        SDCSend = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Function SUYSend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.ComboBox) As String
        Dim strSend As String
        strSend = "@SUY," & pCh & "," & pControl.SelectedIndex
        SUYSend = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Function SBOSend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.ComboBox) As String
        Dim strSend As String
        strSend = "@SBO," & pCh & "," & pControl.SelectedIndex
        SBOSend = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Function SFFSend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.ComboBox) As String
        Dim strSend As String
        strSend = "@SFF," & pCh & "," & pControl.SelectedIndex
        SFFSend = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Function SFTSend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.NumericUpDown) As String
        Dim strSend As String
        strSend = "@SFT," & pCh & "," & pControl.Value
        SFTSend = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Function SWCSend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.PictureBox, ByVal pSwitching As System.Windows.Forms.ComboBox) As String
        SWCSend = ""
        Dim strSend As String
        ' Colour command: "@SWC,<channel>,<R>,<G>,<B>", taken from the swatch's BackColor; for
        ' example, pure red on channel 2 gives "@SWC,2,255,0,0".
        strSend = "@SWC," & pCh & "," & pControl.BackColor.R & "," & pControl.BackColor.G & "," & pControl.BackColor.B
        SWCSend = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Function SENSend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.ComboBox) As String
        Dim strSend As String
        strSend = "@SEN," & pCh & "," & pControl.SelectedIndex
        SENSend = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Function SHRSend(ByVal pCh As Integer, ByVal pCount As Integer) As String
        SHRSend = ""
        Dim strSend As String
        Try
            ' pCount follows the retry encoding: -1 for always, 0 for none, otherwise the count,
            ' as in "@SHR,2,-1". If anything throws, the function returns the empty string set
            ' above.
            strSend = "@SHR," & pCh & "," & pCount
            SHRSend = mSendMessage(strSend, True, 3, True, True)

        Catch ex As Exception
        End Try
    End Function

    Private Function SCESend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.ComboBox) As String
        Dim strSend As String
        strSend = "@SCE," & pCh & "," & pControl.SelectedIndex
        SCESend = mSendMessage(strSend, True, 3, True, True)
    End Function

    'データ送信メソッド<Select Input Resolution>
    Private Function SVOSend(ByVal pCh As Integer, ByVal pValue As Integer) As String
        ' Machine types in the IXMETOR_6203 To IXMETOR_6208 range use the two-flag form; every
        ' other type sends the plain position.
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call SVOSendInIXMETOR6208Series(pCh, pValue)
            Case Else
                Call SVOSendInTELVATOSeries(pCh, pValue)
        End Select
    End Function

    'データ送信メソッド<Select Input Resolution>
    Private Function SVOSendInTELVATOSeries(ByVal pCh As Integer, ByVal pValue As Integer) As String
        Dim strSend As String
        strSend = "@SVO," & pCh & "," & pValue
        SVOSendInTELVATOSeries = mSendMessage(strSend, True, 3, True, True)
    End Function

    'データ送信メソッド<Select Input Resolution>
    Private Function SVOSendInIXMETOR6208Series(ByVal pCh As Integer, ByVal pValue As Integer) As String
        Dim strDataA As String
        ' Position 0 (HDMI in the 6208-series list) becomes "1,0" and any other position becomes
        ' "0,1"; for example, HDBaseT on channel 5 gives "@SVO,5,0,1".
        strDataA = IIf(pValue = 0, "1,0", "0,1")
        Dim strSend As String
        strSend = "@SVO," & pCh & "," & strDataA
        SVOSendInIXMETOR6208Series = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Function HAUSend(ByVal pCh As Integer) As String
        HAUSend = ""

        ' Choosing Cancel returns the empty string without sending anything.
        If MsgBox(My.Resources.STR041, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Exit Function
        End If

        Dim strSend As String
        strSend = "@HAU," & pCh
        HAUSend = mSendMessage(strSend, True, 3, False, True)
        ' The completion message appears only when the reply contains the sent text, for example
        ' "@HAU,3"; InStr returns 0 when the text is not found.
        If InStr(HAUSend, strSend) <> 0 Then
            MsgBox(My.Resources.STR042, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        End If
    End Function

    Private Function SFLSend(ByVal pValue As Integer) As String
        Dim strSend As String
        ' This command carries only the value and has no channel field.
        strSend = "@SFL," & pValue
        SFLSend = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Sub optRetryAlways_CheckedChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.optRetryAlways1.Checked Then
            Me.numHDCPRetryCount1.Enabled = False
        End If
        ' -1 is sent on every CheckedChanged of this option, including when it becomes unchecked
        ' because another option was chosen.
        Call Me.SHRSend(ChannelNumber, -1)
    End Sub

    Private Sub optRetryCount_CheckedChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.optRetryCount1.Checked Then
            Me.numHDCPRetryCount1.Enabled = True
        Else
            Me.numHDCPRetryCount1.Enabled = False
        End If
        ' The current spinner value is sent whenever this option's checked state changes either
        ' way, so its value must already be valid at that point.
        Call Me.SHRSend(ChannelNumber, Convert.ToInt32(Me.numHDCPRetryCount1.Value))
    End Sub

    Private Sub optRetryNone_CheckedChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.optRetryNone1.Checked Then
            Me.numHDCPRetryCount1.Enabled = False
        End If
        ' 0 is sent whether this option became checked or unchecked.
        Call Me.SHRSend(ChannelNumber, 0)
    End Sub
    Private Sub PanelOutputSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub PanelOutputSetting2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    'コントロールの初期値設定
    Private Sub InitControls()
        ' These lists must be filled before ReLoad assigns SelectedIndex to them; for machine
        ' types outside the 6203 to 6208 range they are left as they are.
        Call InitCECComboBox()
        Call InitOutputConnectorComboBox()
    End Sub

    'CECコンボボックス初期化
    Private Sub InitCECComboBox()
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call InitCECComboBoxInIXMETOR6208Series()
        End Select
    End Sub

    'CECコンボボックス初期化(IXMETOR-6208 Series)
    Private Sub InitCECComboBoxInIXMETOR6208Series()
        cmbCECConnect1.Items.Clear()
        cmbCECConnect1.Items.Add(My.Resources.STR_NotConnected)
        cmbCECConnect1.Items.Add(My.Resources.STR_SelectedChannel)
        ' Final list: position 0 is not connected, 1 is the selected channel, and 2 to 7 are the
        ' STR_IN entries for inputs 1 to 6; for example, a stored CECConnect of 4 selects input 3.
        For i As Integer = 1 To 6
            cmbCECConnect1.Items.Add(My.Resources.STR_IN & i)
        Next
    End Sub

    Private Sub InitOutputConnectorComboBox()
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call InitOutputConnectorComboBoxInIXMETOR6208Series()
        End Select
    End Sub

    Private Sub InitOutputConnectorComboBoxInIXMETOR6208Series()
        cmbOutputConnector1.Items.Clear()
        ' Position 0 must stay HDMI, because SVOSendInIXMETOR6208Series sends "1,0" only for
        ' position 0.
        cmbOutputConnector1.Items.Add("HDMI")
        cmbOutputConnector1.Items.Add("HDBaseT")
    End Sub
    Private Sub cmbHDBaseTLongReachMode_SelectedIndexChangedEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The selection is sent straight away, without disabling the control or restoring focus as
        ' the other combo handlers do.
        Call SOASend(ChannelNumber, Me.cmbHDBaseTLongReachMode)
    End Sub

    'データ送信メソッド<Select Input Resolution>
    Private Function SOASend(ByVal pCh As Integer, ByVal pControl As System.Windows.Forms.ComboBox) As String
        Dim strSend As String
        strSend = "@SOA," & pCh & "," & pControl.SelectedIndex
        SOASend = mSendMessage(strSend, True, 3, True, True)
    End Function

    Private Sub cmbDeepColorOutput1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDeepColorOutput1.SelectedIndexChanged

    End Sub

    Private Sub btnWipColor1_Click(sender As Object, e As EventArgs) Handles btnWipColor1.Click
        btnWipColor1.Enabled = False
        ' The dialog opens on the current swatch colour. Cancelling leaves the swatch as it is and
        ' sends nothing.
        ColorDialog1.Color = picWipColor1.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            ' The swatch is updated before the send because SWCSend reads the RGB values from its
            ' BackColor.
            picWipColor1.BackColor = ColorDialog1.Color
            SWCSend(ChannelNumber, picWipColor1, cmbVideoSwitching1)
        End If
        btnWipColor1.Enabled = True
    End Sub

#Region "幾つかの機種に決まった表示部が存在するかどうかを判断するメソッド"
    ''' <summary>
    ''' Returns True only for channel 4 on IXMETOR_6203 or channels 7 and 8 on IXMETOR_6206, and
    ''' False for everything else; the function has no declared type, so callers get an Object.
    ''' </summary>
    Private Function IsExsistNumberOnlyWindow()
        '指定が可能なモデルである場合
        Select Case stMachineType
            Case IXMETOR_6203
                If ChannelNumber = 4 Then
                    Return True
                End If
            Case IXMETOR_6206
                If ChannelNumber = 7 Or ChannelNumber = 8 Then
                    Return True
                End If
        End Select
        Return False
    End Function
#End Region
#End Region

End Class
End Namespace
