' Builds comma-separated, @-prefixed text commands for the 701AMP unit's EDID settings and sends
' each through mSendMessage. The Boolean functions succeed only when the response is non-empty and
' contains, character for character, the command text that was sent. The Subs return nothing.
' MakeUnitToCopyEDID also shows its own result dialog, and GetSpeakerTypeValue supplies the codes
' that UpdateSpeakerToUnit appends.
Namespace TordaFen
Public Class IXMETOR701AMPEDIDCommand
    Implements IEDIDCommand
    Public Function UpdateEDIDSelectionToUnit(
        ByVal channel As Integer,
        ByVal edidSelection As Integer) As Boolean Implements IEDIDCommand.UpdateEDIDSelectionToUnit
        Dim Command As String
        Dim Response As String

        ' Example: channel 2 with selection 5 sends "@SED,2,5", and only a response containing
        ' that substring yields True.
        Command = "@SED," & channel & "," & edidSelection
        ' The fourth mSendMessage argument is False here and for @SSP and @RME, but True for @SVF,
        ' @SHL, @SHZ, @SDI and @SAF.
        Response = mSendMessage(Command, True, 3, False, True)

        If Response = "" Then
            Return False
        ElseIf InStr(Response, Command) = 0 Then
            Return False
        End If

        Return True
    End Function

    Public Sub UpdateEDIDResolutionToUnit(
        ByVal channel As Integer,
        ByVal edidResolution As Integer) Implements IEDIDCommand.UpdateEDIDResolutionToUnit
        Dim Command As String
        Dim Response As String

        Command = "@SVF," & channel & "," & edidResolution
        Response = mSendMessage(Command, True, 3, True, True)

        ' Only emptiness of the response is looked at, and this Sub and the three after it return
        ' nothing, so callers cannot tell whether the unit accepted the value.
        If Response = "" Then
            Exit Sub
        End If

    End Sub
    Public Sub UpdateEDIDSignalFormatToUnit(
        ByVal channel As Integer,
        ByVal edidSignalFormat As Integer) Implements IEDIDCommand.UpdateEDIDSignalFormatToUnit
        Dim Command As String
        Dim Response As String

        Command = "@SHL," & channel & "," & edidSignalFormat
        Response = mSendMessage(Command, True, 3, True, True)

        If Response = "" Then
            Exit Sub
        End If

    End Sub
    Public Sub UpdateFrameRateColorToUnit(
        ByVal channel As Integer,
        ByVal framerate As Integer) Implements IEDIDCommand.UpdateFrameRateColorToUnit
        Dim Command As String
        Dim Response As String

        Command = "@SHZ," & channel & "," & framerate
        Response = mSendMessage(Command, True, 3, True, True)

        If Response = "" Then
            Exit Sub
        End If

    End Sub
    Public Sub UpdateEDIDDeepColorToUnit(
        ByVal channel As Integer,
        ByVal deepColor As Integer) Implements IEDIDCommand.UpdateEDIDDeepColorToUnit
        Dim Command As String
        Dim Response As String

        Command = "@SDI," & channel & "," & deepColor
        Response = mSendMessage(Command, True, 3, True, True)

        If Response = "" Then
            Exit Sub
        End If

    End Sub

    Public Function UpdateAudioFormatToUnit(
        ByVal channel As Integer,
        ByVal frequency As AudioFormat) As Boolean Implements IEDIDCommand.UpdateAudioFormatToUnit
        Dim Command As String
        Dim Response As String

        ' All seven pairs are always sent, codes 0 to 6 in fixed order, negative values included:
        ' channel 1 with every field 2 sends "@SAF,1,0,2,1,2,2,2,3,2,4,2,5,2,6,2".
        Command = "@SAF," & channel & ","
        Command &= "0," & frequency.LinearPCM & ","
        Command &= "1," & frequency.DolbyDigital & ","
        Command &= "2," & frequency.AAC & ","
        Command &= "3," & frequency.DolbyDigitalPlus & ","
        Command &= "4," & frequency.DTS & ","
        Command &= "5," & frequency.DTS_HD & ","
        Command &= "6," & frequency.DolbyTrueHD
        Response = mSendMessage(Command, True, 3, True, True)

        If Response = "" Then
            Return False
        ElseIf InStr(Response, Command) = 0 Then
            Return False
        End If

        Return True
    End Function

    Public Function UpdateSpeakerToUnit(
        ByVal channel As Integer,
        ByVal speaker As Speaker) As Boolean Implements IEDIDCommand.UpdateSpeakerToUnit
        Dim Command As String
        Dim Response As String

        ' SpeakerCount is written as given, followed by one code per UsedSpeakers entry in
        ' enumeration order: count 2 with FrontLeftRight and LowFrequencyEffect on channel 1 sends
        ' "@SSP,1,2,0,1".
        Command = "@SSP," & channel & "," & speaker.SpeakerCount
        For Each target In speaker.UsedSpeakers
            Command &= "," & GetSpeakerTypeValue(target)
        Next

        Response = mSendMessage(Command, True, 3, False, True)

        If Response = "" Then
            Return False
        ElseIf InStr(Response, Command) = 0 Then
            Return False
        End If

        Return True
    End Function

    Public Function MakeUnitToCopyEDID(
    ByVal output As Integer,
    ByVal copyNumber As Integer,
    ByVal name As String) As Boolean Implements IEDIDCommand.MakeUnitToCopyEDID

        Dim Command As String
        Dim Response As String

        Command = "@RME," & output & "," & copyNumber

        ' A Nothing or empty name leaves off the last field: output 1, copy 3 sends "@RME,1,3",
        ' and with name "A" it sends "@RME,1,3,A".
        If String.IsNullOrEmpty(name) = False Then
            Command &= "," & name
        End If

        Response = mSendMessage(Command, True, 3, False, True)

        ' An empty response returns False with no dialog; only a non-empty response shows STR116
        ' or STR055.
        If Response = "" Then
            Return False
        Else
            ' InStr returns the match position, and any nonzero position converts to True.
            If InStr(Response, Command) Then
                MsgBox(My.Resources.STR116, MsgBoxStyle.Information)
                Return True
            Else
                MsgBox(My.Resources.STR055, MsgBoxStyle.Critical)
                Return False
            End If
        End If

    End Function

    Public Function GetSpeakerTypeValue(ByVal type As SpeakerType) As Integer Implements IEDIDCommand.GetSpeakerTypeValue
        ' Codes 0 to 10 used in @SSP; a type not listed reaches End Function and returns Integer's
        ' default 0, the same code as FrontLeftRight.
        Select Case type
            Case SpeakerType.FrontLeftRight
                Return 0
            Case SpeakerType.LowFrequencyEffect
                Return 1
            Case SpeakerType.FrontCenter
                Return 2
            Case SpeakerType.RearLeftRight
                Return 3
            Case SpeakerType.RearCenter
                Return 4
            Case SpeakerType.FrontLeftRightCenter
                Return 5
            Case SpeakerType.RearLeftRightCenter
                Return 6
            Case SpeakerType.FrontLeftRightWide
                Return 7
            Case SpeakerType.FrontLeftRightHigh
                Return 8
            Case SpeakerType.TopCenter
                Return 9
            Case SpeakerType.FrontCenterHigh
                Return 10
        End Select
    End Function


End Class
End Namespace
