Imports System.Reflection
Imports TordaFen

' Preset commands, reply commands, command links, the command buttons' flash/invalid time and the
' function assignment, each against the stand-in device: the form reads what the device holds, a
' change is sent and read back. Paths that ask first (MsgBox) are left out.
Public Class CommandTests

    ' Starts the stand-in and connects as the Connections dialog does: open, then @GIV sets the model,
    ' its counts and the command flag.
    Private Shared Function Device(type As Integer) As StandInDevice
        ' Clears the program's working data first, so no table or value left by an earlier test
        ' carries into this connection's read-out.
        mWorkClearData()
        ' The device is created before mOpen so it is already listening when the connection is
        ' made; the caller owns it and disposes it through its Using block.
        Dim d As New StandInDevice(type)
        ' Resets the shared flags an earlier test may have left set, so each test connects from
        ' the same state.
        gGIVFlag = True : stDemoFlag = False : gTimeOutFlag = False : gSendFlag = False
        ' AndAlso stops at the first failure: a failed open skips @GIV, and an empty reply skips
        ' the type check. For example, Device(16) fails unless the @GIV reply sets stMachineType
        ' to 16.
        Assert.True(mOpen() AndAlso mSendMessage("@GIV", True, 10, True, False) <> "" AndAlso stMachineType = type)
        Return d
    End Function

    ''' <summary>
    ''' Sends each command in turn and returns only the last reply, so a set followed by a get
    ''' returns the get's answer; with no commands it returns "".
    ''' </summary>
    Private Shared Function Ask(ParamArray commands() As String) As String
        Dim r = ""
        For Each c In commands : r = mSendMessage(c, True, 3, False, True) : Next
        Return r
    End Function

    <Fact>
    Public Sub FlashTimeDialogLoadsTheDeviceValuesAndApplySendsAChange()
        ' Returns at once, passing with no checks, when STANDIN_EXE is not set; every test in this
        ' class starts the same way.
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev = Device(9)
            ' The invalid time is stored on the device before the dialog opens, so the dialog's
            ' load has to read it back from there.
            Ask("@SIT,2500")
            Using f As New frmCmdTally
                f.Show()
                ' @GIT 2500 ms: 2 s and 500 ms
                Assert.Equal({2D, 500D}, {f.numNonOperation.Value, f.numNonOperation1.Value})
                ' Loading the device values does not count as a change, so Apply stays disabled
                ' until a control is touched.
                Assert.False(f.btnApply.Enabled)
                f.optBlinkA.Checked = True
                Assert.True(f.btnApply.Enabled)
                f.btnApply.PerformClick()
                Assert.False(f.btnApply.Enabled)
            End Using
            ' Choosing blink A for key 1 reads back as -1 from @GTF,1, while the next line shows
            ' that the invalid time of 2500 was not changed by the apply.
            Assert.Equal("@GTF,1,-1", Ask("@GTF,1"))
            Assert.Equal("@GIT,2500", Ask("@GIT"))
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub CommandListClearsTheSelectedCommandOnTheDevice()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev = Device(9)
            Using f As New frmCmdList
                f.Show()
                ' Sets command 2 after the list is shown. Rows(1) is command 2 because the rows
                ' are counted from zero.
                Ask("@SEC,2,0,1,KEYS,2,4142,0,0,0,0,0")
                f.grdCmd.ClearSelection()
                f.grdCmd.Rows(1).Selected = True
                f.btnCmdDelete.PerformClick()
            End Using
            Assert.Equal("@GEC,2,0", Ask("@GEC,2"))
            ' The delete also empties the program's own entry: gCmdTBL index 1 holds command 2.
            Assert.Equal(0S, gCmdTBL(1).size)
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub ReplyCommandIsSavedWithItsMaskAndClearedFromTheList()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev = Device(9)
            gRecvCmdEditNo = 1
            Using lst As New frmCmdRecvList
                lst.Show()
                Using f As New frmCmdRecv
                    f.Show()
                    f.txMemo.Text = "RPLY"
                    f.btnAscii66.PerformClick()
                    f.btnAscii67.PerformClick()
                    ' Each ASCII key press adds one byte, so the two presses make the size 2.
                    Assert.Equal(2D, f.cmbSize.Value)
                    f.txMask1.Select()
                    f.txMask1.Text = "0F"
                    f.btnApply.PerformClick()
                    ' The judge index is taken from the form, so the check holds whichever judge
                    ' is selected by default.
                    Assert.Equal("@GRC,1," & f.cmbJudeg.SelectedIndex & ",2,4142,0FFF,RPLY", Ask("@GRC,1"))
                End Using
                ' The delete runs after the editor has closed, with gRecvCmdEditNo still 1, so
                ' command 1 is cleared and reads back as @GRC,1,0.
                lst.btnCmdDelete.PerformClick()
            End Using
            Assert.Equal("@GRC,1,0", Ask("@GRC,1"))
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub CommandLinkDetailSendsTheChainAndTheToggleIsSent()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev = Device(9)
            gLinkCmdNo = 1 : gLinkCmdName = "Tgl 1" : gLinkCmdMemo = ""
            ' Clears all ten links, so the single entry btnAdd makes is the only one in the chain.
            ' It reads back first, followed by nine zeros.
            For i = 0 To 9 : gLinkCmd(i) = 0 : Next
            Using d As New frmCmdLinkDetail
                d.Show()
                d.btnAdd.PerformClick()
                d.btnApply.PerformClick()
            End Using
            Assert.Equal("@GCC,1,1,0,0,0,0,0,0,0,0,0", Ask("@GCC,1"))
            Using f As New frmCmdLink
                f.Show()
                f.chktgl1.Checked = True
                ' SetToggle is private, so it is called through reflection with no arguments.
                f.GetType().GetMethod("SetToggle", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
            End Using
            Assert.Equal("@GTG,1,1", Ask("@GTG,1"))
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub FunctionAssignAndParallelSettingsSendWhatIsChosen()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev = Device(28)
            Using f As New FunctionAssignForm
                f.Show()
                f.cmbFunction.SelectedIndex = 2
                ' The expected value is the combo's SelectedValue rather than the index 2, so the
                ' check holds whatever value that row carries.
                Assert.Equal("@GFA,1," & f.cmbFunction.SelectedValue, Ask("@GFA,1"))
            End Using
            mClose()
        End Using
        Using dev = Device(9)
            Using p As New frmParallelSettings
                p.Show()
                ' No Apply is pressed: changing the value by itself has to send the setting, which
                ' @GPP reads back as 7.
                p.numRotaryEncoder.Value = 7
            End Using
            Assert.Equal("@GPP,7", Ask("@GPP"))
            mClose()
        End Using
    End Sub

    ' A device value outside a control's range (encoder step 0) still leaves the settings editable.
    <Fact>
    Public Sub ParallelSettingsSendAfterAValueOutOfRange()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev = Device(9)
            ' An encoder step of 0 lies outside the dialog's control range, and the dialog reads
            ' it at load.
            Ask("@SPP,0")
            Using p As New frmParallelSettings
                p.Show()
                p.cmbLockSetting.SelectedIndex = 1
            End Using
            Assert.Equal("@GPL,1", Ask("@GPL"))
            mClose()
        End Using
    End Sub

    ' Each judge the reply editor offers is the name the reply list shows for the index sent (@SRC).
    <Fact>
    Public Sub ReplyJudgeReadsAsTheListNamesIt()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev = Device(9)
            gRecvCmdEditNo = 1
            Using lst As New frmCmdRecvList, f As New frmCmdRecv
                lst.Show()
                f.Show()
                f.txMemo.Text = "RPLY"
                f.btnAscii66.PerformClick()
                ' Judges 0 to 2 are each sent to command 1 and the list is refreshed after each,
                ' so row 0 has to show the combo's text for every index.
                For j = 0 To 2
                    f.cmbJudeg.SelectedIndex = j
                    f.btnApply.PerformClick()
                    lst.DisplayRecvCmdList()
                    Assert.Equal(f.cmbJudeg.Text, lst.grdRecvCmd.Rows(0).Cells(2).Value)
                Next
            End Using
            mClose()
        End Using
    End Sub

    ' The EX32 command tally shows a key's stored blink time on its tab and sends it back unchanged
    ' when another key is changed.
    <Fact>
    Public Sub Ex32CommandTallyKeepsTheStoredBlinkTime()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev = Device(16)
            Ask("@STF,1,500")
            Using f As New frmCmdTally
                f.Show()
                Dim panels As New List(Of PanelTenKeyFlash)
                ' The recursive walk collects every PanelTenKeyFlash at any depth, in tree order,
                ' so index 0 is the first panel found.
                Dim find As Action(Of Control) = Sub(c)
                                                     If TypeOf c Is PanelTenKeyFlash Then panels.Add(CType(c, PanelTenKeyFlash))
                                                     For Each k As Control In c.Controls : find(k) : Next
                                                 End Sub
                find(f)
                Assert.Equal(500D, panels(0).numTime.Value)
                panels(1).optBlink.Checked = True
                f.btnApply.PerformClick()
            End Using
            ' Only panels(1) was changed, yet key 1's stored 500 is sent back unchanged rather
            ' than reset.
            Assert.Equal("@GTF,1,500", Ask("@GTF,1"))
            mClose()
        End Using
    End Sub

    ' Save paths whose set command the device did not take.

    ' The device is gone when the link chain is applied: the chain is not taken as saved.
    <Fact>
    Public Sub CommandLinkDetailKeepsAChainTheDeviceDidNotTake()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev = Device(9)
            gLinkCmdNo = 1 : gLinkCmdName = "Tgl 1" : gLinkCmdMemo = "" : gLinkCmdSetFlag = False
            For i = 0 To 9 : gLinkCmd(i) = 0 : Next
            Using d As New frmCmdLinkDetail
                d.Show()
                d.btnAdd.PerformClick()
                ' The device is disposed after the link is added but before Apply, so the set
                ' command gets no reply.
                dev.Dispose()
                d.btnApply.PerformClick()
                ' With no reply, the chain is not marked as saved, and Apply stays enabled so the
                ' change can be sent again.
                Assert.False(gLinkCmdSetFlag)
                Assert.True(d.btnApply.Enabled)
            End Using
            ' mClose still runs with the device gone, closing the program's side of the
            ' connection; the Using then disposes the device a second time.
            mClose()
        End Using
    End Sub

End Class
