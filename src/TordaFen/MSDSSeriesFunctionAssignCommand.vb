' Sends "@SFA,button,function" to the unit and returns True only if the reply is non-empty and
' contains the sent command text, such as "@SFA,3,5".
Namespace TordaFen
Public Class MSDSSeriesFunctionAssignCommand

    Public Function UpdateAssigFunctionToUnit(ByVal button As Integer, ByVal functionValue As Integer) As Boolean
        Dim msg As String = "@SFA," & button & "," & functionValue

        Dim resultIxmetor As String = mSendMessage(msg, True, 3, False, True)
        If resultIxmetor = "" Then Return False

        If InStr(resultIxmetor, msg) = 0 Then
            Return False
        End If

        Return True
    End Function
End Class
End Namespace
