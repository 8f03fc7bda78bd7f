' Sends a fixed sequence of six query strings through mSendMessage, three of them with the output
' channel appended, and stops at the first query that returns an empty string.
Namespace TordaFen
Public Class OverlayBitmapQuery

    Public Sub GetSettingsFromUnit(ByVal outputChannel As Integer)
        If mSendMessage("@GBV", True, 3, True, True) = "" Then Exit Sub
        If mSendMessage("@GBY", True, 3, True, True) = "" Then Exit Sub
        If mSendMessage("@GZM", True, 3, True, True) = "" Then Exit Sub
        ' From here on the channel number follows a comma, so the later queries address one output
        ' channel while the first three do not.
        If mSendMessage("@GZO," & outputChannel, True, 3, True, True) = "" Then Exit Sub
        If mSendMessage("@GZT," & outputChannel, True, 3, True, True) = "" Then Exit Sub
        'No Command can read BitMap values
        If mSendMessage("@GBL," & outputChannel, True, 3, True, True) = "" Then Exit Sub
    End Sub

End Class
End Namespace
