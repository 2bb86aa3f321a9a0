' Tests the alert e-mail settings dialog and the sending of alerts. MailPrintData seeds a data
' folder by piping SQL into the sqlite3 command-line tool and supplies the answer for the address
' dialog. EmailTests builds on it with AlertData, which turns alerts on with a server, a sender
' and two addresses with their type masks, and with ListenSmtp, a loopback mail server that
' records each recipient. Dialog tests drive MailSettings through Answering, whose handlers take
' each window shown in turn and whose returned texts are checked by index; keeping settings is
' checked by reopening the main window on the same folder.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>Data set up for the e-mail, print and export tests.</summary>
Public Module MailPrintData

    ''' <summary>Runs SQL on PDM, PDM1 or PDM2 in a data folder.</summary>
    Public Sub Sql(ByVal dir As String, ByVal db As String, ByVal text As String)
        ' The file path is quoted so folders with spaces work; sqlite3 reads the statements from
        ' standard input, and closing that input ends its session before WaitForExit.
        Dim p = Process.Start(New ProcessStartInfo("sqlite3", """" & Path.Combine(dir, db & ".mdb") & """") With {.UseShellExecute = False, .RedirectStandardInput = True})
        p.StandardInput.Write(text)
        p.StandardInput.Close()
        p.WaitForExit()
    End Sub

    ''' <summary>An answer for the e-mail address dialog: types the address and closes with OK.</summary>
    Public Function AddAs(ByVal address As String) As Action(Of Form)
        ' Setting DialogResult on a modal form closes it, so the dialog returns OK with the typed
        ' address.
        Return Sub(w)
                   DirectCast(w, EmailAdd).TextBox1.Text = address
                   w.DialogResult = DialogResult.OK
               End Sub
    End Function
End Module

