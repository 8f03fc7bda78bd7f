' Shows and edits one input channel's settings on the connected unit. It queries the unit with
' "@G…" commands, fills combo boxes and radio buttons from gVideoInput, and sends an "@S…" command
' back whenever the user changes one of them. The public Change… methods set the channel, the
' digital/analog mode and three feature flags. They then run LoadInputSetting and
' ChangeVisibleToInputSettingControls, which decide what is shown or enabled from those flags,
' stMachineType and DigitalMode. Change handlers are detached while controls are filled, so
' loading never sends commands back.
Namespace TordaFen
Public Class PanelInputSetting2
    Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' One-based channel number used in every command string; it starts at 1 so ChannelIndex starts
    ''' at 0.
    ''' </summary>
    Private Property ChannelNumber As Integer = 1
    Private Property DigitalMode As Boolean = True


    ''' <summary>
    ''' Backing flags for the three optional feature controls; each starts false, so those controls
    ''' stay hidden until a Change… method sets them.
    ''' </summary>
    Private Property _HasHDBaseTLongReachMode As Boolean = False
    Private Property _HasInputConnector As Boolean = False
    Private Property _HasHDBaseTPowerSupply As Boolean = False
    ''' <summary>
    ''' Zero-based position into gVideoInput's per-channel arrays, for example channel 3 reads
    ''' element 2.
    ''' </summary>
    Private ReadOnly Property ChannelIndex As Int32
        Get
            Return ChannelNumber - 1
        End Get
    End Property


    ''' <summary>
    ''' Passes the number to both child panels, then reloads this panel's controls for the new
    ''' channel; it does not refresh the children's own displays.
    ''' </summary>
    Public Sub ChangeChannelNumber(number As Int32)
        ChannelNumber = number
        Me.PanelInputSettingOnlyDigital1.ChangeChannelNumber(number)
        Me.PanelInputSettingOnlyAnalog1.ChangeChannelNumber(number)
        LoadInputSetting()
    End Sub
    Public ReadOnly Property HasHDBaseTLongReachMode As Boolean
        Get
            Return _HasHDBaseTLongReachMode
        End Get
    End Property

    Public Sub ChangeHasHDBaseTLongReachMode(hasHDBaseTLongReachMode As Boolean)
        _HasHDBaseTLongReachMode = hasHDBaseTLongReachMode
        UpdateDisplay()
    End Sub

    Public ReadOnly Property HasInputConnector As Boolean
        Get
            Return _HasInputConnector
        End Get
    End Property

    Public Sub ChangeHasInputConnector(hasInputConnector As Boolean)
        _HasInputConnector = hasInputConnector
        UpdateDisplay()
    End Sub

    Public ReadOnly Property HasHDBaseTPowerSupply As Boolean
        Get
            Return _HasHDBaseTPowerSupply
        End Get
    End Property

    Public Sub ChangeHasHDBaseTPowerSupply(hasHDBaseTPowerSupply As Boolean)
        _HasHDBaseTPowerSupply = hasHDBaseTPowerSupply
        UpdateDisplay()
    End Sub
    ''' <summary>
    ''' Only visibility and enabling change here; nothing is re-queried from the unit.
    ''' </summary>
    Public Sub ChangeDigitalMode(mode As Boolean)
        DigitalMode = mode
        ChangeVisibleToInputSettingControls()
    End Sub
    ''' <summary>
    ''' Reloads the shared settings, then refreshes only the child panel that matches DigitalMode;
    ''' the hidden child is not refreshed.
    ''' </summary>
    Public Sub UpdateDisplay()
        LoadInputSetting()
        Select Case DigitalMode
            Case True
                Me.PanelInputSettingOnlyDigital1.UpdateDisplay()
            Case False
                Me.PanelInputSettingOnlyAnalog1.UpdateDisplay()
        End Select
        ChangeVisibleToInputSettingControls()
    End Sub

    ''' <summary>
    ''' Same order as UpdateDisplay, but calls LoadDisplayData on the active child instead.
    ''' </summary>
    Public Sub LoadDisplayData()
        LoadInputSetting()
        Select Case DigitalMode
            Case True
                Me.PanelInputSettingOnlyDigital1.LoadDisplayData()
            Case False
                Me.PanelInputSettingOnlyAnalog1.LoadDisplayData()
        End Select
        ChangeVisibleToInputSettingControls()
    End Sub

    Private Sub PanelInputSetting2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LoadInputSetting()
        GetVideoInputCommand()
        RemoveEventHandlerToImageEffectControls()
        LoadDisplayDataInputSettingControls()
        ChangeVisibleToInputSettingControls()
        AddEventHandlerToImageEffectControls()
    End Sub
    ''' <summary>
    ''' Each combo box is set from a stored number, so a value outside a combo box's item range
    ''' would throw. In ALL_FIXED mode the three table combo boxes keep whatever they showed before,
    ''' and any other SettingMode value leaves both radio buttons untouched.
    ''' </summary>
    Private Sub LoadDisplayDataInputSettingControls()
        cmbSyncOff1.SelectedIndex = gVideoInput.VideoInput(ChannelIndex).InputSurveillance
        Select Case gVideoInput.VideoInputTableFixed(ChannelIndex).SettingMode
            Case SettingMode.SELECTED
                optSelected.Checked = True
                cmbAnalogtype.SelectedIndex = gVideoInput.VideoInputTableFixed(ChannelIndex).AnalogType
                cmbAspect.SelectedIndex = gVideoInput.VideoInputTableFixed(ChannelIndex).Aspect
                cmbAudioLevel.SelectedIndex = gVideoInput.VideoInputTableFixed(ChannelIndex).AudioLevel
            Case SettingMode.ALL_FIXED
                optAllFixed.Checked = True
        End Select
        cmbHDBaseTLongReachMode.SelectedIndex = gVideoInput.VideoInput(ChannelIndex).HDBaseTLongReachMode

        cmbInputConnector.SelectedIndex = gVideoInput.VideoInput(ChannelIndex).Connector
    End Sub

    ''' <summary>
    ''' Sends the channel queries one at a time; the first empty reply from mSendMessage stops the
    ''' remaining ones. Later queries are added only when the matching feature flag is set and
    ''' stMachineType is in the listed cases.
    ''' </summary>
    Private Sub GetVideoInputCommand()
        '基本コマンドのみで済む場合
        If mSendMessage("@GAI", True, 3, False, True) = "" Then Exit Sub
        If mSendMessage("@GID", True, 3, False, True) = "" Then Exit Sub
        '追加コマンドが必要な場合
        Select Case stMachineType
            ' Machine types 17 to 24 and 26 also need the fixed input table query for this channel.
            Case IXMETOR_701UHD To IXMETOR_6208, IXMETOR_701AMP
                If mSendMessage("@GFX," & ChannelNumber, True, 3, False, True) = "" Then Exit Sub
        End Select
        If HasHDBaseTLongReachMode Then
            Select Case stMachineType
                Case IXMETOR_701UHD To IXMETOR_6208, IXMETOR_701AMP
                    If mSendMessage("@GIA," & ChannelNumber, True, 3, False, True) = "" Then Exit Sub
            End Select
        End If
        If HasHDBaseTPowerSupply Then
            Select Case stMachineType
                Case IXMETOR_701AMP
                    If mSendMessage("@GHP", True, 3, False, True) = "" Then Exit Sub
            End Select
        End If
        If HasInputConnector Then
            Select Case stMachineType
                Case IXMETOR_701AMP
                    If mSendMessage("@GIE," & ChannelNumber, True, 3, False, True) = "" Then Exit Sub
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Group visibility comes from the machine type. The helper calls that follow set child panels,
    ''' table combo boxes and feature controls from DigitalMode, optSelected and the three flags.
    ''' </summary>
    Private Sub ChangeVisibleToInputSettingControls()
        Select Case stMachineType
            Case IXMETOR_701UHD To IXMETOR_6208, IXMETOR_701AMP
                grpInputTableFixed.Visible = True
            Case Else
                grpInputTableFixed.Visible = False
        End Select
        ChangeVisibleToInputSettingControlsInDigitalMode()
        ChangeEnableToInputTableFixedControls()
        ChangeVisibleToInputSettingControlsInHasHDBaseTLongReachMode()
        ChangeVisibleToHasInputConnectorControls()
        ChangeVisibleToHasHDBaseTPowerSupplyControls()
        ChangeEnableToHasHDBaseTLongReachModeControls()
    End Sub

    Private Sub ChangeVisibleToInputSettingControlsInDigitalMode()
        Select Case DigitalMode
            Case True
                PanelInputSettingOnlyDigital1.Visible = True
                PanelInputSettingOnlyAnalog1.Visible = False
            Case False
                PanelInputSettingOnlyDigital1.Visible = False
                PanelInputSettingOnlyAnalog1.Visible = True
        End Select
    End Sub

    Private Sub ChangeVisibleToInputSettingControlsInHasHDBaseTLongReachMode()
        Select Case HasHDBaseTLongReachMode
            Case True
                lblHDBaseTLongReachMode.Visible = True
                cmbHDBaseTLongReachMode.Visible = True
            Case False
                lblHDBaseTLongReachMode.Visible = False
                cmbHDBaseTLongReachMode.Visible = False
        End Select
    End Sub

    Private Sub ChangeEnableToInputTableFixedControls()
        Select Case optSelected.Checked
            Case True
                cmbAnalogtype.Enabled = Not DigitalMode
                cmbAspect.Enabled = True
                cmbAudioLevel.Enabled = DigitalMode
            Case False
                cmbAnalogtype.Enabled = False
                cmbAspect.Enabled = False
                cmbAudioLevel.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Removing first keeps each delegate attached at most once, so repeated loads do not make one
    ''' user change send the same command several times.
    ''' </summary>
    Private Sub AddEventHandlerToImageEffectControls()
        RemoveEventHandlerToImageEffectControls()
        AddHandler cmbSyncOff1.SelectedIndexChanged, SendBRIVIRIOCommandSetInputOffCheckToUnitEvent
        AddHandler optSelected.CheckedChanged, SendBRIVIRIOCommandSetInputTableFixedToUnitEvent
        AddHandler optAllFixed.CheckedChanged, SendBRIVIRIOCommandSetInputTableFixedToUnitEvent
        ' The radio buttons get two handlers each: one sends the command and the other updates
        ' which table combo boxes are enabled.
        AddHandler optSelected.CheckedChanged, ChangeEnableToInputTableFixedControlsEvent
        AddHandler optAllFixed.CheckedChanged, ChangeEnableToInputTableFixedControlsEvent
        AddHandler cmbAnalogtype.SelectedIndexChanged, SendBRIVIRIOCommandSetInputTableFixedToUnitEvent
        AddHandler cmbAspect.SelectedIndexChanged, SendBRIVIRIOCommandSetInputTableFixedToUnitEvent
        AddHandler cmbAudioLevel.SelectedIndexChanged, SendBRIVIRIOCommandSetInputTableFixedToUnitEvent
        AddHandler cmbHDBaseTLongReachMode.SelectedIndexChanged, SendBRIVIRIOCommandSetHDBaseTLongReachModeToUnitEvent
        AddHandler cmbInputConnector.SelectedIndexChanged, SendBRIVIRIOCommandSetInputConnectorToUnitEvent
        AddHandler cmbHDBaseTPowerSupply.SelectedIndexChanged, SendBRIVIRIOCommandSetHDBaseTPowerSupplyToUnitEvent
    End Sub

    ''' <summary>
    ''' RemoveHandler must get the same delegate instance that AddHandler got, which is why the
    ''' lambdas below are kept in fields instead of being written inline.
    ''' </summary>
    Private Sub RemoveEventHandlerToImageEffectControls()
        RemoveHandler cmbSyncOff1.SelectedIndexChanged, SendBRIVIRIOCommandSetInputOffCheckToUnitEvent
        RemoveHandler optSelected.CheckedChanged, SendBRIVIRIOCommandSetInputTableFixedToUnitEvent
        RemoveHandler optAllFixed.CheckedChanged, SendBRIVIRIOCommandSetInputTableFixedToUnitEvent
        RemoveHandler optSelected.CheckedChanged, ChangeEnableToInputTableFixedControlsEvent
        RemoveHandler optAllFixed.CheckedChanged, ChangeEnableToInputTableFixedControlsEvent
        RemoveHandler cmbAnalogtype.SelectedIndexChanged, SendBRIVIRIOCommandSetInputTableFixedToUnitEvent
        RemoveHandler cmbAspect.SelectedIndexChanged, SendBRIVIRIOCommandSetInputTableFixedToUnitEvent
        RemoveHandler cmbAudioLevel.SelectedIndexChanged, SendBRIVIRIOCommandSetInputTableFixedToUnitEvent
        RemoveHandler cmbHDBaseTLongReachMode.SelectedIndexChanged, SendBRIVIRIOCommandSetHDBaseTLongReachModeToUnitEvent
        RemoveHandler cmbInputConnector.SelectedIndexChanged, SendBRIVIRIOCommandSetInputConnectorToUnitEvent
        RemoveHandler cmbHDBaseTPowerSupply.SelectedIndexChanged, SendBRIVIRIOCommandSetHDBaseTPowerSupplyToUnitEvent
    End Sub

    ''' <summary>
    ''' Each field wraps one send or update routine as an EventHandler, ignoring sender and
    ''' arguments and discarding the function's return value.
    ''' </summary>
    Private ChangeEnableToInputTableFixedControlsEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                                             ChangeEnableToInputTableFixedControls()
                                                                         End Sub
    Private SendBRIVIRIOCommandSetInputOffCheckToUnitEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                                            SendBRIVIRIOCommandSetInputOffCheckToUnit()
                                                                        End Sub
    Private SendBRIVIRIOCommandSetInputTableFixedToUnitEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                                              SendBRIVIRIOCommandSetInputTableFixedToUnit()
                                                                          End Sub
    Private SendBRIVIRIOCommandSetHDBaseTLongReachModeToUnitEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                                                   SendBRIVIRIOCommandSetHDBaseTLongReachModeToUnit()
                                                                               End Sub
    Private SendBRIVIRIOCommandSetInputConnectorToUnitEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                                             SendBRIVIRIOCommandSetInputConnectorToUnit()
                                                                         End Sub
    Private SendBRIVIRIOCommandSetHDBaseTPowerSupplyToUnitEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                                                 SendBRIVIRIOCommandSetHDBaseTPowerSupplyToUnit()
                                                                             End Sub
