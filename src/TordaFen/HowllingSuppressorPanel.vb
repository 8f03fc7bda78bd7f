' A user control shows and edits the howling suppressor settings of one audio input, Line or MIC,
' chosen by Connector. It reads values from gAudioInput and sends each edit to the unit through
' IXMETOR701AMPAudioInputCommand, which builds comma-separated "@S" command strings for
' mSendMessage. The query classes send "@G" read commands in a fixed order and stop at the first
' empty reply, and AudioInputQuery picks the query class for the machine type. While
' LoadToControls fills the controls, the change handlers are detached, so loading values does not
' send commands back to the unit.
Namespace TordaFen
Public Class HowllingSuppressorPanel
    Private Property Command As New IXMETOR701AMPAudioInputCommand
    ''' <summary>
    ''' Fourteen labels, looked up by position in DetectFrequency. A flag of 1 at position i shows
    ''' the i-th label.
    ''' </summary>
    Private Property DetectFrequencyTexts As New List(Of String)({"25Hz", "40Hz", "63Hz", "100Hz", "160Hz", "250Hz", "400Hz", "630Hz", "1kHz", "1.6kHz", "2.5kHz", "4kHz", "6.3kHz", "10kHz"})

    Private Property _Connector As IXMETOR701AMPHowllingSuppressorConnector = IXMETOR701AMPHowllingSuppressorConnector.Line
    ''' <summary>
    ''' Setting Connector reloads every control at once from the gAudioInput entry that matches the
    ''' new input.
    ''' </summary>
    Public Property Connector As IXMETOR701AMPHowllingSuppressorConnector
        Get
            Return _Connector
        End Get
        Set(ByVal value As IXMETOR701AMPHowllingSuppressorConnector)
            _Connector = value
            LoadToControls()
        End Set
    End Property

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Public Sub UpdateDisplay()
        LoadToControls()

    End Sub

    Private Sub HowllingSuppressorPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Handlers are attached here so that user edits send commands. SetEventHandler removes the
        ' handlers first, so an earlier LoadToControls, which also attaches them, does not leave
        ' them attached twice.
        SetEventHandler()
    End Sub
    ''' <summary>
    ''' Reads gAudioInput for the current connector into the controls, builds the detected-frequency
    ''' text and applies the Bypass enabling. It then reattaches the handlers, which stay off
    ''' throughout so that nothing is sent back.
    ''' </summary>
    Private Sub LoadToControls()
        Dim index As Integer = GetIndex()
        RemoveEventHandler()
        cmbMode.SelectedIndex = gAudioInput(index).HowllingSuppressor.Mode
        ' Gain is stored 1-based and the combobox is 0-based, so a stored gain of 1 selects item
        ' 0. The change handler adds the 1 back.
        cmbGain.SelectedIndex = gAudioInput(index).HowllingSuppressor.Gain - 1
        numPeak.Value = gAudioInput(index).HowllingSuppressor.Peak

        Dim frequency = "--"
        If gAudioInput(index).HowllingSuppressor.DetectFrequency IsNot Nothing Then
            ' Pairs each position with its flag and keeps the flags equal to 1. For example, flags
            ' at positions 1 and 8 give "40Hz,1kHz". The label keeps "--" when DetectFrequency is
            ' Nothing or no flag is 1.
            Dim enableIndexList = gAudioInput(index).HowllingSuppressor.DetectFrequency.Select(Function(x, i) New KeyValuePair(Of Integer, Integer)(i, x)).Where(Function(x) x.Value = 1)

            Dim frequencyList = enableIndexList.Select(Function(x) DetectFrequencyTexts(x.Key))
            If frequencyList.Count >= 1 Then
                frequency = String.Join(",", frequencyList.ToArray)
            End If
        End If

        lblDetectFrequency.Text = frequency

        ChangeEnableControls()
        SetEventHandler()
    End Sub
    Private Sub SetEventHandler()
        ' Removing first means each handler is attached once, however many times this runs. In VB,
        ' RemoveHandler does nothing for a handler that is not attached.
        RemoveEventHandler()
        AddHandler cmbMode.SelectedIndexChanged, AddressOf CompressorCombobox_SelectedIndexChanged
        AddHandler cmbGain.SelectedIndexChanged, AddressOf CompressorCombobox_SelectedIndexChanged
        AddHandler numPeak.ValueChanged, AddressOf CompressorCombobox_SelectedIndexChanged
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler cmbMode.SelectedIndexChanged, AddressOf CompressorCombobox_SelectedIndexChanged
        RemoveHandler cmbGain.SelectedIndexChanged, AddressOf CompressorCombobox_SelectedIndexChanged
        RemoveHandler numPeak.ValueChanged, AddressOf CompressorCombobox_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Maps the connector to its gAudioInput slot: Line gives 0 and MIC gives 1. Any other value
    ''' throws.
    ''' </summary>
    Private Function GetIndex()
        Select Case Connector
            Case IXMETOR701AMPHowllingSuppressorConnector.Line
                Return 0
            Case IXMETOR701AMPHowllingSuppressorConnector.MIC
                Return 1
            Case Else
                Throw New NotImplementedException
        End Select
    End Function
    Private Function GetNumber() As Integer
        ' The unit numbers inputs from 1, so Line is 1 and MIC is 2.
        Return GetIndex() + 1
    End Function

    ''' <summary>
    ''' All three controls share this handler. Any single change sends the full mode, gain and peak
    ''' set for the input. The unit's reply is not used here.
    ''' </summary>
    Private Sub CompressorCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim number = GetNumber()
        Command.UpdateHowllingSuppressorToUnit(number, cmbMode.SelectedIndex, cmbGain.SelectedIndex + 1, numPeak.Value)

        ChangeEnableControls()
    End Sub

    Private Sub ChangeEnableControls()
        ' Mode index 0 is Bypass. It disables gain, peak and detected-frequency controls, while
        ' the mode combobox stays usable so Bypass can be turned off.
        If cmbMode.SelectedIndex = 0 Then
            'Bypass
            cmbGain.Enabled = False
            lblPeeakTitle.Enabled = False
            numPeak.Enabled = False
            lblPeakUnit.Enabled = False

            lblDetectFrequencyTitle.Enabled = False
            lblDetectFrequency.Enabled = False
        Else
            cmbGain.Enabled = True
            lblPeeakTitle.Enabled = True
            numPeak.Enabled = True
            lblPeakUnit.Enabled = True

            lblDetectFrequencyTitle.Enabled = True
            lblDetectFrequency.Enabled = True
        End If
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class

Public Class IXMETOR701AMPAudioInputCommand
    Public Sub UpdateInputSelectToUnit(channel As Integer, inputSelect As Integer)
        ' Each method here puts a command code, then its arguments joined by commas, and sends it
        ' with the same mSendMessage arguments. No reply is handed back to the caller.
        Dim ret = mSendMessage("@SAS," & channel & "," & inputSelect, True, 3, True, True)
        If ret = "" Then
            Return
        End If
    End Sub

    Public Sub UpdateInputOffsetToUnit(channel As Integer, offset As Integer)
        Dim ret = mSendMessage("@SIO," & channel & "," & offset, True, 3, True, True)
        If ret = "" Then
            Return
        End If
    End Sub

    Public Sub UpdateLineReferenceLevelToUnit(referenceLevel As Integer)
        Dim ret = mSendMessage("@SLR," & referenceLevel, True, 3, True, True)
        If ret = "" Then
            Return
        End If
    End Sub

    Public Sub UpdateMICReferenceLevelToUnit(referenceLevel As Integer)
        Dim ret = mSendMessage("@SMR," & referenceLevel, True, 3, True, True)
        If ret = "" Then
            Return
        End If
    End Sub

    Public Sub UpdateCompressorToUnit(output As Integer, threshold As Integer, comp_ratio As Integer, comp_release As Integer, exp_ratio As Integer, exp_release As Integer)
        Dim ret = mSendMessage("@SCS," & output & "," & threshold & "," & comp_ratio & "," & comp_release & "," & exp_ratio & "," & exp_release, True, 3, True, True)
        If ret = "" Then
            Return
        End If
    End Sub

    Public Sub UpdateEqualizerToUnit(output As Integer, no As Integer, frequency As Integer, gain As Integer)
        Dim ret = mSendMessage("@SAQ," & output & "," & no & "," & frequency & "," & gain, True, 3, True, True)
        If ret = "" Then
            Return
        End If
    End Sub

    Public Sub UpdateLipSyncToUnit(channel As Integer, output As Integer)
        Dim ret = mSendMessage("@SLY," & channel & "," & output, True, 3, True, True)
        If ret = "" Then
            Return
        End If
    End Sub

    Public Sub UpdateHowllingSuppressorToUnit(channel As Integer, mode As Integer, gain As Integer, peak As Integer)
        ' For example, channel 2, mode 1, gain 3 and peak 10 send "@SHW,2,1,3,10".
        Dim ret = mSendMessage("@SHW," & channel & "," & mode & "," & gain & "," & peak, True, 3, True, True)
        If ret = "" Then
            Return
        End If
    End Sub

    Public Sub UpdateAudioStableWaitToUnit(channel As Integer, mute As Integer)
        Dim ret = mSendMessage("@SAW," & channel & "," & mute, True, 3, True, True)
        If ret = "" Then
            Return
        End If
    End Sub

End Class

Public Class IXMETOR701AMPAudioInputQuery
    Implements IAudioInputQuery
    Public Sub GetAudioInputFromUnit() Implements IAudioInputQuery.GetAudioInputFromUnit
        ' Nothing is requested unless gGIVFlag is True.
        If gGIVFlag = False Then
            Exit Sub
        End If

        ' Requests go in a fixed order, and the first empty reply skips all later requests.
        Dim ret = mSendMessage("@GAS", True, 3, True, True)
        If ret = "" Then
            Exit Sub
        End If
        ret = mSendMessage("@GIO", True, 3, True, True)
        If ret = "" Then
            Exit Sub
        End If
        ret = mSendMessage("@GLR", True, 3, True, True)
        If ret = "" Then
            Exit Sub
        End If
        ret = mSendMessage("@GMR", True, 3, True, True)
        If ret = "" Then
            Exit Sub
        End If
        ' Reads compressor and equalizer settings for channels 1 and 2. On machine version 2 or
        ' later it also reads the "@GHW" and "@GHO" settings.
        For channel = 1 To 2
            ret = mSendMessage("@GCS," & channel, True, 3, True, True)
            If ret = "" Then
                Exit Sub
            End If
            ret = mSendMessage("@GAQ," & channel, True, 3, True, True)
            If ret = "" Then
                Exit Sub
            End If
            If (GetMacineVersion() >= 2) Then         'V2A or later
                ret = mSendMessage("@GHW," & channel, True, 3, True, True)
                If ret = "" Then
                    Exit Sub
                End If
                ret = mSendMessage("@GHO," & channel, True, 3, True, True)
            End If
            ' On versions below 2, ret still holds the nonempty "@GAQ" reply here, so this check
            ' passes.
            If ret = "" Then
                Exit Sub
            End If
        Next

        ' "@GAW" is requested only on version 2 or later. "@GLY" is always requested last if no
        ' earlier reply was empty.
        If (GetMacineVersion() >= 2) Then         'V2A or later
            ret = mSendMessage("@GAW", True, 3, True, True)
            If ret = "" Then
                Exit Sub
            End If
        End If
        ret = mSendMessage("@GLY", True, 3, True, True)
        If ret = "" Then
            Exit Sub
        End If
    End Sub
End Class

Public Class MSDSSeriesAudioInputQuery
    Implements IAudioInputQuery
    ''' <summary>
    ''' The S series path sends four requests and no per-channel requests.
    ''' </summary>
    Public Sub GetAudioInputFromUnit() Implements IAudioInputQuery.GetAudioInputFromUnit
        If gGIVFlag = False Then
            Exit Sub
        End If
        Dim ret = mSendMessage("@GAS", True, 3, True, True)
        If ret = "" Then
            Exit Sub
        End If
        ret = mSendMessage("@GIO", True, 3, True, True)
        If ret = "" Then
            Exit Sub
        End If
        ret = mSendMessage("@GAW", True, 3, True, True)
        If ret = "" Then
            Exit Sub
        End If
        ret = mSendMessage("@GLY", True, 3, True, True)
        If ret = "" Then
            Exit Sub
        End If
    End Sub
End Class


Public Class AudioInputQuery
    Public Shared Function GetQuery() As IAudioInputQuery
        ' The S series check comes first. Apart from it, only IXMETOR_701AMP_V2A gets a query, and any
        ' other machine type throws.
        If IsIXMETOR_SSeries() Then
            Return New MSDSSeriesAudioInputQuery
        ElseIf stMachineType = MACHINE_TYPE.IXMETOR_701AMP_V2A Then
            Return New IXMETOR701AMPAudioInputQuery
        Else
            Throw New NotImplementedException
        End If
    End Function
End Class
End Namespace
