' Shows and edits the analog input type of one channel through the combo box cmbKind6.
' LoadInputSetting first sends "@GAI" to the unit. It then fills the combo from gVideoInput while
' its change handler is detached, and reattaches the handler afterwards. As a result, only user
' selections send "@SAI,channel,index" back to the unit. When the reply does not echo that
' command, a red status message is shown for 3000 ms. ChangeChannelNumber and UpdateDisplay both
' rerun this load for the current channel.
Namespace TordaFen
Public Class PanelInputSettingOnlyAnalog

    ''' <summary>
    ''' The delegate is kept in a field so RemoveHandler detaches the same object that AddHandler
    ''' attached; a fresh lambda would not match and the handler would stay attached.
    ''' </summary>
    Private SendBRIVIRIOCommandSetAnalogInputTypeToUnitEvent As New EventHandler(
        Sub(sender As Object, e As EventArgs)
            SendBRIVIRIOCommandSetAnalogInputTypeToUnit()
        End Sub)

    ''' <summary>
    ''' One-based number used in command strings. ChannelIndex turns it into a zero-based index into
    ''' gVideoInput.VideoInput, so channel 3 reads element 2.
    ''' </summary>
    Private Property ChannelNumber As Integer = 1
    Private ReadOnly Property ChannelIndex As Integer
        Get
            Return ChannelNumber - 1
        End Get
    End Property

    ''' <summary>
    ''' No range check is made here; the value goes into commands and, minus one, into an array
    ''' index.
    ''' </summary>
    Public Sub ChangeChannelNumber(targetChannelNumber As Integer)
        ChannelNumber = targetChannelNumber
        UpdateDisplay()
    End Sub

    Private Sub GetVideoInputCommand()
        If mSendMessage("@GAI", True, 3, False, True) = "" Then Exit Sub
    End Sub

    Public Sub UpdateDisplay()
        LoadInputSetting()
    End Sub

    Public Sub LoadDisplayData()
        LoadInputSetting()
    End Sub

    Private Sub GroupBox41_Enter(sender As Object, e As EventArgs) Handles GroupBox41.Enter
    End Sub

    Private Sub PanelInputSettingOnlyAnalog_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub LoadInputSetting()
        GetVideoInputCommand()

        ' Detaching before the combo is set keeps the load from sending "@SAI" back to the unit.
        RemoveEventHandlerToImageEffectControls()

        LoadAnalogInputType()
        AddEventHandlerToImageEffectControls()
    End Sub

    Private Sub AddEventHandlerToImageEffectControls()
        ' Removing first keeps the handler attached at most once; removing a delegate that is not
        ' attached does nothing.
        RemoveEventHandlerToImageEffectControls()
        AddHandler cmbKind6.SelectedIndexChanged, SendBRIVIRIOCommandSetAnalogInputTypeToUnitEvent
    End Sub

    Private Sub RemoveEventHandlerToImageEffectControls()
        RemoveHandler cmbKind6.SelectedIndexChanged, SendBRIVIRIOCommandSetAnalogInputTypeToUnitEvent
    End Sub

    Private Sub LoadAnalogInputType()
        Dim num As Integer = gVideoInput.VideoInput(ChannelIndex).Kind
        ' An unknown Kind clears the selection: with 4 items, Kind 5 gives -1 while Kind 2 selects
        ' item 2.
        cmbKind6.SelectedIndex = If(num <= cmbKind6.Items.Count - 1 And 0 <= num, num, -1)
    End Sub

    Private Function SendBRIVIRIOCommandSetAnalogInputTypeToUnit()
        Dim returnValue As Object = ""
        ' For channel 2 with item 1 selected, this gives "@SAI,2,1".
        Dim sendBRIVIRIOCommand = "@SAI," & ChannelNumber & "," & cmbKind6.SelectedIndex
        Dim strAns = mSendMessage(sendBRIVIRIOCommand, True, 3, False, True)
        ' Success means the reply contains the sent text; InStr gives 0 when it is absent, which
        ' includes an empty reply.
        If (InStr(strAns, sendBRIVIRIOCommand) = 0) Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            returnValue = strAns
        End If
        Return returnValue
    End Function

End Class
End Namespace