Public Class EmailTests

    ''' <summary>Alerts on through server; a@x.com ticks type 3 (mask 8), b@x.com type 4 (mask 16).</summary>
    Private Function AlertData(ByVal server As String) As String
        Dim dir = NewDataFolder()
        ' The third column is a bit mask of message types: type 3 is 1 << 3 = 8 and type 4 is 1 <<
        ' 4 = 16, so the first address wants only type 3.
        Sql(dir, "PDM2", "UPDATE Settings SET Setting='" & server & "' WHERE ID='SMTP'; UPDATE Settings SET Setting='pdm@x.com' WHERE ID='From';" &
            "UPDATE Settings SET Setting='1' WHERE ID='EmailEnabled'; INSERT INTO Email VALUES ('a@x.com',1,8),('b@x.com',2,16);")
        Return dir
    End Function

    ''' <summary>Logs a type-3 message (Dispenser jam or Jaw Sensor error) and lets Timer1 tick.</summary>
    Private Sub LogAndTick(ByVal f As frmMain)
        ' Logs one type-3 message, then calls Timer1_Tick directly so any mail the tick sends goes
        ' out before the checks.
        CallPrivate(f, "AddMessageToLog", "1234567", "100", "None", "N/A", "Dispenser jam", 3, 3, 0, 0, 0, 0, "Bay")
        CallPrivate(f, "Timer1_Tick", f.Timer1, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub AddedAddressesAndTicksAreKeptAfterRestart()
        Dim dir = NewDataFolder()
        Dim f = OpenMain(dir)
        Dim saveShown As New List(Of Boolean)
        Dim texts = Answering(Sub() f.MenuItemEmail.PerformClick(),
            Sub(w)
                Dim m As MailSettings = w
                ' saveShown records whether Save is enabled: false on opening, still false after
                ' Save and the adds, and true only once a tick makes an unsaved change.
                saveShown.Add(m.btnSave.Enabled)
                m.CheckBox1.Checked = True
                m.TextBoxSMTPServer.Text = "mail.x.com"
                m.TextBoxSource.Text = "pdm@x.com"
                m.btnSave.PerformClick()
                m.BtnAdd.PerformClick()
                m.BtnAdd.PerformClick()
                ' The duplicate is refused and its dialog shown again, then cancelled.
                m.BtnAdd.PerformClick()
                ' b@x.com, added last, is selected: tick type 3 as a click on its box does.
                saveShown.Add(m.btnSave.Enabled)
                ' Ticking row 3 sets bit 3, so the second address is stored with mask 8, as
                ' checked after the restart.
                m.LVMessages.Items(3).Checked = True
                saveShown.Add(m.btnSave.Enabled)
                m.btnSave.PerformClick()
                m.btnClose.PerformClick()
            End Sub, AddAs("a@x.com"), AddAs("b@x.com"), AddAs("a@x.com"), Reply(DialogResult.OK), Reply(DialogResult.Cancel))
        ' Handlers are used in order: MailSettings, the three address dialogs, OK for the
        ' duplicate's message box, then Cancel for the dialog shown again; texts(4) is that
        ' message box's text.
        Assert.Equal("E-mail address already exists.", texts(4))
        Assert.Equal({False, False, True}, saveShown)
        f.Close()

        Dim g = OpenMain(dir)
        Dim dt As DataTable = Field(g, "dtEmail")
        ' The first address was added with no ticks, so its mask stays 0.
        Assert.Equal({0, 8}, {CInt(dt.Rows.Find("a@x.com")("settings")), CInt(dt.Rows.Find("b@x.com")("settings"))})
        Assert.Equal("mail.x.com pdm@x.com True", String.Join(" ", Field(g, "SMTPServer"), Field(g, "FromEmail"), Field(g, "EmailEnabled")))
        g.Close()
    End Sub

    <Fact>
    Public Sub EditRenamesDeleteRemovesAndCloseWantsAServer()
        Dim dir = AlertData("")
        Dim f = OpenMain(dir)
        Dim stayed As Boolean
        Dim texts = Answering(Sub() f.MenuItemEmail.PerformClick(),
            Sub(w)
                Dim m As MailSettings = w
                m.ListBoxEmail.SelectedIndex = 0
                ' Edit on the first address replaces it with the answered one; Delete on the
                ' second is confirmed with Yes, leaving a single row that keeps mask 8.
                m.BtnEdit.PerformClick()
                m.ListBoxEmail.SelectedIndex = 1
                m.BtnDelete.PerformClick()
                ' With no server entered, Close shows a message and leaves the dialog open;
                ' setting Cancel afterwards is what ends it.
                m.btnClose.PerformClick()
                stayed = m.Visible
                m.DialogResult = DialogResult.Cancel
            End Sub, AddAs("c@x.com"), Reply(DialogResult.Yes), Reply(DialogResult.OK))
        Assert.True(stayed)
        Assert.Equal("SMTP Server has not been entered.", texts.Last())
        f.Close()

        ' Reopening the folder shows that both the rename and the delete were stored.
        Dim dt As DataTable = Field(OpenMain(dir), "dtEmail")
        Assert.Equal({"c@x.com"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("email"))))
        Assert.Equal(8, dt.Rows(0)("settings"))
    End Sub

    <Fact>
    Public Sub RefusedMaskOrRenameIsReportedAndNotShownAsStored()
        Dim dir = AlertData("")
        ' The trigger aborts every UPDATE on Email, so both saving a mask and renaming an address
        ' fail.
        Sql(dir, "PDM2", "CREATE TRIGGER refuse BEFORE UPDATE ON Email BEGIN SELECT RAISE(ABORT, 'refused'); END;")
        Dim f = OpenMain(dir)
        Dim afterSave As Boolean
        Dim listed As String = ""
        Dim texts = Answering(Sub() f.MenuItemEmail.PerformClick(),
            Sub(w)
                Dim m As MailSettings = w
                m.ListBoxEmail.SelectedIndex = 0
                ' Ticking row 4 would turn mask 8 into 24; after the refusal dtEmail must still
                ' hold 8 and Save stay enabled.
                m.LVMessages.Items(4).Checked = True
                m.btnSave.PerformClick()
                afterSave = m.btnSave.Enabled
                m.BtnEdit.PerformClick()
                ' After the refused rename the list must still show both old addresses.
                listed = String.Join(" ", m.ListBoxEmail.Items.Cast(Of Object))
                m.DialogResult = DialogResult.Cancel
            End Sub, Reply(DialogResult.OK), AddAs("c@x.com"), Reply(DialogResult.OK))
        Assert.True(afterSave)
        Assert.Equal({"Error saving changes.", "Error updating selected e-mail address in database."}, {texts(1), texts(3)})
        Assert.Equal("a@x.com b@x.com", listed)
        Assert.Equal(8, Field(f, "dtEmail").Rows.Find("a@x.com")("settings"))
        f.Close()
    End Sub

    ''' <summary>A minimal mail server on 127.0.0.1:25 that takes every mail and notes its recipients.</summary>
    Private Function ListenSmtp(ByVal rcpts As List(Of String)) As TcpListener
        ' Serves one client at a time on a background thread, so the listener never keeps the test
        ' process alive.
        Dim l As New TcpListener(IPAddress.Loopback, 25)
        l.Start()
        Dim t As New Threading.Thread(
            Sub()
                Try
                    Do
                        Using c = l.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                            w.WriteLine("220 test")
                            Dim line = r.ReadLine()
                            Do Until line Is Nothing
                                ' "RCPT TO:<name>" yields the recipient once the brackets and
                                ' spaces are trimmed.
                                If line.StartsWith("RCPT TO:") Then rcpts.Add(line.Substring(8).Trim("<"c, ">"c, " "c))
                                If line = "DATA" Then
                                    w.WriteLine("354 go on")
                                    ' The body is skipped up to the lone "." that ends DATA; the
                                    ' 250 below then answers the body.
                                    Do Until r.ReadLine() = "." : Loop
                                End If
                                ' Every other command gets 250; QUIT gets 221 and ends the
                                ' session, and the outer loop waits for the next client.
                                w.WriteLine(If(line = "QUIT", "221 bye", "250 ok"))
                                line = If(line = "QUIT", Nothing, r.ReadLine())
                            Loop
                        End Using
                    Loop
                Catch ex As Exception
                End Try
            End Sub) With {.IsBackground = True}
        t.Start()
        Return l
    End Function

    <Fact>
    Public Sub TickedTypeIsMailedToTheAddressesThatTickedIt()
        Dim rcpts As New List(Of String)
        Dim l = ListenSmtp(rcpts)
        Try
            Dim f = OpenMain(AlertData("127.0.0.1"))
            LogAndTick(f)
            ' Only the first address ticked type 3 (mask 8); the second wants type 4 (mask 16) and
            ' gets nothing.
            Assert.Equal({"a@x.com"}, rcpts)
            Assert.Equal(0, Field(f, "LstEmail").Items.Count)
            Assert.True(f.Timer1.Enabled And f.Timer2.Enabled)
            f.Close()
        Finally
            ' Stopping the listener makes AcceptTcpClient throw, which the empty Catch takes,
            ' ending the server thread.
            l.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SendFailureIsLogged()
        ' Nothing listens on 127.0.0.2.
        Dim f = OpenMain(AlertData("127.0.0.2"))
        ' With nothing listening the send fails, and that failure must be logged once, as type 21,
        ' for the one address whose mask matched.
        LogAndTick(f)
        Dim dt As DataTable = Field(f, "dtMessages")
        Assert.Single(dt.Select("Message = 'Error sending email to a@x.com.' AND MessageType = 21"))
        f.Close()
    End Sub
End Class
