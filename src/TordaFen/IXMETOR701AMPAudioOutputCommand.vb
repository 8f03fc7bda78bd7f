' Sends audio output settings to the unit, with one method per setting. Each method builds a
' comma-separated text command from a fixed "@" code and its integer parameters in declared order.
' It passes that command to mSendMessage with the same arguments each time: True, 3, True, True.
' Seven of the nine commands put a fixed 1 as the first field after the code.
Namespace TordaFen
Public Class IXMETOR701AMPAudioOutputCommand

    Public Sub UpdateOutputSignalToUnit(ByVal channel As Integer, ByVal audio As Integer)
        If mSendMessage("@SUC," & channel & "," & audio, True, 3, True, True) <> "" Then
        Else

        End If
    End Sub
    Public Sub UpdateToneControlToUnit(ByVal channel As Integer, ByVal terrible As Integer, ByVal bass As Integer)
        ' With channel 2, terrible 5 and bass -3 the command is "@STR,2,5,-3"; negative values
        ' keep their minus sign when the integer is turned into text.
        If mSendMessage("@STR," & channel & "," & terrible & "," & bass, True, 3, True, True) <> "" Then
        Else

        End If
    End Sub
    Public Sub UpdateLipSyncToUnit(ByVal lipSync As Integer)
        If mSendMessage("@SLO,1," & lipSync, True, 3, True, True) <> "" Then
        Else

        End If
    End Sub
    Public Sub UpdateSamplingFrequencyToUnit(ByVal frequency As Integer)
        If mSendMessage("@SSF,1," & frequency, True, 3, True, True) <> "" Then
        Else

        End If
    End Sub
    Public Sub UpdateMixingToUnit(ByVal output As Integer, ByVal digital As Integer, ByVal analog As Integer, ByVal line As Integer, ByVal mic As Integer)
        If mSendMessage("@SMI,1," & output & "," & digital & "," & analog & "," & line & "," & mic, True, 3, True, True) <> "" Then
        Else

        End If
    End Sub
    Public Sub UpdateDownMixToUnit(ByVal output As Integer)
        If mSendMessage("@SMD,1," & output, True, 3, True, True) <> "" Then
        Else

        End If
    End Sub
    Public Sub UpdateOutputPriorityToUnit(ByVal output As Integer)
        If mSendMessage("@SCH,1," & output, True, 3, True, True) <> "" Then
        Else

        End If
    End Sub
    Public Sub UpdateSpeaker2OutToUnit(ByVal speaker As Integer)
        If mSendMessage("@SPO,1," & speaker, True, 3, True, True) <> "" Then
        Else

        End If
    End Sub
    Public Sub UpdateTestToneToUnit(ByVal tone As Integer, ByVal speaker As Integer)
        ' Tone comes before speaker in the command.
        If mSendMessage("@SAT,1," & tone & "," & speaker, True, 3, True, True) <> "" Then
        Else

        End If
    End Sub

End Class
End Namespace
