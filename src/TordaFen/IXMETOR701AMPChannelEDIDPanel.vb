' Shows and edits the EDID settings of one video input channel and sends each change to the unit
' through an IXMETOR701AMPEDIDCommand. Set Channel (1-based) and ChannelType before calling
' UpdateDisplay. UpdateDisplay shows or hides controls by channel type, then fills the combo boxes
' from gVideoInput.VideoInput(Channel - 1). The combo box handlers are detached while the boxes
' are filled, so loading does not send commands back to the unit.
Imports System.Timers
Namespace TordaFen
Partial Public Class IXMETOR701AMPChannelEDIDPanel
    Inherits UserControl

    Private Property Command As IXMETOR701AMPEDIDCommand = New IXMETOR701AMPEDIDCommand
    Property ChannelType As IXMETOR701AMPChannelType
    Private Property _Channel As Integer
    ''' <summary>
    ''' Setting the channel also passes it to the audio format and speaker panels, so they use the
    ''' same channel.
    ''' </summary>
    Property Channel As Integer
        Get
            Return _Channel
        End Get
        Set(value As Integer)
            _Channel = value
            AudioFormatPanel1.Channel = value
            SpeakerPanel1.Channel = value
        End Set
    End Property
    ''' <summary>
    ''' Maps an EDID combo box index to the EDID code sent to the unit, so index 4 means 101. The
    ''' combo box items must be in this same order.
    ''' </summary>
    Private Property EDIDSelects As New List(Of Integer)({0, 1, 2, 3, 101, 102, 103, 104, 105, 106, 107, 108})
    ''' <summary>
    ''' Holds the combo box index, not the EDID code, of the last selection the unit accepted.
    ''' </summary>
    Private Property PreviousEDIDSelect As Integer

    Private Sub IXMETOR701AMPChannelEDIDPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
    ''' <summary>
    ''' Visibility is set before loading, and loading reads the stored settings for the current
    ''' Channel.
    ''' </summary>
    Sub UpdateDisplay()
        InitControl()
        ChangeVisibleToControls()
        LoadToControl()
    End Sub
    ''' <summary>
    ''' SetEventHandler removes the handlers before adding them, so this second Load handler never
    ''' subscribes twice.
    ''' </summary>
    Private Sub IXMETOR701AMPConnectorAudioInputPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetEventHandler()

    End Sub
    Private Sub InitControl()

    End Sub
    ''' <summary>
    ''' Each stored value is used directly as a SelectedIndex, so it must be within that combo box's
    ''' item count.
    ''' </summary>
    Private Sub LoadToControl()
        Dim _Index As Integer = GetIndex()
        RemoveEventHandler()
        SetEDIDCombobox()

        cmbResolution.SelectedIndex = gVideoInput.VideoInput(_Index).PC
        cmbSignalFormat.SelectedIndex = gVideoInput.VideoInput(_Index).EDIDSignalFormat
        cmbFrameRate.SelectedIndex = gVideoInput.VideoInput(_Index).EDIDFrameRate
        cmbDeepColor.SelectedIndex = gVideoInput.VideoInput(_Index).DeepColor

        AudioFormatPanel1.UpdateDisplay()
        SpeakerPanel1.UpdateDisplay()
        SetEventHandler()
    End Sub
    Private Sub SetEventHandler()
        RemoveEventHandler()
        AddHandler cmbEDIDSelection.SelectedIndexChanged, AddressOf EDIDSelectionCombobox_SelectedIndexChanged
        AddHandler cmbResolution.SelectedIndexChanged, AddressOf EDIDResolutionCombobox_SelectedIndexChanged
        AddHandler cmbSignalFormat.SelectedIndexChanged, AddressOf EDIDSignalFormatCombobox_SelectedIndexChanged
        AddHandler cmbFrameRate.SelectedIndexChanged, AddressOf FrameRateCombobox_SelectedIndexChanged
        AddHandler cmbDeepColor.SelectedIndexChanged, AddressOf DeepColorCombobox_SelectedIndexChanged

    End Sub
    Private Sub RemoveEventHandler()
        RemoveHandler cmbEDIDSelection.SelectedIndexChanged, AddressOf EDIDSelectionCombobox_SelectedIndexChanged
        RemoveHandler cmbResolution.SelectedIndexChanged, AddressOf EDIDResolutionCombobox_SelectedIndexChanged
        RemoveHandler cmbSignalFormat.SelectedIndexChanged, AddressOf EDIDSignalFormatCombobox_SelectedIndexChanged
        RemoveHandler cmbFrameRate.SelectedIndexChanged, AddressOf FrameRateCombobox_SelectedIndexChanged
        RemoveHandler cmbDeepColor.SelectedIndexChanged, AddressOf DeepColorCombobox_SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Converts the 1-based Channel to the list index, so channel 1 reads VideoInput(0).
    ''' </summary>
    Private Function GetIndex() As Integer
        Return Channel - 1
    End Function
    ''' <summary>
    ''' Digital shows all of these controls and Analog hides them. Resolution and frame rate are not
    ''' touched, and any other type leaves visibility unchanged.
    ''' </summary>
    Private Sub ChangeVisibleToControls()
        Select Case ChannelType
            Case IXMETOR701AMPChannelType.Digital
                lblEDIDSelection.Visible = True
                cmbEDIDSelection.Visible = True
                lblSignalFormat.Visible = True
                cmbSignalFormat.Visible = True
                lblDeepColor.Visible = True
                cmbDeepColor.Visible = True
                AudioFormatPanel1.Visible = True
                SpeakerPanel1.Visible = True
            Case IXMETOR701AMPChannelType.Analog
                lblEDIDSelection.Visible = False
                cmbEDIDSelection.Visible = False
                lblSignalFormat.Visible = False
                cmbSignalFormat.Visible = False
                lblDeepColor.Visible = False
                cmbDeepColor.Visible = False
                AudioFormatPanel1.Visible = False
                SpeakerPanel1.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Sends the mapped code; for example, index 5 sends 102. If the unit rejects it, an error is
    ''' shown and the last accepted index is restored.
    ''' </summary>
    Private Sub EDIDSelectionCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Command.UpdateEDIDSelectionToUnit(Channel, EDIDSelects(cmbEDIDSelection.SelectedIndex)) = True Then
            PreviousEDIDSelect = cmbEDIDSelection.SelectedIndex
        Else
            MsgBox(My.Resources.STR192, MsgBoxStyle.Critical)
            cmbEDIDSelection.SelectedIndex = PreviousEDIDSelect
        End If

    End Sub
    ''' <summary>
    ''' This handler and the three below send the raw index, with no mapping and no rollback if
    ''' sending fails.
    ''' </summary>
    Private Sub EDIDResolutionCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateEDIDResolutionToUnit(Channel, cmbResolution.SelectedIndex)
    End Sub
    Private Sub EDIDSignalFormatCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateEDIDSignalFormatToUnit(Channel, cmbSignalFormat.SelectedIndex)
    End Sub
    Private Sub FrameRateCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateFrameRateColorToUnit(Channel, cmbFrameRate.SelectedIndex)
    End Sub
    Private Sub DeepColorCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateEDIDDeepColorToUnit(Channel, cmbDeepColor.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Finds the stored EDID code in EDIDSelects; code 103 selects index 6. If no entry matches,
    ''' the selection and PreviousEDIDSelect keep their old values.
    ''' </summary>
    Private Sub SetEDIDCombobox()
        Dim _Index As Integer = GetIndex()
        For _No As Integer = 0 To EDIDSelects.Count - 1 Step 1
            If EDIDSelects(_No) = gVideoInput.VideoInput(_Index).EDID Then
                cmbEDIDSelection.SelectedIndex = _No
                PreviousEDIDSelect = _No
            End If
        Next
    End Sub

    Private Sub lblSignalFormat_Click(sender As Object, e As EventArgs) Handles lblSignalFormat.Click

    End Sub
End Class
End Namespace
