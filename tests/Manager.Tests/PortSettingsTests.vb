''' <summary>
''' Checks Port Settings and Settings. Ports are ticked and given an address through frmSubnet, bad
''' address parts are refused, and the scan interval and offline choice are applied and saved on OK
''' but left alone on Cancel. Shown reads the ticked ports back, Ports drives the port list, and
''' Address answers each frmSubnet that Edit opens. These are passed to Answering in the order the
''' windows appear. Reopening the main window over the same folder checks what was saved.
''' </summary>
Public Class PortSettingsTests

    ''' <summary>Opens Port Settings, reads the ticked ports with their addresses, and closes it.</summary>
    Private Function Shown(ByVal f As frmMain) As String
        Dim s As String = Nothing
        Answering(Sub() f.MenuItemDISCOVER.PerformClick(),
            Sub(w)
                Dim d As Discover = w
                s = String.Join(" ", d.ListView1.CheckedItems.Cast(Of ListViewItem).Select(Function(i) i.Text & "=" & i.SubItems(1).Text))
                d.Button2.PerformClick()
            End Sub)
        Return s
    End Function

    ''' <summary>An answer for frmSubnet: types the four parts and presses OK, then Cancel if the form stayed open.</summary>
    Private Function Address(ByVal parts() As String, Optional ByVal stayed As List(Of Boolean) = Nothing) As Action(Of Form)
        Return Sub(w)
                   Dim s As frmSubnet = w
                   ' IPSubnet is indexed from 1 to 4 while parts is indexed from 0, hence i - 1.
                   For i = 1 To 4
                       s.IPSubnet(i).Text = parts(i - 1)
                   Next
                   s.btnOK.PerformClick()
                   ' The form staying visible after OK means it refused the entry; Cancel then
                   ' closes it, so the next answer meets a new window.
                   If stayed IsNot Nothing Then stayed.Add(s.Visible)
                   If s.Visible Then s.btnCancel.PerformClick()
               End Sub
    End Function

    ''' <summary>Ticks the given ports, selects port 3 and presses Edit edits times, then Close (the list sorts ports as text).</summary>
    Private Function Ports(ByVal ticks() As String, ByVal edits As Integer) As Action(Of Form)
        Return Sub(w)
                   Dim d As Discover = w
                   ' Finds a port by its text; First throws if no port has that text.
                   Dim port = Function(t As String) d.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = t)
                   For Each t In ticks
                       port(t).Checked = True
                   Next
                   ' Edit acts on the selected port, which here is always 3.
                   port("3").Selected = True
                   For i = 1 To edits
                       d.BtnEdit.PerformClick()
                   Next
                   d.Button2.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub TicksAndAddressAreSavedAndShownAfterRestart()
        Dim dir = NewDataFolder()
        Dim f = OpenMain(dir)
        Answering(Sub() f.MenuItemDISCOVER.PerformClick(), Ports({"1", "3"}, 1), Address({"192", "168", "1", "20"}))
        Assert.Equal("1=0.0.0.0 3=192.168.1.20", Shown(f))
        f.Close()
        Dim g = OpenMain(dir)
        Assert.Equal("1=0.0.0.0 3=192.168.1.20", Shown(g))
        Dim dt As DataTable = Field(g, "dtDiscover")
        ' Rows for ports 1 to 3, ordered by COM: ticked ports 1 and 3 give Enabled 1, and port 2
        ' gives 0.
        Assert.Equal({1, 0, 1}, dt.Select("COM <= 3", "COM").Select(Function(r) CInt(r("Enabled"))))
        g.Close()
    End Sub

    <Fact>
    Public Sub EditRefusesBlankPartAndFirstPart127OrOver223()
        Dim f = OpenMain()
        Dim stayed As New List(Of Boolean)
        Dim ok = Reply(DialogResult.OK)
        ' 127 and 224 are refused as soon as the third digit is typed, and again by OK.
        Dim texts = Answering(Sub() f.MenuItemDISCOVER.PerformClick(), Ports({}, 3),
            Address({"10", "", "0", "1"}, stayed), ok, Address({"127", "0", "0", "1"}, stayed), ok, ok,
            Address({"224", "0", "0", "1"}, stayed), ok, ok)
        ' Each of the three entries left frmSubnet open after OK.
        Assert.Equal({True, True, True}, stayed)
        ' Counting answered windows from 0: 2 is the blank-part box; 4 and 5 are the two boxes for
        ' 127; 7 and 8 are the two boxes for 224.
        Assert.Equal({"Some entries are blank.", "Not a valid IP Address entry!", "Not a valid IP Address entry!"}, {texts(2), texts(4), texts(8)})
        ' With every entry refused, port 3 keeps 0.0.0.0.
        Assert.Equal("0.0.0.0", Field(f, "dtDiscover").Rows.Find(3)("IPAddress"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SettingsOkAppliesAndSavesIntervalAndOfflineCancelChangesNothing()
        Dim dir = NewDataFolder()
        Dim f = OpenMain(dir)
        Answering(Sub() f.MenuItemSetting.PerformClick(),
            Sub(w)
                Dim s As Settings = w
                ' Timing 25 becomes a 25000 ms interval on TimerScan.
                s.Timing = 25
                s.cbOnline.Checked = True
                s.BtnOK.PerformClick()
            End Sub)
        ' A checked cbOnline ticks Offline, leaves TimerScan stopped and shows Offline in the
        ' status bar.
        Assert.Equal("25000 True False Offline", String.Join(" ", f.TimerScan.Interval, f.MenuItemOffline.Checked, f.TimerScan.Enabled, f.StatusBarPanel1.Text))
        Answering(Sub() f.MenuItemSetting.PerformClick(),
            Sub(w)
                Dim s As Settings = w
                s.Timing = 5
                s.cbOnline.Checked = False
                s.BtnCancel.PerformClick()
            End Sub)
        ' Cancel leaves the interval at 25000 and Offline ticked.
        Assert.Equal("25000 True False", String.Join(" ", f.TimerScan.Interval, f.MenuItemOffline.Checked, f.TimerScan.Enabled))
        f.Close()
        Dim g = OpenMain(dir)
        ' The reopened window reads back the saved interval and offline choice.
        Assert.Equal("25000 True", String.Join(" ", g.TimerScan.Interval, g.MenuItemOffline.Checked))
        g.Close()
    End Sub
End Class
