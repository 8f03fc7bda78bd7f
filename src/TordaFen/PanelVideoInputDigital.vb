Namespace TordaFen
''' <summary>
''' Groups PanelInputSetting21 and PanelImageEffect1 for one digital input channel and passes
''' channel and capability changes down to them. It also adds an HDBaseT power output combo, which
''' it shows or hides, reads from gStatus and writes back to the unit, plus a timing dialog that
''' opens only after a signal check.
''' </summary>
Public Class PanelVideoInputDigital
    Private Property ChannelNumber As Integer = 1
    ''' <summary>
    ''' Channel numbers start at 1 and status arrays are indexed from 0, so channel 3 reads index 2.
    ''' </summary>
    Private ReadOnly Property ChannelIndex As Integer
        Get
            Return ChannelNumber - 1
        End Get
    End Property
    ''' <summary>
    ''' Read straight from PanelInputSetting21, which ChangeHasHDBaseTLongReachMode also writes, so
    ''' this panel keeps no copy of its own.
    ''' </summary>
    Public ReadOnly Property HasHDBaseTLongReachMode As Boolean
        Get
            Return PanelInputSetting21.HasHDBaseTLongReachMode
        End Get
    End Property
    Private Property _HasHDBaseTPowerOutput As Boolean = False
    Public Property HasHDBaseTPowerOutput As Boolean
        Get
            Return _HasHDBaseTPowerOutput
        End Get
        Private Set(value As Boolean)
            _HasHDBaseTPowerOutput = value
        End Set
    End Property
    ''' <summary>
    ''' Kept in a field so AddHandler and RemoveHandler get the same delegate; a new lambda would
    ''' never detach.
    ''' </summary>
    Private SendBRIVIRIOCommandSetHDBaseTPowerOutputToUnitEvent As EventHandler = Sub(sender As Object, e As EventArgs) SendBRIVIRIOCommandSetHDBaseTPowerOutputToUnit()
    Public Sub ChangeHasHDBaseTPowerOutput(hasHDBaseTPowerOutputStatus As Boolean)
        HasHDBaseTPowerOutput = hasHDBaseTPowerOutputStatus
        IfNeedRequestHDBaseTPowerOutputToUnit()
        UpdateDisplayHDCPowerOutputControls()
    End Sub
    Public Sub ChangeHasHDBaseTLongReachMode(hasHDBaseTLongReachMode As Boolean)
        PanelInputSetting21.ChangeHasHDBaseTLongReachMode(hasHDBaseTLongReachMode)
    End Sub
    Public Sub ChangeHasInputConnector(hasInputConnector As Boolean)
        PanelInputSetting21.ChangeHasInputConnector(hasInputConnector)
    End Sub
    ''' <summary>
    ''' Gives both child panels the same number so all three work on one channel; the display is not
    ''' reloaded here.
    ''' </summary>
    Public Sub ChangeChannelNumber(targetChannelNumber As Integer)
        ChannelNumber = targetChannelNumber
        PanelInputSetting21.ChangeChannelNumber(ChannelNumber)
        PanelImageEffect1.ChangeChannelNumber(ChannelNumber)
    End Sub
    Public Sub LoadDisplayData()
        PanelInputSetting21.LoadDisplayData()
        PanelImageEffect1.LoadDisplayData()

        UpdateDisplayHDCPowerOutputControls()
    End Sub
    Public Sub UpdateDisplay()
        PanelInputSetting21.UpdateDisplay()
        PanelImageEffect1.UpdateDisplay()
        UpdateDisplayHDCPowerOutputControls()
    End Sub
    Private Sub PanelVideoInputDigital_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Puts the shared input settings panel into digital mode each time this panel loads.
        PanelInputSetting21.ChangeDigitalMode(True)
    End Sub
    Public Sub UpdateDisplayHDCPowerOutputControls()
        ChangeVisibleHasHDBaseTPowerOutputControls()
        LoadHDCPowerOutputControls()
    End Sub
    Private Sub LoadHDCPowerOutputControls()
        ' Detaching the handler first stops the programmatic SelectedIndex assignment from firing
        ' the handler and sending @SHP back to the unit.
        RemoveHandlerHDCPowerOutputControls()
        ' The index comes from this channel's status entry, for example element 1 for channel 2.
        cmbHDCPowerOutput.SelectedIndex = gStatus.HDCPPowerOutputToSourceUnit(ChannelIndex)
        AddHandlerHDCPowerOutputControls()
    End Sub
    Private Sub btnTiming1_Click(sender As Object, e As EventArgs) Handles btnTiming1.Click
        OpenInputTimingForm()
    End Sub

    Private Sub OpenInputTimingForm()
        Dim sRev As String

        'Video Signal Check
        Dim strArray(10) As String
        sRev = mSendMessage("@GSS," & ChannelNumber & ",1", True, 3, False, True)
        If sRev = "" Then
            MsgBox(My.Resources.STR082, MsgBoxStyle.Information)
            Exit Sub
        Else
            ' mGetParamString fills strArray from the reply; the check below reads element 2.
            mGetParamString(sRev, strArray)
            If strArray(2) = "N" Then
                MsgBox(My.Resources.STR083, MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' Set before ShowDialog so they already hold this channel while the dialog is open.
        gTiming_InputChannelNo = ChannelNumber

        ' Reset on each opening so a value left from an earlier dialog does not carry over.
        gTiming_SetFlag = False

        'Call the Input Timing form
        frmVideoTiming.ShowDialog()
        ' Disposing the default form instance makes the next access create a new one.
        frmVideoTiming.Dispose()

    End Sub

    Private Sub ChangeVisibleHasHDBaseTPowerOutputControls()
        Select Case HasHDBaseTPowerOutput
            Case True
                lblHDBaseTPowerOutput.Visible = True
                cmbHDCPowerOutput.Visible = True
            Case False
                lblHDBaseTPowerOutput.Visible = False
                cmbHDCPowerOutput.Visible = False
        End Select
    End Sub
    Private Sub AddHandlerHDCPowerOutputControls()
        AddHandler cmbHDCPowerOutput.SelectedIndexChanged, SendBRIVIRIOCommandSetHDBaseTPowerOutputToUnitEvent
    End Sub
    Private Sub RemoveHandlerHDCPowerOutputControls()
        RemoveHandler cmbHDCPowerOutput.SelectedIndexChanged, SendBRIVIRIOCommandSetHDBaseTPowerOutputToUnitEvent
    End Sub
    Private Sub IfNeedRequestHDBaseTPowerOutputToUnit()
        Select Case HasHDBaseTPowerOutput
            Case True
                RequestHDBaseTPowerOutputToUnit()
        End Select
    End Sub
    Private Sub RequestHDBaseTPowerOutputToUnit()
        Dim rev As String = mSendMessage("@GHP", True, 3, False, True)
        If rev = "" Then
            Exit Sub
        End If
    End Sub
    Private Sub SendBRIVIRIOCommandSetHDBaseTPowerOutputToUnit()
        Dim rev As String
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                rev = mSendMessage("@SHP," & ChannelNumber & "," & cmbHDCPowerOutput.SelectedIndex, True, 3, False, True)
            Case Else
                rev = mSendMessage("@SHP," & cmbHDCPowerOutput.SelectedIndex, True, 3, False, True)
        End Select
        If rev = "" Then
            Exit Sub
        End If
    End Sub
End Class
End Namespace
