' Builds comma-separated unit commands from a channel and one or two integers, and sends each one
' through mSendMessage with the same fixed arguments. Only the selection command reports a result
' back to the caller.
Namespace TordaFen
Public Class IXMETOR701AMPPinPCommand

    Public Function UpdatePinPSelectToUnit(ByVal channel As Integer, ByVal pinp As Integer) As Boolean
        Dim sendMessage As String
        sendMessage = "@SPI," & channel & "," & pinp
        ' Returns True when the reply does not contain the sent text, which includes an empty
        ' reply. For channel 2 and pinp 1, the text is "@SPI,2,1".
        Return InStr(mSendMessage(sendMessage, True, 3, True, True), sendMessage) = 0
    End Function

    Public Sub UpdateOutputPositionToUnit(ByVal channel As Integer, ByVal hposition As Integer, ByVal vposition As Integer)
        Dim sendMessage As String
        sendMessage = "@SOP," & channel & "," & hposition & "," & vposition
        If mSendMessage(sendMessage, True, 3, True, True) = "" Then
        End If
    End Sub

    Public Sub UpdateOutputSizeToUnit(ByVal channel As Integer, ByVal hsize As Integer, ByVal vsize As Integer)
        Dim sendMessage As String
        sendMessage = "@SOS," & channel & "," & hsize & "," & vsize
        If mSendMessage(sendMessage, True, 3, True, True) = "" Then
        End If
    End Sub
End Class
End Namespace
