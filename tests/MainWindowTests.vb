Imports TordaFen

Public Class MainWindowTests

    ' The main window holds the menu items the jobs open from, the output rows in pnlCrossPoint and
    ' the tab pages in the order TabPageManager indexes them (0 command, 1 cross point, 2 memory).
    ' The form is not disposed: its Disposed handler saves the user's settings.
    <Fact>
    Public Sub MainWindowHoldsItsMenusRowsAndTabs()
        Dim f As New frmMainPanel
        Dim shown = MenuItems(f.MenuStrip1.Items).Where(Function(i) i.Text <> "").Select(Function(i) i.Name).ToList()
        For Each name In {"ToolStripMenuConnect", "ToolStripMenuSwitchingMode", "ToolStripMenuVideoOutput",
                          "ToolStripMenuVideoInput", "ToolStripMenuVideoEDID", "ToolStripMenuVideoStatus",
                          "ToolStripMenuAudioOutput", "ToolStripMenuAudioInput", "ToolStripMenuCRSSave",
                          "ToolStripMenuCRSEdit", "ToolStripMenuAllSettings", "ToolStripMenuPower",
                          "ToolStripMenuCmdEdit", "ToolStripMenuCmdRecv2", "ToolStripMenuCmdLink",
                          "ToolStripMenuCmdButton", "FunctionAssignToolStripMenuItem", "ToolStripMenuFunctionAssign",
                          "ToolStripMenuFunctionInitalize", "ToolStripMenuParallelSettings", "ToolStripMenuBmpSet",
                          "ToolStripMenuBmpDisp2", "ToolStripMenuBmpCap", "ToolStripMenuOverlayBitmap",
                          "映像機能ToolStripMenuItem", "ToolStripMenuIP", "ToolStripMenuKey", "ToolStripMenuBackup",
                          "ToolStripMenuRestore", "ToolStripMenuName", "ToolStripMenuOption", "ToolStripMenuUserCommon",
                          "ToolStripMenuUserInit", "ToolStripMenuItem46", "バージョン情報VToolStripMenuItem1",
                          "終了ToolStripMenuItem"}
            Assert.Contains(name, shown)
        Next
        Assert.Same(f.pnlCrossPoint, f.pnlOut4BG.Parent)
        Assert.Same(f.pnlOut4BG, f.btnOut4OFF.Parent)
        Assert.Same(f.pnlBG, f.TabControl1.Parent)
        Assert.Equal({"Tab0", "Tab1", "Tab2"}, f.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Name))
        Assert.Same(f.Tab1, f.btnCrs9.Parent)
        Assert.Same(f.Tab2, f.btnMem12.Parent)
        Assert.Contains(f.ToolStripStatusLabel1, f.StatusStrip1.Items.Cast(Of ToolStripItem))
    End Sub

    Private Shared Function MenuItems(items As ToolStripItemCollection) As List(Of ToolStripItem)
        Dim all As New List(Of ToolStripItem)
        For Each item As ToolStripItem In items
            all.Add(item)
            If TypeOf item Is ToolStripMenuItem Then all.AddRange(MenuItems(CType(item, ToolStripMenuItem).DropDownItems))
        Next
        Return all
    End Function

    ' Model 25 (DFS): the window is sized from PanelDFS_UHD, and every top menu fits in its menu bar
    ' rather than falling off its right end.
    <Fact>
    Public Sub DfsMainWindowShowsEveryTopMenu()
        Using dev As New StandInDevice(25)
            Dim f = ConnectTests.Start(dev)
            Try
                For Each item As ToolStripItem In f.MenuStrip1.Items
                    If Not item.Available Then Continue For
                    Assert.True(item.Placement = ToolStripItemPlacement.Main AndAlso item.Bounds.Right <= f.MenuStrip1.Width, item.Text)
                Next
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' S-series with backup and restore on: the Data menu is shown although its dropdown was never opened.
    <Fact>
    Public Sub SSeriesMainWindowShowsTheDataMenu()
        Using dev As New StandInDevice(28)
            Dim f = ConnectTests.Start(dev)
            Try
                Assert.True(f.ToolStripMenuData.Available)
            Finally
                f.Close()
            End Try
        End Using
    End Sub

End Class
