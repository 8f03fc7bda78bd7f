Imports TordaFen

' The EX32 (type 16): its identity reply tells the board of each group of four inputs and outputs.
Public Class Ex32Tests

    <Fact>
    Public Sub IdentityReplyGivesTheBoardOfEachGroupOfFourPorts()
        gStatus = New tagStatus
        mCheckMessage("@GIV,16,IXMETOR-EX32,1.00,32,32,9,8,8,1,1,1,2,1,2,0,1,2,-1,1,1,1,1,1,1,1,2" & vbCrLf, False)
        Assert.Equal({1, 2, 1, 2, 0, 1, 2, -1}, gStatus.InWearing)
        Assert.Equal({1, 1, 1, 1, 1, 1, 1, 2}, gStatus.OutWearing)
        Assert.Equal({True, True, False, False}, {mChkInCh(1), mChkInCh(5), mChkInCh(17), mChkInCh(32)})
    End Sub
End Class
