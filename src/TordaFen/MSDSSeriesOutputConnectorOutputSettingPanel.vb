' A settings panel for one output that shows its stored values from the shared Output array and
' sends each user change to the unit through Command. UpdateDisplay refills the lists, loads the
' stored values with the change handlers detached, then reattaches them, so loading sends nothing
' and only later user edits send commands. Each channel's HDMI and HDBaseT outputs sit in adjacent
' slots of Output, and the unit number sent is that slot plus one. Channel and OutputConnector
' must be set before UpdateDisplay is called.
Namespace TordaFen
Public Class MSDSSeriesOutputConnectorOutputSettingPanel

#Region "Propertyy"
    Public Property Channel As Integer
    Public Property OutputConnector As OutputConnector
    ''' <summary>
    ''' Each panel creates its own command object, and every send to the unit goes through it.
    ''' </summary>
    Private Property Command As IXMETOR701AMPOutputSettingCommand = New IXMETOR701AMPOutputSettingCommand
#End Region


#Region "メソッド"

    Public Sub UpdateDisplay()
        ' コントロール変更
        Call LoadToControl()
        ' Visibility is set after loading, based only on OutputConnector.
        Call ChangeVisibleToControls()
    End Sub
#End Region


#Region "コンストラクタ・デストラクタ"
    Public Sub New()
        Me.InitializeComponent()
        ' The radio buttons get this handler once, here, and RemoveEventHandler never detaches it,
        ' so numCount is enabled or disabled even while values are being loaded.
        AddHandler optEternity.CheckedChanged, AddressOf HDCPRetryradioButton_CheckedChanged
        AddHandler optOff.CheckedChanged, AddressOf HDCPRetryradioButton_CheckedChanged
        AddHandler optRetry.CheckedChanged, AddressOf HDCPRetryradioButton_CheckedChanged
    End Sub
#End Region


#Region " Form Event"
    Private Sub MSDSSeriesOutputConnectorOutputSettingPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
#End Region

#Region "コントロール操作関数"
    ''' <summary>
    ''' コントロールへの割り当て
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadToControl()
        Dim index As Integer

        '=== シャットダウン時CEC接続のコンボボックスを更新
        Call LoadCECConnect()

        '=== NO Signal時の表示内容イメージコンボボックス

        Call InitNoSignalImageCombobox()

        ' イベントハンドラを除去
        Call RemoveEventHandler()
        ' コントロールへ割り当て
        index = GetIndex()

        ' The stored value is used directly as a list position, so it must stay within the three
        ' entries added by InitNoSignalImageCombobox.
        cmbOutputSignal.SelectedIndex = Output(index).OutputConnector
        cmbSignalFormat.SelectedIndex = Output(index).OutputMode
        cmbDeepColor.SelectedIndex = Output(index).DeepColorOutput
        cmbOutputEqualizer.SelectedIndex = Output(index).Equalizer
        cmbHDCPOutputMode.SelectedIndex = Output(index).HDCPOutputMode
        ' This runs while handlers are detached, so checking a radio button here sends no retry
        ' command.
        Call LoadToHDCPRetryControl()
        ' Position 0 is not connected, 1 is the selected channel, and 2 and up are inputs, for
        ' example 2 is IN1.
        cmbCECConnection.SelectedIndex = Output(index).CECConnect
        ' イベントハンドラを設定
        Call SetEventHandler()
    End Sub

    Private Sub LoadToHDCPRetryControl()
        ' The stored count is -1 for endless, 0 for off, and any other value is a retry count, for
        ' example 3 checks optRetry and shows 3 in numCount.
        If Output(GetIndex()).HDCPRetryCount = -1 Then
            '永久に実行
            optEternity.Checked = True
        ElseIf Output(GetIndex()).HDCPRetryCount = 0 Then
            'やらへん
            optOff.Checked = True
        Else
            'リトライ
            optRetry.Checked = True
            numCount.Value = Output(GetIndex()).HDCPRetryCount
        End If
    End Sub

#Region "機種によってインプットコンボボックスの表示を変更"
    ''' <summary>
    ''' Worked example: Channel 3 with HDBaseT gives (3-1)*2+1 = 5, and GetNumber returns 6. Any
    ''' other connector value gives 0.
    ''' </summary>
    Private Function GetIndex() As Integer

        GetIndex = 0
        Select Case Me.OutputConnector
            '=== HDMI ===
            Case OutputConnector.HDMI
                GetIndex = (Me.Channel - 1) * 2
                '=== HDBaseT ===
            Case OutputConnector.HDBaseT
                GetIndex = ((Me.Channel - 1) * 2) + 1
        End Select
    End Function

    Private Function GetNumber() As Integer
        GetNumber = GetIndex() + 1
    End Function

#End Region

#Region "イベントハンドラ関係"
    Private Sub SetEventHandler()
        ' Detaching first means repeated calls never stack duplicate handlers, which would send
        ' each change to the unit more than once.
        Call RemoveEventHandler()

        '==Output
        '=== Output signal type
        AddHandler cmbOutputSignal.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        '=== Signal format
        AddHandler cmbSignalFormat.SelectedIndexChanged, AddressOf SignalFormatCombobox_SelectedIndexChanged
        '=== Deep Color Output
        AddHandler cmbDeepColor.SelectedIndexChanged, AddressOf DeepColorCombobox_SelectedIndexChanged
        '=== Output equalizer
        AddHandler cmbOutputEqualizer.SelectedIndexChanged, AddressOf OutputEqualizerCombobox_SelectedIndexChanged
        '=== HDCP Retry
        AddHandler optEternity.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        AddHandler optOff.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        AddHandler optRetry.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        AddHandler numCount.ValueChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        '=== HDCP Output Mode
        AddHandler cmbHDCPOutputMode.SelectedIndexChanged, AddressOf HDCPOutputModeCombobox_SelectedIndexChanged
        '=== CEC connection
        AddHandler cmbCECConnection.SelectedIndexChanged, AddressOf CECConnectionCombobox_SelectedIndexChanged
    End Sub

    Private Sub RemoveEventHandler()
        '==Output
        '=== Output signal type
        RemoveHandler cmbOutputSignal.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        '=== Signal format
        RemoveHandler cmbSignalFormat.SelectedIndexChanged, AddressOf SignalFormatCombobox_SelectedIndexChanged
        '=== Deep Color Output
        RemoveHandler cmbDeepColor.SelectedIndexChanged, AddressOf DeepColorCombobox_SelectedIndexChanged
        '=== Output equalizer
        RemoveHandler cmbOutputEqualizer.SelectedIndexChanged, AddressOf OutputEqualizerCombobox_SelectedIndexChanged
        '=== HDCP Retry
        RemoveHandler optEternity.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        RemoveHandler optOff.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        RemoveHandler optRetry.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        RemoveHandler numCount.ValueChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        '=== HDCP Output Mode
        RemoveHandler cmbHDCPOutputMode.SelectedIndexChanged, AddressOf HDCPOutputModeCombobox_SelectedIndexChanged
        '=== CEC connection
        RemoveHandler cmbCECConnection.SelectedIndexChanged, AddressOf CECConnectionCombobox_SelectedIndexChanged
    End Sub

#Region "Output Event"
    Private Sub OutputSignalCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateOutputSignalToUnit(GetNumber, cmbOutputSignal.SelectedIndex)
    End Sub

    Private Sub SignalFormatCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateSignalFormatToUnit(GetNumber, cmbSignalFormat.SelectedIndex)
    End Sub

    Private Sub DeepColorCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateDeepColorToUnit(GetNumber, cmbDeepColor.SelectedIndex)
    End Sub

    Private Sub OutputEqualizerCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateOutputEqualizerToUnit(GetNumber, cmbOutputEqualizer.SelectedIndex)
    End Sub
    Private Sub HDCPOutputModeCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateHDCPOutputModeToUnit(GetNumber, cmbHDCPOutputMode.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Switching radio buttons raises CheckedChanged on both the old and the new button, so the
    ''' retry value can be sent twice for one click.
    ''' </summary>
    Private Sub HDCPRetryNumericUpDown_ValueChanged(sender As Object, e As EventArgs)

        ' Uses the same encoding LoadToHDCPRetryControl reads: -1 for endless, 0 for off,
        ' otherwise the count from numCount.
        Dim count As Integer = -1

        If optEternity.Checked Then
            '永久に実行
            count = -1
        ElseIf optOff.Checked Then
            count = 0
        Else
            count = Convert.ToInt32(numCount.Value)
        End If

        Command.UpdateHDCPRetryToUnit(GetNumber(), count)

    End Sub
    ''' <summary>
    ''' The count box is editable only in retry mode, because the endless and off modes carry a
    ''' fixed value.
    ''' </summary>
    Private Sub HDCPRetryradioButton_CheckedChanged(sender As Object, e As EventArgs)
        If optEternity.Checked Then
            '永久に実行
            numCount.Enabled = False
        ElseIf optOff.Checked Then
            'やらへん
            numCount.Enabled = False
        Else
            '回数指定
            numCount.Enabled = True
        End If

    End Sub

    Private Sub CECConnectionCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateCECconnectionToUnit(GetNumber(), cmbCECConnection.SelectedIndex)
    End Sub

#End Region


    Private Sub OutputConnectorCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub


#End Region


#Region "内部関数"
    ''' <summary>
    ''' シャットダウン時CEC接続のコンボボックスを更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadCECConnect()
        Dim index As Integer

        With cmbCECConnection
            .Items.Clear()
            .Items.Add(My.Resources.STR_NotConnected)
            .Items.Add(My.Resources.STR_SelectedChannel)
            ' The list has two fixed entries followed by inputs 1 to 5 for the two listed models
            ' and 1 to 4 for all others, so it holds 7 or 6 items.
            For index = 1 To IIf(stMachineType = stMachineModel.MVPS2_8MDGv3_XX Or stMachineType = stMachineModel.MVPS2_8GMDGv3_XX, 5, 4)
                .Items.Add(My.Resources.STR_IN & index)
            Next index
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Only HDMI shows the equalizer. Any other connector value leaves visibility as it was.
    ''' </summary>
    Private Sub ChangeVisibleToControls()

        Select Case Me.OutputConnector
            Case OutputConnector.HDMI
                lblOutputEqualizer.Visible = True
                cmbOutputEqualizer.Visible = True
            Case OutputConnector.HDBaseT
                lblOutputEqualizer.Visible = False
                cmbOutputEqualizer.Visible = False
        End Select

    End Sub
    Private Sub btnHDCPAuthorization_Click(sender As Object, e As EventArgs) Handles btnHDCPAuthorization.Click
        '=== 認証中にボタンをクリックすると反応がいまいちになるので
        With btnHDCPAuthorization
            ' The button stays disabled during the confirmation and the send, and it is re-enabled
            ' on both the cancel path and the completed path.
            .Enabled = False
            If MsgBox(My.Resources.STR041, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                .Enabled = True
                Exit Sub
            End If
            ' Runs only after OK, and applies to the output number this panel represents.
            Command.UpdateHDCPAuthorizationToUnit(GetNumber())

            .Enabled = True
            ' Returns focus to the button after it is re-enabled.
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' The entry order matters, because a stored output signal value is used directly as the
    ''' selected position.
    ''' </summary>
    Private Sub InitNoSignalImageCombobox()
        With cmbOutputSignal
            .Items.Clear()
            .Items.Add(My.Resources.Black)
            .Items.Add(My.Resources.Source)
            .Items.Add(My.Resources.STR_OFF)
        End With
    End Sub
#End Region
End Class
End Namespace
