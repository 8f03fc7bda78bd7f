' Shows and edits the digital input settings of one channel: surveillance detect time, HDCP mode
' and, on some machine types, the input equalizer. Loading sends query commands to the unit, then
' fills the controls from gVideoInput for the current ChannelIndex, with the control handlers
' detached so that filling does not send anything back. Once reattached, each user change sends
' one set command with the channel number and the new value, and checks that the reply echoes it.
' stMachineType decides which HDCP items exist, whether the equalizer is shown, and whether
' equalizer commands are sent.
Namespace TordaFen
Public Class PanelInputSettingOnlyDigital
    ''' <summary>
    ''' One-based channel number, used as is in command strings and reduced by one for the
    ''' gVideoInput lookup.
    ''' </summary>
    Private Property ChannelNumber As Integer = 1

    ''' <summary>
    ''' The lambdas are kept in fields because RemoveHandler only detaches the same delegate
    ''' instance that AddHandler attached; a fresh lambda at each call would never be removed.
    ''' </summary>
    Private LostFocusToNumericUpDownEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                                LostFocusToNumericUpDown(CType(sender, NumericUpDown))
                                                            End Sub
    Private SendBRIVIRIOCommandSetHDCPEnabledToUnitEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                                          SendBRIVIRIOCommandSetHDCPEnabledToUnit()
                                                                      End Sub
    Private SelectAllToActiveControlEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                                SelectAllToActiveControl(sender)
                                                            End Sub
    Private SendBRIVIRIOCommandSetInputEqualizerToUnitEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                                             SendBRIVIRIOCommandSetInputEqualizerToUnit()
                                                                         End Sub

    ''' <summary>
    ''' Zero-based position in gVideoInput.VideoInput; for example, channel 1 reads index 0.
    ''' </summary>
    Private ReadOnly Property ChannelIndex As Integer
        Get
            Return ChannelNumber - 1
        End Get
    End Property

    ''' <summary>
    ''' A full reload follows, so the HDCP item list, the values and the equalizer visibility all
    ''' follow the new channel and machine type.
    ''' </summary>
    Public Sub ChangeChannelNumber(ByVal targetChannelNumber As Integer)
        ChannelNumber = targetChannelNumber
        LoadDisplayData()
    End Sub

    ''' <summary>
    ''' Re-reads values only; it neither rebuilds the HDCP items nor changes visibility.
    ''' </summary>
    Public Sub UpdateDisplay()
        LoadInputSetting()
    End Sub

    ''' <summary>
    ''' The HDCP items are built before loading, because LoadHDCPComboBox checks the stored value
    ''' against the current item count.
    ''' </summary>
    Public Sub LoadDisplayData()

        InitHDCPEnableComboBox()

        LoadInputSetting()
        ChangeVisibleToInputSettingControls()

    End Sub
    ''' <summary>
    ''' Handlers are detached before the controls are filled and reattached after, so setting
    ''' Checked, Value or SelectedIndex here does not send set commands to the unit.
    ''' </summary>
    Private Sub LoadInputSetting()

        GetVideoInputCommand()

        RemoveEventHandlerToImageEffectControls()
        LoadDetectTimeControls()
        LoadHDCPComboBox()
        LoadEqualizerComboBox()
        AddEventHandlerToImageEffectControls()
    End Sub

    Private Sub AddEventHandlerToImageEffectControls()
        ' Removing first keeps each handler attached at most once, however often loading runs.
        RemoveEventHandlerToImageEffectControls()

        AddHandler optOff1.CheckedChanged, AddressOf SendBRIVIRIOCommandSetDetectTimeToUnitEvent
        AddHandler numCount1.ValueChanged, AddressOf SendBRIVIRIOCommandSetDetectTimeToUnitEvent

        AddHandler numCount1.Enter, SelectAllToActiveControlEvent
        AddHandler numCount1.LostFocus, LostFocusToNumericUpDownEvent

        AddHandler cmbHDCP1.SelectedIndexChanged, SendBRIVIRIOCommandSetHDCPEnabledToUnitEvent
        AddHandler cmbEqu1.SelectedIndexChanged, SendBRIVIRIOCommandSetInputEqualizerToUnitEvent

    End Sub

    Private Sub RemoveEventHandlerToImageEffectControls()
        RemoveHandler optOff1.CheckedChanged, AddressOf SendBRIVIRIOCommandSetDetectTimeToUnitEvent
        RemoveHandler numCount1.ValueChanged, AddressOf SendBRIVIRIOCommandSetDetectTimeToUnitEvent

        RemoveHandler numCount1.Enter, SelectAllToActiveControlEvent
        RemoveHandler numCount1.LostFocus, LostFocusToNumericUpDownEvent
        RemoveHandler cmbHDCP1.SelectedIndexChanged, SendBRIVIRIOCommandSetHDCPEnabledToUnitEvent
        RemoveHandler cmbEqu1.SelectedIndexChanged, SendBRIVIRIOCommandSetInputEqualizerToUnitEvent
    End Sub

    Private Sub GetVideoInputCommand()
        ' A blank reply ends the sequence, so the later queries are skipped.
        Dim recv As String = mSendMessage("@GDT", True, 3, False, True)
        If recv = "" Then Exit Sub
        If mSendMessage("@GHE", True, 3, False, True) = "" Then Exit Sub

        Select Case stMachineType
            ' These models skip the equalizer query; they are the same models for which the
            ' equalizer combo is hidden and no @SIQ command is sent.
            Case MACHINE_TYPE.IXMETOR7208, MACHINE_TYPE.IXMETOR7216, MACHINE_TYPE.IXMETOR7220, MACHINE_TYPE.IXMETOR7416, MACHINE_TYPE.IXMETOR7420, MACHINE_TYPE.IXMETOR801UHD, MACHINE_TYPE.IXMETOR802UHD, MACHINE_TYPE.IXMETOR6208
            Case Else
                If mSendMessage("@GIQ", True, 3, False, True) = "" Then Exit Sub
        End Select
    End Sub

    Private Sub SelectAllToActiveControl(sender As Object)
        ' Relies on child 1 of the entered control being a TextBox, as inside a NumericUpDown.
        CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

    Public Sub LostFocusToNumericUpDown(ByRef pNumericUpDown As NumericUpDown)
        ' Text that is not a number is replaced by the current Value when focus leaves; else the
        ' number shown is taken, as Mono's box may leave it uncommitted.
        mNumericUpDownLostFocus(pNumericUpDown)
    End Sub

    ''' <summary>
    ''' The model list matches the one in GetVideoInputCommand and
    ''' SendBRIVIRIOCommandSetInputEqualizerToUnit.
    ''' </summary>
    Private Sub ChangeVisibleToInputSettingControls()
        Select Case stMachineType
            Case MACHINE_TYPE.IXMETOR6208, MACHINE_TYPE.IXMETOR801UHD, MACHINE_TYPE.IXMETOR802UHD, MACHINE_TYPE.IXMETOR7416, MACHINE_TYPE.IXMETOR7420, MACHINE_TYPE.IXMETOR7208, MACHINE_TYPE.IXMETOR7216, MACHINE_TYPE.IXMETOR7220
                Label103.Visible = False
                cmbEqu1.Visible = False
            Case Else
                Label103.Visible = True
                cmbEqu1.Visible = True
        End Select
    End Sub

    Private Sub SendBRIVIRIOCommandSetDetectTimeToUnitEvent(sender As Object, e As Object)
        ' The box is disabled while the command is sent, then its enabled state is taken from the
        ' stored surveillance value again.
        numCount1.Enabled = False

        ' Fix truncates toward zero, so the value drops to a whole hundred; for example, 4250
        ' gives Fix(42.5) = 42, which becomes 4200.
        numCount1.Value = Fix(numCount1.Value / 100) * 100 '頭が1000の位まで決まる(10100、4200など）

        SendBRIVIRIOCommandSetDetectTimeToUnit()

        numCount1.Enabled = True
        ChangeEnabledDetectTimeNumericupdown()
        numCount1.Focus() 'ランプボタンvalueChangedイベント中にフォーカスがイベント発生元から別のコントロールへ移るとイベントコードが2度呼ばれてしまうのを防ぐ。
    End Sub

    Private Sub ChangeEnabledDetectTimeNumericupdown()
        If gVideoInput.VideoInput(ChannelIndex).DegitalInputSurveillance = 0 Then
            numCount1.Enabled = False
        Else
            numCount1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns the reply on success, or "" when the reply does not contain the sent command.
    ''' </summary>
    Private Function SendBRIVIRIOCommandSetDetectTimeToUnit()
        Dim detectTime As Decimal

        SendBRIVIRIOCommandSetDetectTimeToUnit = ""

        ' Off sends 0, the same value that LoadDetectTimeControls reads as surveillance off.
        If optOn1.Checked Then
            detectTime = numCount1.Value
        Else
            detectTime = 0
        End If

        ' For example, channel 2 with On and 4200 gives "@SDT,2,4200".
        Dim preResCommand = "@SDT," & CStr(ChannelNumber) & "," & CStr(detectTime)

        Dim recv As String = mSendMessage(preResCommand, True, 3, False, True)

        ' Success requires the reply to contain the exact command text; otherwise a red status
        ' message is shown using STR081 and 3000.
        If InStr(recv, preResCommand) = 0 Then
            frmMainPanel.ToolStripStatusMsg(System.Drawing.Color.Red, My.Resources.STR081, 3000)
            Exit Function
        End If

        SendBRIVIRIOCommandSetDetectTimeToUnit = recv
    End Function

    Private Function SendBRIVIRIOCommandSetHDCPEnabledToUnit()
        SendBRIVIRIOCommandSetHDCPEnabledToUnit = ""

        ' The selected index is sent as the HDCP value, so the item order built in
        ' InitHDCPEnableComboBox is the mapping between values and modes.
        Dim preResCommand = "@SHE," & CStr(ChannelNumber) & "," & CStr(cmbHDCP1.SelectedIndex)
        Dim recv As String = mSendMessage(preResCommand, True, 3, False, True)

        If InStr(recv, preResCommand) = 0 Then
            frmMainPanel.ToolStripStatusMsg(System.Drawing.Color.Red, My.Resources.STR081, 3000)
            Exit Function
        End If

        SendBRIVIRIOCommandSetHDCPEnabledToUnit = recv

    End Function


    Private Function SendBRIVIRIOCommandSetInputEqualizerToUnit()
        SendBRIVIRIOCommandSetInputEqualizerToUnit = ""

        Select Case stMachineType
            ' These models send nothing and return "".
            Case MACHINE_TYPE.IXMETOR6208, MACHINE_TYPE.IXMETOR801UHD, MACHINE_TYPE.IXMETOR802UHD, MACHINE_TYPE.IXMETOR7416, MACHINE_TYPE.IXMETOR7420, MACHINE_TYPE.IXMETOR7208, MACHINE_TYPE.IXMETOR7216, MACHINE_TYPE.IXMETOR7220

            Case Else
                Dim preResCommand = "@SIQ," & CStr(ChannelNumber) & "," & CStr(cmbEqu1.SelectedIndex)
                Dim recv As String = mSendMessage(preResCommand, True, 3, False, True)

                If InStr(recv, preResCommand) = 0 Then
                    frmMainPanel.ToolStripStatusMsg(System.Drawing.Color.Red, My.Resources.STR081, 3000)
                Else
                    SendBRIVIRIOCommandSetInputEqualizerToUnit = recv
                End If
        End Select

    End Function


    ''' <summary>
    ''' Any other machine type keeps whatever items the combo already holds.
    ''' </summary>
    Private Sub InitHDCPEnableComboBox()
        Select Case stMachineType
            Case MACHINE_TYPE.IXMETOR7416, MACHINE_TYPE.IXMETOR7420, MACHINE_TYPE.IXMETOR801UHD, MACHINE_TYPE.IXMETOR802UHD
                InitHDCPEnableComboBoxInIXMETOR801UHD()

            Case MACHINE_TYPE.IXMETOR7208, MACHINE_TYPE.IXMETOR7216, MACHINE_TYPE.IXMETOR7220, MACHINE_TYPE.IXMETOR6208
                InitHDCPEnableComboBoxInIXMETOR6208()

        End Select
    End Sub
    ''' <summary>
    ''' Index 0 disabled, 1 HDCP 1.4, 2 HDCP 2.2.
    ''' </summary>
    Private Sub InitHDCPEnableComboBoxInIXMETOR801UHD()
        cmbHDCP1.Items.Clear()

        cmbHDCP1.Items.Add(My.Resources.STR_DISABLE)
        cmbHDCP1.Items.Add(My.Resources.STR_HDCP_1_4)
        cmbHDCP1.Items.Add(My.Resources.STR_HDCP_2_2)
    End Sub

    ''' <summary>
    ''' Only indexes 0 and 1 exist here, so a stored value of 2 loads as no selection.
    ''' </summary>
    Private Sub InitHDCPEnableComboBoxInIXMETOR6208()
        cmbHDCP1.Items.Clear()
        cmbHDCP1.Items.Add(My.Resources.STR_DISABLE)
        cmbHDCP1.Items.Add(My.Resources.STR_HDCP_1_4)
    End Sub
    Private Sub LoadDetectTimeControls()
        ' A stored value of 0 means Off, and any other value is the detect time shown.
        If gVideoInput.VideoInput(ChannelIndex).DegitalInputSurveillance = 0 Then
            optOff1.Checked = True
            numCount1.Enabled = False

        Else
            optOn1.Checked = True
            numCount1.Enabled = True

            Dim detectValue As Integer = gVideoInput.VideoInput(ChannelIndex).DegitalInputSurveillance
            ' A stored value outside Minimum..Maximum shows Minimum instead of raising the range
            ' exception that NumericUpDown would throw.
            numCount1.Value = If((numCount1.Minimum <= detectValue) And (detectValue <= numCount1.Maximum), detectValue, numCount1.Minimum)
        End If
    End Sub

    Private Sub LoadHDCPComboBox()
        Dim hDCPEnabledValue As Integer = gVideoInput.VideoInput(ChannelIndex).HDCP

        ' Values outside 0..Count-1 give -1, which clears the selection; for example, 2 with the
        ' two-item list gives -1.
        cmbHDCP1.SelectedIndex = CInt(If((hDCPEnabledValue <= cmbHDCP1.Items.Count - 1) And (0 <= hDCPEnabledValue), hDCPEnabledValue, -1))
    End Sub

    Private Sub LoadEqualizerComboBox()
        Select Case stMachineType
            Case MACHINE_TYPE.IXMETOR7416, MACHINE_TYPE.IXMETOR7420, MACHINE_TYPE.IXMETOR801UHD, MACHINE_TYPE.IXMETOR802UHD, MACHINE_TYPE.IXMETOR7208, MACHINE_TYPE.IXMETOR7216, MACHINE_TYPE.IXMETOR7220, MACHINE_TYPE.IXMETOR6208
                Dim equalizerValue As Integer = gVideoInput.VideoInput(ChannelIndex).Equlaizer
                cmbEqu1.SelectedIndex = CInt(If((cmbEqu1.Items.Count - 1 <= equalizerValue) And (equalizerValue < 0), equalizerValue, -1))
            Case Else
                Dim equalizerValue As Integer = gVideoInput.VideoInput(ChannelIndex).Equlaizer
                ' The same range check as the HDCP combo: an in-range value selects that index,
                ' and anything else clears the selection.
                cmbEqu1.SelectedIndex = CInt(If((0 <= equalizerValue) And (equalizerValue <= cmbEqu1.Items.Count - 1), equalizerValue, -1))
        End Select

    End Sub
    Private Sub PanelInputSettingOnlyDigital_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub grpDegital1_Enter(sender As Object, e As EventArgs) Handles grpDegital1.Enter

    End Sub
End Class
End Namespace
