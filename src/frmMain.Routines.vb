Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Characters of StringToWrite already printed; kept across PrintPage calls and reset to 0 at
    ''' the end of each job.
    ''' </summary>
    Private Offset As Integer

#Region "Email"

    ''' <summary>
    ''' Fills the e-mail dialog from the current settings and shows it modally. Its controls are
    ''' wired to the handlers in frmMain.EmailAndTcp.vb on the first call only. saveEmailChanges puts
    ''' the saved server, sender and enabled flag into force.
    ''' </summary>
    Private Sub EmailSettings()
        Static wired As Boolean
        Try
            SetupEmail()
            If Not wired Then
                AddHandler email.btnSave.Click, AddressOf saveEmailChanges
                AddHandler email.ListBoxEmail.SelectedIndexChanged, AddressOf emailSelectionChanged
                AddHandler email.btnClose.Click, AddressOf emailClose
                AddHandler email.BtnAdd.Click, AddressOf emailAdd
                AddHandler email.BtnEdit.Click, AddressOf emailEdit
                AddHandler email.BtnDelete.Click, AddressOf emailDelete
                wired = True
            End If
            email.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mails each queued message to every address whose settings mask has the bit of the message's
    ''' type, then drops it from the queue. Timer1 is enabled again for the next batch, and Timer2
    ''' closes the session once it has been idle.
    ''' </summary>
    Private Sub EmailRoutine()
        If MailInProgress Then Exit Sub
        MailInProgress = True
        Try
            If LstEmail.Items.Count <> 0 Then
                Dim MsgRow, EmailRow As DataRow
                Do While LstEmail.Items.Count <> 0
                    MsgRow = dtMessages.Rows.Find(LstEmail.Items(0))
                    If Not MsgRow Is Nothing Then
                        For Each EmailRow In dtEmail.Rows
                            If (CInt(EmailRow.Item("settings")) And CInt(2 ^ MsgRow.Item("MessageType"))) <> 0 Then
                                sendmessage(FromEmail, CStr(EmailRow.Item("email")), "", "", CStr(MsgRow.Item("Message")), _
                                    PrintStringMessages(MsgRow, Nothing, Nothing, Nothing), SMTPServer)
                            End If
                        Next
                    End If
                    LstEmail.Items.RemoveAt(0)
                Loop
                Timer2.Enabled = True
            End If
        Catch ex As Exception
        End Try
        MailInProgress = False
        Timer1.Enabled = True
    End Sub

#End Region

#Region "Print and export"

    ''' <summary>
    ''' Prints one record; either row may be Nothing. The callers have already shown PrintDialog1.
    ''' </summary>
    Private Sub PrintRoutine(ByVal DispRow As DataRow, ByVal ToolRow As DataRow)
        StringToWrite = PrintStringData(DispRow, ToolRow, Metric)
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Draws StringToWrite across as many pages as it needs, continuing at Offset.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrintTextPage(PrintDocument1, e, StringToWrite, Offset)
    End Sub

    ''' <summary>
    ''' Asks whether to export the displayed list or all messages, then writes them to a file
    ''' through ExportMessageLog.
    ''' </summary>
    Private Sub ExportMessages2()
        Try
            Dim frmEP As New ExportPanel
            frmEP.RadioButton1.Checked = True
            frmEP.Text = "Export Message Log"
            frmEP.GroupBox1.Text = "Messages to Export"
            frmEP.RadioButton1.Text = "Displayed list"
            If frmEP.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    If frmEP.RadioButton1.Checked = True Then
                        dvmessages1.RowFilter = dvMessages.RowFilter
                    ElseIf frmEP.RadioButton3.Checked = True Then
                        dvmessages1.RowFilter = "Time like '*'"
                    End If
                    ExportMessageLog(dvmessages1)
                Catch exp As Exception
                    MsgBox(getUIString("Error exporting message log."))
                End Try
            End If
            frmEP.Dispose()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
