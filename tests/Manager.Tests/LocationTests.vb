''' <summary>
''' Tests location editing through the LocationInfo dialog. EditLocation opens the dialog from the
''' menu, saves the typed location and closes; Locations joins the stored Location of the dispenser
''' and of its tool with the tree's location branch, written as "location:serial+serial". Tests feed
''' status answers to the window, select a dispenser, edit its location and compare Locations,
''' reopening the same data folder to check that the change was stored.
''' </summary>
Public Class LocationTests

    ''' <summary>Opens the Location editor and saves the typed location.</summary>
    Private Sub EditLocation(ByVal f As frmMain, ByVal location As String)
        Answering(Sub() f.MenuItemLocation.PerformClick(),
            Sub(w)
                Dim l As LocationInfo = w
                l.ComboBoxLocation.Text = location
                l.ButtonSave.PerformClick()
                l.ButtonClose.PerformClick()
            End Sub)
    End Sub

    ''' <summary>The dispenser's and its tool's locations, and the tree's location groups with their dispensers.</summary>
    Private Function Locations(ByVal f As frmMain) As String
        Return String.Join(" ", Field(f, "dtdisp").Rows.Find("1234567")("Location"), Field(f, "dtTool").Rows.Find("7654321")("Location"),
            String.Join(",", f.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text & ":" & String.Join("+", n.Nodes.Cast(Of TreeNode).Select(Function(c) c.Text)))))
    End Function

    <Fact>
    Public Sub NewLocationIsCarriedShownAndKeptBlankIsUnknown()
        Dim dir = NewDataFolder()
        Dim f = OpenMain(dir)
        ' One status answer on port 3 creates the dispenser and its tool, both at Unknown.
        Feed(f, 3, Status("1234567", 52000, "7654321", 1500, 305419896))
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(1).Nodes(0).Nodes(0)
        EditLocation(f, "Bay 4")
        ' The new location is carried to the tool as well and regroups the dispenser under it in
        ' the tree.
        Assert.Equal("Bay 4 Bay 4 Bay 4:1234567", Locations(f))
        f.Close()
        Dim g = OpenMain(dir)
        Assert.Equal("Bay 4 Bay 4 Bay 4:1234567", Locations(g))
        ' After the restart the dispenser sits under its location group, so it is reached through
        ' node 0.
        g.TreeView1.SelectedNode = g.TreeView1.Nodes(0).Nodes(0).Nodes(0)
        ' A location of only a space is stored as Unknown for both units and regroups the
        ' dispenser there.
        EditLocation(g, " ")
        Assert.Equal("Unknown Unknown Unknown:1234567", Locations(g))
        g.Close()
    End Sub

    <Fact>
    Public Sub SwitchingUnitsShowsEachUnitsOwnLocation()
        Dim f = OpenMain()
        Feed(f, 3, Status("1234567", 52000, "7654321", 1500, 305419896))
        Feed(f, 4, Status("1234999", 100, "None", 0, 0))
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(1).Nodes(0).Nodes(0)
        Dim shown As String = ""
        Answering(Sub() f.MenuItemLocation.PerformClick(),
            Sub(w)
                Dim l As LocationInfo = w
                l.ComboBoxLocation.Text = "Bay 9"
                l.ButtonSave.PerformClick()
                ' Picking another serial shows that unit's own stored location, Unknown, and
                ' switching back shows the saved "Bay 9".
                l.ComboBoxSerialNumber.SelectedItem = "1234999"
                shown = l.ComboBoxLocation.Text
                l.ComboBoxSerialNumber.SelectedItem = "1234567"
                shown &= " " & l.ComboBoxLocation.Text
                ' Picking the other unit's listed location replaces it.
                l.ComboBoxLocation.SelectedItem = "Unknown"
                shown &= " " & l.ComboBoxLocation.Text
                l.ButtonClose.PerformClick()
            End Sub)
        Assert.Equal("Unknown Bay 9 Unknown", shown)
        f.Close()
    End Sub
End Class
