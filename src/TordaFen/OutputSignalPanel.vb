' Lets the user pick an output connector and an audio choice for it. Each time the connector
' changes, the stored audio setting for it is loaded, and each time the user changes the audio
' choice, an @SUC message is sent. Handlers are attached on Load, and the Audio setter detaches
' them while it writes, so loading a stored value does not send a message back.
Namespace TordaFen
Public Class OutputSignalPanel

    Public Property Connector As Integer
        Get
            Return cmbOutputConnector.SelectedIndex
        End Get
        Set(value As Integer)
            cmbOutputConnector.SelectedIndex = value
            SetAudio()
        End Set
    End Property
    Public Property Audio As Integer
        Get
            Return cmbAudio.SelectedIndex
        End Get
        Set(value As Integer)
            RemoveEventHandler()
            cmbAudio.SelectedIndex = value
            SetEventHandler()
        End Set
    End Property
    ''' <summary>
    ''' DataSource, DisplayMember and ValueMember set up only the connector list; ValueMember
    ''' decides the SelectedValue that is sent as the source number.
    ''' </summary>
    Public Property DataSource As Object
        Get
            Return cmbOutputConnector.DataSource
        End Get
        Set(value As Object)
            cmbOutputConnector.DataSource = value
        End Set
    End Property
    Public Property DisplayMember As String
        Get
            Return cmbOutputConnector.DisplayMember
        End Get
        Set(value As String)
            cmbOutputConnector.DisplayMember = value
        End Set
    End Property
    Public Property ValueMember As String
        Get
            Return cmbOutputConnector.ValueMember
        End Get
        Set(value As String)
            cmbOutputConnector.ValueMember = value
        End Set
    End Property
    Private Sub OutputSignalPanel_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetEventHandler()
        ' Passing through -1 makes SelectedIndexChanged fire even when the index is already 0, so
        ' SetAudio runs for the first connector; the -1 step itself exits early at the Connector
        ' check.
        cmbOutputConnector.SelectedIndex = -1
        cmbOutputConnector.SelectedIndex = 0
    End Sub
    Private Sub SetAudio(sender As Object, e As EventArgs)
        SetAudio()
    End Sub
    Private Sub SetAudio()
        ' This check returns early while the selection is cleared, as during the -1 step on Load.
        ' A bound value of 5 reads gAudioOutput(4).
        If Connector < 0 Then Exit Sub
        ' Read at the connector's bound value, the one @SUC sends (OUT1A=1 ... ANALOG1=5).
        Audio = gAudioOutput(Convert.ToInt32(cmbOutputConnector.SelectedValue) - 1).Connecter
    End Sub
    Private Sub ChangeOutputSignal(sender As Object, e As EventArgs)
        ' Only user changes reach this handler, because the Audio setter unhooks it; for source 2
        ' and audio index 1 the message is @SUC,2,1.
        Dim audioIndex = DirectCast(sender, ComboBox).SelectedIndex
        Dim source = Convert.ToInt32(cmbOutputConnector.SelectedValue)

        mSendMessage("@SUC," & source & "," & audioIndex, True, 3, False, True)
    End Sub

    Private Sub SetEventHandler()
        ' Removing the handlers first stops a repeated call from subscribing twice, which would
        ' send each message twice.
        RemoveEventHandler()
        AddHandler cmbOutputConnector.SelectedIndexChanged, AddressOf SetAudio
        AddHandler cmbAudio.SelectedIndexChanged, AddressOf ChangeOutputSignal
    End Sub
    Private Sub RemoveEventHandler()
        RemoveHandler cmbOutputConnector.SelectedIndexChanged, AddressOf SetAudio
        RemoveHandler cmbAudio.SelectedIndexChanged, AddressOf ChangeOutputSignal
    End Sub
End Class
End Namespace
