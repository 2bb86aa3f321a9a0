''' <summary>
''' Tests what the main window shows for stored and newly met devices. WithDevices feeds one status
''' answer on each of two ports, giving a dispenser with a tool and one without; Node walks
''' TreeView1 by child indices, where the top nodes are Location, Dispensers and Tools. Tests select
''' nodes and check the lists, panel labels and message log each selection fills, page through the
''' log, follow links between dispenser and tool, and reopen the same data folder to see that
''' devices and menu settings were stored.
''' </summary>
Public Class MainWindowTests

    ''' <summary>A main window that has met dispenser 1234567 with tool 7654321 and dispenser 1234999 with none.</summary>
    Private Function WithDevices(Optional dir As String = Nothing) As frmMain
        Dim f = OpenMain(dir)
        Feed(f, 3, Status("1234567", 52000, "7654321", 1500, 305419896))
        Feed(f, 4, Status("1234999", 100, "None", 0, 0))
        Return f
    End Function

    Private Function Node(ByVal f As frmMain, ParamArray path() As Integer) As TreeNode
        ' path needs at least one index; each further index picks a child of the node reached so
        ' far.
        Dim n As TreeNode = f.TreeView1.Nodes(path(0))
        For Each i In path.Skip(1)
            n = n.Nodes(i)
        Next
        Return n
    End Function

    <Fact>
    Public Sub ShowsStoredDevicesInTreeAndLists()
        Dim dir = NewDataFolder()
        ' Feeding and closing stores the devices, so the reopened window must rebuild everything
        ' from the files.
        WithDevices(dir).Close()
        Dim f = OpenMain(dir)
        Dim tree = f.TreeView1.Nodes
        Assert.Equal(3, f.ListView2.Items.Count)
        Assert.Equal({"Location", "Dispensers", "Tools"}, tree.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal("Unknown", tree(0).Nodes(0).Text)
        Assert.Equal({"1234567", "1234999"}, tree(1).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' The dispenser group node shows the SN value, and the serials are its children.
        Assert.Equal("1234XXX", tree(1).Nodes(0).Text)
        Assert.Equal("7654321", tree(2).Nodes(0).Nodes(0).Text)
        f.TreeView1.SelectedNode = tree(1)
        Assert.Equal(2, f.ListViewDisp.Items.Count)
        Assert.Equal("7654321", f.ListViewDisp.Items(0).SubItems(4).Text)
        f.TreeView1.SelectedNode = tree(0).Nodes(0)
        Assert.Equal(2, f.ListViewLocation.Items.Count)
    End Sub

    <Fact>
    Public Sub SelectingDeviceFillsPanelInChosenUnitsAndNarrowsLog()
        Dim f = WithDevices()
        f.TreeView1.SelectedNode = Node(f, 1, 0, 0)
        Assert.Equal("52000", f.Lbl1.Text)
        ' The same pressure in metric units: 90 PSI × 0.0689 ≈ 6.2 bar.
        Assert.Equal("90 PSI", f.LblLP.Text)
        Assert.All(f.ListView2.Items.Cast(Of ListViewItem), Sub(i) Assert.Equal("1234567", i.SubItems(3).Text))
        f.MenuItemMetric.PerformClick()
        Assert.Equal("6.2 bar", f.LblLP.Text)
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(1)
        ' Selecting the whole Dispensers branch lifts the narrowing, so all three log lines show
        ' again.
        Assert.Equal(3, f.ListView2.Items.Count)
    End Sub

    <Fact>
    Public Sub DoubleClickAndInfoButtonJumpToLinkedDevice()
        Dim f = WithDevices()
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(1)
        ' The X position counts columns 0–2 as equal width, then adds column 3 and half of column
        ' 4, landing in column 4, the tool serial; the move fixes the column so the double-click
        ' jumps to the tool.
        CallPrivate(f, "ListViewDisp_MouseMove", f.ListViewDisp, New MouseEventArgs(MouseButtons.None, 0, f.ListViewDisp.Columns(0).Width * 3 + f.ListViewDisp.Columns(3).Width + f.ListViewDisp.Columns(4).Width \ 2, 5, 0))
        f.ListViewDisp.Items(0).Selected = True
        CallPrivate(f, "ListViewDisp_DoubleClick", f.ListViewDisp, EventArgs.Empty)
        Assert.Same(Node(f, 2, 0, 0), f.TreeView1.SelectedNode)
        Assert.Equal("Dispenser Info...", f.BtnTool.Text)
        f.BtnTool.PerformClick()
        Assert.Same(Node(f, 1, 0, 0), f.TreeView1.SelectedNode)
    End Sub

    <Fact>
    Public Sub MessageLogPagesThroughMoreThan25()
        Dim f = OpenMain()
        For i = 1 To 30
            CallPrivate(f, "AddMessageToLog", "1234567", "1", "None", "N/A", "Message " & i, 1, 20, 0, 0, 0, 0, "Unknown")
        Next
        ' The log shows 25 lines per page, newest first: the first page starts at 30, and the last
        ' page holds the remaining five, 5 down to 1.
        Assert.Equal("30", f.ListView2.Items(0).Text)
        f.BtnMsgLogEnd.PerformClick()
        Assert.Equal({"5", "1"}, {f.ListView2.Items(0).Text, f.ListView2.Items(4).Text})
        Assert.False(f.BtnMsgLogNext.Enabled)
        f.BtnMsgLogPrev.PerformClick()
        Assert.Equal(25, f.ListView2.Items.Count)
        Assert.Equal("30", f.ListView2.Items(0).Text)
        Assert.False(f.BtnMsgLogBegin.Enabled)
    End Sub

    <Fact>
    Public Sub MetricAndOfflineAreRemembered()
        Dim dir = NewDataFolder()
        Dim f = OpenMain(dir)
        Assert.True(f.TimerScan.Enabled)
        f.MenuItemMetric.PerformClick()
        Assert.Equal({"System is now Offline"}, Answering(Sub() f.MenuItemOffline.PerformClick()))
        Assert.Equal("Offline", f.StatusBarPanel1.Text)
        Assert.False(f.TimerScan.Enabled)
        f.Close()
        f = OpenMain(dir)
        Assert.True(f.MenuItemMetric.Checked)
        Assert.Equal("Offline", f.StatusBarPanel1.Text)
        Assert.False(f.TimerScan.Enabled)
    End Sub

    <Fact>
    Public Sub RefreshScreenKeepsSelection()
        Dim f = WithDevices()
        Dim before = Node(f, 2, 0, 0)
        f.TreeView1.SelectedNode = before
        f.MenuItemRefresh.PerformClick()
        ' Refresh rebuilds the tree with new node objects, yet the node at the same position is
        ' selected again.
        Assert.NotSame(before, f.TreeView1.SelectedNode)
        Assert.Same(Node(f, 2, 0, 0), f.TreeView1.SelectedNode)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsAndCloses()
        Dim f = OpenMain()
        Dim shown As splash = Nothing
        Answering(Sub() f.MenuItemABOUT.PerformClick(), Sub(x)
                                                           shown = x
                                                           shown.BtnOK.PerformClick()
                                                       End Sub)
        Assert.True(shown.BtnOK.Visible)
        ' OK both shows on the About box and closes and disposes it.
        Assert.True(shown.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        Dim f = OpenMain()
        f.MenuItemExit.PerformClick()
        Assert.True(f.IsDisposed)
        ' Exit disposes the window and also stops the link upkeep timer.
        Assert.False(f.TimerPort.Enabled)
    End Sub
End Class
