' Shows and edits one equalizer band, chosen by Number, for either the Line or the MIC input.
' LoadToControls looks up the input's index from Connector, then reads the band's Frequency and
' Gain from gAudioInput into the two combo boxes. Handlers are detached while it does this, so
' loading is not sent back to the unit. Afterwards, a user change in either combo box sends the
' 1-based input number, the band number and both selected indices through Command.
Namespace TordaFen
Public Class AudioInputEqualizerPanel

    Private Property Command As New IXMETOR701AMPAudioInputCommand
    Public Connector As IXMETOR701AMPCompressorConnector
    ''' <summary>
    ''' This is the 1-based band number. It is used as the list index Number - 1, so only 1 to 7
    ''' reach a band; other values throw when the panel loads.
    ''' </summary>
    Private Property _Number As Integer = 1

    Public Property Number As Integer
        Get
            Return _Number
        End Get
        Set(value As Integer)
            _Number = value

            SetText()
        End Set
    End Property

    Public Property PanelText As Object
        Get
            Return GroupBox1.Text
        End Get
        Set(value As Object)
            GroupBox1.Text = value
        End Set
    End Property

    Public Sub UpdateDisplay()

        LoadToControls()
    End Sub

    ''' <summary>
    ''' Worked example: Connector MIC with Number 3 gives index 1 and reads
    ''' gAudioInput(1).Equalizer3. The stored Frequency and Gain are used directly as combo indices,
    ''' so they must lie within each combo box's item range.
    ''' </summary>
    Private Sub LoadToControls()

        Dim index As Integer = GetIndex()
        ' Setting SelectedIndex below would raise SelectedIndexChanged. Detaching first stops the
        ' loaded values from being echoed back to the unit.
        RemoveEventHandler()
        Dim audioEqualizerListTmp As New List(Of AudioEqualizer)
        audioEqualizerListTmp.Add(gAudioInput(index).Equalizer1)
        audioEqualizerListTmp.Add(gAudioInput(index).Equalizer2)
        audioEqualizerListTmp.Add(gAudioInput(index).Equalizer3)
        audioEqualizerListTmp.Add(gAudioInput(index).Equalizer4)
        audioEqualizerListTmp.Add(gAudioInput(index).Equalizer5)
        audioEqualizerListTmp.Add(gAudioInput(index).Equalizer6)
        audioEqualizerListTmp.Add(gAudioInput(index).Equalizer7)


        Me.cmbFrequency.SelectedIndex = audioEqualizerListTmp.Item(Number - 1).Frequency
        Me.cmbGain.SelectedIndex = audioEqualizerListTmp.Item(Number - 1).Gain

        SetText()
        SetEventHandler()
    End Sub

    Private Sub SetEventHandler()

        ' Removing first keeps repeated loads from attaching a second handler, which would send
        ' every change twice.
        RemoveEventHandler()


        AddHandler cmbFrequency.SelectedIndexChanged, AddressOf CompressorCombobox_SelectedIndexChanged
        AddHandler cmbGain.SelectedIndexChanged, AddressOf CompressorCombobox_SelectedIndexChanged

    End Sub

    Private Sub RemoveEventHandler()

        RemoveHandler cmbFrequency.SelectedIndexChanged, AddressOf CompressorCombobox_SelectedIndexChanged
        RemoveHandler cmbGain.SelectedIndexChanged, AddressOf CompressorCombobox_SelectedIndexChanged

    End Sub



    ''' <summary>
    ''' Maps Line to 0 and MIC to 1. Any other connector throws, so Connector must be set before
    ''' loading or before a combo event fires.
    ''' </summary>
    Private Function GetIndex()
        Select Case Connector
            Case IXMETOR701AMPCompressorConnector.Line
                Return 0
            Case IXMETOR701AMPCompressorConnector.MIC
                Return 1
            Case Else
                Throw New NotImplementedException
        End Select
    End Function

    ''' <summary>
    ''' Gives the 1-based input number: Line becomes 1 and MIC becomes 2.
    ''' </summary>
    Private Function GetNumber() As Integer

        Return GetIndex() + 1
    End Function

    Private Sub SetText()
        GroupBox1.Text = Number
    End Sub


    Private Sub AudioInputEqualizerPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' Both combo values are sent whichever one changed, so each update carries the full band
    ''' state. For example, MIC, band 3, frequency index 5 and gain index 10 send (2, 3, 5, 10).
    ''' </summary>
    Private Sub CompressorCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)

        Dim cmb As ComboBox = sender

        Command.UpdateEqualizerToUnit(GetNumber, Number, cmbFrequency.SelectedIndex, cmbGain.SelectedIndex)

    End Sub

End Class
End Namespace
