Imports TordaFen

Public Class TypesTests

    ' Model 26 reads its audio inputs through the 701AMP query (MACHINE_TYPE.IXMETOR_701AMP_V2A);
    ' a model with no query of its own throws.
    <Fact>
    Public Sub AudioInputQueryFollowsTheModel()
        stMachineType = IXMETOR_701AMP
        Assert.IsType(Of IXMETOR701AMPAudioInputQuery)(AudioInputQuery.GetQuery())
        stMachineType = IXMETOR_6208
        Assert.Throws(Of NotImplementedException)(Function() AudioInputQuery.GetQuery())
    End Sub

    ' PanelOutputTimingInput calls mSendMessage with three arguments; an overscan edit reaches the
    ' device and the echoed reply is stored for input 1.
    <Fact>
    Public Sub OverScanEditIsSentToTheDevice()
        Using dev As New StandInDevice(IXMETOR_EX32)
            stDemoFlag = False : gTimeOutFlag = False : gGIVFlag = False
            stInputMax = 1
            gStatus = New tagStatus
            gVideoInput = New tagVideoInput
            Assert.True(mOpen())
            Using p As New PanelOutputTimingInput
                p.numOverScan.Value = 110
            End Using
            mClose()
            Assert.Equal(110, gVideoInput.VideoInput(0).OverScan)
        End Using
    End Sub

    ' List chunking and window priority groups.
    ' Ten items by four give two full chunks and one of the last two items.
    <Fact>
    Public Sub DivideKeepsTheTrailingItems()
        Dim chunks = ListExtension.Divide(Enumerable.Range(1, 10).ToList(), 4)
        Assert.Equal({4, 4, 2}, chunks.Select(Function(c) c.Count))
        Assert.Equal({9, 10}, chunks.Last())
    End Sub

    ' An updater built from 8 outputs in groups of 4 brings window 3 to the front of windows 1-4 and
    ' sends the new order to the unit, which reads it back.
    <Fact>
    Public Sub UpdaterBuiltFromCountsBringsAWindowToFront()
        Using dev As New StandInDevice(IXMETOR_6208)
            FormsTests.Connect(IXMETOR_6208)
            Dim updater As New WindowPriorityUpdater(8, 4)
            updater.BringToFrontWindow(3)
            Array.Clear(gVideoFunction.WindowPriority, 0, 8)
            mSendMessage("@GPR", True, 3, True, False)
            mClose()
            Assert.Equal({2, 3, 1, 4, 1, 2, 3, 4}, gVideoFunction.WindowPriority.Take(8))
        End Using
    End Sub

End Class
