Imports TordaFen

' Replies of the device go through Module1.mCheckMessage, as mSendMessage hands them on.
Public Class CheckMessageTests

    Public Sub New()
        gGIVFlag = False
        stMachineType = 9
        stOutputMax = 4
        ReDim stVideoCh(31), stAudioCh(31), Output(35), stAspect(47), stAspectString(47)
        For i As Integer = 0 To 35
            Output(i) = New tagOutput
        Next
        gStatus = New tagStatus
        gVideoInput = New tagVideoInput
    End Sub

    <Fact>
    Public Sub IdentityReplySetsModelAndCounts()
        mCheckMessage("@GIV,9", True)
        Assert.False(gGIVFlag)

        mCheckMessage("@GIV,22,IXMETOR-6204,1.02,4,8,9,8,4,0,1" & vbCrLf, True)
        Assert.True(gGIVFlag)
        Assert.Equal(22, stMachineType)
        Assert.Equal("IXMETOR-6204", stMachineName)
        Assert.Equal("1.02", stMachineVersion)
        Assert.Equal({4, 8, 9, 8, 4}, {stOutputMax, stInputMax, stCrossPointMax, stPresetMax, stWindowMax})
        Assert.False(stParallelFlag)
        Assert.True(stCommandFlag)
        Assert.Equal(26, Output(31).ResolutionStatus)
    End Sub

    <Fact>
    Public Sub RoutingRepliesSetVideoAndAudioInputs()
        mCheckMessage("@GSW,2,3,0,1,4,4,0,1", False)
        Assert.Equal({2, 3, 0, 1}, stVideoCh.Take(4))
        Assert.Equal({4, 4, 0, 1}, stAudioCh.Take(4))

        mCheckMessage("@SSW,5,2", False)
        Assert.Equal(5, stVideoCh(1))
        Assert.Equal(5, stAudioCh(1))
    End Sub

    ' Types 26-30 store a memory as their edit form sends it: main windows, PinP windows, PinP patterns.
    <Fact>
    Public Sub MemoryOfTheWindowedModelsFillsMainAndPinPSlots()
        gCrossPoint(0) = New tagCrossPoint
        mCheckMessage("@GCM,1,1,1,2,2,3,3,0,0", False)
        Assert.Equal({1, 2, 3, 0}, gCrossPoint(0).Video.Take(4))

        stMachineType = 27 : stOutputMax = 2
        mCheckMessage("@GCM,1,1,1,2,2,3,3,4,5,1,2", False)
        Assert.Equal({1, 3, 2, 4}, gCrossPoint(0).Video.Take(4))
        Assert.Equal({1, 3, 2, 5}, gCrossPoint(0).Audio.Take(4))
        Assert.Equal({1, 2}, gCrossPoint(0).PinPPattern.Take(2))
    End Sub

    <Fact>
    Public Sub VideoSettingRepliesFillInputsAndOutputs()
        mCheckMessage("@GBR,1,70,2,90", False)
        mCheckMessage("@GNM,2,10,1900,20,1060", False)
        Assert.Equal(70, gVideoInput.VideoInput(0).Britness)
        Assert.Equal(90, gVideoInput.VideoInput(1).Britness)
        Assert.Equal({10, 1900, 20, 1060}, {gVideoInput.VideoInput(1).MaskLeft, gVideoInput.VideoInput(1).MaskRight,
                                            gVideoInput.VideoInput(1).MaskTop, gVideoInput.VideoInput(1).MaskBottom})

        mCheckMessage("@GOT,1,15,2,22", False)
        mCheckMessage("@GEQ,2,3", False)
        Assert.Equal(15, Output(0).Resolution)
        Assert.Equal(22, Output(1).Resolution)
        Assert.Equal(3, Output(1).Equalizer)
    End Sub

    <Fact>
    Public Sub ErrorReplyShowsItsStatusText()
        mCheckMessage("@ERR,1", True)
        Assert.Equal(My.Resources.STR048, My.MyProject.Forms.frmMainPanel.ToolStripStatusLabel1.Text)
        Assert.Equal(Color.Red, My.MyProject.Forms.frmMainPanel.ToolStripStatusLabel1.ForeColor)
    End Sub

    ' Type 16 (32 outputs, 10 command keys) against the stand-in: the read-out and poll replies fit
    ' the program's tables (no decode error), port 1's mode (sent without a port number) and display
    ' 1's power come back as set.
    <Fact>
    Public Sub Ex32ReadOutRepliesFitTheTables()
        Dim log As New IO.StringWriter, out = Console.Out
        Using dev As New StandInDevice(16)
            gGIVFlag = True : stDemoFlag = False : gTimeOutFlag = False : gSendFlag = False
            Assert.True(mOpen() AndAlso mSendMessage("@GIV", True, 10, True, False) <> "" AndAlso stMachineType = 16)
            mSendMessage("@SCF,1", True, 3, False, True)
            mSendMessage("@SDS,1,1", True, 3, False, True)
            gPortConfigTBL(0).Mode = 0 : stDisplay(0) = 0
            Console.SetOut(log)
            Try
                For Each q In {"@GCF", "@GCT", "@GLP", "@GTG,0", "@GUP,0", "@GDS"}
                    mSendMessage(q, True, 3, False, True)
                Next
            Finally
                Console.SetOut(out)
                mClose()
            End Try
        End Using
        Assert.Equal(1, gPortConfigTBL(0).Mode)
        Assert.Equal(1, stDisplay(0))
        Assert.DoesNotContain("outside the bounds", log.ToString())
    End Sub

    ' Type 14 (2 outputs, 5 inputs): the bare @GAU (all outputs) gives each output's auto-switching
    ' priorities as @SAU,out,p1..p5 set them, output 1 (never set) included.
    <Fact>
    Public Sub AutoSwitchingPrioritiesAreReadBackPerOutput()
        Using dev As New StandInDevice(14)
            FormsTests.Connect(14)
            mSendMessage("@SAU,2,2,3,1,5,4", True, 3, False, True)
            gAutoSwitchingPriority(0, 0) = 9 : gAutoSwitchingPriority(1, 0) = 9
            mSendMessage("@GAU", True, 3, False, True)
            mClose()
        End Using
        Assert.Equal({0, 0, 0, 0, 0}, Enumerable.Range(0, 5).Select(Function(i) gAutoSwitchingPriority(0, i)))
        Assert.Equal({2, 3, 1, 5, 4}, Enumerable.Range(0, 5).Select(Function(i) gAutoSwitchingPriority(1, i)))
    End Sub

    ' Echoes, poll and lamps

    ' S-series switching echoes number the output as the unit does (main n, PinP 200+n): @SSV,5,201
    ' lights input 5 on PinP 1's row, @SSA,3,2 input 3 on Main 2's.
    <Fact>
    Public Sub SSeriesVideoAndAudioEchoesLightTheSentWindow()
        stMachineType = 27 : stOutputMax = 2
        Dim f = My.MyProject.Forms.frmMainPanel
        f.picVCh15Out2.BackColor = Color.Gray : f.picACh13Out3.BackColor = Color.Gray
        mCheckMessage("@SSV,5,201", False)
        mCheckMessage("@SSA,3,2", False)
        Assert.Equal(f.picDefV.BackColor, f.picVCh15Out2.BackColor)
        Assert.Equal(f.picDefA.BackColor, f.picACh13Out3.BackColor)
    End Sub

    ' The S-series read-out asks the mask of every main and PinP window (@GOM,1 / 201 / 2 / 202) and
    ' each reply fits its window.
    <Fact>
    Public Sub SSeriesReadOutReadsTheMaskOfEveryWindow()
        Dim log As New IO.StringWriter, out = Console.Out
        Using dev As New StandInDevice(27)
            FormsTests.Connect(27)
            mSendMessage("@SOM,4,12,780,6,590", True, 3, False, True)
            Output(3).MaskLeft = 0
            Console.SetOut(log)
            Try
                mVideoRead()
            Finally
                Console.SetOut(out)
                mClose()
            End Try
        End Using
        Assert.Equal(12, Output(3).MaskLeft)
        Assert.DoesNotContain("outside the bounds", log.ToString())
    End Sub

    ' Type 26: the poll asks the output levels as the main window reads them (@GAV), so the level set
    ' on the bar comes back instead of @GSL's 0 dB.
    <Fact>
    Public Sub PollOfType26ReadsBackTheLevelSet()
        Using dev As New StandInDevice(26)
            FormsTests.Connect(26)
            mSendMessage("@SAV,1,1,-20", True, 3, False, True)
            stAudioLevel(0) = 0 : gReadFlag = True : gSendFlag = False
            Dim f = My.MyProject.Forms.frmMainPanel
            f.GetType().GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.Timer1, EventArgs.Empty})
            mClose()
        End Using
        Assert.Equal(-20, stAudioLevel(0))
    End Sub

    ' Display lamps: @GDS of the 8-output models keeps displays 5-8; the @SSK echo (26, S-series) sets
    ' its display as @SDS does.
    <Fact>
    Public Sub DisplayPowerRepliesReachEveryLamp()
        stDisplay(0) = 0 : stDisplay(5) = 0
        stMachineType = 24 : stOutputMax = 8
        mCheckMessage("@GDS,1,0,2,0,3,0,4,0,5,0,6,1,7,0,8,0", False)
        Assert.Equal(1, stDisplay(5))
        stMachineType = 26 : stOutputMax = 1
        mCheckMessage("@SSK,1,1", False)
        Assert.Equal(1, stDisplay(0))
    End Sub

    ' S-series @SAV/@GAV carry output,channel (1 digital, 2 analog): OUT2 digital is the third bar.
    <Fact>
    Public Sub SSeriesLevelRepliesMoveTheirOwnBar()
        stMachineType = 27 : stOutputMax = 2
        stAudioLevel(0) = 0 : stAudioLevel(2) = 0
        mCheckMessage("@GAV,1,1,0,2,1,-5", False)
        Assert.Equal({0, -5}, {stAudioLevel(0), stAudioLevel(2)})
    End Sub


    ' Settings read back
    <Fact>
    Public Sub BitmapPositionIsReadBack()
        gBitmapConfig(1, 2).Position = 0
        mCheckMessage("@GZP,2,3,4", False)
        Assert.Equal(4, gBitmapConfig(1, 2).Position)
    End Sub

    ' Type 26 / S-series audio output: output signal, mixing and speaker 2, as the dialogs send them.
    <Fact>
    Public Sub AudioOutputRepliesFillConnectorsMixingAndSpeaker()
        gAudioOutput(1).Connecter = 0 : gAudioOutput(0).Speaker2 = 0
        gAudioOutput(0).Speaker1Mixing = New Mixing
        mCheckMessage("@GUC,1,0,2,3", False)
        mCheckMessage("@GMI,1,3,1,0,1,1", False)
        mCheckMessage("@GPO,1,1", False)
        Assert.Equal(3, gAudioOutput(1).Connecter)
        Assert.Equal({1, 0, 1, 1}, {gAudioOutput(0).Speaker1Mixing.Digital, gAudioOutput(0).Speaker1Mixing.Analog,
                                    gAudioOutput(0).Speaker1Mixing.Line, gAudioOutput(0).Speaker1Mixing.MIC})
        Assert.Equal(1, gAudioOutput(0).Speaker2)
    End Sub

    ' Type 26 / S-series audio input: level offset, Line and MIC reference level, equalizer bands.
    <Fact>
    Public Sub AudioInputRepliesFillLevelReferenceAndEqualizer()
        gAudioInput(11).Level = 0 : gAudioInput(0).ReferenceLevel = 0 : gAudioInput(1).ReferenceLevel = 0
        gAudioInput(1).Equalizer3 = New AudioEqualizer
        mCheckMessage("@GIO,1,0,12,-6", False)
        mCheckMessage("@GLR,2", False)
        mCheckMessage("@GMR,5", False)
        mCheckMessage("@GAQ,2,1,0,0,2,3,5,2", False)
        Assert.Equal(-6, gAudioInput(11).Level)
        Assert.Equal({2, 5}, {gAudioInput(0).ReferenceLevel, gAudioInput(1).ReferenceLevel})
        Assert.Equal({5, 2}, {gAudioInput(1).Equalizer3.Frequency, gAudioInput(1).Equalizer3.Gain})
    End Sub

    ' frmTally's rows are pins 2-24 and 27-49: each pin's value lands on its own row.
    <Fact>
    Public Sub ParallelAndTallyPinsLandOnTheirRows()
        Array.Clear(gParallel, 0, gParallel.Length) : Array.Clear(gTally, 0, gTally.Length)
        mCheckMessage("@GPE,0,2,5,27,7,49,3", False)
        mCheckMessage("@GTE,0,24,6", False)
        Assert.Equal({5, 7, 3}, {gParallel(0), gParallel(23), gParallel(45)})
        Assert.Equal(6, gTally(22))
    End Sub

End Class
