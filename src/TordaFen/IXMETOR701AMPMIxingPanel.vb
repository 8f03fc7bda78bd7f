' Shows and edits the four mixing levels (digital, analog, line, MIC) for the one output connector
' selected by MixingConnector. UpdateDisplay copies the stored values from the first gAudioOutput
' entry into the combo boxes while the change handlers are detached, so loading the display does
' not echo values back to the unit. A later user change sends all four selections through the
' command object, together with a one-based connector number built from the same index that chose
' the stored values.
Namespace TordaFen
Public Class IXMETOR701AMPMixingPanel

    Private Property Command As New IXMETOR701AMPAudioOutputCommand

    Public Property MixingConnector As IXMETOR701AMPMixingConnector

    ''' <summary>
    ''' Text is forwarded to the group box caption. Before the group box exists, the getter returns
    ''' an empty string and the setter does nothing.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            If GroupBox1 Is Nothing Then Return String.Empty Else Return GroupBox1.Text
        End Get
        Set(value As String)
            If GroupBox1 IsNot Nothing Then GroupBox1.Text = value
        End Set
    End Property

    Public Sub UpdateDisplay()
        LoadToControl()
    End Sub

    Private Sub LoadToControl()
        Dim index As Integer = GetIndex()

        ' Setting SelectedIndex raises SelectedIndexChanged, so the handlers are detached first.
        ' Otherwise each loaded value would be sent straight back to the unit.
        RemoveEventHandler()
        Select Case index
            Case Is = 0
                cmbDigitalInput.SelectedIndex = gAudioOutput(0).DigitalMixing.Digital
                cmbAnalogInput.SelectedIndex = gAudioOutput(0).DigitalMixing.Analog
                cmbLine.SelectedIndex = gAudioOutput(0).DigitalMixing.Line
                cmbMIC.SelectedIndex = gAudioOutput(0).DigitalMixing.MIC
            Case Is = 1
                cmbDigitalInput.SelectedIndex = gAudioOutput(0).AnalogOutputMixing.Digital
                cmbAnalogInput.SelectedIndex = gAudioOutput(0).AnalogOutputMixing.Analog
                cmbLine.SelectedIndex = gAudioOutput(0).AnalogOutputMixing.Line
                cmbMIC.SelectedIndex = gAudioOutput(0).AnalogOutputMixing.MIC
            Case Is = 2
                cmbDigitalInput.SelectedIndex = gAudioOutput(0).Speaker1Mixing.Digital
                cmbAnalogInput.SelectedIndex = gAudioOutput(0).Speaker1Mixing.Analog
                cmbLine.SelectedIndex = gAudioOutput(0).Speaker1Mixing.Line
                cmbMIC.SelectedIndex = gAudioOutput(0).Speaker1Mixing.MIC
            Case Is = 3
                cmbDigitalInput.SelectedIndex = gAudioOutput(0).Speaker2Mixing.Digital
                cmbAnalogInput.SelectedIndex = gAudioOutput(0).Speaker2Mixing.Analog
                cmbLine.SelectedIndex = gAudioOutput(0).Speaker2Mixing.Line
                cmbMIC.SelectedIndex = gAudioOutput(0).Speaker2Mixing.MIC
        End Select
        SetEventHandler()
    End Sub

    Private Sub SetEventHandler()
        ' Removing before adding keeps each combo box from holding the handler twice, so one
        ' change is sent once even after repeated loads.
        RemoveEventHandler()
        AddHandler cmbDigitalInput.SelectedIndexChanged, AddressOf MixingCombobox_SelectedIndexChanged
        AddHandler cmbAnalogInput.SelectedIndexChanged, AddressOf MixingCombobox_SelectedIndexChanged
        AddHandler cmbLine.SelectedIndexChanged, AddressOf MixingCombobox_SelectedIndexChanged
        AddHandler cmbMIC.SelectedIndexChanged, AddressOf MixingCombobox_SelectedIndexChanged
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler cmbDigitalInput.SelectedIndexChanged, AddressOf MixingCombobox_SelectedIndexChanged
        RemoveHandler cmbAnalogInput.SelectedIndexChanged, AddressOf MixingCombobox_SelectedIndexChanged
        RemoveHandler cmbLine.SelectedIndexChanged, AddressOf MixingCombobox_SelectedIndexChanged
        RemoveHandler cmbMIC.SelectedIndexChanged, AddressOf MixingCombobox_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Digital gives 0, Analog 1, Speaker1 2 and Speaker2 3. Any other value matches no case and
    ''' leaves the result at its default 0, which is treated as Digital.
    ''' </summary>
    Private Function GetIndex() As Integer
        Select Case MixingConnector
            Case Is = IXMETOR701AMPMixingConnector.Digital
                GetIndex = 0
            Case Is = IXMETOR701AMPMixingConnector.Analog
                GetIndex = 1
            Case Is = IXMETOR701AMPMixingConnector.Speaker1
                GetIndex = 2
            Case Is = IXMETOR701AMPMixingConnector.Speaker2
                GetIndex = 3
        End Select
    End Function

    Private Function GetNumber() As Integer
        ' Example: Speaker1 gives index 2, which becomes number 3.
        GetNumber = GetIndex() + 1
    End Function

    Private Sub IXMETOR701AMPMixingPanel_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetEventHandler()
    End Sub

    Private Sub MixingCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim number As Integer = GetNumber()
        ' All four current selections are sent together, whichever combo box changed.
        Command.UpdateMixingToUnit(number, cmbDigitalInput.SelectedIndex, cmbAnalogInput.SelectedIndex, cmbLine.SelectedIndex, cmbMIC.SelectedIndex)
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
End Namespace
