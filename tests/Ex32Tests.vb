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

    ' Connected as type 16, the main window holds its whole EX32 panel; a crosspoint Send of input 5
    ' (an analog board) to output 2 comes back in the routing grid.
    <Fact>
    Public Sub MainWindowSendsACrosspointAndShowsItsWholePanel()
        Using dev As New StandInDevice(16)
            Dim f = ConnectTests.Start(dev)
            Try
                Dim p = f.Controls.OfType(Of PanelIXMETOR_EX32)().Single(Function(x) x.Visible)
                Assert.True(p.Bottom <= f.StatusStrip1.Top AndAlso p.Right <= f.ClientSize.Width AndAlso p.grdChannel.Bottom <= p.Height)
                p.numIN1.Value = 5 : p.numOUT1.Value = 2
                p.btnSend1.PerformClick()
                Assert.Equal("IN5", p.grdChannel(1, 1).Value)
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' The EX32 panel's audio outputs show each output's level in dB as the unit holds it.
    <Fact>
    Public Sub AudioOutputsShowTheLevelsTheUnitHolds()
        Using dev As New StandInDevice(16)
            Using c As New Net.Sockets.TcpClient("127.0.0.1", dev.Port), r As New IO.StreamReader(c.GetStream())
                Dim b = Text.Encoding.ASCII.GetBytes("@SSL,1,-20" & vbCrLf)
                c.GetStream().Write(b, 0, b.Length)
                r.ReadLine()
            End Using
            Dim f = ConnectTests.Start(dev)
            Try
                Dim p = f.Controls.OfType(Of PanelIXMETOR_EX32)().Single(Function(x) x.Visible)
                Dim a = p.LayoutPanelAudioOutput.Controls.OfType(Of PanelAudioOutput)().First()
                Assert.Equal({40, 1}, {a.trkBarOut1.Value, a.Channel})
                Assert.Equal("-20dB", a.lblOut1.Text)
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' Redrawing the main window (as after the options or names dialogs) keeps one EX32 panel.
    <Fact>
    Public Sub RedrawKeepsOneEx32Panel()
        Using dev As New StandInDevice(16)
            Dim f = ConnectTests.Start(dev)
            Try
                f.GetType().GetMethod("DisplayMe", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
                Assert.Single(f.Controls.OfType(Of PanelIXMETOR_EX32)())
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' The crosspoint edit list and its edit dialog report a preset as saved only when the unit echoes
    ' its @ECM: a unit that leaves the save unanswered gets no "saved" message.
    <Fact>
    Public Sub PresetListReportsNoSaveTheUnitLeftUnanswered()
        Using dev As New StandInDevice(16)
            Dim main = ConnectTests.Start(dev)
            Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            Try
                Dim f As New frmCRSListEX32
                f.Show()
                silent.Start()
                stPort = CType(silent.LocalEndpoint, Net.IPEndPoint).Port
                Dim texts = FormsTests.AnswerMessageBoxes(Sub() f.btnDelete.PerformClick())
                f.Dispose()
                Assert.Equal({My.Resources.STR034}, texts)
            Finally
                silent.Stop()
                main.Close()
            End Try
        End Using
    End Sub

    ' Pasting preset 1 onto preset 2 and then deleting preset 2 leaves preset 1's routing as the
    ' unit holds it, which the edit dialog then shows.
    <Fact>
    Public Sub PresetListDeleteOfAPastedPresetKeepsTheCopiedOne()
        Using dev As New StandInDevice(16)
            Dim main = ConnectTests.Start(dev)
            Try
                mSendMessage("@ECM,1," & String.Join(",", Enumerable.Repeat("3,3", 32)), True, 3, True, False)
                Dim f As New frmCRSListEX32
                f.Show()
                FormsTests.AnswerMessageBoxes(Sub()
                                                  f.grdPresetMemory.CurrentCell = f.grdPresetMemory(0, 0)
                                                  f.btnCopy.PerformClick()
                                                  f.grdPresetMemory.CurrentCell = f.grdPresetMemory(0, 1)
                                                  f.btnPaste.PerformClick()
                                                  f.btnDelete.PerformClick()
                                              End Sub)
                f.Dispose()
                Assert.Equal({3, 3}, {gCrossPoint(0).Video(0), gCrossPoint(0).Audio(31)})
            Finally
                main.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub PresetEditReportsSaveFailedTheUnitLeftUnanswered()
        Using dev As New StandInDevice(16)
            Dim main = ConnectTests.Start(dev)
            Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            Try
                gPresetMemoryNo = 1
                Dim f As New frmCRSEditEX32
                f.Show()
                f.Refresh()
                mClose()
                silent.Start()
                stPort = CType(silent.LocalEndpoint, Net.IPEndPoint).Port
                Dim texts = FormsTests.AnswerMessageBoxes(Sub() f.btnApply.PerformClick())
                f.Dispose()
                Assert.Equal({My.Resources.STR003}, texts)
            Finally
                silent.Stop()
                main.Close()
            End Try
        End Using
    End Sub

    ' The panels of the EX32 video forms: EDID speakers, output timing and output effect.

    ' Input 1's speakers fill the weight budget of 8: the EDID panel disables each box not ticked.
    <Fact>
    Public Sub EdidPanelDisablesTheSpeakersPastTheBudget()
        Using dev As New StandInDevice(16)
            FormsTests.Connect(16)
            mSendMessage("@SSP,1,8,0,3,5,6", True, 3, True, False)
            Using f As New frmVideoEdidEX32
                f.Show()
                Dim p = f.LayoutEDID.Controls.OfType(Of PanelInputEDID)().Single()
                Assert.Equal({True, False}, {p.chkSp00.Enabled, p.chkSp01.Enabled})
            End Using
            mClose()
        End Using
    End Sub

    ' Output 1 runs at the automatic resolution and output 2 at a fixed one: the timing panel marks
    ' with "*" the timing that output 1 runs at, and shows no timing for output 2.
    <Fact>
    Public Sub TimingPanelShowsTheTimingOfTheAutomaticResolutionOnly()
        Using dev As New StandInDevice(16)
            FormsTests.Connect(16)
            mSendMessage("@SOT,2,5", True, 3, True, False)
            Using f As New frmVideoOutputEX32
                f.Show()
                f.ListChannel.ListChannel.SelectedIndex = 1
                Dim second = f.PanelOutputTiming1.lblResolution1.Text
                f.ListChannel.ListChannel.SelectedIndex = 0
                Assert.Equal({"", "*" & stAspectString(Output(0).ResolutionStatus - 1)}, {second, f.PanelOutputTiming1.lblResolution1.Text})
            End Using
            mClose()
        End Using
    End Sub

    ' The effect button's read-back of the brightness gets no reply: once the link is back, a
    ' brightness change on the panel still reaches the unit.
    <Fact>
    Public Sub EffectPanelStillSendsAfterAnUnansweredReadBack()
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        ' a unit that echoes each line but @GOB
        Threading.Tasks.Task.Run(Sub()
                                     Try
                                         Do
                                             Using c = l.AcceptTcpClient(), r As New IO.StreamReader(c.GetStream())
                                                 Dim line = r.ReadLine()
                                                 Do Until line Is Nothing
                                                     Dim b = Text.Encoding.ASCII.GetBytes(If(line = "@GOB", "", line & vbCrLf))
                                                     c.GetStream().Write(b, 0, b.Length)
                                                     line = r.ReadLine()
                                                 Loop
                                             End Using
                                         Loop
                                     Catch ex As Exception
                                     End Try
                                 End Sub)
        Try
            stConnectFlag = False
            stIP(0) = 127 : stIP(1) = 0 : stIP(2) = 0 : stIP(3) = 1
            stPort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
            stMachineType = IXMETOR_EX32 : gGIVFlag = True : stDemoFlag = False : gTimeOutFlag = False : gSendFlag = False
            Output(0) = New tagOutput
            gStatus = New tagStatus : gStatus.OutWearing(0) = OutputBoard.Degital
            Assert.True(mOpen())
            Using host As New Form, p As New PanelOutputImageEffect
                host.Controls.Add(p)
                host.Show()
                FormsTests.AnswerMessageBoxes(Sub() p.btnEffect.PerformClick())
                gTimeOutFlag = False
                p.numBri.Value = 110
            End Using
            Assert.Equal(110, Output(0).Brightness)
        Finally
            mClose()
            l.Stop()
        End Try
    End Sub
End Class
