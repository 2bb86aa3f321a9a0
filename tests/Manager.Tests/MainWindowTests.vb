Public Class MainWindowTests

    <Fact>
    Public Sub ShowsStoredDevicesInTreeAndLists()
        Dim dir = NewDataFolder()
        Dim f = OpenMain(dir)
        Feed(f, 3, Status("1234567", 52000, "7654321", 1500, 305419896))
        Feed(f, 4, Status("1234999", 100, "None", 0, 0))
        f.Close()
        f = OpenMain(dir)
        Dim tree = f.TreeView1.Nodes
        Assert.Equal({"Location", "Dispensers", "Tools"}, tree.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal("Unknown", tree(0).Nodes(0).Text)
        Assert.Equal({"1234XXX"}, tree(1).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal({"1234567", "1234999"}, tree(1).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal("7654321", tree(2).Nodes(0).Nodes(0).Text)
        f.TreeView1.SelectedNode = tree(1)
        Assert.Equal(2, f.ListViewDisp.Items.Count)
        Assert.Equal("7654321", f.ListViewDisp.Items(0).SubItems(4).Text)
        f.Close()
    End Sub
End Class
