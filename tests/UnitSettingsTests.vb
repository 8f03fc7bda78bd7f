Imports System.Reflection
Imports TordaFen

' Main Unit Settings (communication settings, transmission mode, key lock) and Main Unit Data (backup,
' restore) against the stand-in device: each form reads what the device holds, a change is sent and
' read back. The OK buttons ask first (MsgBox), so the tests take Apply or the forms' own methods.
Public Class UnitSettingsTests

    ''' <summary>
    ''' Sets the model type and the output and input counts directly rather than learning them from
    ''' the device. It also clears the demo, timeout and send flags before mOpen, and its result is
    ''' what the test asserts on.
    ''' </summary>
    Private Shared Function Connect(type As Integer, outputs As Integer, inputs As Integer) As Boolean
        stMachineType = type : stOutputMax = outputs : stInputMax = inputs
        gGIVFlag = True : stDemoFlag = False : gTimeOutFlag = False : gSendFlag = False
        Return mOpen()
    End Function

    Private Shared Function Ask(ParamArray commands() As String) As String
        Dim r = ""
        For Each c In commands : r = mSendMessage(c, True, 3, False, True) : Next
        Return r
    End Function

    ''' <summary>
    ''' Invokes a non-public instance method by its exact name through reflection and returns its
    ''' result, which is Nothing for a Sub. This lets the tests reach a form's own send, backup and
    ''' restore code without its message boxes.
    ''' </summary>
    Private Shared Function Run(o As Object, name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o, args)
    End Function

    <Fact>
    Public Sub CommunicationSettingsReadSendAndRefuseAnOctetOutOfRange()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        ' Cleared so that values left by an earlier test cannot pass for what this device reports.
        mWorkClearData()
        Using dev As New StandInDevice(21)
            Assert.True(Connect(21, 3, 8))
            Ask("@SSB,255,255,0,0", "@SCI,1", "@SCQ,1,3", "@SCR,105")
            Ask("@GIP", "@GSB", "@GGW", "@GLP", "@GLF,1", "@GLF,2", "@GLF,3", "@GLF,4", "@GLF,5", "@GLF,6", "@GLF,7", "@GLF,8", "@GCF", "@GCT", "@GCI", "@GCQ", "@GCR")
            Using f As New frmIP
                f.Show()
                Assert.Equal({127D, 0D, 0D, 1D}, {f.txIp11.Value, f.txIp12.Value, f.txIp13.Value, f.txIp14.Value})
                Assert.Equal({255D, 0D}, {f.txSub12.Value, f.txSub13.Value})
                ' an octet left out of range is put back to the last value when the box loses focus
                f.txIp14.Text = "300"
                ' Raised through reflection because the form never has real focus in the test.
                GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txIp14, {EventArgs.Empty})
                ' The out-of-range 300 is replaced by the previous octet, 1, from 127.0.0.1.
                Assert.Equal(1, CInt(Val(f.txIp14.Text)))
                f.txPort1.Value = 5000
                ' Any edit enables Apply, and a successful btnSet_Click disables it again because
                ' nothing is left to send.
                Assert.True(f.btnApply.Enabled)
                f.txSub13.Value = 255
                Assert.True(f.btnSet_Click())
                Assert.False(f.btnApply.Enabled)
                ' The first two octets come from @SSB at 710, and the 255 typed at 722 is the
                ' third, giving 255.255.255.0.
                Assert.Equal("@GSB,255,255,255,0", Ask("@GSB"))
                Assert.StartsWith("@GLP,1,5000,", Ask("@GLP"))
            End Using
            ' transmission mode shows what the device holds and sends the send channels ticked
            Using t As New frmtransmissionmode
                t.Show()
                Assert.True(t.RadioTrandmissionMode.Checked)
                ' Item takes column then row, so these are column 1 rows 0 and 2, and column 2 row
                ' 3.
                Assert.Equal({True, True, True}, {CBool(t.grdTransmission.Item(1, 0).Value), CBool(t.grdTransmission.Item(1, 2).Value), CBool(t.grdTransmission.Item(2, 3).Value)})
                t.grdTransmission.Item(1, 2).Value = False
                Assert.True(CBool(Run(t, "sendme")))
            End Using
            ' The link is reopened for the read-back. The reply should now differ from the
            ' @SCQ,1,3 set at 710 because of the box unticked at 733.
            Assert.True(mOpen())
            Assert.Equal("@GCQ,1", Ask("@GCQ"))
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub SSeriesCommunicationSettingsReadAndSendTheirPortFormat()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        mWorkClearData()
        Using dev As New StandInDevice(27)
            Assert.True(Connect(27, 2, 7))
            ' Port 1's format is set by @SCT,1,6,… and shows as 115200. After index 3 is chosen at
            ' 753, it is read back as the first field of @GCT,1,3,0,0,0.
            Ask("@SSB,255,255,0,0", "@SCT,1,6,0,0,0", "@GSB", "@GGW", "@GLP", "@GCF", "@GCT,1", "@GCT,2", "@GCT,3")
            For i = 1 To 8 : Ask("@GLF," & i) : Next
            Using f As New frmIP
                f.Show()
                Assert.Equal("115200", f.cmbBps1.Text)
                f.cmbBps1.SelectedIndex = 3
                Assert.True(f.btnSet_Click())
            End Using
            Assert.Equal("@GCT,1,3,0,0,0", Ask("@GCT,1"))
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub SSeriesKeyLockReadsBackTheFieldsItSends()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(27)
            Assert.True(Connect(27, 2, 7))
            ' The S-series sends five @SLM fields, while type 21 at 784 sends six. Here the fourth
            ' field is 1, which is why chkPresetLoad starts ticked.
            Ask("@SLM,0,0,0,1,0")
            Using f As New frmKeyLock
                f.Show()
                Assert.True(f.chkPresetLoad.Checked)
                Assert.False(f.chkCommand.Checked)
                f.chkCommand.Checked = True
                f.btnApply.PerformClick()
            End Using
            ' Ticking chkCommand turns the fifth field from 0 to 1, and the other fields are
            ' unchanged.
            Assert.Equal("@GLM,0,0,0,1,1", Ask("@GLM"))
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub KeyLockReadsAndSendsLockKeysAndBuzzer()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(21)
            Assert.True(Connect(21, 3, 8))
            ' @SLS,1 should tick chkKeyLock, and the second @SLM field tick chkMenu. After chkCh
            ' and the buzzer are ticked, the first field reads back as 1 and @GBZ as 1.
            Ask("@SLS,1", "@SLM,0,1,0,0,0,0")
            Using f As New frmKeyLock
                f.Show()
                Assert.True(f.chkKeyLock.Checked)
                Assert.True(f.chkMenu.Checked)
                Assert.False(f.chkBuzzer.Checked)
                f.chkCh.Checked = True
                f.chkBuzzer.Checked = True
                f.btnApply.PerformClick()
            End Using
            Assert.Equal("@GLM,1,1,0,0,0,0", Ask("@GLM"))
            Assert.Equal("@GBZ,1", Ask("@GBZ"))
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub BackupSavesTheCheckedDumpAndRestoreRefusesACorruptedFile()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        ' The first file holds the real backup, and the second a copy with one data field changed.
        Dim file = IO.Path.GetTempFileName(), bad = IO.Path.GetTempFileName()
        Using dev As New StandInDevice(12)
            Assert.True(Connect(12, 2, 7))
            ' The buzzer is set on before the backup and off at 821. Restoring the good file is
            ' then shown by @GBZ,1 at 831.
            Ask("@GIV", "@SBZ,1")
            mClose()
            Using f As New frmdataBackup
                f.Show()
                Dim dump = CStr(Run(f, "MyBackup", "@MRW,253,255", True))
                Assert.StartsWith("@MRW,253,255,", dump)
                Run(f, "SaveMe", file, dump)
            End Using
            Dim lines = IO.File.ReadAllLines(file)
            Assert.Equal("IXMETOR-4402-A/4403-A V1.00,IXMETOR-702,1.00", lines(0))
            ' one data byte changed: the CRC no longer fits and the device refuses it
            Dim p = lines(1).Split(","c)
            ' Field 11 is raised by one and kept within a byte, so 255 becomes 0 and 7 becomes 8.
            p(10) = CStr((CInt(p(10)) + 1) Mod 256)
            IO.File.WriteAllLines(bad, {lines(0), String.Join(",", p)})
            Assert.True(Connect(12, 2, 7))
            Ask("@SBZ,0")
            mClose()
            Using r As New frmDataRestore
                r.Show()
                ' Loading the bad file succeeds. It is refused only when MyRestoreALL sends it,
                ' which returns False.
                Assert.True(CBool(Run(r, "LoadMe", bad)))
                Assert.False(CBool(Run(r, "MyRestoreALL", True)))
                Assert.True(CBool(Run(r, "LoadMe", file)))
                Assert.True(CBool(Run(r, "MyRestoreALL", True)))
            End Using
            Assert.True(mOpen())
            Assert.Equal("@GBZ,1", Ask("@GBZ"))
            mClose()
        End Using
        IO.File.Delete(file) : IO.File.Delete(bad)
    End Sub

    ' Type 10 reports its option board (@OPT): Communication Settings then shows the board's address
    ' and LAN ports 9-12, sends them, and shows again what the device holds.
    <Fact>
    Public Sub OptionBoardAddressAndPort9AreSentAndReadBack()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        mWorkClearData()
        Using dev As New StandInDevice(10)
            Assert.True(Connect(10, 4, 8))
            Ask("@OPT", "@GIP", "@GSB", "@GGW", "@GLP", "@GCF", "@GCT", "@GBI", "@GBS", "@GBG")
            ' Eight LAN ports are read plus as many as stIXMETOR804FDOpt holds after @OPT, so the
            ' board's ports are loaded too.
            For i = 1 To 8 + stIXMETOR804FDOpt : Ask("@GLF," & i) : Next
            Using f As New frmIP
                f.Show()
                f.txIp21.Value = 192 : f.txIp22.Value = 168 : f.txIp23.Value = 1 : f.txIp24.Value = 200
                f.txSendIp94.Value = 50
                Assert.True(f.btnSet_Click())
            End Using
            ' Only the board address and port 9 are read again. The new form must show them as the
            ' device holds them.
            Ask("@GBI", "@GLF,9")
            Using f As New frmIP
                f.Show()
                Assert.Equal({192D, 200D, 50D}, {f.txIp21.Value, f.txIp24.Value, f.txSendIp94.Value})
            End Using
            mClose()
        End Using
        ' Reset so that later tests on other models do not see the option board.
        stIXMETOR804FDOpt = 0
    End Sub

    ' A LAN port set to PJLink with Priority opens with its send port editable and the password shut.
    <Fact>
    Public Sub PJLinkPriorityPortOpensEditable()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        mWorkClearData()
        Using dev As New StandInDevice(21)
            Assert.True(Connect(21, 3, 8))
            Ask("@SLF,1,1,192,168,1,10,0,5000", "@GLF,1")
            Using f As New frmIP
                f.Show()
                Assert.Equal({True, False}, {f.txSendPort1.Enabled, f.txPass1.Enabled})
            End Using
            mClose()
        End Using
    End Sub

    ' The 701AMP's second SCI B port shows its own stored mode, not the first port's.
    <Fact>
    Public Sub HDBaseTSecondPortShowsItsOwnMode()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        mWorkClearData()
        Using dev As New StandInDevice(26)
            Assert.True(Connect(26, 1, 7))
            ' Ports 3 and 4 are given different modes, 0 and 1. A form that showed port 3's mode
            ' for both boxes would give 0 twice and fail the assertion.
            Ask("@SCF,3,0", "@SCF,4,1", "@GCF,3", "@GCF,4")
            Using f As New frmIP
                f.Show()
                Assert.Equal({0, 1}, {f.cmbRS_Func1B.SelectedIndex, f.cmbRS_Func2B.SelectedIndex})
            End Using
            mClose()
        End Using
    End Sub

    ' After Apply nothing is left to save, so OK closes without asking or sending again.
    <Fact>
    Public Sub SSeriesKeyLockOkAfterApplyClosesAtOnce()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(27)
            Assert.True(Connect(27, 2, 7))
            Using f As New frmKeyLock
                f.Show()
                f.chkKeyLock.Checked = True
                f.btnApply.PerformClick()
                ' No box is answered here. If OK asked again, the box would stay open until the
                ' watchdog closed it, and IsDisposed would fail.
                f.btnFOK.PerformClick()
                Assert.True(f.IsDisposed)
            End Using
            mClose()
        End Using
    End Sub

End Class
