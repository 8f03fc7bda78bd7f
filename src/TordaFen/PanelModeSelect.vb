Namespace TordaFen
''' <summary>
''' Shows the unit's mode select in cmbModeSelect and sends a changed choice to the unit when Apply
''' is clicked. DiffFlag and btnApply track edits that have not yet been applied.
''' </summary>
Public Class PanelModeSelect
#Region "Property"
    Private Property ChannelNumber As Integer = 1
    Private ReadOnly Property ChannelIndex As Integer
        Get
            Return ChannelNumber - 1
        End Get
    End Property
    ''' <summary>
    ''' Passed with btnApply to mSetDiffFlag when the user changes the selection, and to
    ''' mClearDiffFlag on load and after a successful apply.
    ''' </summary>
    Private Property DiffFlag As Boolean
    Private Property ModeSelectApplied As Boolean
#End Region

#Region "Event"
    Public Event ModeSelectChanged As EventHandler
#End Region
    ''' <summary>
    ''' Stores the channel and reloads the combo; no command in this class includes the channel
    ''' number.
    ''' </summary>
    Public Sub ChangeChannelNumber(targetChannelNumber As Integer)
        ChannelNumber = targetChannelNumber
        LoadDisplayData()
    End Sub
    Public Sub UpdateDisplay()
        LoadDisplayData()
    End Sub
    Private Sub PanelModeSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        mClearDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub LoadDisplayData()
        GetVideoInputCommand()

        RemoveEventHandlerToImageEffectControls()

        cmbModeSelect.SelectedIndex = gVideoFunction.ModeSelect

        AddEventHandlerToImageEffectControls()
    End Sub
    Private Sub AddEventHandlerToImageEffectControls()
        ' Removing first keeps repeated loads from attaching the handler twice.
        RemoveEventHandlerToImageEffectControls()

        AddHandler cmbModeSelect.SelectedIndexChanged, OnModeSelectChanged
    End Sub

    Private Sub RemoveEventHandlerToImageEffectControls()
        RemoveHandler cmbModeSelect.SelectedIndexChanged, OnModeSelectChanged
    End Sub
    Private Sub GetVideoInputCommand()
        If mSendMessage("@GOR", True, 3, False, True) = "" Then
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The wait of 15 ticks, about 15 s, blocks before btnApply_Click raises ModeSelectChanged.
    ''' </summary>
    Private Sub ChangeModeSelect()
        ModeSelectApplied = SendBRIVIRIOCommandSetModeSelectToUnit() <> ""
        frmWait.ShowDialog(15)
    End Sub
    Private Function SendBRIVIRIOCommandSetModeSelectToUnit() As String
        Dim sRev As String = "", sSend As String, sRealRev As String

        ' The value sent is the combo's zero-based SelectedIndex, so the order of the combo items
        ' decides which value the unit receives.
        sSend = "@SOR," & cmbModeSelect.SelectedIndex
        sRealRev = mSendMessage(sSend, True, 3, False, True)
        ' Success means the reply contains the sent text, e.g. "@SOR,2". Otherwise STR081 shows in
        ' red for 3000 ms and "" is returned.
        If InStr(sRealRev, sSend) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            sRev = sRealRev
        End If
        Return sRev
    End Function
    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
    ''' <summary>
    ''' Kept in a field so AddHandler and RemoveHandler use the same delegate instance; a user
    ''' selection only marks a pending change and sends nothing.
    ''' </summary>
    Public OnModeSelectChanged As EventHandler = Sub(sender As Object, e As EventArgs) mSetDiffFlag(DiffFlag, btnApply)
    ''' <summary>
    ''' Listeners are notified and the pending state is cleared only when the unit's reply contained
    ''' the command, so after a failed send Apply stays marked.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        ChangeModeSelect()
        If Not ModeSelectApplied Then Exit Sub
        RaiseEvent ModeSelectChanged(sender, e)
        mClearDiffFlag(DiffFlag, btnApply)
    End Sub

End Class
End Namespace
