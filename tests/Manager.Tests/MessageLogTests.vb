' Drives the message log filter dialog over thirty seeded messages. It checks each filter, paging
' through more than 25 results, saving to a separated file, printing in several jobs, and
' double-clicking a row to select its device in the main window's tree. Seeded builds the data
' with sqlite3. InDialog opens the dialog from Filter Log and runs each test's work inside it
' through Answering. Ids and Expected turn the listed and the wanted message IDs into comma-joined
' strings, so one string comparison checks both membership and order.
Imports System.IO

''' <summary>The message log filter dialog (MessageLog), opened by the main window's Filter Log.</summary>
Public Class MessageLogTests

    ''' <summary>
    ''' The main window over files holding dispenser 120, tool 902 and messages 1-30, where
    ''' message i has dispenser 100 + 10 * (i Mod 4), tool 900 + i Mod 5, severity 1 + i Mod 3,
    ''' type i Mod 7, day 1 + i Mod 6 of January 2024 and location Bay A (even i) or Line 3.
    ''' </summary>
    Private Function Seeded() As frmMain
        Dim dir = NewDataFolder()
        ' The recursive CTE yields i from 1 to 30, and each column follows the Messages table's
        ' order. The date is built as 2024-01-0 followed by 1 + i%6, which stays a single digit
        ' from 1 to 6.
        Dim sql = "INSERT INTO Dispenser([Serial Number],SN,Location) VALUES('120','12','Bay A');" &
            "INSERT INTO Tool([Serial Number],SN,Dispenser,Location) VALUES('902','90','120','Bay A');" &
            "WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i+1 FROM n WHERE i<30) INSERT INTO Messages " &
            "SELECT i,0,'5','2024-01-0'||(1+i%6)||' 00:00:00','Msg '||i,i%7,0,100+i%4*10,1+i%3,'10:00','1',900+i%5," &
            "CASE i%2 WHEN 0 THEN 'Bay A' ELSE 'Line 3' END FROM n;"
        ' The whole script goes to sqlite3 as one argument against PDM.mdb. Waiting for it lets
        ' the rows exist before OpenMain loads the window.
        Process.Start("sqlite3", String.Format("""{0}"" ""{1}""", Path.Combine(dir, "PDM.mdb"), sql)).WaitForExit()
        Return OpenMain(dir)
    End Function

    ''' <summary>Runs work on the dialog that Filter Log opens, answering any boxes it opens with answers.</summary>
    Private Function InDialog(ByVal f As frmMain, ByVal work As Action(Of MessageLog), ParamArray answers() As Action(Of Form)) As List(Of String)
        ' The work becomes the first answer, so it runs on the dialog while the dialog is modal,
        ' and the later answers take the boxes that the work opens.
        Return Answering(Sub() f.BtnMessFilt.PerformClick(), New Action(Of Form)() {Sub(x) work(x)}.Concat(answers).ToArray())
    End Function

    ''' <summary>
    ''' The first-column text of each listed row, in list order.
    ''' </summary>
    Private Function Ids(ByVal ml As MessageLog) As String
        Return String.Join(",", ml.ListViewMsgLog.Items.Cast(Of ListViewItem).Select(Function(x) x.Text))
    End Function

    ''' <summary>
    ''' Counts down from first to last, keeping what match accepts: Expected(30, 1, i Mod 4 = 2)
    ''' gives 30,26,22,18,14,10,6,2. The range has first - last + 1 items, so first must not be
    ''' below last.
    ''' </summary>
    Private Function Expected(ByVal first As Integer, ByVal last As Integer, Optional ByVal match As Func(Of Integer, Boolean) = Nothing) As String
        Return String.Join(",", Enumerable.Range(last, first - last + 1).Reverse().Where(If(match, Function(i) True)))
    End Function

    <Fact>
    Public Sub EachFilterShowsOnlyItsMessagesNewestFirst()
        Dim f = Seeded()
        Dim got As New List(Of String)
        InDialog(f, Sub(ml)
                        ' Each run checks one filter's Only button, sets its value, searches and
                        ' records the IDs, then presses Button1 again and returns to All. This way
                        ' only one filter shapes each recorded list.
                        Dim run = Sub(only As RadioButton, all As RadioButton, setup As Action)
                                      only.Checked = True : setup()
                                      ml.Button1.PerformClick() : got.Add(Ids(ml)) : ml.Button1.PerformClick()
                                      all.Checked = True
                                  End Sub
                        ' The pattern 12* matches dispenser 120, which the seed gives where i Mod
                        ' 4 = 2.
                        run(ml.rbIPOnly, ml.rbIPAll, Sub() ml.cbDispenser.Text = "12*")
                        run(ml.rbMACOnly, ml.rbMACAll, Sub() ml.cbTools.Text = "902")
                        ' Index 1 keeps severity 2, which the seed gives where i Mod 3 = 1.
                        run(ml.rbSeverityOnly, ml.rbSeverityAll, Sub() ml.cbSeverity.SelectedIndex = 1)
                        ' The pattern Bay* keeps location Bay A, which the seed gives to even i.
                        run(ml.rbLocationOnly, ml.rbLocationAll, Sub() ml.cbLocation.Text = "Bay*")
                        ' Items 4 and 5 keep message types 4 and 5, and the type is i Mod 7.
                        run(ml.rbMessageOnly, ml.rbMessageAll, Sub() Array.ForEach({4, 5}, Sub(i) ml.clbMessage.SetItemChecked(i, True)))
                        ml.DateEnd.Value = #1/2/2024#
                        ' The expected list keeps days 2 and 3 of January, that is, i Mod 6 of 1
                        ' or 2.
                        run(ml.rbDateOnly, ml.rbDateAll, Sub() ml.DateStart.Value = #1/3/2024#)
                        ml.Close()
                    End Sub)
        Assert.Equal({Expected(30, 1, Function(i) i Mod 4 = 2), Expected(30, 1, Function(i) i Mod 5 = 2),
                      Expected(30, 1, Function(i) i Mod 3 = 1), Expected(30, 1, Function(i) i Mod 2 = 0),
                      Expected(30, 1, Function(i) i Mod 7 = 4 Or i Mod 7 = 5), Expected(30, 1, Function(i) i Mod 6 = 1 Or i Mod 6 = 2)}, got)
    End Sub

    <Fact>
    Public Sub PagesThroughMoreThan25()
        Dim f = Seeded()
        Dim got As New List(Of String)
        InDialog(f, Sub(ml)
                        ' The first page holds the newest 25, IDs 30 down to 6. End shows the last
                        ' five with Next disabled, and Prev returns to 30 down to 6 with Prev
                        ' disabled.
                        ml.Button1.PerformClick() : got.Add(Ids(ml))
                        ml.BtnMsgLogEnd.PerformClick() : got.Add(Ids(ml) & " " & ml.BtnMsgLogNext.Enabled)
                        ml.BtnMsgLogPrev.PerformClick() : got.Add(Ids(ml) & " " & ml.BtnMsgLogPrev.Enabled)
                        ml.Close()
                    End Sub)
        Assert.Equal({Expected(30, 6), Expected(5, 1) & " False", Expected(30, 6) & " False"}, got)
    End Sub

    <Fact>
    Public Sub SaveWritesTheResultsSeparated()
        Dim f = Seeded()
        ' A unique temp file name, so no earlier run's file is read.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".txt")
        InDialog(f, Sub(ml)
                        ' Bay* keeps the 15 even IDs, which with one more line make the 16 lines
                        ' asserted below.
                        ml.rbLocationOnly.Checked = True : ml.cbLocation.Text = "Bay*" : ml.Button1.PerformClick()
                        ml.btnSave.PerformClick()
                        ml.Close()
                    End Sub,
                 Sub(dlg)
                     Dim boxes = dlg.Controls.OfType(Of ComboBox).ToArray()
                     ' The first box gets index 0, the tab separator that the Split below relies
                     ' on, and the second box takes the file name.
                     boxes(0).SelectedIndex = 0 : boxes(1).Text = file
                     dlg.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                 End Sub)
        Dim lines = IO.File.ReadAllLines(file)
        Assert.Equal(16, lines.Length)
        ' Message 30 traced from the seed: day 1 + 30 Mod 6 = 1, dispenser 100 + 10 * (30 Mod 4) =
        ' 120, tool 900 + 30 Mod 5 = 900, severity 1 + 30 Mod 3 = 1, and even, so Bay A.
        Assert.Equal({"30", "01/01/2024", "10:00", "120", "5", "900", "1", "Bay A", "Msg 30", "Information"}, lines(1).Split(vbTab))
    End Sub

    <Fact>
    Public Sub PrintHandsEachFourMessagesToAPrintJob()
        Dim f = Seeded()
        Dim jobs As New List(Of String)
        InDialog(f, Sub(ml)
                        ' BeginPrint records the StringToWrite of each job as it starts, and
                        ' cancelling there ends the job before any page is printed.
                        AddHandler ml.PrintDocument1.BeginPrint, Sub(s, e)
                                                                             jobs.Add(Field(ml, "StringToWrite"))
                                                                             e.Cancel = True ' no printer here
                                                                         End Sub
                        ml.rbIPOnly.Checked = True : ml.cbDispenser.Text = "12*" : ml.Button1.PerformClick()
                        ml.btnPrint.PerformClick()
                        ml.Close()
                    End Sub, Reply(DialogResult.OK))
        ' Dispenser 120 matches eight messages, 30 down to 2 in steps of four. The second job
        ' holds 14 and 10 but not 18, which puts 18 in the first job.
        Assert.Equal(2, jobs.Count)
        Assert.Contains("Message ID - 14_", jobs(1))
        Assert.Contains("Message ID - 10_", jobs(1))
        Assert.DoesNotContain("Message ID - 18_", jobs(1))
    End Sub

    <Fact>
    Public Sub DoubleClickSelectsTheDeviceAskingWhenBoth()
        Dim f = Seeded()
        Dim open As Boolean
        Dim texts = InDialog(f, Sub(ml)
                                    ml.Button1.PerformClick()
                                    ' Message 22 has dispenser 120 and tool 902 (22 Mod 5 = 2),
                                    ' both present in the seed, so the double-click has two
                                    ' devices to choose from.
                                    ml.ListViewMsgLog.Items.Cast(Of ListViewItem).First(Function(x) x.Text = "22").Selected = True
                                    ' The handler is Private, so it is called by reflection. The
                                    ' first question box is answered Cancel, and the dialog stays
                                    ' visible.
                                    CallPrivate(ml, "ListViewMsgLog_DoubleClick", ml.ListViewMsgLog, EventArgs.Empty)
                                    open = ml.Visible
                                    ' The second question box is answered Ignore, after which the
                                    ' tree's selection is tool 902 under Tools.
                                    CallPrivate(ml, "ListViewMsgLog_DoubleClick", ml.ListViewMsgLog, EventArgs.Empty)
                                End Sub, Reply(DialogResult.Cancel), Reply(DialogResult.Ignore))
        ' Three windows were answered: the dialog and one question box for each double-click.
        Assert.Equal(3, texts.Count)
        Assert.True(open)
        Assert.Equal("902", f.TreeView1.SelectedNode.Text)
        Assert.Equal("Tools", f.TreeView1.SelectedNode.Parent.Parent.Text)
    End Sub

    ''' <summary>Locations hold letters, so the location box must take them as typed.</summary>
    <Fact>
    Public Sub LocationBoxTakesLetters()
        Dim e As New KeyPressEventArgs("B"c)
        ' OnKeyPress is called directly with a letter; Handled staying False means the box lets
        ' the letter through.
        CallPrivate(New MessageLog().cbLocation, "OnKeyPress", e)
        Assert.False(e.Handled)
    End Sub
End Class