#Region "送信関数"
    Private Function SendBRIVIRIOCommandSetInputOffCheckToUnit()
        Dim ret As Object = ""

        '入力信号の未接続状態を選択コマンドの作成
        Dim cmdSetOffInput As String = ("@SID," & ChannelNumber) + ("," & cmbSyncOff1.SelectedIndex)

        'NGコマンドの場合
        Dim retMsg As String = mSendMessage(cmdSetOffInput, True, 3, False, True)
        If InStr(retMsg, cmdSetOffInput) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ret = retMsg
        End If
        Return ret
    End Function

    Private Function SendBRIVIRIOCommandSetInputTableFixedToUnit()
        Dim ret As Object = ""

        Dim strCmd As String = ("@SFX," & ChannelNumber)
        Dim strMsg As String

        '解像度の固定
        If optSelected.Checked = True Then
            strCmd = strCmd & ",0"

            '対応フォーマットの固定
            Dim intAspect As Integer = Me.cmbAspect.SelectedIndex
            ' The field that does not apply to the current mode is sent as 0, not as the value its
            ' disabled combo box shows.
            Dim intanalogtype As Integer = If(Me.DigitalMode = False, Me.cmbAnalogtype.SelectedIndex, 0)
            Dim intAudiolevel As Integer = If(Me.DigitalMode = True, Me.cmbAudioLevel.SelectedIndex, 0)
            strCmd = strCmd & "," & intAspect & "," & intanalogtype & "," & intAudiolevel

        Else
            strCmd = strCmd & ",1"

        End If
        strMsg = mSendMessage(strCmd, True, 3, False, True)
        If InStr(strMsg, strCmd) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ret = strMsg
        End If
        Return ret
    End Function

    Private Function SendBRIVIRIOCommandSetHDBaseTLongReachModeToUnit()
        Dim ret As Object = ""
        'HDBaseT Long Reachモードコマンドの作成
        Dim cmdSetHDBaseTLongReachMode As String = ("@SIA," & ChannelNumber) + ("," & cmbHDBaseTLongReachMode.SelectedIndex)
        Dim retMsg As String = mSendMessage(cmdSetHDBaseTLongReachMode, True, 3, False, True)
        If InStr(retMsg, cmdSetHDBaseTLongReachMode) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ret = retMsg
        End If
        Return ret
    End Function

    Private Function SendBRIVIRIOCommandSetInputConnectorToUnit()
        Dim ret As Object = ""
        'Input Connectorコマンドの作成
        Dim cmdSetInputConnector As String = ("@SIE," & ChannelNumber) + ("," & cmbInputConnector.SelectedIndex)
        Dim retMsg As String = mSendMessage(cmdSetInputConnector, True, 3, False, True)
        If InStr(retMsg, cmdSetInputConnector) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ChangeEnableToHasHDBaseTLongReachModeControls()
            ret = retMsg
        End If
        Return ret
    End Function
    Private Function SendBRIVIRIOCommandSetHDBaseTPowerSupplyToUnit()
        Dim ret As Object = ""
        'HDBaseT Power Supplyコマンドの作成
        Dim cmdSetHDBaseTPowerSupply As String = ("@SHP," & ChannelNumber) + ("," & cmbHDBaseTPowerSupply.SelectedIndex)
        Dim retMsg As String = mSendMessage(cmdSetHDBaseTPowerSupply, True, 3, False, True)
        If InStr(retMsg, cmdSetHDBaseTPowerSupply) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ret = retMsg
        End If
        Return ret
    End Function
