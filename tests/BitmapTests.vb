Imports TordaFen

Public Class BitmapTests

    ' Stores a bitmap of the given bit depth in slot n through the program's upload ("@SBN,n" and
    ' the file's bytes); the unit answers with a text shown in a message box.
    Private Shared Sub Upload(n As Integer, bits As Short)
        Dim bmp(57) As Byte
        bmp(0) = 66 : bmp(1) = 77 : bmp(2) = 58 : bmp(28) = CByte(bits)
        FormsTests.AnswerMessageBoxes(Sub()
                                          mSendMessage("@SBN," & n, True, 3, False, True)
                                          mSendMessageBitmap(bmp, bmp.Length)
                                      End Sub)
    End Sub

    ' S-series bitmap settings list the registered bitmaps; a file that is not a BMP is refused by
    ' the unit, the program shows its "File format error" text and the slot stays empty.
    <Fact>
    Public Sub SettingsListRegisteredBitmapsAndRefuseOtherFiles()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "bitmaps-test.png")
        IO.File.WriteAllText(file, New String("x"c, 100))
        Using dev As New StandInDevice(27)
            FormsTests.Connect(27)
            Upload(2, 24)
            Dim f = My.MyProject.Forms.frmBmp
            Dim texts = FormsTests.AnswerMessageBoxes(Sub()
                                                          f.Show()
                                                          f.TabControl1.SelectedTab = f.pageSend
                                                          f.txFileName.Text = file
                                                          f.btnSend.PerformClick()
                                                      End Sub)
            f.Dispose()
            mClose()
            Assert.Contains(My.Resources.STR026, texts)
            Assert.Equal({2}, f.numBitmapNo1.Items.Cast(Of Object).Select(Function(o) CInt(o)))
            Assert.Equal({0, 1}, BitmapRegistedStatus.Take(2))
        End Using
    End Sub

    ' A slot button of the S-series bitmap output goes to the unit under its window number
    ' (PinP of output 2 = 202) and reads back into that output's row.
    <Fact>
    Public Sub OutputButtonSetsTheBitmapOfItsWindow()
        Using dev As New StandInDevice(27)
            FormsTests.Connect(27)
            Upload(1, 24)
            Dim f = My.MyProject.Forms.frmBmpOutput
            f.Show()
            f.TabControl1.SelectedIndex = 3
            f.btn4On1.PerformClick()
            f.Dispose()
            gBitmapConfig(3, 0).Status = 0
            mSendMessage("@GBM", True, 3, False, False)
            mClose()
            Assert.Equal({0, 0, 0, 1}, Enumerable.Range(0, 4).Select(Function(o) gBitmapConfig(o, 0).Status))
        End Using
    End Sub

    ' Capture freezes the output, captures it to the chosen slot once confirmed and reports
    ' success; the slot then holds a bitmap.
    <Fact>
    Public Sub CaptureFillsTheChosenSlot()
        Using dev As New StandInDevice(9), f As New frmBmpCap
            FormsTests.Connect(9)
            Dim texts = FormsTests.AnswerMessageBoxes(Sub()
                                                          f.Show()
                                                          f.numBmpNo.Value = 3
                                                          f.OK_Button.PerformClick()
                                                      End Sub)
            mSendMessage("@GBY", True, 3, True, False)
            mClose()
            Assert.Equal({My.Resources.STR033, My.Resources.STR002}, texts)
            Assert.Equal(1, BitmapRegistedStatus(2))
        End Using
    End Sub

    ' Once the capture is done the frozen output runs again (@SFZ,out,0), as it does on Cancel.
    <Fact>
    Public Sub CaptureResumesTheFrozenOutput()
        Using dev As New StandInDevice(9), f As New frmBmpCap
            FormsTests.Connect(9)
            FormsTests.AnswerMessageBoxes(Sub()
                                              f.Show()
                                              f.OK_Button.PerformClick()
                                          End Sub)
            Dim reply = mSendMessage("@GFZ,1", True, 3, False, False)
            mClose()
            Assert.Equal("@GFZ,1,0", reply)
        End Using
    End Sub

    ' Overlay offers only the bitmaps of 32 bits; choosing one for the output is sent and read back.
    ' OK lowers the flag that holds the main window's poll.
    <Fact>
    Public Sub OverlayChoosesAnOverlayBitmap()
        Using dev As New StandInDevice(28)
            FormsTests.Connect(28)
            Upload(1, 24)
            Upload(3, 32)
            Using f As New OverlayBitmapForm
                f.UpdateDisplay()
                f.Show()
                Assert.Equal({3}, f.cmbBitmap.Items.Cast(Of Object).Select(Function(o) CInt(o)))
                f.cmbOverlayBitmapOutput.SelectedValue = 3
                f.OK_Button.PerformClick()
            End Using
            Assert.False(gTaskFlag(31))
            gOverlayBitmapConfig(0, 0).Output = 0
            mSendMessage("@GZM", True, 3, True, False)
            mClose()
            Assert.Equal(3, gOverlayBitmapConfig(0, 0).Output)
        End Using
    End Sub

    ' The S-series PinP form opens with its window pictures; "quarter size" from the context menu
    ' of the PinP window (selected by the right click) reaches the unit as window 201 and is read
    ' back into that window only (half the main window's size). The window sizes follow the output
    ' timings (@GTD) that the main window reads once connected (mCommandRead).
    <Fact>
    Public Sub PinPWindowQuarterSizeIsSentForItsWindow()
        Using dev As New StandInDevice(27)
            FormsTests.Connect(27)
            mVideoRead()
            mSendMessage("@SPI,1,1", True, 3, True, False)
            Using f As New IXMETOR701AMPPinPForm
                f.UpdateDisplay()
                f.Show()
                Assert.True(f.IxmeTor701AMPPinPPanel1.Visible)
                Dim boxes As New List(Of WindowPictureBox)
                Dim find As Action(Of Control) = Sub(c)
                                                     If TypeOf c Is WindowPictureBox Then boxes.Add(CType(c, WindowPictureBox))
                                                     For Each k As Control In c.Controls : find(k) : Next
                                                 End Sub
                find(f)
                Dim pinp = boxes.First(Function(b) b.WindowNumber = 2)
                pinp.Pic_MouseDown(pinp, New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0))
                pinp.SetQuarterSizeToWindow()
            End Using
            Output(0).SizeH = 0 : Output(1).SizeH = 0
            mSendMessage("@GOS", True, 3, True, False)
            mClose()
            Assert.True(Output(0).SizeH > 0)
            Assert.Equal(Output(0).SizeH \ 2, Output(1).SizeH)
        End Using
    End Sub

    ' Output 2 at 1080p (@SOT,2,15), output 1 at 800x600: on channel 2 the PinP form lets Main2 move
    ' up to 1920, output 2's width (it took channel 1's PinP window's 800). The form sets windows 3
    ' and 4 to priorities 2 and 1; the window order found is put back for the later tests.
    <Fact>
    Public Sub PinPFormMain2PositionFollowsOutput2sResolution()
        Dim priorities = gVideoFunction.WindowPriority.ToArray()
        Using dev As New StandInDevice(27)
            FormsTests.Connect(27)
            mSendMessage("@SOT,2,15", True, 3, True, False)
            mSendMessage("@SPI,2,1", True, 3, True, False)
            mVideoRead()
            Using f As New IXMETOR701AMPPinPForm
                f.UpdateDisplay()
                f.Show()
                f.NumericUpDown1.Value = 2
                mClose()
                Assert.Equal(1920D, f.IxmeTor701AMPPinPPanel1.PinPSettingAllPanel1.PinPSettingPanel1.numLeft1.Maximum)
            End Using
        End Using
        priorities.CopyTo(gVideoFunction.WindowPriority, 0)
    End Sub

    ' Type 26: "quarter size" on the main window while no window is selected changes the window and
    ' the PinP panel refreshes without a selection.
    <Fact>
    Public Sub PinPWindowChangesWithNoWindowSelected()
        Using dev As New StandInDevice(26)
            FormsTests.Connect(26)
            mVideoRead()
            Using f As New IXMETOR701AMPPinPForm
                f.UpdateDisplay()
                f.Show()
                Dim boxes As New List(Of WindowPictureBox)
                Dim find As Action(Of Control) = Sub(c)
                                                     If TypeOf c Is WindowPictureBox Then boxes.Add(CType(c, WindowPictureBox))
                                                     For Each k As Control In c.Controls : find(k) : Next
                                                 End Sub
                find(f)
                Assert.DoesNotContain(boxes, Function(b) b.IsSelect)
                boxes.First(Function(b) b.WindowNumber = 1).SetQuarterSizeToWindow()
            End Using
            mClose()
        End Using
    End Sub

    ' The combination video form of the 62xx models opens on the unit's window stacking order.
    <Fact>
    Public Sub CombinationVideoOpensOnTheWindowOrder()
        Using dev As New StandInDevice(24)
            FormsTests.Connect(24)
            mSendMessage("@SOR,1", True, 3, True, False)
            mSendMessage("@SPR,2,1,3,4,5,6,7,8", True, 3, True, False)
            Using f As New CombinationVideoForm
                f.UpdateDisplay()
                f.Show()
                mClose()
                Assert.True(f.CombinationVideoPanel1.Visible)
            End Using
            Assert.Equal({2, 1, 3, 4}, gVideoFunction.WindowPriority.Take(4))
        End Using
    End Sub

    ' A unit that no longer answers: the combination video form still opens, its window reads
    ' taking the empty reply as a failed read.
    <Fact>
    Public Sub CombinationVideoOpensWhenTheUnitNoLongerAnswers()
        Using dev As New StandInDevice(24)
            FormsTests.Connect(24)
            dev.Dispose()
            Using f As New CombinationVideoForm
                Assert.Null(Record.Exception(Sub() f.UpdateDisplay()))
            End Using
            mClose()
        End Using
    End Sub

    ' Type 25 shows its own panel in the main window; a video wall type and position and an output
    ' position chosen there go to the unit (@SVT, @SVP, @SMR) and are read back (@GVT, @GVP, @GMR)
    ' when the panel is shown again.
    <Fact>
    Public Sub DfsPanelSetsAndReadsTheVideoWall()
        Using dev As New StandInDevice(25), host As New Form, p As New PanelDFS_UHD
            FormsTests.Connect(25)
            p.UpdateDisplay()
            host.Controls.Add(p)
            host.Show()
            p.PanelVideoWall1.PanelVideoWallType1.NumTypeH.Value = 3
            p.PanelVideoWall1.PanelVideoWallPosition1.NumPositionH.Value = 2
            p.PanelVideoWall1.PanelAngleOfView1.PanelOutputPosition1.NumPosH.Value = 100
            gVideoWall.ChangeType(1, 1) : gVideoWall.ChangePosition(1, 1) : Output(0).PosH = 0
            p.UpdateDisplay()
            mClose()
            Assert.Equal({3D, 1D, 2D, 1D, 100D}, {p.PanelVideoWall1.PanelVideoWallType1.NumTypeH.Value, p.PanelVideoWall1.PanelVideoWallType1.NumTypeV.Value,
                                            p.PanelVideoWall1.PanelVideoWallPosition1.NumPositionH.Value, p.PanelVideoWall1.PanelVideoWallPosition1.NumPositionV.Value,
                                            p.PanelVideoWall1.PanelAngleOfView1.PanelOutputPosition1.NumPosH.Value})
        End Using
    End Sub

    ' Type 16 (EX32) has no bitmap functions (its options dialog disables their boxes): once
    ' connected, the main window hides the Bitmap menu and the bitmap tool buttons.
    <Fact>
    Public Sub Ex32MainWindowHidesTheBitmapMenus()
        Using dev As New StandInDevice(16)
            Dim f = ConnectTests.Start(dev)
            Try
                Assert.Equal(16, stMachineType)
                Assert.False(f.ToolStripMenuBmp.Visible Or f.ToolStripTBmpDisp2.Visible Or f.ToolStripTBmpEdit.Visible Or f.ToolStripTBmpCap.Visible)
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' "Upper right" in the bitmap settings' position list draws the preview at the top right and
    ' sends the position code that SetEfect reads as top right (3).
    <Fact>
    Public Sub PositionUpperRightIsSentAndDrawnTopRight()
        Using dev As New StandInDevice(9), f As New frmBmp
            FormsTests.Connect(9)
            Upload(1, 24)
            f.Show()
            f.TabControl1.SelectedTab = f.pageBackColor
            f.cmbPosition.SelectedIndex = f.cmbPosition.Items.IndexOf("Upper right")
            Dim reply = mSendMessage("@GZP,1", True, 3, False, True)
            mClose()
            Assert.Equal({0, f.pnl0.Width}, {f.pic2.Top, f.pic2.Right})
            Assert.EndsWith(",3", reply)
        End Using
    End Sub

    ' Overlay's "Upper right" reaches the unit as the code SetEfect reads as top right (3).
    <Fact>
    Public Sub OverlayPositionUpperRightIsSentAsTopRight()
        Using dev As New StandInDevice(28)
            FormsTests.Connect(28)
            Upload(3, 32)
            Using f As New OverlayBitmapForm
                f.UpdateDisplay()
                f.Show()
                f.cmbPosition.SelectedIndex = f.cmbPosition.Items.IndexOf("Upper right")
            End Using
            Dim reply = mSendMessage("@GZO,1,3", True, 3, False, True)
            mClose()
            Assert.Equal("@GZO,1,3,3", reply)
        End Using
    End Sub
End Class
