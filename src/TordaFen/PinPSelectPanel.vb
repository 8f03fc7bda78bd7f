' Shows and applies the picture-in-picture pattern for one channel through a combo box and an
' Apply button. A refresh queries the unit and loads the combo from PinPPattern with the change
' handler detached. A user change calls mSetDiffFlag. Apply sends the selection, shows frmWait,
' raises PinPSelectChanged and clears the flag.
Imports TordaFen.clsIXMETOR701AMP
Imports TordaFen.Module1

Namespace TordaFen
Public Class PinPSelectPanel
#Region "Parameters"
    Private Property ChannelNumber As Integer = 1               ' Default Channel = 1
    Private Property DiffFlag As Boolean
#End Region

#Region "Class instance"
    Private Property Query As New IXMETOR701AMPPinPQuery
    Private Property Command As New IXMETOR701AMPPinPCommand
#End Region

#Region "Event"
    Event PinPSelectChanged As EventHandler
    ''' <summary>
    ''' Kept in a field so the same delegate instance goes to both AddHandler and RemoveHandler; a
    ''' fresh lambda each time would not match and could never be removed.
    ''' </summary>
    Public OnPinPSelectChanged As EventHandler = Sub(sender, e)
                                                     mSetDiffFlag(DiffFlag, btnApply)
                                                 End Sub
#End Region

#Region "Property"
    ''' <summary>
    ''' Turns the 1-based channel into a 0-based index into PinPPattern, e.g. channel 2 gives index
    ''' 1.
    ''' </summary>
    Private ReadOnly Property ChannelIndex As Integer
        Get
            Return ChannelNumber - 1
        End Get
    End Property
#End Region

#Region "Public Method"
    Public Sub ChangeChannelNumber(targetChannelNumber As Integer)
        ChannelNumber = targetChannelNumber

        LoadDisplayData()
    End Sub

    Public Sub UpdateDisplay()
        LoadDisplayData()
    End Sub
#End Region

#Region "Private Method"

    Private Sub PanelModeSelect_Load(sender As Object, e As EventArgs) Handles Me.Load
        mClearDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub LoadDisplayData()
        GetVideoInputCommand()

        ' Detached while the combo is set from code, so SelectedIndexChanged does not flag the
        ' refresh as a user change.
        RemoveEventHandlerToImageEffectControls()

        cmbPinPSelect.SelectedIndex = PinPPattern(ChannelIndex)

        AddEventHandlerToImageEffectControls()
    End Sub

    Private Sub AddEventHandlerToImageEffectControls()
        ' Removing first keeps a single subscription, since every refresh ends by calling this.
        RemoveEventHandlerToImageEffectControls()

        AddHandler cmbPinPSelect.SelectedIndexChanged, OnPinPSelectChanged
    End Sub

    Private Sub RemoveEventHandlerToImageEffectControls()
        RemoveHandler cmbPinPSelect.SelectedIndexChanged, OnPinPSelectChanged
    End Sub

    Private Sub GetVideoInputCommand()
        Query.GetPinPPattern()
    End Sub

    Private Sub ChangeModeSelect()
        SendBRIVIRIOCommandSetModeSelectToUnit()

        frmWait.ShowDialog(1)
    End Sub

    Private Sub SendBRIVIRIOCommandSetModeSelectToUnit()
        ' The combo index is sent as the pattern value for ChannelNumber; a True result puts a red
        ' status message on the main panel.
        If Command.UpdatePinPSelectToUnit(ChannelNumber, cmbPinPSelect.SelectedIndex) Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        End If
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        ChangeModeSelect()

        RaiseEvent PinPSelectChanged(sender, e)

        mClearDiffFlag(DiffFlag, btnApply)
    End Sub

#End Region

    Private Sub PinPSelectPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
