' Checks the maintenance log from end to end. Device error messages fed through the main window's
' parser become rows in the Maintenance Log table, and the log window lists them newest first and
' exports them to a separated file. Help > Contents either hands the help file's path to the help
' viewer or reports that the file is missing. Each test uses a fresh data folder, and a second
' main window opened over the same folder reads what the first one wrote.
Imports System.IO

''' <summary>The maintenance log (maintlog and its window) and Help > Contents.</summary>
Public Class MaintenanceLogTests

    ''' <summary>A device's error message in the form the parser reads.</summary>
    Private Function ErrorMessage(ByVal code As Integer, ByVal text As String) As String
        ' Joins the fields with backslashes between a leading & and a trailing <, so the code and
        ' the text land in the first and third fields. The other fields are fixed and repeat the
        ' serials, counts and unique ID that the Status answer below carries.
        Return "&" & String.Join("\", {code, 0, text, 52000, "7654321", "1234567", 1500, 52010, 1510, 0, 90, 65, 0, 305419896}) & "<"
    End Function

    <Fact>
    Public Sub DeviceMaintenanceMessagesAreKeptInTheMaintenanceLog()
        Dim dir = NewDataFolder()
        Dim f = OpenMain(dir)
        ' Feeds on port 3 a status answer carrying the same dispenser 1234567 at 52000 and tool
        ' 7654321 at 1500 that the error messages repeat.
        Feed(f, 3, Status("1234567", 52000, "7654321", 1500, 305419896))
        Feed(f, 3, ErrorMessage(32, "Tool requires routine maintenance"))
        Feed(f, 3, ErrorMessage(33, "Dispenser requires routine maintenance"))
        ' The window is closed before a second one is opened over the same folder, so the rows
        ' read below come from the data file.
        f.Close()
        Dim dt As New DataTable
        OpenMain(dir).daMaint.Fill(dt)
        ' Traced from the feeds: code 32 becomes ID 1, type 2, the tool's 7654321 at 1500, and
        ' code 33 becomes ID 2, type 1, the dispenser's 1234567 at 52000. Fill returns ID 2 first.
        Assert.Equal({"2 1 1234567 52000 Dispenser requires routine maintenance", "1 2 7654321 1500 Tool requires routine maintenance"},
                     dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r("ID"), r("Type"), r("Serial Number"), r("Cycle Count"), r("Message"))))
    End Sub

    <Fact>
    Public Sub WindowShowsEntriesNewestFirstAndExportsThemWithTheChosenSeparator()
        Dim dir = NewDataFolder()
        ' Seeds PDM1 directly with ID 1 at 10:00:00 and ID 2 at 10:05:00 on the same day, so
        ' newest first puts ID 2 on top.
        Sql(dir, "PDM1", "INSERT INTO [Maintenance Log] VALUES (1,'Tool requires routine maintenance','7654321','10:00:00',2,1500,'Bay','2024-01-02')," &
            "(2,'Dispenser requires routine maintenance','1234567','10:05:00',1,52000,'Bay','2024-01-02');")
        Dim f = OpenMain(dir)
        Dim saved = Path.Combine(dir, "maint.txt"), shown = ""
        ' Answers go in window order: first the MaintenanceLog that the menu opens, then the save
        ' dialog that its Export opens.
        Answering(Sub() f.MenuItemMaint.PerformClick(),
                  Sub(w)
                      Dim m = DirectCast(w, MaintenanceLog)
                      ' SubItems(3) shows the type as text, type 1 as Dispenser and type 2 as
                      ' Tool, which the assert below relies on.
                      shown = String.Join(",", m.ListViewMaint.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(3).Text))
                      m.btnExport.PerformClick()
                      m.btnClose.PerformClick()
                  End Sub,
                  Sub(w)
                      ' The file-type box is the one whose text holds a (*. pattern, and index 0
                      ' gives the tab separator that the exported lines show.
                      w.Controls.OfType(Of ComboBox)().First(Function(c) c.Text.Contains("(*.")).SelectedIndex = 0
                      ' The file-name box is the one that starts empty.
                      w.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = saved
                      w.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                  End Sub)
        Assert.Equal("2 Dispenser,1 Tool", shown)
        Dim lines = File.ReadAllLines(saved)
        ' Two entries make three lines, and the newest entry, ID 2, sits on the second.
        Assert.Equal(3, lines.Length)
        Assert.StartsWith("2" & vbTab, lines(1))
        Assert.EndsWith(String.Join(vbTab, "10:05:00", "Dispenser", "1234567", "52000", "Bay", "Dispenser requires routine maintenance"), lines(1))
        f.Close()
    End Sub

    ''' <summary>Mono's Help.ShowHelp runs MONO_HELP_VIEWER with the file's path.</summary>
    <Fact>
    Public Sub HelpContentsOpensTheShippedFileOrSaysItIsMissing()
        Dim f = OpenMain()
        Dim dir = NewDataFolder(), got = Path.Combine(dir, "got.txt"), viewer = Path.Combine(dir, "viewer")
        ' The script writes its first argument, the path that Help.ShowHelp passes, into got.txt.
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > '" & got & "'" & vbLf)
        ' The viewer must be executable for Mono to run it.
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        f.MenuItemCONTENTS.PerformClick()
        ' The viewer runs as a separate process, so this polls up to 50 times at 100 ms, about
        ' five seconds, until got.txt has content.
        For i = 1 To 50
            If File.Exists(got) AndAlso New FileInfo(got).Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The help file is looked for in CurrentDirectory, which OpenMain sets to the test output
        ' folder.
        Assert.Equal(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PATSystemDataManager.chm"), File.ReadAllText(got).Trim())
        ' The data folder holds no help file, so Contents now shows the missing-file box instead
        ' of starting the viewer.
        f.CurrentDirectory = dir
        Assert.Equal({"Help file not found."}, Answering(Sub() f.MenuItemCONTENTS.PerformClick()))
        f.Close()
    End Sub
End Class
