' Hosts an input-setting panel and an image-effect panel for one channel, and lets the user switch
' that channel between digital and analog with two radio buttons. A radio change sends
' "@SIN,channel,0|1" to the unit, reloads the input-setting panel and sets its digital mode. Code
' that checks a radio button detaches those handlers first, so loading never sends.
' ChangeChannelNumber passes the channel on to both child panels. LoadDisplayData queries "@GIN"
' and reloads everything, and a button checks "@GSS" before opening the timing dialog.
Namespace TordaFen
Public Class PanelVideoInputChangebleType

    Private Property ChannelNumber As Integer = 1
    Private ReadOnly Property ChannelIndex As Integer
        Get
            Return ChannelNumber - 1
        End Get
    End Property

    ''' <summary>
    ''' Kept in a field so RemoveHandler matches it. When both radios share a container, one switch
    ''' raises CheckedChanged on each of them, so this can run twice.
    ''' </summary>
    Private SendBRIVIRIOCommandSetDVIInputDigitalOrAnalogToUnitEvent As New EventHandler(
        Sub(sender As Object, e As EventArgs)
            SendBRIVIRIOCommandSetDVIInputDigitalOrAnalogToUnit()
            PanelInputSetting21.UpdateDisplay()
        End Sub)
    Private ChangeADTypeEvent As New EventHandler(
        Sub(sender As Object, e As EventArgs)
            ChangeADType()
        End Sub)

    Public Sub ChangeChannelNumber(targetChannelNumber As Integer)
        ChannelNumber = targetChannelNumber
        ' The mode is taken from the cached Digital value: 1 means digital and any other value
        ' means analog. It is set before the child panel gets its channel.
        PanelInputSetting21.ChangeDigitalMode(gVideoInput.VideoInput(ChannelIndex).Digital = 1)
        PanelInputSetting21.ChangeChannelNumber(ChannelNumber)
        PanelImageEffect1.ChangeChannelNumber(ChannelNumber)
        LoadDVIInputDigitalOrAnalog()
    End Sub

    Public Sub LoadDisplayData()
        ' Handlers stay detached during the whole reload and are reattached last, so the loaded
        ' values are not sent back to the unit.
        RemoveEventHandlerToDVIInputDigitalOrAnalogControls()
        RequestDVIInputDigitalOrAnalogToUnit()
        LoadDVIInputDigitalOrAnalog()
        PanelInputSetting21.LoadDisplayData()
        PanelImageEffect1.LoadDisplayData()
        AddEventHandlerToDVIInputDigitalOrAnalogControls()
    End Sub

    Public Sub UpdateDisplay()
        PanelInputSetting21.UpdateDisplay()
        PanelImageEffect1.UpdateDisplay()
        LoadDVIInputDigitalOrAnalog()
    End Sub

    Private Sub btnTiming1_Click(sender As Object, e As EventArgs) Handles btnTiming1.Click
        OpenInputTimingForm()
    End Sub

    Private Sub OpenInputTimingForm()
        Dim strAns As String
        Dim s(10) As String

        ' For channel 2 this sends "@GSS,2,1". An empty reply shows a message and opens no dialog.
        strAns = mSendMessage("@GSS," & ChannelNumber & ",1", True, 3, False, True)
        If strAns = "" Then
            MsgBox(My.Resources.STR082, MsgBoxStyle.Information)
            Exit Sub
        End If
        mGetParamString(strAns, s)

        ' The dialog is refused when the third field of the parsed reply is "N".
        If s(2) = "N" Then
            MsgBox(My.Resources.STR083, MsgBoxStyle.Information)
            Exit Sub
        End If

        ' These globals are set only after both checks pass, so a refused request leaves them
        ' unchanged.
        gTiming_InputChannelNo = ChannelNumber
        gTiming_SetFlag = False

        frmVideoTiming.ShowDialog()
        ' Disposing after the modal dialog closes means the next use of the default instance gets
        ' a new form.
        frmVideoTiming.Dispose()
    End Sub

    Private Sub PanelVideoInputChangebleType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Public Sub LoadDVIInputDigitalOrAnalog()
        RemoveEventHandlerToDVIInputDigitalOrAnalogControls()
        ' Values other than 0 or 1 leave both radio buttons as they were.
        Select Case gVideoInput.VideoInput(ChannelIndex).Digital
            Case 0
                optAnalog.Checked = True
            Case 1
                optDigital.Checked = True
        End Select
        AddEventHandlerToDVIInputDigitalOrAnalogControls()
    End Sub

    Private Sub AddEventHandlerToDVIInputDigitalOrAnalogControls()
        ' Removing first keeps each delegate attached at most once per event.
        RemoveEventHandlerToDVIInputDigitalOrAnalogControls()
        AddHandler optDigital.CheckedChanged, SendBRIVIRIOCommandSetDVIInputDigitalOrAnalogToUnitEvent
        AddHandler optAnalog.CheckedChanged, SendBRIVIRIOCommandSetDVIInputDigitalOrAnalogToUnitEvent
        AddHandler optDigital.CheckedChanged, ChangeADTypeEvent
        AddHandler optAnalog.CheckedChanged, ChangeADTypeEvent
    End Sub

    Private Sub RemoveEventHandlerToDVIInputDigitalOrAnalogControls()
        RemoveHandler optDigital.CheckedChanged, SendBRIVIRIOCommandSetDVIInputDigitalOrAnalogToUnitEvent
        RemoveHandler optAnalog.CheckedChanged, SendBRIVIRIOCommandSetDVIInputDigitalOrAnalogToUnitEvent
        RemoveHandler optDigital.CheckedChanged, ChangeADTypeEvent
        RemoveHandler optAnalog.CheckedChanged, ChangeADTypeEvent
    End Sub

    Private Sub ChangeADType()
        PanelInputSetting21.ChangeDigitalMode(optDigital.Checked)
    End Sub

    Private Function SendBRIVIRIOCommandSetDVIInputDigitalOrAnalogToUnit()
        Dim ans As Object = ""
        ' For channel 1 set to digital, this gives "@SIN,1,1".
        Dim digitalOrAnalog As Integer = If(optDigital.Checked, 1, 0)
        Dim snd = "@SIN," & ChannelNumber & "," & digitalOrAnalog
        Dim strAns = mSendMessage(snd, True, 3, False, True)
        ' The same echo check as for "@SAI": if the reply lacks the sent text, a red status
        ' message appears and an empty string is returned.
        If (InStr(strAns, snd) = 0) Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            ans = strAns
        End If
        Return ans
    End Function

    Private Sub RequestDVIInputDigitalOrAnalogToUnit()
        ' The reply is not parsed here; LoadDisplayData goes on with the cached gVideoInput values
        ' either way.
        Dim strAns = mSendMessage("@GIN", True, 3, False, True)
        If strAns = "" Then Exit Sub
    End Sub

End Class
End Namespace
