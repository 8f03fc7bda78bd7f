Imports TordaFen

' The preset-command editor (frmCmd元): keys of its ASCII table write their codes into the bytes in
' turn, saving takes the bytes into gCmdTBL, and Apply sends them to the device as @SEC.
Public Class CommandEditorTests

    ' The code table, as frmMainPanel takes it from the editor's keys.
    Private Shared Sub AsciiTable()
        ReDim stAsciiCode(128, 2)
        Using keys As New frmCmd元
            For i = 0 To 127
                stAsciiCode(i, 0) = CStr(keys.pnlAscii.Controls("btnAscii" & (i + 1)).Tag)
                stAsciiCode(i, 1) = keys.pnlAscii.Controls("btnAscii" & (i + 1)).Text.Replace("&&", "&")
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AsciiKeysFillTheBytesAndApplySendsThem()
        stMachineType = 9
        gCmdEditNo = 1
        ReDim gTaskFlag(49), gCmdTBL(31), gRecvCmdTBL(31), gPJCmdTBL(62), gMakerTBL(10), gMKCmdTBL(69), gPortConfigTBL(28)
        For i = 0 To 31 : gCmdTBL(i).Initialize() : gCmdTBL(i).Clear() : gRecvCmdTBL(i).Initialize() : Next
        For i = 0 To 62 : gPJCmdTBL(i).Initialize() : Next
        For i = 0 To 28 : gPortConfigTBL(i).Initialize() : Next
        AsciiTable()

        Using f As New frmCmd元
            f.Show()
            f.btnAscii66.PerformClick()
            f.btnAscii67.PerformClick()
            Assert.Equal({"41", "42"}, {f.txAscii1.Text, f.txAscii2.Text})
            Assert.Equal({"A", "B"}, {f.lblAscii1.Text, f.lblAscii2.Text})
            f.SaveMe(0)
            Assert.Equal(2S, gCmdTBL(0).size)
            Assert.Equal({"41", "42"}, gCmdTBL(0).dt.Take(2))

            If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
            Using dev As New StandInDevice(9)
                stDemoFlag = False : gTimeOutFlag = False
                Assert.True(mOpen())
                f.txMemo.Text = "KEYS"
                f.chkPort1.Checked = True
                f.btnApply.PerformClick()
                Assert.StartsWith("@GEC,1,0,1,KEYS,2,4142,", mSendMessage("@GEC,1", True, 3, True, True))
                mClose()
            End Using
        End Using
    End Sub

    Private Shared Sub EmptyTables()
        stMachineType = 9
        gCmdEditNo = 1
        ReDim gTaskFlag(49), gCmdTBL(31), gRecvCmdTBL(31), gPJCmdTBL(62), gMakerTBL(10), gMKCmdTBL(69), gPortConfigTBL(28)
        For i = 0 To 31 : gCmdTBL(i).Initialize() : gCmdTBL(i).Clear() : gRecvCmdTBL(i).Initialize() : Next
        For i = 0 To 62 : gPJCmdTBL(i).Initialize() : Next
        For i = 0 To 28 : gPortConfigTBL(i).Initialize() : Next
        AsciiTable()
    End Sub

    ' Insert with no preset row chosen leaves the fields as they are.
    <Fact>
    Public Sub InsertWithNoPresetRowChosenChangesNothing()
        EmptyTables()
        Using f As New frmCmd元
            f.Show()
            f.txMemo.Text = "KEEP"
            f.cmbPJLink.SelectedIndex = 3
            f.grdMakerCommand.ClearSelection()
            f.btnInsert2.PerformClick()
            Assert.Equal("KEEP", f.txMemo.Text)
        End Using
    End Sub

    ' The first character box, emptied and left, holds NUL (code 00) like every other box.
    <Fact>
    Public Sub EmptiedFirstCharacterBoxIsLeftAsNul()
        EmptyTables()
        Using f As New frmCmd元
            f.Show()
            f.btnAscii66.PerformClick()
            f.lblAscii1.Text = ""
            GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lblAscii1, {EventArgs.Empty})
            Assert.Equal({"NUL", "00"}, {f.lblAscii1.Text, f.txAscii1.Text})
        End Using
    End Sub

    ' On the S-series (types 27-30) the editor hides RS2 and sends the output board's RS port (RS3)
    ' as bit 2 of the port field, LAN1 as bit 8.
    <Fact>
    Public Sub SSeriesEditorSendsTheOutputBoardPortAsItsOwnBit()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        mWorkClearData()
        Using dev As New StandInDevice(27)
            gGIVFlag = True : stDemoFlag = False : gTimeOutFlag = False : gSendFlag = False
            Assert.True(mOpen() AndAlso mSendMessage("@GIV", True, 10, True, False) <> "" AndAlso stMachineType = 27)
            gCmdEditNo = 1
            AsciiTable()
            Using f As New frmCmd元
                f.Show()
                Assert.False(f.chkPort2.Visible)
                f.txMemo.Text = "S72"
                f.chkPort3.Checked = True
                f.chkPort7.Checked = True
                f.btnAscii74.PerformClick()
                f.btnApply.PerformClick()
            End Using
            Assert.StartsWith("@GEC,1,0,10,S72,1,49,", mSendMessage("@GEC,1", True, 3, True, True))
            mClose()
        End Using
    End Sub

End Class
