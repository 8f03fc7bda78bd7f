' Each public method sends one setting to the unit for one channel. It builds a command string
' from a fixed tag, the channel number and one or more integer values, all joined by commas, and
' passes it to mSendMessage with the same four arguments (True, 3, True, True). The class keeps no
' state of its own, and the methods can be called in any order. Most methods discard the reply, so
' callers learn nothing about success. Only UpdateHDCPAuthorizationToUnit reads the reply, and it
' shows a message box when the reply contains the command it sent.
Option Explicit On
Option Compare Binary

Namespace TordaFen
Public Class IXMETOR701AMPOutputSettingCommand

    ' *************************************************
    ' SET OUTPUT SIGNAL
    ' *************************************************
    Public Sub UpdateOutputSignalToUnit(ByVal channel As Integer, ByVal outputSignal As Integer)
        Dim strCommand As String

        ' The & operator turns each Integer into plain decimal text with no padding or range
        ' check, so channel 2 and outputSignal 1 give "@SVO,2,1", and a negative value would go
        ' out as "-1".
        strCommand = "@SVO," & channel & "," & outputSignal

        ' The reply is not stored. An empty reply only leaves the sub early, and the sub ends at
        ' that point anyway, so no caller can tell whether the unit accepted the value.
        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    Public Sub UpdateSignalFormatToUnit(ByVal channel As Integer, ByVal signalFormat As Integer)
        Dim strCommand As String

        ' This has the same shape as the output-signal command with a different tag: channel 1 and
        ' signalFormat 0 give "@SDM,1,0".
        strCommand = "@SDM," & channel & "," & signalFormat

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET DEEP COLOR
    ' *************************************************
    Public Sub UpdateDeepColorToUnit(ByVal channel As Integer, ByVal deepcolor As Integer)
        Dim strCommand As String

        strCommand = "@SDC," & channel & "," & deepcolor

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET OUTPUT EQUALIZER
    ' *************************************************
    Public Sub UpdateOutputEqualizerToUnit(ByVal channel As Integer, ByVal outputEqualizer As Integer)
        Dim strCommand As String

        ' The equalizer value is passed through unchanged; any valid range is left to the unit.
        strCommand = "@SEQ," & channel & "," & outputEqualizer

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET HDCP OUTPUT MODE
    ' *************************************************
    Public Sub UpdateHDCPOutputModeToUnit(ByVal channel As Integer, ByVal hdcpOutputMode As Integer)
        Dim strCommand As String

        strCommand = "@SEN," & channel & "," & hdcpOutputMode

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET HDCP RETRY
    ' *************************************************
    Public Sub UpdateHDCPRetryToUnit(ByVal channel As Integer, ByVal hdcpRetry As Integer)
        Dim strCommand As String

        ' Channel 3 with hdcpRetry 1 gives "@SHR,3,1".
        strCommand = "@SHR," & channel & "," & hdcpRetry

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET CEC CONNECTION
    ' *************************************************
    Public Sub UpdateCECconnectionToUnit(ByVal channel As Integer, ByVal cecConnection As Integer)
        Dim strCommand As String

        strCommand = "@SCE," & channel & "," & cecConnection

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET OUTPUT CONNECTOR
    ' *************************************************
    Public Sub UpdateOutputConnectorToUnit(ByVal channel As Integer, ByVal resolution As Integer)
        Dim strCommand As String

        ' The argument named resolution is sent as the single value after the channel under the
        ' @SOT tag.
        strCommand = "@SOT," & channel & "," & resolution

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub


    ' *************************************************
    ' SET NO SIGNAL IMAGE
    ' *************************************************
    Public Sub UpdateNoSignalImageToUnit(ByVal channel As Integer, ByVal noSignalImage As Integer)
        Dim strCommand As String

        strCommand = "@SBO," & channel & "," & noSignalImage

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET VIDEO SWITCHING EFFECT
    ' *************************************************
    Public Sub UpdateVideoSwitchingEffectToUnit(ByVal channel As Integer, ByVal videoSwitchingEffect As Integer)
        Dim strCommand As String

        strCommand = "@SFF," & channel & "," & videoSwitchingEffect

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET SWITCHING EFFECT SPEED
    ' *************************************************
    Public Sub UpdateSwitchingEffectSpeedToUnit(ByVal channel As Integer, ByVal switchingEffectSpeed As Integer)
        Dim strCommand As String

        strCommand = "@SFT," & channel & "," & switchingEffectSpeed

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET WIPE COLOR
    ' *************************************************
    Public Sub UpdateWipeColorToUnit(ByVal channel As Integer, ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer)
        Dim strCommand As String

        ' The three colour values follow the channel in red, green, blue order: channel 1 with
        ' 255, 0, 128 gives "@SWC,1,255,0,128".
        strCommand = "@SWC," & channel & "," & red & "," & green & "," & blue

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET HDBASET LONG REACH MODE
    ' *************************************************
    Public Sub UpdateHDBaseTLongReachModeToUnit(ByVal channel As Integer, ByVal hdBaseTLongReachMode As Integer)
        Dim strCommand As String

        strCommand = "@SOA," & channel & "," & hdBaseTLongReachMode

        If (mSendMessage(strCommand, True, 3, True, True) = "") Then
            Exit Sub
        End If

    End Sub

    ' *************************************************
    ' SET HDCP AUTHORIZATION
    ' *************************************************
    Public Sub UpdateHDCPAuthorizationToUnit(ByVal channel As Integer)
        Dim strCommand As String
        Dim res As String

        ' This command carries only the channel and no value, so channel 3 gives "@HAU,3".
        strCommand = "@HAU," & channel

        ' Unlike the other methods in this class, this one keeps the reply because it is checked
        ' on the next line.
        res = mSendMessage(strCommand, True, 3, True, True)
        ' InStr returns 0 when the command text is absent, and under Option Compare Binary the
        ' match is case-sensitive. If the reply echoes "@HAU,3" anywhere, the STR042 resource text
        ' is shown as information. An empty reply gives 0, so no message appears and nothing else
        ' reports the failure.
        If (InStr(res, strCommand) <> 0) Then MsgBox(My.Resources.STR042, MsgBoxStyle.Information)

    End Sub

End Class
End Namespace