#End Region

    Private Sub pnlDegital1_Paint(sender As Object, e As PaintEventArgs) Handles pnlDegital1.Paint

    End Sub
    ''' <summary>
    ''' Shows the label and combo box together, so a hidden combo box never leaves its label behind.
    ''' </summary>
    Public Sub ChangeVisibleToHasInputConnectorControls()
        Select Case HasInputConnector
            Case True
                lblInputConnector.Visible = True
                cmbInputConnector.Visible = True
            Case False
                lblInputConnector.Visible = False
                cmbInputConnector.Visible = False
        End Select
    End Sub
    Public Sub ChangeVisibleToHasHDBaseTPowerSupplyControls()
        Select Case HasHDBaseTPowerSupply
            Case True
                lblHDBaseTPowerSupply.Visible = True
                cmbHDBaseTPowerSupply.Visible = True
            Case False
                lblHDBaseTPowerSupply.Visible = False
                cmbHDBaseTPowerSupply.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Only the IXMETOR_701AMP case is handled: connector index 1 enables the long reach label and
    ''' combo box, and any other index disables them. For other machine types their Enabled state is
    ''' left as it is.
    ''' </summary>
    Public Sub ChangeEnableToHasHDBaseTLongReachModeControls()
        Select Case stMachineType
            Case IXMETOR_701AMP
                Select Case cmbInputConnector.SelectedIndex
                    Case 1
                        lblHDBaseTLongReachMode.Enabled = True
                        cmbHDBaseTLongReachMode.Enabled = True
                    Case Else
                        lblHDBaseTLongReachMode.Enabled = False
                        cmbHDBaseTLongReachMode.Enabled = False
                End Select
        End Select
    End Sub
End Class
End Namespace
