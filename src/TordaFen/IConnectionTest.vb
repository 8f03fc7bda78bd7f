' Contract to send a message with wait, time, check and message flags, and to check a message.
Namespace TordaFen
Public Interface IConnectionTest
    Function mSendMessage(pMsg As String, pWaitFlag As Boolean, pTime As Integer, pChkFlag As Boolean, pMsgFlag As Boolean) As String
    Sub mCheckMessage(pMsg As String, pMsgFlag As Boolean)
End Interface
End Namespace
