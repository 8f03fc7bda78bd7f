Imports TordaFen

' Video › Output, Input (with its timing dialog), EDID and Status against the stand-in device: each form
' reads the device at load, a change is sent, and a form opened afterwards shows what the device returns.
Public Class VideoTests

    ' The work area, as the main window sets it up at load (before the connection settings are given).
    Private Shared Sub Prepare()
        For i = 0 To 35 : Output(i) = New tagOutput : Next
        gVideoInput = New tagVideoInput
        mWorkClearData()
    End Sub

    Private Shared Function Connect(type As Integer, outputs As Integer, inputs As Integer) As Boolean
        stMachineType = type : stOutputMax = outputs : stInputMax = inputs
        gGIVFlag = True : stDemoFlag = False : gTimeOutFlag = False : gSendFlag = False
        Return mOpen()
    End Function

    <Fact>
    Public Sub VideoOutputSendsPositionAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Prepare()
        Using dev As New StandInDevice(9)
            Assert.True(Connect(9, 4, 9))
            Using f As New frmVideoOutput
                f.Show()
                f.NumPosH1.Value = 7
            End Using
            Using f As New frmVideoOutput
                f.Show()
                Assert.Equal(7D, f.NumPosH1.Value)
                ' @GTD gives the timing the output runs at, one-based in the aspect table
                Assert.Equal(2, Output(0).ResolutionStatus)
            End Using
            mClose()
        End Using
    End Sub

    ' Type 26: the window panels of IXMETOR701AMPVideoOutputForm bound their fields by the timing and
    ' the size the device reports, and a moved window is read back.
    <Fact>
    Public Sub VideoOutput701AMPSendsPositionAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Prepare()
        Using dev As New StandInDevice(26)
            Assert.True(Connect(26, 1, 7))
            Using f As New IXMETOR701AMPVideoOutputForm
                f.UpdateDisplay()
                f.Show()
                Dim posH = CType(f.Controls.Find("NumPosH", True)(0), NumericUpDown)
                Assert.Equal(800D, posH.Maximum)
                posH.Value = 5
            End Using
            Using f As New IXMETOR701AMPVideoOutputForm
                f.Show()
                Assert.Equal(5D, CType(f.Controls.Find("NumPosH", True)(0), NumericUpDown).Value)
            End Using
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub VideoInputAndTimingSendAndShowTheValuesOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Prepare()
        Using dev As New StandInDevice(9)
            Assert.True(Connect(9, 4, 9))
            Using f As New frmVideoInput
                f.Show()
                f.numHue1.Value = 12
            End Using
            ' the timing dialog of input 2, as the input form's Timing button opens it
            gTiming_InputChannelNo = 2
            Using t As New frmVideoTiming
                t.Show()
                t.numTrack.Value = 3
            End Using
            Using f As New frmVideoInput
                f.Show()
                Assert.Equal(12D, f.numHue1.Value)
                Assert.Equal(0D, f.numHue2.Value)
            End Using
            Using t As New frmVideoTiming
                t.Show()
                Assert.Equal(3D, t.numTrack.Value)
            End Using
            mClose()
        End Using
    End Sub

    ' A unit that stops answering while the vertical width is changed: the width box stays usable.
    <Fact>
    Public Sub TimingWidthBoxStaysUsableWhenTheUnitStopsAnswering()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Prepare()
        Using dev As New StandInDevice(9)
            Assert.True(Connect(9, 4, 9))
            gTiming_InputChannelNo = 2
            Using t As New frmVideoTiming
                t.Show()
                t.numVWide.Select()
                dev.Dispose()
                t.numVWide.Value = 500
                Assert.True(t.numVWide.Enabled)
            End Using
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub EdidSendsDeepColorAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Prepare()
        Using dev As New StandInDevice(9)
            Assert.True(Connect(9, 4, 9))
            Using f As New frmVideoEdid
                f.Show()
                f.cmbDeepColor1.SelectedIndex = 1
            End Using
            Using f As New frmVideoEdid
                f.Show()
                Assert.Equal(1, f.cmbDeepColor1.SelectedIndex)
                Assert.Equal(0, f.cmbDeepColor2.SelectedIndex)
            End Using
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub StatusListsEveryChannelAsTheDeviceReportsIt()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Prepare()
        Using dev As New StandInDevice(9)
            Assert.True(Connect(9, 4, 9))
            Using f As New frmVideoStatus
                f.Show()
                Assert.True(gTaskFlag(28))
                Assert.Equal(9, f.grdInput.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                Assert.Equal(4, f.grdMonitor.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                ' The stand-in's input 1 has an HDMI source, input 3 no signal; output 1 no monitor and no status.
                Assert.Equal({My.Resources.STR094, My.Resources.STR098}, {CStr(f.grdInput.Rows(0).Cells(1).Value), CStr(f.grdInput.Rows(2).Cells(1).Value)})
                Assert.Equal({My.Resources.STR100, "---"}, {CStr(f.grdMonitor.Rows(0).Cells(1).Value), CStr(f.grdMonitor.Rows(0).Cells(2).Value)})
            End Using
            Assert.False(gTaskFlag(28))
            mClose()
        End Using
    End Sub

    ' Model 9 sends no output gamma: LoadEffect hides the boxes first and shows them for types 17-20 only.
    <Fact>
    Public Sub VideoOutputHidesTheGammaBoxesOnModelsWithoutGamma()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Prepare()
        Using dev As New StandInDevice(9)
            Assert.True(Connect(9, 4, 9))
            Using f As New frmVideoOutput
                f.Show()
                f.TabControl1.SelectedTab = f.TabPage11
                f.TabImageEffect.SelectedTab = f.TabEffectOut1
                Assert.True(f.numBri1.Visible)
                Assert.False(f.numOutputGamma1.Visible)
                Assert.False(f.lblOutputGamma1.Visible)
            End Using
            mClose()
        End Using
    End Sub

    ' Input 1 has a source on the stand-in: its Timing button (GetInputStatus reads @GSS,1,1) opens the
    ' timing dialog for input 1, whose OK closes it once its load has filled the aspect list.
    <Fact>
    Public Sub TimingButtonOpensTheTimingDialogOfAnInputWithASignal()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Prepare()
        Using dev As New StandInDevice(9)
            Assert.True(Connect(9, 4, 9))
            gTiming_InputChannelNo = 0
            Dim title As String = Nothing
            Using f As New frmVideoInput, t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       For Each d In Application.OpenForms.OfType(Of frmVideoTiming)().ToArray()
                                           If d.cmbKeisoku.SelectedIndex <> 0 Then Continue For
                                           title = d.Text
                                           d.OK_Button.PerformClick()
                                       Next
                                   End Sub
                f.Show()
                t.Start()
                f.btnTiming1.PerformClick()
            End Using
            mClose()
            Assert.Equal(My.Resources.STR_INPUT_TIMMING & "(" & My.Resources.STR_IN & "1)", title)
            Assert.True(gTiming_SetFlag)
        End Using
    End Sub

    ' Type 22: each output's settings tab shows the HDBaseT long reach mode the device holds for
    ' that output.
    <Fact>
    Public Sub VideoOutput6208ShowsEachOutputsLongReachMode()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Prepare()
        Using dev As New StandInDevice(22)
            Assert.True(Connect(22, 8, 8))
            mSendMessage("@SOA,1,1", True, 3, False, True)
            Using f As New frmVideoOutput
                f.Show()
                Dim panels As New List(Of PanelOutputSetting2)
                Dim find As Action(Of Control) = Sub(c)
                                                     If TypeOf c Is PanelOutputSetting2 Then panels.Add(CType(c, PanelOutputSetting2))
                                                     For Each k As Control In c.Controls : find(k) : Next
                                                 End Sub
                find(f)
                Assert.Equal({1, 0}, panels.Where(Function(p) p.ChannelNumber <= 2).OrderBy(Function(p) p.ChannelNumber).Select(Function(p) p.cmbHDBaseTLongReachMode.SelectedIndex))
            End Using
            mClose()
        End Using
    End Sub

    ' Type 22: a window's menu opens the output form with ShowDialog(index) on that output's timing
    ' tab. It hands back how the dialog was closed, and the closed dialog is disposed, which clears
    ' the output task flag that holds off the main window's polling.
    <Fact>
    Public Sub VideoOutputOfAWindowReturnsTheDialogResultAndClearsTheTaskFlag()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Prepare()
        Using dev As New StandInDevice(22)
            Assert.True(Connect(22, 8, 8))
            Dim result As DialogResult, ticks As Integer
            Using menu As New frmVideoOutput, t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       ticks += 1
                                       For Each d In Application.OpenForms.OfType(Of frmVideoOutput)().ToArray()
                                           If d.tabOutputTiming1.SelectedIndex = 1 OrElse ticks > 200 Then d.Close()
                                       Next
                                   End Sub
                t.Start()
                result = menu.ShowDialog(1)
                Assert.Equal(DialogResult.Cancel, result)
                Assert.False(gTaskFlag(TASK_KIND.SET_OUTPUT))
            End Using
            mClose()
        End Using
    End Sub
End Class
