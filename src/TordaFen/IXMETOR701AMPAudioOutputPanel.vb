' Shows the audio output settings held in gAudioOutput and sends each change the user makes to the
' unit through one IXMETOR701AMPAudioOutputCommand. UpdateDisplay first assigns connectors to the
' child mixing and tone panels. LoadSetting then detaches the handlers, rebuilds the sampling
' frequency list for the current stMachineType, copies the stored values into the controls,
' refreshes the child panels and attaches the handlers again. Loading therefore does not echo any
' command back to the unit. After that, each handler reads one control and passes its index or
' value to one Update...ToUnit method.
Namespace TordaFen
Public Class IXMETOR701AMPAudioOutputPanel

    ''' <summary>
    ''' Filled by InitcmbSamplingFreq with one code per combo item, at the same position as that
    ''' item, and recreated on every load.
    ''' </summary>
    Private Property WSamplingFreq() As Integer()

    ''' <summary>
    ''' Created once with the panel and shared by every change handler below.
    ''' </summary>
    Private Property Command() As IXMETOR701AMPAudioOutputCommand = New IXMETOR701AMPAudioOutputCommand()


    ''' <summary>
    ''' SetControl must run before LoadSetting, because LoadConnectorSetting calls the child panels'
    ''' UpdateDisplay and they need their connector or speaker already set.
    ''' </summary>
    Public Sub UpdateDisplay()
        ' データの読込・表示
        SetControl()
        LoadSetting()
    End Sub

    ''' <summary>
    ''' The Tag numbers 1 to 6 are the output connector numbers that
    ''' OutputSignalCombobox_SelectedIndexChanged reads back. They run one above the gAudioOutput
    ''' index used for the same combo in LoadConnectorSetting.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' 各コンボボックスに番号をTagとして設定する
        cmbOutputSignalOutA.Tag = 1
        cmbOutputSignalOutB.Tag = 2
        cmbOutputSignalOutC.Tag = 3
        cmbOutputSignalAnalog.Tag = 4
        cmbOutputSignalSpeaker1.Tag = 5
        cmbOutputSignalSpeaker2.Tag = 6
    End Sub

    ''' <summary>
    ''' Handlers come off first because setting SelectedIndex or Value raises change events, and
    ''' without that every loaded value would be sent back to the unit. The sampling list must be
    ''' rebuilt before LoadCommonSetting selects an index in it, since the list has just been
    ''' cleared.
    ''' </summary>
    Private Sub LoadSetting()
        ' イベントハンドラの削除
        RemoveEventHandler()
        ' サンプリング周波数の初期化
        InitcmbSamplingFreq()
        ' 共通設定の読み込み
        LoadCommonSetting()
        ' 入力コネクタ・出力コネクタ設定の読み込み
        LoadConnectorSetting()
        ' イベントハンドラの設定
        SetEventHandler()
    End Sub

    ''' <summary>
    ''' All common values come from element 0 of gAudioOutput and are used directly as combo
    ''' indices. Each one must lie between 0 and the combo's item count minus one, or the assignment
    ''' throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub LoadCommonSetting()
        ' 共通設定の読み込み
        numLipSync.Value = gAudioOutput(0).LipSync
        cmbSamplingFrequency.SelectedIndex = gAudioOutput(0).SamplingFreq
        cmbDownMix.SelectedIndex = gAudioOutput(0).MultiAudio
        cmbOutputPriority.SelectedIndex = gAudioOutput(0).OutAudioPriority
        cmbSpeaker2OutSelection.SelectedIndex = gAudioOutput(0).Speaker2

        cmdTestTone.SelectedIndex = gAudioOutput(0).TestTone
        ' The speaker choice is enabled only while the test tone index is nonzero, the same rule
        ' cmdTestTone_SelectedIndexChanged applies.
        If cmdTestTone.SelectedIndex = 0 Then
            cmbSpeeker.Enabled = False
        Else
            cmbSpeeker.Enabled = True
        End If
        ' The speaker index is restored even while the combo is disabled, so the stored choice is
        ' still there when the test tone is turned on.
        cmbSpeeker.SelectedIndex = gAudioOutput(0).Speeker

    End Sub

    Private Sub LoadConnectorSetting()

        ' Element N-1 fills the combo tagged N; for example gAudioOutput(3) fills the Analog
        ' combo, whose Tag is 4.
        cmbOutputSignalOutA.SelectedIndex = gAudioOutput(0).Connecter
        cmbOutputSignalOutB.SelectedIndex = gAudioOutput(1).Connecter
        cmbOutputSignalOutC.SelectedIndex = gAudioOutput(2).Connecter
        cmbOutputSignalAnalog.SelectedIndex = gAudioOutput(3).Connecter
        cmbOutputSignalSpeaker1.SelectedIndex = gAudioOutput(4).Connecter
        cmbOutputSignalSpeaker2.SelectedIndex = gAudioOutput(5).Connecter

        ' 入力コネクタ・出力コネクタの設定
        IxmeTor701AMPMixingPanel1.UpdateDisplay()
        IxmeTor701AMPMixingPanel2.UpdateDisplay()
        IxmeTor701AMPMixingPanel3.UpdateDisplay()
        IxmeTor701AMPMixingPanel4.UpdateDisplay()

        ' The tone panels reload using the Speaker value that SetControl gave them.
        ToneContolPanelSpeaker1.UpdateDisplay()
        ToneContolPanelSpeaker2.UpdateDisplay()

    End Sub

    ''' <summary>
    ''' Attaches the handlers as soon as the panel loads. SetEventHandler removes them first, so a
    ''' later LoadSetting does not attach them twice.
    ''' </summary>
    Private Sub IXMETOR701AMPAudioOutputPanel_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetEventHandler()
    End Sub


    ''' <summary>
    ''' The list depends on stMachineType. The 6203, 6204, 6206 and 6208 types get Auto plus six
    ''' rates. The 701AMP type gets Left, Right and AutoC plus seven rates. The 804FD type gets
    ''' Left, Right only when stIXMETOR804FDOpt is nonzero, and five rates. Any other type gets Auto
    ''' plus five rates, without 88.2kHz.
    ''' </summary>
    Private Sub InitcmbSamplingFreq()
        ' Eight slots cover every branch except 701AMP, which needs nine and re-dimensions the
        ' array.
        WSamplingFreq = New Integer(7) {} 'サンプリング周波数をコンボボックスの表示と合わせる
        Dim WCnt As Integer = 0

        With cmbSamplingFrequency                '周波数設定コンボボックスを設定する
            .Items.Clear()                       'まず、クリア

            '###############
            '## IXMETOR-701P2 ##
            '###############
            If stMachineType = IXMETOR_6203 Or stMachineType = IXMETOR_6204 Or stMachineType = IXMETOR_6206 Or stMachineType = IXMETOR_6208 Then
                .Items.Add(My.Resources.STR122) 'Auto
                WSamplingFreq(WCnt) = 0
                WCnt = WCnt + 1
                .Items.Add("32kHz")
                WSamplingFreq(WCnt) = 1
                WCnt = WCnt + 1
                .Items.Add("44.1kHz")
                WSamplingFreq(WCnt) = 2
                WCnt = WCnt + 1
                .Items.Add("48kHz")
                WSamplingFreq(WCnt) = 3
                WCnt = WCnt + 1
                .Items.Add("88.2kHz")
                WSamplingFreq(WCnt) = 4
                WCnt = WCnt + 1
                .Items.Add("96kHz")
                WSamplingFreq(WCnt) = 5
                WCnt = WCnt + 1
                .Items.Add("192kHz")
                WSamplingFreq(WCnt) = 6
                WCnt = WCnt + 1

                '###############
                '## IXMETOR-LM1DA ##
                '###############
            ElseIf stMachineType = IXMETOR_701AMP Then
                ' ReDim without Preserve replaces the array, which loses nothing here because WCnt
                ' is still 0 and no slot has been written.
                ReDim WSamplingFreq(8)
                .Items.Add(My.Resources.STR123) 'Left
                WSamplingFreq(WCnt) = 0
                WCnt = WCnt + 1
                .Items.Add(My.Resources.STR124) 'Right
                WSamplingFreq(WCnt) = 1
                WCnt = WCnt + 1
                .Items.Add(My.Resources.AutoC)
                WSamplingFreq(WCnt) = 1
                WCnt = WCnt + 1
                .Items.Add("32kHz")
                WSamplingFreq(WCnt) = 2
                WCnt = WCnt + 1
                .Items.Add("44.1kHz")
                WSamplingFreq(WCnt) = 3
                WCnt = WCnt + 1
                .Items.Add("48kHz")
                WSamplingFreq(WCnt) = 4
                WCnt = WCnt + 1
                .Items.Add("88.2kHz")
                WSamplingFreq(WCnt) = 5
                WCnt = WCnt + 1
                .Items.Add("96kHz")
                WSamplingFreq(WCnt) = 6
                WCnt = WCnt + 1
                .Items.Add("192kHz")
                WSamplingFreq(WCnt) = 7
                WCnt = WCnt + 1
            ElseIf stMachineType <> IXMETOR_804FD Then   ' IXMETOR-304DAでもない
                .Items.Add(My.Resources.STR122) 'Auto
                WSamplingFreq(WCnt) = 0
                WCnt = WCnt + 1
                .Items.Add("32kHz")
                WSamplingFreq(WCnt) = 1
                WCnt = WCnt + 1
                .Items.Add("44.1kHz")
                WSamplingFreq(WCnt) = 2
                WCnt = WCnt + 1
                .Items.Add("48kHz")
                WSamplingFreq(WCnt) = 3
                WCnt = WCnt + 1
                .Items.Add("96kHz")
                WSamplingFreq(WCnt) = 4
                WCnt = WCnt + 1
                .Items.Add("192kHz")
                WSamplingFreq(WCnt) = 5
                WCnt = WCnt + 1
            Else
                .Items.Add(My.Resources.STR123) 'Left
                WSamplingFreq(WCnt) = 0
                WCnt = WCnt + 1
                ' Without the option, Right is left out but the rate codes stay at 2 to 6. With
                ' the option off, the items are Left, 32kHz, 44.1kHz, 48kHz, 96kHz and 192kHz with
                ' codes 0, 2, 3, 4, 5 and 6, so list position 1 carries code 2.
                If stIXMETOR804FDOpt <> 0 Then
                    .Items.Add(My.Resources.STR124) 'Right
                    WSamplingFreq(WCnt) = 1
                    WCnt = WCnt + 1
                End If
                .Items.Add("32kHz")
                WSamplingFreq(WCnt) = 2
                WCnt = WCnt + 1
                .Items.Add("44.1kHz")
                WSamplingFreq(WCnt) = 3
                WCnt = WCnt + 1
                .Items.Add("48kHz")
                WSamplingFreq(WCnt) = 4
                WCnt = WCnt + 1
                .Items.Add("96kHz")
                WSamplingFreq(WCnt) = 5
                WCnt = WCnt + 1
                .Items.Add("192kHz")
                WSamplingFreq(WCnt) = 6
                WCnt = WCnt + 1
            End If

        End With
    End Sub

    ''' <summary>
    ''' The designer leaves every mixing panel on Digital, so the real connectors are set here at
    ''' run time.
    ''' </summary>
    Private Sub SetControl()
        ' Only the first mixing panel gets a composed title, naming the outputs it covers.
        IxmeTor701AMPMixingPanel1.Text = My.Resources.Mixing & " (" & My.Resources.OutAtoC & ")"

        IxmeTor701AMPMixingPanel1.MixingConnector = IXMETOR701AMPMixingConnector.Digital
        IxmeTor701AMPMixingPanel2.MixingConnector = IXMETOR701AMPMixingConnector.Analog
        IxmeTor701AMPMixingPanel3.MixingConnector = IXMETOR701AMPMixingConnector.Speaker1
        IxmeTor701AMPMixingPanel4.MixingConnector = IXMETOR701AMPMixingConnector.Speaker2

        ToneContolPanelSpeaker1.Speaker = ToneContolSpeaker.Speaker1
        ToneContolPanelSpeaker2.Speaker = ToneContolSpeaker.Speaker2

    End Sub

    ''' <summary>
    ''' AddHandler does not check for an existing subscription, so removing first keeps a second
    ''' call from sending every change to the unit twice. Both Load and LoadSetting call this.
    ''' </summary>
    Private Sub SetEventHandler()

        RemoveEventHandler()

        AddHandler cmbOutputSignalOutA.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        AddHandler cmbOutputSignalOutB.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        AddHandler cmbOutputSignalOutC.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        AddHandler cmbOutputSignalAnalog.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        AddHandler cmbOutputSignalSpeaker1.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        AddHandler cmbOutputSignalSpeaker2.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        AddHandler numLipSync.ValueChanged, AddressOf LipSyncNumericUpDown_ValueChanged

        AddHandler cmbSamplingFrequency.SelectedIndexChanged, AddressOf SamplingFrequencyCombobox_SelectedIndexChanged
        AddHandler cmbDownMix.SelectedIndexChanged, AddressOf DownMixCombobox_SelectedIndexChanged

        AddHandler cmbOutputPriority.SelectedIndexChanged, AddressOf OutputPriorityCombobox_SelectedIndexChanged
        AddHandler cmbSpeaker2OutSelection.SelectedIndexChanged, AddressOf Speaker2OutSelectionCombobox_SelectedIndexChanged
        AddHandler cmdTestTone.SelectedIndexChanged, AddressOf cmdTestTone_SelectedIndexChanged
        AddHandler cmbSpeeker.SelectedIndexChanged, AddressOf cmbSpeeker_SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Removing a handler that is not attached has no effect, so this can run before any handler
    ''' has been added.
    ''' </summary>
    Private Sub RemoveEventHandler()
        RemoveHandler cmbOutputSignalOutA.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        RemoveHandler cmbOutputSignalOutB.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        RemoveHandler cmbOutputSignalOutC.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        RemoveHandler cmbOutputSignalAnalog.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        RemoveHandler cmbOutputSignalSpeaker1.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        RemoveHandler cmbOutputSignalSpeaker2.SelectedIndexChanged, AddressOf OutputSignalCombobox_SelectedIndexChanged
        RemoveHandler numLipSync.ValueChanged, AddressOf LipSyncNumericUpDown_ValueChanged

        RemoveHandler cmbSamplingFrequency.SelectedIndexChanged, AddressOf SamplingFrequencyCombobox_SelectedIndexChanged
        RemoveHandler cmbDownMix.SelectedIndexChanged, AddressOf DownMixCombobox_SelectedIndexChanged

        RemoveHandler cmbOutputPriority.SelectedIndexChanged, AddressOf OutputPriorityCombobox_SelectedIndexChanged
        RemoveHandler cmbSpeaker2OutSelection.SelectedIndexChanged, AddressOf Speaker2OutSelectionCombobox_SelectedIndexChanged
        RemoveHandler cmdTestTone.SelectedIndexChanged, AddressOf cmdTestTone_SelectedIndexChanged
        RemoveHandler cmbSpeeker.SelectedIndexChanged, AddressOf cmbSpeeker_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' The sender is one of the six output combos. Its Tag supplies the connector number 1 to 6,
    ''' and the selected index is passed unchanged.
    ''' </summary>
    Private Sub OutputSignalCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim WCmb As ComboBox = DirectCast(sender, ComboBox)
        Dim WNumber As Integer = CInt(WCmb.Tag)     ' 出力オーディオコネクタ番号

        Command.UpdateOutputSignalToUnit(WNumber, WCmb.SelectedIndex)
    End Sub

    Private Sub LipSyncNumericUpDown_ValueChanged(sender As Object, e As EventArgs)
        ' The Decimal value is converted to Int32, so any fractional value would be rounded before
        ' it is sent.
        Command.UpdateLipSyncToUnit(Convert.ToInt32(numLipSync.Value))
    End Sub

    Private Sub SamplingFrequencyCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Sends the list position itself, which is the same kind of value LoadCommonSetting puts
        ' back into SelectedIndex.
        Command.UpdateSamplingFrequencyToUnit(cmbSamplingFrequency.SelectedIndex)
    End Sub

    Private Sub DownMixCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateDownMixToUnit(cmbDownMix.SelectedIndex)
    End Sub

    Private Sub OutputPriorityCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateOutputPriorityToUnit(cmbOutputPriority.SelectedIndex)

    End Sub

    Private Sub Speaker2OutSelectionCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateSpeaker2OutToUnit(cmbSpeaker2OutSelection.SelectedIndex)
    End Sub

    Private Sub IxmeTor701AMPMixingPanel4_Load(sender As Object, e As EventArgs) Handles IxmeTor701AMPMixingPanel4.Load

    End Sub

    ''' <summary>
    ''' Bound with Handles, so it runs on every change, even during loading, but it holds no code.
    ''' The command itself is sent by the handler added in SetEventHandler.
    ''' </summary>
    Private Sub numLipSync_ValueChanged(sender As Object, e As EventArgs) Handles numLipSync.ValueChanged

    End Sub

    Private Sub cmbOutputPriority_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputPriority.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' The tone combo is disabled while the command is sent, then enabled and given focus again.
    ''' Both indices are sent, so the current speaker choice goes with every tone change, even when
    ''' the speaker combo has just been disabled.
    ''' </summary>
    Private Sub cmdTestTone_SelectedIndexChanged(sender As Object, e As EventArgs)
        With cmdTestTone

            .Enabled = False
            If (.SelectedIndex = 0) Then
                cmbSpeeker.Enabled = False
            Else
                cmbSpeeker.Enabled = True
            End If
            Command.UpdateTestToneToUnit(cmdTestTone.SelectedIndex, cmbSpeeker.SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub


    ''' <summary>
    ''' Uses the same command as a tone change, pairing the current tone index with the new speaker
    ''' index.
    ''' </summary>
    Private Sub cmbSpeeker_SelectedIndexChanged(sender As Object, e As EventArgs)
        With cmbSpeeker

            .Enabled = False
            Command.UpdateTestToneToUnit(cmdTestTone.SelectedIndex, cmbSpeeker.SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

End Class
End Namespace
