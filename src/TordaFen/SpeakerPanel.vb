' Shows and edits the speaker layout of one channel's video input. LoadToControl copies the
' speaker count and positions from gVideoInput into eleven check boxes while their CheckedChanged
' handlers are detached. After the handlers are attached again, each box change recounts the
' channels and enables btnReg only at eight or fewer. BtnReg_Click builds a Speaker from the count
' and the ticked types, then sends it through Command.
Namespace TordaFen
Public Class SpeakerPanel

    Public Property Channel As Integer

    Private Property SpeakerCheckBoxes As List(Of CheckBox) = New List(Of CheckBox)

    ''' <summary>
    ''' BtnReg_Click uses this to send the layout, and its result picks the success or failure
    ''' message.
    ''' </summary>
    Private Property Command As IXMETOR701AMPEDIDCommand = New IXMETOR701AMPEDIDCommand()

    Public Sub UpdateDisplay()
        LoadToControl()
    End Sub


    Private Sub SpeakerPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub LoadToControl()
        ' Load to speaker connector check boxes.
        SetSpeakerCheckBoxes()
        ' Handlers come off before any Checked value is written, so the programmatic changes below
        ' do not fire ChangeEnableSendButton.
        RemoveEventHandler()
        Dim index As Integer = GetIndex()

        ' When the channel needs the connector check and the input's Digital flag is 0, the
        ' controls keep their current values and the handlers stay detached, so ticking boxes no
        ' longer changes btnReg.
        If IsNeedValidateConnectorType() And gVideoInput.VideoInput(index).Digital = 0 Then
            ' DVI can multi audio output.
        Else
            numSpeekers.Value = gVideoInput.VideoInput(index).SpeakerCount
            For Each chk As CheckBox In SpeakerCheckBoxes
                chk.Checked = False
            Next
            ' Each SpeakerPosition entry is a check box index and must lie between 0 and 10. For
            ' example, SpeakerCount 2 with positions 0 and 2 ticks chkSp00 and chkSp02.
            For i As Integer = 0 To gVideoInput.VideoInput(index).SpeakerCount - 1
                Dim spealerPosition As Integer = gVideoInput.VideoInput(index).SpeakerPosition(i)
                SpeakerCheckBoxes(spealerPosition).Checked = True
            Next
            ' The handlers are attached only after every box is set, so the loading pass never
            ' toggles btnReg.
            SetEventHandler()
        End If
    End Sub

    Private Function GetIndex() As Integer
        Return Channel - 1
    End Function

    ''' <summary>
    ''' List order is the position index LoadToControl uses, so chkSp00 must stay first and chkSp10
    ''' last.
    ''' </summary>
    Private Sub SetSpeakerCheckBoxes()
        SpeakerCheckBoxes = New List(Of CheckBox)

        SpeakerCheckBoxes.Add(chkSp00)
        SpeakerCheckBoxes.Add(chkSp01)
        SpeakerCheckBoxes.Add(chkSp02)
        SpeakerCheckBoxes.Add(chkSp03)
        SpeakerCheckBoxes.Add(chkSp04)
        SpeakerCheckBoxes.Add(chkSp05)
        SpeakerCheckBoxes.Add(chkSp06)
        SpeakerCheckBoxes.Add(chkSp07)
        SpeakerCheckBoxes.Add(chkSp08)
        SpeakerCheckBoxes.Add(chkSp09)
        SpeakerCheckBoxes.Add(chkSp10)

    End Sub

    Private Sub SetEventHandler()
        ' Removing first stops repeated calls from attaching the same handler twice, which would
        ' run the check twice per change.
        RemoveEventHandler()
        For Each chk As CheckBox In SpeakerCheckBoxes
            AddHandler chk.CheckedChanged, AddressOf ChangeEnableSendButton
        Next
    End Sub

    Private Sub RemoveEventHandler()
        For Each chk As CheckBox In SpeakerCheckBoxes
            RemoveHandler chk.CheckedChanged, AddressOf ChangeEnableSendButton
        Next
    End Sub

    Private Sub BtnReg_Click(sender As Object, e As EventArgs) Handles btnReg.Click
        ' A set timeout flag stops the send before the confirmation prompt appears.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Return
        End If

        If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Return
        End If
        Dim usedList As List(Of SpeakerType) = GetUsedList()

        Dim newSpeaker As Speaker = New Speaker(Convert.ToInt32(numSpeekers.Value), usedList)
        If Command.UpdateSpeakerToUnit(Channel, newSpeaker) Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub ChangeEnableSendButton(sender As Object, e As EventArgs)
        If ValidateMatchSpeakerCount(GetUsedList()) Then
            btnReg.Enabled = True
        Else
            btnReg.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Types are added in check box order, chkSp00 through chkSp10, not in SpeakerType order.
    ''' </summary>
    Private Function GetUsedList() As List(Of SpeakerType)
        Dim usedList As List(Of SpeakerType) = New List(Of SpeakerType)
        If chkSp00.Checked = True Then usedList.Add(SpeakerType.FrontLeftRight)
        If chkSp01.Checked = True Then usedList.Add(SpeakerType.LowFrequencyEffect)
        If chkSp02.Checked = True Then usedList.Add(SpeakerType.FrontCenter)
        If chkSp03.Checked = True Then usedList.Add(SpeakerType.RearLeftRight)
        If chkSp04.Checked = True Then usedList.Add(SpeakerType.RearCenter)
        If chkSp05.Checked = True Then usedList.Add(SpeakerType.FrontLeftRightCenter)
        If chkSp06.Checked = True Then usedList.Add(SpeakerType.RearLeftRightCenter)
        If chkSp07.Checked = True Then usedList.Add(SpeakerType.FrontLeftRightWide)
        If chkSp08.Checked = True Then usedList.Add(SpeakerType.FrontLeftRightHigh)
        If chkSp09.Checked = True Then usedList.Add(SpeakerType.TopCenter)
        If chkSp10.Checked = True Then usedList.Add(SpeakerType.FrontCenterHigh)

        Return usedList
    End Function


    ''' <summary>
    ''' LeftRight types add 2 and the others add 1. FrontLeftRight, LowFrequencyEffect, FrontCenter,
    ''' RearLeftRight and FrontLeftRightWide total 8 and pass, while adding TopCenter gives 9 and
    ''' fails. An empty list gives 0 and passes.
    ''' </summary>
    Private Function ValidateMatchSpeakerCount(usedList As List(Of SpeakerType))
        Dim availableCount As Integer = 0
        For Each item As SpeakerType In usedList
            Select Case item
                Case SpeakerType.FrontLeftRight
                    availableCount = availableCount + 2
                Case SpeakerType.FrontCenter
                    availableCount = availableCount + 1
                Case SpeakerType.LowFrequencyEffect
                    availableCount = availableCount + 1
                Case SpeakerType.FrontLeftRightCenter
                    availableCount = availableCount + 2
                Case SpeakerType.FrontLeftRightWide
                    availableCount = availableCount + 2
                Case SpeakerType.FrontLeftRightHigh
                    availableCount = availableCount + 2
                Case SpeakerType.TopCenter
                    availableCount = availableCount + 1
                Case SpeakerType.FrontCenterHigh
                    availableCount = availableCount + 1
                Case SpeakerType.RearLeftRight
                    availableCount = availableCount + 2
                Case SpeakerType.RearCenter
                    availableCount = availableCount + 1
                Case SpeakerType.RearLeftRightCenter
                    availableCount = availableCount + 2
            End Select
        Next

        Return availableCount <= 8
    End Function

    Private Function IsNeedValidateConnectorType()
        ' Returns True for channel 6 or 7 on IXMETOR_701AMP, IXMETOR_S72 and IXMETOR_S71, and for
        ' channel 5 on IXMETOR_S52 and IXMETOR_S51. Any other machine type gives False.
        Select Case stMachineType
            Case IXMETOR_701AMP
                Return Channel = 6 Or Channel = 7
            Case IXMETOR_S72, IXMETOR_S71
                Return Channel = 6 Or Channel = 7
            Case IXMETOR_S52
                Return Channel = 5
            Case IXMETOR_S51
                Return Channel = 5
            Case Else
                Return False
        End Select
    End Function
End Class
End Namespace
