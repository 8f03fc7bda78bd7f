' Sends the same EDID text commands for S-series machines through mSendMessage. The Boolean
' methods succeed only when a non-empty response contains the exact string sent. Two things differ
' from the 701AMP class. First, audio formats with negative values are left out of @SAF. Second,
' speaker codes are mapped differently, with FrontLeftRightCenter taking code 0 and no type
' producing 5. MakeUnitToCopyEDID reports its outcome in a dialog and also returns it.
Namespace TordaFen
Public Class MSDSSeriesEDIDCommand
    Implements IEDIDCommand

    Public Function UpdateEDIDSelectionToUnit(
        ByVal channel As Integer,
        ByVal edidSelection As Integer) As Boolean Implements IEDIDCommand.UpdateEDIDSelectionToUnit
        Dim Command As String
        Dim Response As String

        ' Example: channel 3 with selection 0 sends "@SED,3,0", and the response must contain that
        ' text for True.
        Command = "@SED," & channel & "," & edidSelection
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

        ' Apart from the empty check, the response is ignored, and neither this Sub nor the three
        ' that follow return a result to the caller.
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

        ' Linear PCM is always sent. Each later format is added only when its value is 0 or above.
        ' Channel 1 with LinearPCM 2, DTS 1 and all others -1 sends "@SAF,1,0,2,4,1", and the echo
        ' check then looks for that shortened string.
        Command = "@SAF," & channel & ","
        Command &= "0," & frequency.LinearPCM
        ' Each optional pair carries its own leading comma because the base string ends right
        ' after the LinearPCM value.
        If frequency.DolbyDigital >= 0 Then
            Command &= ",1," & frequency.DolbyDigital
        End If
        If frequency.AAC >= 0 Then
            Command &= ",2," & frequency.AAC
        End If
        If frequency.DolbyDigitalPlus >= 0 Then
            Command &= ",3," & frequency.DolbyDigitalPlus
        End If
        If frequency.DTS >= 0 Then
            Command &= ",4," & frequency.DTS
        End If
        If frequency.DTS_HD >= 0 Then
            Command &= ",5," & frequency.DTS_HD
        End If
        If frequency.DolbyTrueHD >= 0 Then
            Command &= ",6," & frequency.DolbyTrueHD
        End If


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

        ' With S-series codes, count 2 with FrontLeftRightCenter and RearCenter on channel 1 sends
        ' "@SSP,1,2,0,4".
        Command = "@SSP," & channel & "," & speaker.SpeakerCount
        For Each target In speaker.UsedSpeakers
            Command &= "," & GetSpeakerTypeValue(target)
        Next

        ' As with @SED and @RME, the fourth argument is False, unlike the value-setting Subs.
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
        ' A Nothing or empty name drops the trailing field, so output 2, copy 1 sends "@RME,2,1".
        If String.IsNullOrEmpty(name) = False Then
            Command &= "," & name
        End If

        Response = mSendMessage(Command, True, 3, False, True)

        ' An empty response returns False silently, so the STR116 and STR055 dialogs appear only
        ' when the unit answered.
        If Response = "" Then
            Return False
        Else
            ' A nonzero InStr position converts to True, meaning the echo was found.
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
        ' FrontLeftRight has no case here, so it and any other unlisted type fall through to
        ' Integer's default 0, the same code FrontLeftRightCenter returns; no type yields 5.
        Select Case type
            Case SpeakerType.FrontLeftRightCenter
                Return 0
            Case SpeakerType.LowFrequencyEffect
                Return 1
            Case SpeakerType.FrontCenter
                Return 2
            Case SpeakerType.RearLeftRight
                Return 3
            Case SpeakerType.RearCenter
                Return 4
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
