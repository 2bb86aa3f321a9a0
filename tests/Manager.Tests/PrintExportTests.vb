' Covers printing and exporting from the main window. This includes File > Print of every record,
' the panel's Print, the tool list's Print, export of the shown or all messages, and clearing
' messages with or without an export first. RecordData seeds a dispenser with one tool and a lone
' tool, and WithMessages adds three messages through the Private AddMessageToLog. Jobs captures
' each print job's text, and SaveAs answers the save dialog. Answering hands out the answers in
' the order the boxes open.
Imports System.IO

Public Class PrintExportTests

    ''' <summary>Dispenser 1234567 with tool 7654321, and tool 7000001 with no dispenser.</summary>
    Private Function RecordData() As String
        Dim dir = NewDataFolder()
        ' The lone tool's dispenser is the text None, which its printed record shows as the
        ' dispenser serial.
        Sql(dir, "PDM", "INSERT INTO Dispenser VALUES ('1234567',1,0,10,100,'2024-01-02',0,0,0,'Bay','1234XXX','V1',1,'10:00:00',50,'7654321','PDM',90,60);" &
            "INSERT INTO Tool ([Serial Number],SN,Dispenser,Location) VALUES ('7654321','7654XXX','1234567','Bay'),('7000001','7000XXX','None','Bay');")
        Return dir
    End Function

    ''' <summary>The main window over RecordData, with messages 1 and 2 from dispenser 1234567 and 3 from another.</summary>
    Private Function WithMessages(Optional ByVal dir As String = Nothing) As frmMain
        Dim f = OpenMain(If(dir, RecordData()))
        ' Two messages come from dispenser 1234567 and one from 7777777, a serial with no record;
        ' their IDs follow call order as 1, 2 and 3.
        For Each sn In {"1234567", "1234567", "7777777"}
            CallPrivate(f, "AddMessageToLog", sn, "100", "None", "N/A", "Blocked hose", 2, 15, 0, 0, 0, 0, "Bay")
        Next
        Return f
    End Function

    ''' <summary>The text each print job hands to its pages; the job then stops, as there is no printer.</summary>
    Private Function Jobs(ByVal f As frmMain) As List(Of String)
        Dim l As New List(Of String)
        ' Cancelling in BeginPrint ends each job before it needs a printer, so the list gets one
        ' entry per job.
        AddHandler f.PrintDocument1.BeginPrint, Sub(s, e)
                                                    l.Add(Field(f, "StringToWrite"))
                                                    e.Cancel = True
                                                End Sub
        Return l
    End Function

    ''' <summary>An answer for the save dialog: file name and separator (1 tab, 2 comma, 3 space).</summary>
    Private Function SaveAs(ByVal file As String, ByVal sep As Integer) As Action(Of Form)
        Return Sub(w)
                   For Each c In w.Controls.OfType(Of ComboBox)()
                       ' The box holding a (*. pattern selects the separator by its 1-based index,
                       ' and the box that starts empty takes the file name.
                       If c.Text.Contains("(*.") Then c.SelectedIndex = sep - 1 Else If c.Text = "" Then c.Text = file
                   Next
                   w.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
               End Sub
    End Function

    Private Function NewFile() As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".txt")
    End Function

    Private Function Ids(ByVal f As frmMain) As String
        Dim dt As DataTable = Field(f, "dtMessages")
        ' The IDs are sorted, so the result does not depend on the table's row order.
        Return String.Join(",", dt.Rows.Cast(Of DataRow).Select(Function(r) r("ID")).OrderBy(Function(i) i))
    End Function

    <Fact>
    Public Sub FilePrintAllPrintsEachDispenserWithItsToolThenLoneTools()
        Dim f = OpenMain(RecordData())
        Dim printed = Jobs(f)
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(1)
        ' Two boxes answered OK give two jobs: the dispenser with its tool, then the lone tool
        ' under dispenser None.
        Answering(Sub() f.MenuItemPrint.PerformClick(), Reply(DialogResult.OK), Reply(DialogResult.OK))
        Assert.Equal(2, printed.Count)
        Assert.Contains("Dispenser Serial Number - 1234567", printed(0))
        Assert.Contains("Tool Serial Number - 7654321", printed(0))
        Assert.Contains("Dispenser Serial Number - None", printed(1))
        Assert.Contains("Tool Serial Number - 7000001", printed(1))
        f.Close()
    End Sub

    <Fact>
    Public Sub PanelPrintPrintsTheShownDevice()
        Dim f = OpenMain(RecordData())
        Dim printed = Jobs(f)
        ' This node shows tool 7654321, the only record printed.
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(1).Nodes(0).Nodes(0)
        Answering(Sub() f.btnPrint.PerformClick(), Reply(DialogResult.OK))
        Assert.Contains("Tool Serial Number - 7654321", printed.Single())
        f.Close()
    End Sub

    ''' <summary>Each selected tool of the list is printed, not the tree's selection.</summary>
    <Fact>
    Public Sub ListPrintPrintsEachSelectedTool()
        Dim f = OpenMain(RecordData())
        Dim printed = Jobs(f)
        ' With Nodes(2) selected, ListViewTool lists both tools, and all of them are selected
        ' below.
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(2)
        For Each item As ListViewItem In f.ListViewTool.Items
            item.Selected = True
        Next
        Answering(Sub() f.MenuItemPrint3.PerformClick(), Reply(DialogResult.OK), Reply(DialogResult.OK))
        ' Two jobs: lone tool 7000001 first, then the job that names dispenser 1234567.
        Assert.Equal(2, printed.Count)
        Assert.Contains("Tool Serial Number - 7000001", printed(0))
        Assert.Contains("Dispenser Serial Number - 1234567", printed(1))
        f.Close()
    End Sub

    <Fact>
    Public Sub ExportWritesTheDisplayedOrAllMessagesWithTheChosenSeparator()
        Dim f = WithMessages()
        ' The panel shown here is for tool 7654321, and its displayed messages are 1 and 2, as the
        ' export below shows.
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(1).Nodes(0).Nodes(0)
        Dim shown = NewFile(), all = NewFile()
        ' OK keeps the panel's default, the displayed messages. Separator 1 is tab, and message 2
        ' comes first.
        Answering(Sub() f.btnExport.PerformClick(), Reply(DialogResult.OK), SaveAs(shown, 1))
        Answering(Sub() f.btnExport.PerformClick(), Sub(w)
                                                         ' RadioButton3 selects all messages, and setting
                                                         ' DialogResult closes the panel without its buttons.
                                                         DirectCast(w, ExportPanel).RadioButton3.Checked = True
                                                         w.DialogResult = DialogResult.OK
                                                     End Sub, SaveAs(all, 2))
        Dim lines = File.ReadAllLines(shown)
        Assert.Equal(3, lines.Length)
        Assert.StartsWith("2" & vbTab, lines(1))
        ' All three messages plus one more line make four. Separator 2 is a comma, and message 3
        ' leads.
        Assert.Equal(4, File.ReadAllLines(all).Length)
        Assert.StartsWith("3,", File.ReadAllLines(all)(1))
        f.Close()
    End Sub

    <Fact>
    Public Sub ExportOfAnEmptyLogSaysSo()
        Dim f = OpenMain()
        ' With no messages, the second window answered is the notice.
        Dim texts = Answering(Sub() f.btnExport.PerformClick(), Reply(DialogResult.OK), Reply(DialogResult.OK))
        Assert.Equal("No messages to export!", texts(1))
        f.Close()
    End Sub

    <Fact>
    Public Sub ClearDisplayedAfterNoIsGoneAfterRestart()
        Dim dir = RecordData()
        Dim f = WithMessages(dir)
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(1).Nodes(0).Nodes(0)
        ' The panel's OK clears the displayed messages, and No answers the following question
        ' without any export.
        Answering(Sub() f.btnClear.PerformClick(), Reply(DialogResult.OK), Reply(DialogResult.No))
        f.Close()
        ' Only message 3, from the device not shown, is still there after reopening.
        Assert.Equal("3", Ids(OpenMain(dir)))
    End Sub

    <Fact>
    Public Sub ClearAllKeepsEverythingOnCancelAndExportsFirstOnYes()
        Dim dir = RecordData()
        Dim f = WithMessages(dir)
        Dim saved = NewFile()
        Dim all As Action(Of Form) = Sub(w)
                                         DirectCast(w, ExportPanel).RadioButton3.Checked = True
                                         w.DialogResult = DialogResult.OK
                                     End Sub
        ' Cancel on the question keeps all three messages.
        Answering(Sub() f.btnClear.PerformClick(), all, Reply(DialogResult.Cancel))
        Assert.Equal("1,2,3", Ids(f))
        ' Yes leads to the save dialog, answered with commas, before everything is cleared; the
        ' file gets four lines, and the reopened window finds no messages.
        Answering(Sub() f.btnClear.PerformClick(), all, Reply(DialogResult.Yes), SaveAs(saved, 2))
        Assert.Equal(4, File.ReadAllLines(saved).Length)
        f.Close()
        Assert.Equal("", Ids(OpenMain(dir)))
    End Sub
End Class
