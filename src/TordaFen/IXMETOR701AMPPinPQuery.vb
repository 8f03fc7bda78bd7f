' Sends picture-in-picture queries to the device through mSendMessage. GetPinP sends "@GPI",
' "@GOP" and "@GOS" in that order and stops at the first empty reply. It keeps none of the
' replies.
Namespace TordaFen
Public Class IXMETOR701AMPPinPQuery
    Public Sub GetPinP()
        Dim pinpBool As String
        Dim pinpopacity As String
        Dim pinpoverlap As String

        'Get Support
        pinpBool = mSendMessage("@GPI", True, 3, True, True)

        If pinpBool <> "" Then
            pinpopacity = mSendMessage("@GOP", True, 3, True, True)
        Else
            Exit Sub
        End If

        '*****2020.12.15*****CM-221
        If pinpopacity <> "" Then
            pinpoverlap = mSendMessage("@GOS", True, 3, True, True)
        Else
            Exit Sub
        End If

        If pinpoverlap = "" Then
            Exit Sub
        End If

    End Sub

    Public Function GetPinPPattern() As Boolean

        GetPinPPattern = False

        Dim command As String = "@GPI"

        'Layout Information (Get)
        Dim layoutInitial As String = mSendMessage(command, True, 3, True, True)

        ' The result is True only when the reply lacks the command text. An empty reply therefore
        ' also gives True, since InStr returns 0.
        If InStr(layoutInitial, command) = 0 Then
            GetPinPPattern = True
            Exit Function
        End If

    End Function
End Class
End Namespace
