Namespace TordaFen
''' <summary>
''' Echoes the sent message back as the result and routes it through Module1's message check.
''' </summary>
Public Class ConnectionTest
    Implements IConnectionTest
    '!!!Connection Tests!!!
    Function mSendMessage(pMsg As String, pWaitFlag As Boolean, pTime As Integer, pChkFlag As Boolean, pMsgFlag As Boolean) As String Implements IConnectionTest.mSendMessage

        '送信
        mSendMessage = pMsg
        ' Runs after the return value is set, always passing True as the flag.
        mCheckMessage(pMsg, True)
    End Function

    Private Sub mCheckMessage(ByVal pMsg As String, ByVal pMsgFlag As Boolean) Implements IConnectionTest.mCheckMessage
        Module1.mCheckMessage(pMsg, pMsgFlag)
    End Sub
End Class
End Namespace
