Imports System.Collections.Concurrent

''' <summary>
''' Devices: the main window polling the stand-in dispenser (stubs/Dispenser, built with
''' the tests) over a real TCP link, each test on its own loopback address through port 1.
''' </summary>
Public Class DeviceTests

    Private device As Process
    ''' <summary>What the stand-in printed: "listening", "Connected from", "Sent " and each message.</summary>
    Private said As New ConcurrentQueue(Of String)

    ''' <summary>Starts the stand-in on address, opens the main window with port 1 enabled for it and runs job; always stops both.</summary>
    Private Sub WithDevice(ByVal address As String, ByVal job As Action(Of frmMain))
        ' Runs Dispenser.exe under mono from the test output folder, with the address as its only
        ' argument; input and output are redirected so tests can feed it codes and read what it
        ' printed.
        device = Process.Start(New ProcessStartInfo("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dispenser.exe") & " " & address) With
                               {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        ' Output lines arrive on a thread-pool thread, hence the concurrent queue; the Nothing
        ' that marks the end of the stream is dropped.
        AddHandler device.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then said.Enqueue(e.Data)
        device.BeginOutputReadLine()
        Dim f As frmMain = Nothing
        Try
            For i = 1 To 100
                If said.Count > 0 Then Exit For
                Threading.Thread.Sleep(50)
            Next
            f = OpenMain()
            ' The port is set up by editing its row, found by primary key 1, before any upkeep
            ' tick runs, so the first Link already sees it enabled with this address.
            Dim port As DataRow = Field(f, "dtDiscover").Rows.Find(1)
            port("Enabled") = 1
            port("IPAddress") = address
            job(f)
        Finally
            If f IsNot Nothing Then f.closeprogramrequest()
            device.Kill()
            device.WaitForExit()
        End Try
    End Sub

    ''' <summary>Runs the link upkeep 30 times: its 30th tick pings the port and connects.</summary>
    Private Sub Link(ByVal f As frmMain)
        ' Calling the handler directly 30 times reaches the connecting tick at once, whatever the
        ' timer's interval.
        For i = 1 To 30
            CallPrivate(f, "TimerPort_Tick", f.TimerPort, Nothing)
        Next
    End Sub

    ''' <summary>Lets the link upkeep read, once every 100 ms, until done (5 s at most).</summary>
    Private Sub Tick(ByVal f As frmMain, ByVal done As Func(Of Boolean))
        ' done is checked before each sleep, so a condition already met costs no wait; DoEvents
        ' lets work posted to the UI thread run between ticks.
        For i = 1 To 50
            If done() Then Exit For
            Threading.Thread.Sleep(100)
            CallPrivate(f, "TimerPort_Tick", f.TimerPort, Nothing)
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Yields the text of column col of each row in display order; column 0 is the item's own text.
    ''' </summary>
    Private Function Shown(ByVal lv As ListView, ByVal col As Integer) As IEnumerable(Of String)
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(col).Text)
    End Function

    <Fact>
    Public Sub OnlineFindsANewDispenserAndToolOnAnEnabledPort()
        WithDevice("127.0.0.11", Sub(f)
                                     Assert.True(f.TimerScan.Enabled)
                                     Link(f)
                                     CallPrivate(f, "TimerScan_Elapsed", f.TimerScan, Nothing)
                                     Tick(f, Function() f.ListView2.Items.Count = 2)
                                     Assert.Equal("1234567", f.TreeView1.Nodes(1).Nodes(0).Nodes(0).Text)
                                     Assert.Equal("7654321", f.TreeView1.Nodes(2).Nodes(0).Nodes(0).Text)
                                     ' Selecting Dispensers and then Tools fills ListViewDisp and
                                     ' ListViewTool in turn, which the next two checks read.
                                     f.TreeView1.SelectedNode = f.TreeView1.Nodes(1)
                                     f.TreeView1.SelectedNode = f.TreeView1.Nodes(2)
                                     Assert.Equal({"1234567"}, Shown(f.ListViewDisp, 0))
                                     Assert.Equal({"7654321"}, Shown(f.ListViewTool, 0))
                                     Dim logged = {"Dispenser 1234567 added to database.", "Tool 7654321 connected to Dispenser 1234567"}
                                     Assert.Equal(logged, Shown(f.ListView2, 8))
                                     ' Each logged line must also have been stored: both message
                                     ' adapters read the same two messages back in the same order.
                                     For Each da In {f.daMessages, f.daMessagesPWD}
                                         Dim dt As New DataTable
                                         da.Fill(dt)
                                         Assert.Equal(logged, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Message"))))
                                     Next
                                 End Sub)
    End Sub

    <Fact>
    Public Sub LaterAnswersUpdateTheShownCountsAndRefreshInfoAsksAtOnce()
        WithDevice("127.0.0.12", Sub(f)
                                     Link(f)
                                     CallPrivate(f, "TimerScan_Elapsed", f.TimerScan, Nothing)
                                     ' The Dispensers branch gains a child only once the first
                                     ' status answer has been handled.
                                     Tick(f, Function() f.TreeView1.Nodes(1).Nodes.Count > 0)
                                     f.TreeView1.SelectedNode = f.TreeView1.Nodes(1).Nodes(0).Nodes(0)
                                     Assert.Equal({"52001", "1501", "1"}, {f.Lbl1.Text, f.Lbl5.Text, f.Lbl6.Text})
                                     f.BtnRefresh.PerformClick()
                                     Tick(f, Function() f.Lbl1.Text <> "52001")
                                     Assert.Equal({"52002", "1502"}, {f.Lbl1.Text, f.Lbl5.Text})
                                 End Sub)
    End Sub

    <Fact>
    Public Sub DeviceErrorsAreLoggedWithSeverityAndMaintenanceCodesAsMaintenance()
        WithDevice("127.0.0.13", Sub(f)
                                     Link(f)
                                     device.StandardInput.WriteLine("4")
                                     device.StandardInput.WriteLine("33")
                                     Tick(f, Function() f.ListView2.Items.Count = 2)
                                     Assert.Equal({"Dispenser requires routine maintenance Critical", "Dispenser jam or Jaw Sensor error Critical"},
                                                  f.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(8).Text & " " & i.SubItems(9).Text))
                                     Dim maint As New DataTable
                                     f.daMaint.Fill(maint)
                                     Assert.Equal("Dispenser requires routine maintenance", maint.Rows.Cast(Of DataRow).Single()("Message"))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub OfflineAsksNothing()
        WithDevice("127.0.0.14", Sub(f)
                                     f.TimerScan.Interval = 500 ' Online, the scan would ask within the wait below
                                     ' Answers the "System is now Offline" message box.
                                     Answering(Sub() f.MenuItemOffline.PerformClick(), Reply(DialogResult.OK))
                                     Link(f)
                                     ' The wait is for a "Sent" line that must never come, so it
                                     ' runs the full 5 s; the link must still have connected, yet
                                     ' nothing was asked.
                                     Tick(f, Function() said.Any(Function(l) l.StartsWith("Sent")))
                                     Assert.Contains(said, Function(l) l.StartsWith("Connected from"))
                                     Assert.DoesNotContain(said, Function(l) l.StartsWith("Sent"))
                                 End Sub)
    End Sub
End Class
