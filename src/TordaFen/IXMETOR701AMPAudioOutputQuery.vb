' Reads the unit's audio output state by sending a fixed sequence of query commands in order, and
' stops at the first command whose reply is an empty string.
Namespace TordaFen
Public Class IXMETOR701AMPAudioOutputQuery
    Public Sub GetAudioOutputFromUnit()
        If mSendMessage("@GUC", True, 3, True, True) = vbNullString Then Exit Sub 'error or status update command failed
        If mSendMessage("@GTR", True, 3, True, True) = vbNullString Then Exit Sub
        If mSendMessage("@GLO", True, 3, True, True) = vbNullString Then Exit Sub
        If mSendMessage("@GSF", True, 3, True, True) = vbNullString Then Exit Sub 'error or status update command failed
        ' Queries items 1 through 4 of group 1 with one command each; an empty reply for any of
        ' them ends the whole sequence.
        For number As Integer = 1 To 4
            If mSendMessage("@GMI,1," & number, True, 3, True, True) = vbNullString Then Exit Sub
        Next
        If mSendMessage("@GMD", True, 3, True, True) = vbNullString Then Exit Sub
        If mSendMessage("@GCH", True, 3, True, True) = vbNullString Then Exit Sub
        If mSendMessage("@GPO,1", True, 3, True, True) = vbNullString Then Exit Sub
        If mSendMessage("@GAT", True, 3, True, True) = vbNullString Then Exit Sub
    End Sub
End Class
End Namespace
