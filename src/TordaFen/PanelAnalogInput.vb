' Binds a panel to one channel's analog input kind and sends the user's changes out as an SAI
' command. Assigning Channel refreshes the cached index and number and reads that input's status.
' It then fills the kind selector while its change handler is detached and reattaches the handler
' afterwards, so only user edits send commands.
Namespace TordaFen
Public Class PanelAnalogInput
    Implements IFromChannel

    Private _Channel As Channel
    Private Index As Integer = 0
    Private OrdinaryNumber As Integer = 1
    Private InputStatus As tagVideoInputPort

    Public Property Channel As Channel Implements IFromChannel.Channel
        Get
            Return _Channel
        End Get

        Set(ByVal value As Channel)
            _Channel = value
            Call Initiarize()
            Console.WriteLine(Parent)

        End Set
    End Property

    Private Sub Initiarize()
        If (Channel IsNot Nothing) Then
            ' Index and number are refreshed only when the channel number differs from the cached
            ' one, which starts at 1; otherwise the previous Index is kept.
            If (OrdinaryNumber <> Channel.Number) Then
                Index = Channel.AccessIndexValue
                OrdinaryNumber = Channel.Number
            End If
        End If

        InputStatus = gVideoInput.VideoInput(Index)
        ' Detaching before SetControl stops the programmatic SelectedIndex change from sending an
        ' SAI command.
        Call RemoveEventHandler()
        Call FormExtension.RunActionInInvaliding(Me, AddressOf SetControl)
        Call SetEventHandler()

    End Sub

    Private Sub SetControl()
        cmbKind.SelectedIndex = InputStatus.Kind

        ' Each block of four indexes shares one InWearing entry, so Index 5 reads entry 1; a
        ' negative entry disables the panel.
        If (gStatus.InWearing(Index \ 4) < 0) Then
            Enabled = False
        Else
            Enabled = True
        End If

    End Sub


    Private Sub SetEventHandler()

        AddHandler cmbKind.SelectedIndexChanged, AddressOf cmbKind_SelectedIndexChangedEvent

    End Sub

    Private Sub RemoveEventHandler()

        RemoveHandler cmbKind.SelectedIndexChanged, AddressOf cmbKind_SelectedIndexChangedEvent

    End Sub

    Private Sub cmbKind_SelectedIndexChangedEvent(sender As Object, e As EventArgs)
        Call SAISend()
    End Sub

    ''' <summary>
    ''' SAIコマンドの送信
    ''' </summary>
    ''' <remarks></remarks>
    Private Function SAISend() As String

        SAISend = ""

        ' The command carries the channel number and the 0-based kind index, so channel 3 with the
        ' second kind selected gives "@SAI,3,1".
        Dim SnedCommands As String = "@SAI," & OrdinaryNumber & "," & cmbKind.SelectedIndex
        Dim ret As String
        ret = mSendMessage(SnedCommands, True, 3, True, True)
        ' A reply that does not contain the sent command counts as a failure: a red status message
        ' is shown with a duration argument of 3000, and the empty string is returned.
        If (InStr(ret, SnedCommands) = 0) Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Exit Function
        End If

        SAISend = ret

    End Function

End Class
End Namespace
