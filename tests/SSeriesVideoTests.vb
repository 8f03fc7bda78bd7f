Imports TordaFen

' S-series Video › Output: the PinP window's switching speed goes out as window 201 and is read back
' into that window (at 0 the output setting panel threw on its 100 minimum).
Public Class SSeriesVideoTests

    <Fact>
    Public Sub PinPSwitchingSpeedIsReadBackForItsWindow()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(28)
            FormsTests.Connect(28)
            mSendMessage("@SFT,2,500", True, 3, True, True)
            Output(1).SwitchingSpeed = 0
            mSendMessage("@GFT", True, 3, True, True)
            mClose()
            Assert.Equal(500, Output(1).SwitchingSpeed)
        End Using
    End Sub

    ' Two outputs (type 27), four windows: opening Video › Output reads the mask of each, PinP 2 (202) too.
    <Fact>
    Public Sub PinP2MaskIsReadWhenVideoOutputOpens()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(27)
            FormsTests.Connect(27)
            Call New IXMETOR701AMPOutputImageCommand().UpdateOutputCropToUnit(4, 5, 800, 4, 600)
            Output(3).MaskLeft = 0
            Call New IXMETOR_SVideoOutputQuery().GetVideoOutputFromUnit()
            mClose()
            Assert.Equal(5, Output(3).MaskLeft)
        End Using
    End Sub

    ' PinP 2's rectangle (size, position, mask) can be set while output 2 shows PinP, whatever output 1 shows.
    <Fact>
    Public Sub PinP2RectangleFollowsOutput2sPinP()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        mWorkClearData()
        Using dev As New StandInDevice(27)
            FormsTests.Connect(27)
            mSendMessage("@SPI,2,1", True, 3, True, True)
            Call New IXMETOR_SVideoOutputQuery().GetVideoOutputFromUnit()
            mClose()
            Using p As New IXMETOR701AMPMainAndPinPOutputImagePanel With {.ChannelNumber = 2, .PinPWindow = PinPWindow.PinP}
                p.UpdateDisplay()
                Assert.True(p.grpRectangle.Enabled)
            End Using
        End Using
    End Sub

    ' Output 2 at 1080p (@SOT,2,15): its Main2 window may be placed up to 1920, output 2's width.
    <Fact>
    Public Sub Main2PositionFollowsOutput2sResolution()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        mWorkClearData()
        Using dev As New StandInDevice(27)
            FormsTests.Connect(27)
            mSendMessage("@SOT,2,15", True, 3, True, True)
            Call New IXMETOR_SVideoOutputQuery().GetVideoOutputFromUnit()
            mClose()
            Using p As New IXMETOR701AMPMainAndPinPOutputImagePanel With {.ChannelNumber = 2, .PinPWindow = PinPWindow.Main}
                p.UpdateDisplay()
                Assert.Equal(1920D, p.NumPosH.Maximum)
            End Using
        End Using
    End Sub

    ' Output 1 at 1600x1200 (@SOT,1,13): moving Main1 to 1500, past its right mask (800), keeps the move
    ' and ends with the masks in range (their limits clamped back and forth until the stack overflowed).
    <Fact>
    Public Sub Main1MovedPastItsRightMaskEndsInRange()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        mWorkClearData()
        Using dev As New StandInDevice(27), p As New IXMETOR701AMPMainAndPinPOutputImagePanel With {.ChannelNumber = 1, .PinPWindow = PinPWindow.Main}
            FormsTests.Connect(27)
            mSendMessage("@SOT,1,13", True, 3, True, True)
            Call New IXMETOR_SVideoOutputQuery().GetVideoOutputFromUnit()
            p.UpdateDisplay()
            Try
                p.NumPosH.Value = 1500
            Finally
                mClose()
            End Try
            Assert.Equal(1500D, p.NumPosH.Value)
            Assert.InRange(p.NumMaskLeft.Value, 0D, p.NumMaskRight.Value)
            Assert.InRange(p.NumMaskRight.Value, p.NumMaskLeft.Value, 1600D)
        End Using
    End Sub

    ' Type 26, input 1 partly left of the screen (position -300, size 1200): its panel loads.
    <Fact>
    Public Sub NegativeInputPositionLoadsIntoItsPanel()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        mWorkClearData()
        Using dev As New StandInDevice(26)
            FormsTests.Connect(26)
            mSendMessage("@SNS,1,1200,600", True, 3, True, True)
            mSendMessage("@SNP,1,-300,0", True, 3, True, True)
            Call New IXMETOR701AMPVideoOutputQuery().GetVideoOutputFromUnit()
            mClose()
            Using p As New IXMETOR701AMPInputConnectorOutputImagePanel With {.Input = 1}
                p.UpdateDisplay()
                Assert.Equal(-300D, p.numInPosH.Value)
            End Using
        End Using
    End Sub

    ' Resetting output 2's main picture (asked first) sends @ODC for that window, 3 (2 on the S-series).
    <Fact>
    Public Sub PictureResetOfMain2GoesToItsWindow()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Dim log As New IO.StringWriter, out = Console.Out
        Using dev As New StandInDevice(27), f As New Form, p As New IXMETOR701AMPMainAndPinPPictureAdjustmentPanel With {.ChannelNumber = 2, .PinPWindow = PinPWindow.Main}
            FormsTests.Connect(27)
            f.Controls.Add(p)
            f.Show()
            p.UpdateDisplay()
            Console.SetOut(log)
            Try
                FormsTests.AnswerMessageBoxes(Sub() p.btnEffect1.PerformClick())
            Finally
                Console.SetOut(out)
                mClose()
            End Try
        End Using
        Assert.Contains("Send:@ODC,2" & Environment.NewLine, log.ToString())
    End Sub

    ' A reset whose read-back gets no reply (the link timed out) leaves the panel's edits sent.
    <Fact>
    Public Sub PictureEditIsSentAfterAResetWithoutReply()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Dim log As New IO.StringWriter, out = Console.Out
        Using dev As New StandInDevice(27), f As New Form, p As New IXMETOR701AMPMainAndPinPPictureAdjustmentPanel With {.ChannelNumber = 2, .PinPWindow = PinPWindow.Main}
            FormsTests.Connect(27)
            f.Controls.Add(p)
            f.Show()
            p.UpdateDisplay()
            gTimeOutFlag = True
            FormsTests.AnswerMessageBoxes(Sub() p.btnEffect1.PerformClick())
            gTimeOutFlag = False
            Console.SetOut(log)
            Try
                p.numBrightness1.Value = If(p.numBrightness1.Value = 90, 91, 90)
            Finally
                Console.SetOut(out)
                mClose()
            End Try
        End Using
        Assert.Contains("Send:@SOB,", log.ToString())
    End Sub

    ' The EDID information tab of OUT1B shows that output's monitor status, not OUT1A's.
    <Fact>
    Public Sub EdidInformationOfOut1BShowsItsOwnStatus()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(28)
            FormsTests.Connect(28)
            Output(0).EdidMoniterStatus(0) = "OUT1A monitor"
            Using p As New EDIDInformationPanel2 With {.Index = 1}
                p.UpdateDisplay()
                Assert.DoesNotContain("OUT1A monitor", p.lblEDIDInfo.Text)
            End Using
            Output(0).EdidMoniterStatus(0) = ""
            mClose()
        End Using
    End Sub

    ' One output (type 28): the EDID list is default, OUT1A, OUT1B, then the built-in EDIDs; the first
    ' built-in one goes out as code 101.
    <Fact>
    Public Sub EdidChoiceAfterTheOutputsSendsItsCode()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Dim log As New IO.StringWriter, out = Console.Out
        Using dev As New StandInDevice(28)
            FormsTests.Connect(28)
            Using f As New IXMETOR701AMPEDIDForm
                f.UpdateDisplay()
                f.Show()
                Console.SetOut(log)
                Try
                    f.IxmeTor701AMPChannelEDIDPanel1.cmbEDIDSelection.SelectedIndex = 3
                Finally
                    Console.SetOut(out)
                End Try
            End Using
            mClose()
        End Using
        Assert.Contains("@SED,1,101", log.ToString())
    End Sub

    ' Opening Video › Output shows each output's long-reach mode without sending it back (@SOA).
    <Fact>
    Public Sub OpeningVideoOutputSendsNoLongReachMode()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Dim log As New IO.StringWriter, out = Console.Out
        Using dev As New StandInDevice(28)
            FormsTests.Connect(28)
            Console.SetOut(log)
            Try
                Using f As New IXMETOR701AMPVideoOutputForm
                    f.UpdateDisplay()
                End Using
            Finally
                Console.SetOut(out)
                mClose()
            End Try
        End Using
        Assert.DoesNotContain("@SOA", log.ToString())
    End Sub
End Class
