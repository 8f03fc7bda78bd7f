' Shows and edits the output settings of one output connector (A, B or C) of the IXMETOR 701AMP.
' UpdateDisplay copies the stored values from the shared Output array, indexed by the connector,
' into the controls. Each later user change is sent to the unit through the Command object, with
' the connector's 1-based number. OutputConnector must be set before UpdateDisplay is called,
' because both the index and the connector number come from it.
Namespace TordaFen
Public Class IXMETOR701AMPOutputConnectorOutputSettingPanel
    Public Property OutputConnector As IXMETOR701AMPOutputConnector
    Private Property Command As IXMETOR701AMPOutputSettingCommand = New IXMETOR701AMPOutputSettingCommand()
    ''' <summary>
    ''' Loads the values first and then adjusts which controls are visible for the connector, so the
    ''' panel can be refreshed again whenever the connector or the stored data changes.
    ''' </summary>
    Public Sub UpdateDisplay()
        LoadToControl()
        ChangeVisibleToControls()
    End Sub

    ''' <summary>
    ''' These radio-button handlers stay attached for the panel's lifetime and are never removed.
    ''' Loading the retry setting therefore also updates whether numCount is enabled.
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナー で必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        AddHandler optEternity.CheckedChanged, AddressOf HDCPRetryradioButton_CheckedChanged
        AddHandler optOff.CheckedChanged, AddressOf HDCPRetryradioButton_CheckedChanged
        AddHandler optRetry.CheckedChanged, AddressOf HDCPRetryradioButton_CheckedChanged
    End Sub
    Private Sub IXMETOR701AMPOutputConnectorOutputSettingPanel_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
    ''' <summary>
    ''' The list items are rebuilt before any SelectedIndex is set, so the stored indexes refer to
    ''' the current lists. The change handlers are detached while values are assigned and reattached
    ''' afterwards, so filling the controls does not send commands back to the unit.
    ''' </summary>
    Private Sub LoadToControl()

        LoadCECConnect()
        InitNoSignalImageCombobox()
        RemoveEventHandler()
        cmbOutputSignal.SelectedIndex = Output(GetIndex()).OutputConnector
        cmbSignalFormat.SelectedIndex = Output(GetIndex()).OutputMode
        cmbDeepColor.SelectedIndex = Output(GetIndex()).DeepColorOutput
        cmbOutputEqualizer.SelectedIndex = Output(GetIndex()).Equalizer
        cmbHDCPOutputMode.SelectedIndex = Output(GetIndex()).HDCPOutputMode
        LoadToHDCPRetryControl()
        cmbCECConnection.SelectedIndex = Output(GetIndex()).CECConnect
        SetEventHandler()


    End Sub
    ''' <summary>
    ''' The stored retry count is encoded as -1 for retry forever, 0 for off, and any other value as
    ''' a count. For example, 3 checks optRetry and sets numCount to 3. numCount is left unchanged
    ''' for -1 and 0.
    ''' </summary>
    Private Sub LoadToHDCPRetryControl()
        If Output(GetIndex()).HDCPRetryCount = -1 Then
            optEternity.Checked = True
        ElseIf Output(GetIndex()).HDCPRetryCount = 0 Then
            optOff.Checked = True
        Else
            optRetry.Checked = True
            numCount.Value = Output(GetIndex()).HDCPRetryCount
        End If

    End Sub
    ''' <summary>
    ''' Maps the connector to its slot in the Output array: OutA to 0, OutB to 1, OUtC to 2. Any
    ''' other value falls through and returns 0.
    ''' </summary>
    Private Function GetIndex() As Integer
        Dim index As Integer
        Select Case Me.OutputConnector
            Case IXMETOR701AMPOutputConnector.OutA
                index = 0
            Case IXMETOR701AMPOutputConnector.OutB
                index = 1
            Case IXMETOR701AMPOutputConnector.OUtC
                index = 2
        End Select
        Return index
    End Function
    ''' <summary>
    ''' Gives the 1-based connector number the unit commands use. For example, OUtC gives 2 + 1 = 3.
    ''' </summary>
    Private Function GetNumber() As Integer
        Dim number As Integer
        number = GetIndex() + 1
        Return number
    End Function
    ''' <summary>
    ''' Removing first keeps each handler attached at most once, so repeated UpdateDisplay calls do
    ''' not make a single change send several commands.
    ''' </summary>
    Private Sub SetEventHandler()
        RemoveEventHandler()
        AddHandler cmbOutputSignal.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        AddHandler cmbSignalFormat.SelectedIndexChanged, AddressOf SignalFormatCombobox_SelectedIndexChanged
        AddHandler cmbDeepColor.SelectedIndexChanged, AddressOf DeepColorCombobox_SelectedIndexChanged
        AddHandler cmbOutputEqualizer.SelectedIndexChanged, AddressOf OutputEqualizerCombobox_SelectedIndexChanged
        AddHandler optEternity.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        AddHandler optOff.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        AddHandler optRetry.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        AddHandler numCount.ValueChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        AddHandler cmbHDCPOutputMode.SelectedIndexChanged, AddressOf HDCPOutputModeCombobox_SelectedIndexChanged
        AddHandler cmbCECConnection.SelectedIndexChanged, AddressOf CECConnectionCombobox_SelectedIndexChanged

    End Sub
    Private Sub RemoveEventHandler()
        RemoveHandler cmbOutputSignal.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        RemoveHandler cmbSignalFormat.SelectedIndexChanged, AddressOf SignalFormatCombobox_SelectedIndexChanged
        RemoveHandler cmbDeepColor.SelectedIndexChanged, AddressOf DeepColorCombobox_SelectedIndexChanged
        RemoveHandler cmbOutputEqualizer.SelectedIndexChanged, AddressOf OutputEqualizerCombobox_SelectedIndexChanged
        RemoveHandler optEternity.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        RemoveHandler optOff.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        RemoveHandler optRetry.CheckedChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        RemoveHandler numCount.ValueChanged, AddressOf HDCPRetryNumericUpDown_ValueChanged
        RemoveHandler cmbHDCPOutputMode.SelectedIndexChanged, AddressOf HDCPOutputModeCombobox_SelectedIndexChanged
        RemoveHandler cmbCECConnection.SelectedIndexChanged, AddressOf CECConnectionCombobox_SelectedIndexChanged
    End Sub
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
    ''' Shared by the three radio buttons and numCount. It turns the current selection back into the
    ''' stored encoding (-1, 0 or the count) and sends it. A radio change can raise this for both
    ''' the button being checked and the one being cleared.
    ''' </summary>
    Private Sub HDCPRetryNumericUpDown_ValueChanged(sender As Object, e As EventArgs)
        Dim number As Integer = -1

        If optEternity.Checked = True Then
            number = -1
        ElseIf optOff.Checked = True Then
            number = 0
        Else
            ' The NumericUpDown value is a Decimal, so it is converted to an Integer before being
            ' sent.
            number = CInt(numCount.Value)
        End If
        Command.UpdateHDCPRetryToUnit(GetNumber, number)
    End Sub

    ''' <summary>
    ''' Only the Retry option uses a count, so numCount is editable only when neither Eternity nor
    ''' Off is checked.
    ''' </summary>
    Private Sub HDCPRetryradioButton_CheckedChanged(sender As Object, e As EventArgs)
        If optEternity.Checked = True Then
            numCount.Enabled = False
        ElseIf optOff.Checked = True Then
            numCount.Enabled = False
        Else
            numCount.Enabled = True
        End If
    End Sub
    Private Sub CECConnectionCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateCECconnectionToUnit(GetNumber, cmbCECConnection.SelectedIndex)
    End Sub

    Private Sub OutputConnectorCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The index sent as the CEC connection follows this list order: 0 not connected, 1 selected
    ''' channel, then one entry per input from index 2. Machine types not listed get only the first
    ''' two entries.
    ''' </summary>
    Private Sub LoadCECConnect()
        Dim index As Integer

        With Me.cmbCECConnection
            .Items.Clear()
            .Items.Add(My.Resources.STR_NotConnected)
            .Items.Add(My.Resources.STR_SelectedChannel)

            Select Case stMachineType
                Case IXMETOR_804FD
                    For index = 0 To stInputMax - 1
                        .Items.Add(My.Resources.STR_IN & index + 1)
                    Next
                Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO
                    ' The loop bound is inclusive, so 0 To 3 + 1 runs five times and adds IN1 to
                    ' IN5.
                    For index = 0 To 3 + 1

                        .Items.Add(My.Resources.STR_IN & index + 1)
                    Next
                Case IXMETOR_502, IXMETOR_501
                    ' 0 To 1 + 1 runs three times, adding IN1 to IN3.
                    For index = 0 To 1 + 1

                        .Items.Add(My.Resources.STR_IN & index + 1)
                    Next
                Case IXMETOR_702, IXMETOR_701
                    ' 0 To 2 + 1 runs four times, adding IN1 to IN4.
                    For index = 0 To 2 + 1

                        .Items.Add(My.Resources.STR_IN & index + 1)
                    Next
                Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                    For index = 0 To stInputMax - 1

                        ' Inputs 6 and 7 are left out. Later inputs therefore move up two places
                        ' in the list.
                        If index + 1 = 6 Or index + 1 = 7 Then
                        Else
                            .Items.Add(My.Resources.STR_IN & index + 1)
                        End If
                    Next
                Case IXMETOR_701AMP
                    ' Numbered inputs stop at stInputMax - 3. Input 5 is then listed twice, once
                    ' as HDMI and once as HDBaseT, and these count as separate selectable indexes.
                    For index = 0 To stInputMax - 4
                        .Items.Add(My.Resources.STR_IN & index + 1)
                    Next
                    .Items.Add(My.Resources.STR_IN & 5 & " HDMI")
                    .Items.Add(My.Resources.STR_IN & 5 & " HDBaseT")
            End Select

        End With
    End Sub
    Private Sub ChangeVisibleToControls()
        ' Only OutB and OUtC change visibility. For OutA, the equalizer controls keep whatever
        ' state they already had.
        Select Case Me.OutputConnector
            Case IXMETOR701AMPOutputConnector.OutB
                lblOutputEqualizer.Visible = True
                cmbOutputEqualizer.Visible = True
            Case IXMETOR701AMPOutputConnector.OUtC
                lblOutputEqualizer.Visible = False
                cmbOutputEqualizer.Visible = False
        End Select
    End Sub

    Private Sub btnHDCPAuthorization_Click(sender As Object, e As EventArgs) Handles btnHDCPAuthorization.Click
        With Me.btnHDCPAuthorization
            ' The button is disabled while the confirmation is open to block repeated clicks. It
            ' is re-enabled on both paths.
            .Enabled = False

            ' Any answer other than Cancel sends the authorization command for this connector.
            If MsgBox(My.Resources.STR041,
                      MsgBoxStyle.OkCancel + MsgBoxStyle.Question) <> MsgBoxResult.Cancel Then
                Command.UpdateHDCPAuthorizationToUnit(GetNumber)
                .Enabled = True
                .Select()
                Exit Sub
            End If

            .Enabled = True
            Exit Sub
        End With
    End Sub
    ''' <summary>
    ''' On machine version 2.0 or later, a third choice (off) is added at index 2. Earlier versions
    ''' offer only indexes 0 and 1.
    ''' </summary>
    Private Sub InitNoSignalImageCombobox()
        If GetMacineVersion() >= 2.0 Then
            With Me.cmbOutputSignal
                .Items.Clear()
                .Items.Add(My.Resources.Black)
                .Items.Add(My.Resources.Source)
                .Items.Add(My.Resources.STR_OFF)

            End With
        Else
            With Me.cmbOutputSignal
                .Items.Clear()
                .Items.Add(My.Resources.Black)
                .Items.Add(My.Resources.Source)
            End With
        End If
    End Sub

End Class
End Namespace
