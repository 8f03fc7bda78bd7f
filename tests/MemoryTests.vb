Imports System.Reflection
Imports TordaFen

' Crosspoint memories, presets, the startup memory, names and the local tools against the stand-in
' (model type 9). The OK buttons ask first (MsgBox): the tests take Apply, SendMe, or answer the box.
Public Class MemoryTests

    ' The work data and settings as the program sets them up at start (mSaveMe needs the password flag).
    Public Sub New()
        mWorkClearData()
        mReadMe()
    End Sub

    Private Shared Sub Connect()
        stDemoFlag = False : gTimeOutFlag = False : gSendFlag = False
        Assert.True(mOpen())
        mSendMessage("@GIV", True, 10, True, False)
        Assert.Equal(9, stMachineType)
    End Sub

    Private Shared Function Send(o As Form) As Boolean
        Return o.GetType().GetMethod("SendMe", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o, Nothing)
    End Function

    ' Answers every message box, and the share dialog's read/write choice, with OK.
    Private Shared Sub Answering(action As Action)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If TypeOf f Is frmUserShareMsg Then CType(f, frmUserShareMsg).OK_Button.PerformClick()
                                       If f.GetType().Name = "MessageBoxForm" Then f.DialogResult = DialogResult.OK
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    ' Memory 2 takes the routing and a name (@SCM), the table copies it to memory 3 (@ECM), and
    ' recalling memory 3 routes as saved.
    <Fact>
    Public Sub CrossPointSavedWithNameIsCopiedInTheTableAndRecalled()
        Using dev As New StandInDevice(9)
            Connect()
            mSendMessage("@SSW,3,1,5,2", True, 3, True, False)
            Using f As New frmCRSSaveName
                f.Show()
                f.numNo.Value = 2
                f.txName.Text = "Lecture"
                Assert.True(Send(f))
            End Using
            mSendMessage("@SSW,0,1,0,2", True, 3, True, False)
            Using f As New frmCRSList
                f.Show()
                Assert.Equal("Lecture", f.grdCRS.Rows(1).Cells(3).Value)
                f.grdCRS.CurrentCell = f.grdCRS.Rows(1).Cells(0)
                f.btnCopy.PerformClick()
                f.grdCRS.CurrentCell = f.grdCRS.Rows(2).Cells(0)
                f.btnPaste.PerformClick()
                f.btnApply.PerformClick()
            End Using
            mSendMessage("@RCM,3", True, 3, False, False)
            mSendMessage("@GSW", True, 3, True, False)
            Assert.Equal({3, 5}, stVideoCh.Take(2))
            mClose()
        End Using
    End Sub

    ' On a one-output model (type 25) the table lists every memory, so a name saved to memory 2 is shown.
    <Fact>
    Public Sub OneOutputTableListsEveryMemory()
        Using dev As New StandInDevice(25)
            FormsTests.Connect(25)
            Using f As New frmCRSSaveName
                f.Show()
                f.numNo.Value = 2
                f.txName.Text = "Wall"
                Assert.True(Send(f))
            End Using
            Using f As New frmCRSList
                f.Show()
                Assert.Equal(stCrossPointMax, f.grdCRS.Rows.Count)
                Assert.Equal("Wall", f.grdCRS.Rows(1).Cells(3).Value)
            End Using
            mClose()
        End Using
    End Sub

    ' All settings go to preset 3 with a name (@SPM); the dialog shows the name the unit gives back
    ' (@PMS) and recalling preset 3 brings the routing back.
    <Fact>
    Public Sub AllSettingsSavedAsNamedPresetAreRecalled()
        Using dev As New StandInDevice(9)
            Connect()
            mSendMessage("@SSW,5,2", True, 3, True, False)
            Using f As New frmSaveAllSettingsName
                f.Show()
                f.numNo.Value = 3
                f.txName.Text = "Meeting"
                Assert.True(Send(f))
            End Using
            gPresetMemoryName(2) = ""
            Using f As New frmSaveAllSettingsName
                f.Show()
                f.numNo.Value = 3
                Assert.Equal("Meeting", f.txName.Text)
            End Using
            mSendMessage("@SSW,1,2", True, 3, True, False)
            mSendMessage("@RPM,3", True, 3, False, False)
            mSendMessage("@GSW", True, 3, True, False)
            Assert.Equal(5, stVideoCh(1))
            mClose()
        End Using
    End Sub

    ' The dialog ticks the unit's startup memory (@GMU) and Apply sets the chosen one (@SMU).
    <Fact>
    Public Sub StartupMemoryIsShownAndSet()
        Using dev As New StandInDevice(9)
            Connect()
            Using f As New frmStartup
                f.Show()
                Assert.True(f.opt1.Checked)
                f.opt3.Checked = True
                f.btnApply.PerformClick()
            End Using
            mSendMessage("@GMU", True, 3, True, False)
            Assert.Equal(3, gStartupMemoryNo)
            mClose()
        End Using
    End Sub

    ' The name dialog shows the names it was given; what is typed is saved to the settings file and
    ' reloading it (as a restart does) gives all of them back.
    <Fact>
    Public Sub NamesAreKeptInTheSettings()
        Dim cam = "CAM" & Environment.TickCount Mod 1000
        stName(3) = "DOC"
        Using f As New frmName
            f.Show()
            f.txCh1Up.Text = cam
            f.txCrs1Up.Text = "AB"
            f.OK_Button.PerformClick()
        End Using
        Assert.True(stNameSetFlag)
        Global.My.MySettings.Default.Reload()
        mReadMe()
        Assert.Equal({cam, "DOC", "AB"}, {stName(1), stName(3), stName(39)})
    End Sub

    ' Models 21-24 name their presets in their own panel, which saves after the memory boxes they hide.
    <Fact>
    Public Sub PresetNamesOfTheMultiScreenModelsAreKept()
        stMachineType = 24 : stPresetMax = 8
        Using f As New frmName
            f.Show()
            f.PanelNamePresetMemory1.GetInnerControllAll().OfType(Of PanelNameUpDown)().First().txChUp.Text = "PRE1"
            f.OK_Button.PerformClick()
        End Using
        Assert.Equal("PRE1", stName(253))
    End Sub

    ' A wrong password is refused and the right one passes; what the options dialog unticks is kept.
    <Fact>
    Public Sub WrongPasswordIsRefusedAndOptionsAreKept()
        stPassWard = "1234"
        Using f As New frmPassward
            f.Show()
            f.txPasswardNew.Text = "1111"
            Answering(Sub() f.btnSet.PerformClick())
            Assert.False(stSetPassWardFlag)
            f.txPasswardNew.Text = "1234"
            f.btnSet.PerformClick()
        End Using
        Assert.True(stSetPassWardFlag)
        stCheck(55) = True
        Using f As New frmOptions
            f.Show()
            f.Refresh()
            f.chkTVideoOutput.Checked = False
            f.Button1.PerformClick()
        End Using
        Assert.False(stCheck(55))
    End Sub

    ' Share writes MSDV2Conf.txt into the chosen folder; after Initialization clears the names,
    ' sharing the same folder again reads them back.
    <Fact>
    Public Sub SharedSettingsFileIsWrittenAndReadBack()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "memory-share-" & Process.GetCurrentProcess().Id)
        IO.Directory.CreateDirectory(folder)
        IO.File.Delete(IO.Path.Combine(folder, "MSDV2Conf.txt"))
        Dim share = Sub()
                        stCommonSettingFlag = False
                        Using f As New frmUserShare
                            f.Show()
                            f.chkKyouyuu.Checked = True
                            f.lblFolder.Text = folder
                            Answering(Sub() f.OK_Button.PerformClick())
                        End Using
                    End Sub
        stName(1) = "CAM"
        share()
        Assert.Contains("CAM", IO.File.ReadAllLines(IO.Path.Combine(folder, "MSDV2Conf.txt")))
        mFormatMe()
        Assert.NotEqual("CAM", stName(1))
        share()
        Assert.Equal("CAM", stName(1))
    End Sub

    ' Share with a new folder, cancelled at the box that offers to write the file there: the shared
    ' file stays the one in use before.
    <Fact>
    Public Sub CancelledShareKeepsTheSharedFileInUse()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "memory-cancel-" & Process.GetCurrentProcess().Id)
        IO.Directory.CreateDirectory(folder)
        IO.File.Delete(IO.Path.Combine(folder, "MSDV2Conf.txt"))
        stCommonSettingFlag = False : stCommonAppDataFolder = ""
        Using f As New frmUserShare, t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each b As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If b.GetType().Name = "MessageBoxForm" Then b.DialogResult = DialogResult.Cancel
                                   Next
                               End Sub
            f.Show()
            f.chkKyouyuu.Checked = True
            f.lblFolder.Text = folder
            t.Start()
            f.OK_Button.PerformClick()
        End Using
        Assert.Equal("", stCommonAppDataFolder)
    End Sub

End Class
