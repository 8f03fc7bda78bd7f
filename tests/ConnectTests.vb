Imports System.Net.Sockets
Imports TordaFen

' The main window's own jobs, run as ClsMain runs it (the default instance, Load with the settings
' in My.Settings) against the stand-in device that each test starts.
Public Class ConnectTests

    ' Load reads the connection from My.Settings (the others as at first start); the first Paint allows
    ' the buttons (LoadFlag 2) and the first Timer1 tick runs the read-out (mCommandRead).
    Friend Shared Function Start(dev As StandInDevice) As frmMainPanel
        My.Settings.Reset()
        My.Settings.ConnectFlag = False
        My.Settings.IP1 = 127 : My.Settings.IP2 = 0 : My.Settings.IP3 = 0 : My.Settings.IP4 = 1
        My.Settings.PortNo = dev.Port
        gReadFlag = False
        Dim f = My.MyProject.Forms.frmMainPanel
        f.Show()
        Assert.True(Pump(Function() gReadFlag))
        f.Refresh()
        Return f
    End Function

    Private Shared Function Pump(done As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim till = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > till
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    ' Runs action while a timer hands the topmost modal window (a dialog, a message box) to answer,
    ' from the message loop, so that a box the answer raises gets answered too.
    Private Shared Sub Answering(answer As Action(Of Form), action As Action)
        Dim busy = False
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim w = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Modal AndAlso o.Visible)
                                   If w Is Nothing OrElse busy Then Exit Sub
                                   busy = True
                                   w.BeginInvoke(Sub()
                                                     busy = False
                                                     answer(w)
                                                 End Sub)
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    ' What the device holds, asked on a line of its own (as another controller would).
    Private Shared Function Ask(dev As StandInDevice, line As String) As String
        Using c As New TcpClient("127.0.0.1", dev.Port), r As New IO.StreamReader(c.GetStream())
            Dim b = Text.Encoding.ASCII.GetBytes(line & vbCrLf)
            c.GetStream().Write(b, 0, b.Length)
            Return r.ReadLine()
        End Using
    End Function

    ' Connections: port 5000 is refused with STR004 and the dialog stays; LAN 127.0.0.1 and the new
    ' device's port are kept in My.Settings and the program reconnects and reads the new device out.
    <Fact>
    Public Sub ConnectionsRefusesABadPortThenSavesAndReconnects()
        Dim boxes As New List(Of String)
        Using dev As New StandInDevice(9)
            Dim f = Start(dev)
            Try
                Using other As New StandInDevice(22)
                    Dim port = 5000
                    Answering(Sub(w)
                                  If TypeOf w Is frmConnect Then
                                      Dim c = CType(w, frmConnect)
                                      c.optTCP.Checked = True
                                      c.txPortNo.Value = port
                                      c.OK_Button.PerformClick()
                                      port = other.Port
                                  ElseIf w.GetType().Name = "MessageBoxForm" Then
                                      boxes.Add(w.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(w))
                                      w.DialogResult = DialogResult.OK
                                  End If
                              End Sub, Sub() f.ToolStripMenuConnect.PerformClick())
                    Assert.Equal({My.Resources.STR004}, boxes)
                    Assert.False(My.Settings.ConnectFlag)
                    Assert.Equal(other.Port, My.Settings.PortNo)
                    Assert.Equal(22, stMachineType)
                    Assert.True(Pump(Function() gReadFlag))
                End Using
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' RS-232C with COM port 0 (as at first start): Load asks for the connection; left as it is (Cancel) the program runs in
    ' demo mode with the fixed profile and sends nothing (gTimeOutFlag).
    <Fact>
    Public Sub ComPortZeroStartsInDemoModeWithoutADevice()
        My.Settings.Reset()
        Dim f = My.MyProject.Forms.frmMainPanel
        Try
            Answering(Sub(w) If TypeOf w Is frmConnect Then CType(w, frmConnect).Cancel_Button.PerformClick(),
                      Sub() f.Show())
            Assert.True(stDemoFlag)
            Assert.Equal("IXMETOR-5404", stMachineName)
            Assert.Equal(4, stOutputMax)
            Assert.True(gTimeOutFlag)
        Finally
            f.Close()
        End Try
    End Sub

    ' V+A: an input button routes video and audio (@SSW) and the row lights from the reply; a route
    ' the device takes from elsewhere reaches the row through the poll.
    <Fact>
    Public Sub CrossPointButtonRoutesAndThePollKeepsTheRowsInStep()
        Using dev As New StandInDevice(9)
            Dim f = Start(dev)
            Try
                stSwitchingMode = 1
                f.btnOut2Ch7.PerformClick()
                Assert.Equal("@GSW,0,7,0,0,0,7,0,0", Ask(dev, "@GSW"))
                Assert.Equal({0, 7}, stVideoCh.Take(2))
                Assert.Equal(f.picDefV.BackColor, f.picVCh17Out2.BackColor)
                Assert.Equal(Color.Gray, f.picVChOFFOut2.BackColor)

                Ask(dev, "@SSW,2,4")
                Assert.True(Pump(Function() f.picVCh12Out4.BackColor = f.picDefV.BackColor))
                Assert.Equal(2, stAudioCh(3))
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' S series: the Main2 row's button goes out as @SPW,5,2 (main window of unit output 2) and lights
    ' row 3; a PinP route taken from elsewhere (@SPW,3,202) reaches row 4 through the @GPW poll.
    <Fact>
    Public Sub SSeriesCrossPointButtonAndPollShowEveryWindowRow()
        Using dev As New StandInDevice(27)
            Dim f = Start(dev)
            Try
                stSwitchingMode = 1
                f.btnOut3Ch5.PerformClick()
                Assert.Equal("@GPW,0,0,5,0,0,0,5,0", Ask(dev, "@GPW"))
                Assert.Equal(f.picDefV.BackColor, f.picVCh15Out3.BackColor)

                Ask(dev, "@SPW,3,202")
                Assert.True(Pump(Function() f.picVCh13Out4.BackColor = f.picDefV.BackColor))
                Assert.Equal(3, stAudioCh(3))
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' btnSwitchingMode turns V+A into video only: the button then sends @SSV (the audio stays) and
    ' the mode is kept in My.Settings when the window closes.
    <Fact>
    Public Sub SwitchingModeButtonSwitchesVideoOnlyAndIsKept()
        Using dev As New StandInDevice(9)
            Dim f = Start(dev)
            Try
                stSwitchingMode = 1
                f.btnSwitchingMode.PerformClick()
                f.btnOut3Ch5.PerformClick()
                Assert.Equal("@GSW,0,0,5,0,0,0,0,0", Ask(dev, "@GSW"))
            Finally
                f.Close()
            End Try
            Assert.Equal(2, My.Settings.SwitchingMode)
        End Using
    End Sub

    ' Crosspoint memory 1 (@RCM) and preset 2 (@RPM and the refresh) bring back what the device
    ' saved there; the poll goes on after the preset.
    <Fact>
    Public Sub MemoryAndPresetButtonsShowTheRecalledRouting()
        Using dev As New StandInDevice(9)
            Ask(dev, "@SSW,3,1") : Ask(dev, "@SCM,1")
            Ask(dev, "@SSW,6,2") : Ask(dev, "@SAM,2,1") : Ask(dev, "@SPM,2")
            Ask(dev, "@SSW,0,1") : Ask(dev, "@SSW,0,2") : Ask(dev, "@SAM,2,0")
            Dim f = Start(dev)
            Try
                f.TabControl1.SelectedTab = f.Tab1
                f.btnCrs1.PerformClick()
                Assert.Equal(3, stVideoCh(0))
                Assert.Equal(f.picDefV.BackColor, f.picVCh13Out1.BackColor)

                f.TabControl1.SelectedTab = f.Tab2
                f.btnMem2.PerformClick()
                Assert.Equal({3, 6}, stVideoCh.Take(2))
                Assert.Equal(1, stMute(1))
                Assert.True(f.Timer1.Enabled)
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' Level bar (@SSL), mute (@SAM), display power (@SDS) and command A (@EXC, whose reply ends tmExec).
    <Fact>
    Public Sub OutputControlsAndCommandButtonsReachTheDevice()
        Using dev As New StandInDevice(9)
            Dim f = Start(dev)
            Try
                f.trkBarOut2.Value = f.trkBarOut2.Value - 10
                Assert.Equal("@GSL,2,-10", Ask(dev, "@GSL,2"))
                f.btnMute3.PerformClick()
                Assert.Equal("@GAM,3,1", Ask(dev, "@GAM,3"))
                f.btnDisplay1ON.PerformClick()
                Assert.Equal("@GDS,1,1", Ask(dev, "@GDS,1"))
                f.btnCmd1.PerformClick()
                Assert.True(Pump(Function() Not f.tmExec.Enabled, 2))
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' A model with 8 outputs shows outputs 5-8 in the four rows after the page button; the display
    ' page button names its page from the start. Function Assign (S-series only) is not offered.
    <Fact>
    Public Sub PageButtonShowsOutputsFiveToEight()
        Using dev As New StandInDevice(24)
            Ask(dev, "@SSW,5,6")
            Dim f = Start(dev)
            Try
                Assert.True(f.btnOutputChannelSwitching.Visible)
                Assert.Equal(My.Resources.STR_OUT & " 1 - 4", f.btnDisplayPowerSwitching.Text)
                Assert.False(f.ToolStripTFunctionAssignCommand.Visible)
                Assert.Equal(Color.Gray, f.picVCh15Out2.BackColor)
                f.btnOutputChannelSwitching.PerformClick()
                Assert.Equal(f.picDefV.BackColor, f.picVCh15Out2.BackColor)
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' When the device stops answering, the status strip shows STR003 in red; the poll connects again
    ' once a device answers at the address in the settings.
    <Fact>
    Public Sub LostDeviceIsShownAndThePollReconnects()
        Dim f As frmMainPanel = Nothing
        Try
            Using dev As New StandInDevice(9)
                f = Start(dev)
            End Using
            Assert.True(Pump(Function() gTimeOutFlag, 30))
            Assert.Equal(My.Resources.STR003, f.ToolStripStatusLabel1.Text)
            Assert.Equal(Color.Red, f.ToolStripStatusLabel1.ForeColor)
            Using back As New StandInDevice(9)
                gReadFlag = False
                Assert.True(Pump(Function() gReadFlag AndAlso Not gTimeOutFlag, 30))
            End Using
        Finally
            f?.Close()
        End Try
    End Sub

    ' A read-out that loses the device (as after a restore) gives the main window back instead of leaving it
    ' disabled.
    <Fact>
    Public Sub ReadOutThatLosesTheDeviceEnablesTheWindowAgain()
        Dim f As frmMainPanel = Nothing
        Try
            Using dev As New StandInDevice(9)
                f = Start(dev)
            End Using
            mClose()
            mCommandRead()
            Assert.True(f.Enabled)
        Finally
            f?.Close()
        End Try
    End Sub

    ' A reply that comes after a line ending (as a serial echo leaves one) is still read.
    <Fact>
    Public Sub ReplyAfterALineEndingIsRead()
        Dim l As New TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Try
            stConnectFlag = False
            stIP(0) = 127 : stIP(1) = 0 : stIP(2) = 0 : stIP(3) = 1
            stPort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
            Dim device = Threading.Tasks.Task.Run(Sub()
                                                      Using c = l.AcceptTcpClient(), r As New IO.StreamReader(c.GetStream())
                                                          r.ReadLine()
                                                          Dim b = Text.Encoding.ASCII.GetBytes(vbCrLf & "@GIV,9" & vbCrLf)
                                                          c.GetStream().Write(b, 0, b.Length)
                                                          r.ReadLine()
                                                      End Using
                                                  End Sub)
            Assert.True(mOpen())
            Assert.Equal("@GIV,9", mSendMessageTCP("@GIV", True, 3, False))
        Finally
            mClose()
            l.Stop()
        End Try
    End Sub

    ' A message the device sends on its own that arrives split over two polls is read whole on the second.
    <Fact>
    Public Sub UnsolicitedMessageSplitOverTwoPollsIsRead()
        Dim l As New TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim firstRead As New Threading.ManualResetEventSlim()
        Try
            stConnectFlag = False
            stIP(0) = 127 : stIP(1) = 0 : stIP(2) = 0 : stIP(3) = 1
            stPort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
            Dim device = Threading.Tasks.Task.Run(Sub()
                                                      Using c = l.AcceptTcpClient()
                                                          Dim b = Text.Encoding.ASCII.GetBytes("@EXC,")
                                                          c.GetStream().Write(b, 0, b.Length)
                                                          firstRead.Wait(5000)
                                                          b = Text.Encoding.ASCII.GetBytes("A" & vbCrLf)
                                                          c.GetStream().Write(b, 0, b.Length)
                                                          c.GetStream().ReadByte()
                                                      End Using
                                                  End Sub)
            Assert.True(mOpen())
            Assert.Equal("", mRecvMessageTCP())
            firstRead.Set()
            Assert.Equal("@EXC,A", mRecvMessageTCP())
        Finally
            firstRead.Set()
            mClose()
            l.Stop()
        End Try
    End Sub

End Class
