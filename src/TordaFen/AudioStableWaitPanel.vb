' Shows and edits the audio stable wait setting for one of seven input channels. Assigning
' Connector reloads the combo box at once from gAudioInput at the channel's 0-based index. The
' change handler is detached during that load, so only user edits are sent through Command, with
' the 1-based channel number.
Namespace TordaFen
Public Class AudioStableWaitPanel

    Private Property Command As New IXMETOR701AMPAudioInputCommand
    Private Property _Connector As IXMETOR701AMPAudioInputConnector
    ''' <summary>
    ''' The setter loads right away, so gAudioInput must already hold data for the channel when this
    ''' is assigned.
    ''' </summary>
    Public Property Connector As IXMETOR701AMPAudioInputConnector
        Get
            Return _Connector
        End Get
        Set(value As IXMETOR701AMPAudioInputConnector)
            _Connector = value

            LoadToControls()
        End Set
    End Property

    Public Sub UpdateDisplay()

        LoadToControls()

    End Sub

    Private Sub AudioStableWaitPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LoadToControls()

        Dim index As Integer = GetIndex()
        RemoveEventHandler()

        ' The stored value is used directly as the combo index, so it must lie within the combo
        ' box's item range.
        Me.cmbAudioStableWait.SelectedIndex = gAudioInput(index).AudioStableWait

        SetEventHandler()

    End Sub


    ''' <summary>
    ''' Maps InputChannel1 to InputChannel7 onto 0 to 6. Any other value matches no case, so the
    ''' function returns the Integer default of 0.
    ''' </summary>
    Private Function GetIndex() As Integer
        Select Case Connector
            Case IXMETOR701AMPAudioInputConnector.InputChannel1
                Return 0
            Case IXMETOR701AMPAudioInputConnector.InputChannel2
                Return 1
            Case IXMETOR701AMPAudioInputConnector.InputChannel3
                Return 2
            Case IXMETOR701AMPAudioInputConnector.InputChannel4
                Return 3
            Case IXMETOR701AMPAudioInputConnector.InputChannel5
                Return 4
            Case IXMETOR701AMPAudioInputConnector.InputChannel6
                Return 5
            Case IXMETOR701AMPAudioInputConnector.InputChannel7
                Return 6
        End Select
    End Function

    Private Function GetNumber() As Integer
        Return GetIndex() + 1
    End Function

    Private Sub SetEventHandler()

        ' Removing first means repeated loads never attach the handler twice.
        RemoveEventHandler()
        AddHandler Me.cmbAudioStableWait.SelectedIndexChanged, AddressOf AudioStableWaitCombobox_SelectedIndexChanged

    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler Me.cmbAudioStableWait.SelectedIndexChanged, AddressOf AudioStableWaitCombobox_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Worked example: InputChannel4 gives index 3, so channel number 4 is sent along with the
    ''' newly selected wait index.
    ''' </summary>
    Private Sub AudioStableWaitCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)

        Dim number As Integer = GetNumber()
        Command.UpdateAudioStableWaitToUnit(number, Me.cmbAudioStableWait.SelectedIndex)


    End Sub
End Class
End Namespace
