' A panel that shows and sends one output channel's test pattern and scroll choice. ReLoad
' refreshes the embedded output-timing panel, detaches the combo handlers, loads both combo boxes
' from the Output entry for the channel, sets whether the scroll group is enabled for the machine
' type and mode, and then reattaches the handlers, so loading values from code never sends a
' command. Once the handlers are attached, a change in either combo box sends an @STP command with
' the channel, pattern and scroll indices. It then enables the scroll combo only for certain
' pattern indices. ChannelNumber, 1 by default, picks both the Output entry and the timing panel's
' Channel.
Imports TordaFen

Namespace TordaFen
Public Class PanelOutputTimingCanTestPatternScroll
    Private Property _ChannelNumber As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The getter is private, so outside code can only write the number. Each write also gives the
    ''' timing panel a new Channel built from the same number.
    ''' </summary>
    Public Property ChannelNumber As Integer
        Private Get
            Return _ChannelNumber
        End Get
        Set(value As Integer)
            _ChannelNumber = value
            PanelOutputTiming1.Channel = New Channel(value)
        End Set
    End Property
    ''' <summary>
    ''' Converts the 1-based channel number into an Output index, so channel 3 reads Output(2).
    ''' </summary>
    Public ReadOnly Property ChannelIndex As Integer
        Get
            Return ChannelNumber - 1
        End Get
    End Property
    Public Sub ReLoad()
        PanelOutputTiming1.ReLoad()
        ' Handlers stay detached while SetControl assigns SelectedIndex, so filling the controls
        ' does not trigger an @STP send.
        RemoveEventHandler()
        SetControl()
        ChangeEnableControls()
        SetEventHandler()
    End Sub

    Protected Sub SetEventHandler()
        ' Removing first keeps a repeated call from subscribing the handler twice, which would
        ' send every command twice.
        RemoveEventHandler()
        AddHandler Me.cmbTestPattern1.SelectedIndexChanged, AddressOf cmbTestPattern1_SelectedIndexChanged
        ' The scroll combo shares the test pattern handler, so changing the scroll also resends
        ' the full @STP command.
        AddHandler Me.cmbScroll1.SelectedIndexChanged, AddressOf cmbTestPattern1_SelectedIndexChanged
    End Sub
    Protected Sub RemoveEventHandler()
        RemoveHandler Me.cmbTestPattern1.SelectedIndexChanged, AddressOf cmbTestPattern1_SelectedIndexChanged
        RemoveHandler Me.cmbScroll1.SelectedIndexChanged, AddressOf cmbTestPattern1_SelectedIndexChanged
    End Sub
    Protected Sub SetControl()
        Me.cmbTestPattern1.SelectedIndex = Output(ChannelIndex).TestPattern
        Me.cmbScroll1.SelectedIndex = Output(ChannelIndex).TestPatternScroll
        ' Pattern and scroll are loaded before this call, so the scroll combo's enabled state
        ' matches the stored pattern.
        SetScroll(Me.cmbTestPattern1.SelectedIndex, cmbScroll1)
    End Sub
    Private Sub ChangeEnableControls()
        ' For machine types not listed, the scroll group keeps whatever enabled state it already
        ' has.
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                ChangeEnableControlsInIXMETOR6208Series()
            Case Else
        End Select
    End Sub
    Private Sub ChangeEnableControlsInIXMETOR6208Series()
        Const cModeSelect_0_Off As Integer = 0
        Const cModeSelect_1_Overray As Integer = 1
        Const cModeSelect_2_4K As Integer = 2

        Dim ModeSelect As Integer = gVideoFunction.ModeSelect
        ' A ModeSelect outside 0–2 leaves the group's enabled state unchanged.
        Select Case ModeSelect
            Case cModeSelect_0_Off
                ChangeEnableControlsInIXMETOR6208SeriesModeSelectOff()
            Case cModeSelect_1_Overray
                ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverray()
            Case cModeSelect_2_4K
                ChangeEnableControlsInIXMETOR6208SeriesModeSelect4K()
            Case Else
        End Select
    End Sub
    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelectOff()
        Me.grpTestPatternScroll.Enabled = True
    End Sub
    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverray()
        Const cChannelNumber1 As Integer = 1
        Const cChannelNumber2 As Integer = 2
        Const cChannelNumber3 As Integer = 3
        Const cChannelNumber4 As Integer = 4
        Const cChannelNumber5 As Integer = 5
        Const cChannelNumber6 As Integer = 6
        Const cChannelNumber7 As Integer = 7
        Const cChannelNumber8 As Integer = 8

        ' In mode 1, channels 1 through 8 all disable the group, and any other number leaves it as
        ' it was.
        Select Case Me.ChannelNumber
            Case cChannelNumber1, cChannelNumber5
                Me.grpTestPatternScroll.Enabled = False
            Case cChannelNumber2, cChannelNumber3, cChannelNumber4, cChannelNumber6, cChannelNumber7, cChannelNumber8
                Me.grpTestPatternScroll.Enabled = False
            Case Else
        End Select
    End Sub
    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelect4K()
        Const cChannelNumber1 As Integer = 1
        Const cChannelNumber2 As Integer = 2
        Const cChannelNumber3 As Integer = 3
        Const cChannelNumber4 As Integer = 4
        Const cChannelNumber5 As Integer = 5
        Const cChannelNumber6 As Integer = 6
        Const cChannelNumber7 As Integer = 7
        Const cChannelNumber8 As Integer = 8

        ' In mode 2, odd channels keep the group enabled and even channels disable it, so channel
        ' 4 is disabled.
        Select Case Me.ChannelNumber
            Case cChannelNumber1, cChannelNumber3, cChannelNumber5, cChannelNumber7
                Me.grpTestPatternScroll.Enabled = True
            Case cChannelNumber2, cChannelNumber4, cChannelNumber6, cChannelNumber8
                Me.grpTestPatternScroll.Enabled = False
            Case Else
        End Select
    End Sub

#Region "Test Pattern"
    Protected Sub cmbTestPattern1_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' The pattern combo is disabled while the send runs and is enabled again afterwards.
        Me.cmbTestPattern1.Enabled = False
        STPSend(ChannelNumber, cmbTestPattern1)
        Me.cmbTestPattern1.Enabled = True
        SetScroll(Me.cmbTestPattern1.SelectedIndex, cmbScroll1)
    End Sub
    Protected Function STPSend(pOutCh As Integer, pTestPattern As ComboBox) As String
        STPSend = ""
        ' The scroll value always comes from cmbScroll1, not from a parameter. Channel 2, pattern
        ' 3 and scroll 1 give "@STP,2,3,1".
        STPSend = mSendMessage("@STP," + CStr(pOutCh) + "," + CStr(pTestPattern.SelectedIndex()) + "," + CStr(cmbScroll1.SelectedIndex), True, 3, True, True)
    End Function
#End Region

    Private Sub PanelOutputTimingCanTestPatternScroll_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SetScroll(pValue As Integer, pCmbobox As ComboBox)
        Const cStep1 As Integer = 1
        Const cStep2 As Integer = 2
        Const cStep3 As Integer = 3
        Const cStep4 As Integer = 4
        Const cStep5 As Integer = 5
        Const cStep6 As Integer = 6
        Const cLineByLine As Integer = 16
        Const cWideMode As Integer = 17
        ' Pattern indices 1–6, 16 and 17 enable the scroll combo. Any other index, such as 0 or
        ' 10, disables it.
        Select Case pValue
            Case cStep1, cStep2, cStep3, cStep4, cStep5, cStep6, cLineByLine, cWideMode
                pCmbobox.Enabled = True
            Case Else
                pCmbobox.Enabled = False
        End Select
    End Sub
End Class
End Namespace
