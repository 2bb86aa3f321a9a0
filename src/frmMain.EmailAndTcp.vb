Option Strict Off
Option Explicit On

Imports System.Text
Imports System.Threading
Imports System.Net.Sockets
Imports System.IO
Imports Microsoft.VisualBasic
Imports nsoftware.IPWorks

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Email Variables"


#End Region

#Region "Email Functions"

    ''' <summary>
    ''' Sends one mail through Smtp1. The connection is opened only when Smtp1 is not already
    ''' connected, so consecutive sends reuse one session. Any failure is logged through
    ''' AddMessageToLog and never reaches the caller.
    ''' </summary>
    Private Sub sendmessage(ByVal txtFrom As String, ByVal txtTo As String, ByVal txtCC As String, _
                           ByVal txtBCC As String, ByVal txtSubject As String, ByVal txtBody As String, ByVal SMTPSrvr As String)

        Try
            With Smtp1
                .From = txtFrom.Trim
                .SendTo = txtTo.Trim
                .Cc = txtCC.Trim
                .BCc = txtBCC.Trim
                .Subject = txtSubject.Trim
                ' Only From, SendTo, Cc, BCc and Subject are trimmed; the body is sent as given.
                .MessageText = txtBody.ToString
                .Timeout = SNMPTimeoutValue
            End With
            ' MailServer is assigned only when a new connection is opened, so a change to
            ' SMTPServer takes effect after the session is closed; saveEmailChanges closes it when
            ' the server text changes.
            If Smtp1.Connected = False Then
                Smtp1.MailServer = SMTPSrvr
                Smtp1.Connect()
            End If
            Smtp1.Send()
            Timer2.Enabled = False
        Catch ex As Exception
            AddMessageToLog("None", "N/A", "None", "N/A", getUIString("Error sending email to") & " " & txtTo.Trim & ".", 2, 21, 0, 0, 0, 0, "N/A")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the server, sender and enabled flag to dtSettings and saves them through
    ''' SaveSettingChanges. It then packs the checked message types of the displayed address into a
    ''' bit mask and writes that mask to the database. If anything throws, the adapter update
    ''' included, pending changes in both tables are rejected.
    ''' </summary>
    Private Sub saveEmailChanges(ByVal sender As Object, ByVal e As System.EventArgs)
        'saves setting changes to the database

        Dim EmailRow As DataRow
        Dim x As Integer
        Dim settingValue As Integer
        Dim mult As Integer
        Try
            'Disconnects the control if a new SMTP Server is being used
            If Not Trim(email.TextBoxSMTPServer.Text) = SMTPServer Then
                ' Waits for the old session to close before the new server name is stored.
                ' DoEvents keeps the form responsive while Smtp1 reports disconnection.
                If Smtp1.Connected Then
                    Smtp1.Disconnect()
                    While Smtp1.Connected
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    Timer2.Enabled = False
                End If
            End If

            'Sets new values
            SMTPServer = Trim(email.TextBoxSMTPServer.Text)
            FromEmail = Trim(email.TextBoxSource.Text)
            EmailEnabled = email.CheckBox1.Checked


            'Updates settings in the datatable
            dtSettings.Rows.Find("SMTP").Item("Setting") = SMTPServer
            ' Find returns Nothing if a key row is missing; the resulting exception lands in the
            ' outer Catch, which rejects the changes.
            dtSettings.Rows.Find("From").Item("Setting") = FromEmail
            If EmailEnabled = True Then
                dtSettings.Rows.Find("EmailEnabled").Item("Setting") = "1"
            Else
                dtSettings.Rows.Find("EmailEnabled").Item("Setting") = "0"
            End If

            ' Settings are saved before the address mask, so a later failure in the mask update
            ' does not undo them.
            SaveSettingChanges()

            'Update datatable if necessary
            If lastEmailSelection >= 0 Then
                'GET SETTING VALUE TO SAVE
                settingValue = 0
                mult = 0
                ' Item x contributes bit 2^x. With items 0 and 2 checked, settingValue becomes 1
                ' Or 4 = 5.
                For x = 0 To email.LVMessages.Items.Count - 1
                    mult = 2 ^ x
                    If email.LVMessages.Items(x).Checked = True Then
                        settingValue = settingValue Or mult
                    End If
                Next
                ' lastEmailSelection still points at the address whose checks are on screen.
                ' emailSelectionChanged relies on this when it calls this method before moving to
                ' the new selection.
                EmailRow = dtEmail.Rows.Find(email.ListBoxEmail.Items(lastEmailSelection))
                If Not EmailRow Is Nothing Then
                    EmailRow.Item("settings") = settingValue
                    ' An adapter error is passed on to the outer Catch, which reports it and
                    ' leaves the save button enabled.
                    Monitor.Enter(dsdisp)
                    Try
                        daEmail.Update(dtEmail)
                        dtEmail.AcceptChanges()
                    Catch ex As Exception
                        Throw
                    Finally
                        Monitor.Exit(dsdisp)
                    End Try
                Else
                    MsgBox(getUIString("Error finding e-mail settings in database."), MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
                End If
            End If

            'Disables save button
            email.btnSave.Enabled = False

        Catch ex As Exception
            MsgBox(getUIString("Error saving changes."), MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
            dtSettings.RejectChanges()
            dtEmail.RejectChanges()
        End Try

    End Sub

    ''' <summary>
    ''' Loads the stored mask of the newly selected address into the list view checks. It first
    ''' offers to save the previous address's changes, which works because lastEmailSelection is
    ''' updated only after that prompt.
    ''' </summary>
    Private Sub emailSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'changes displayed settings based on selection

        Dim settingValue As Integer
        Dim mult As Integer
        Dim x As Integer
        Dim EmailRow As DataRow

        Try
            'Enables listview
            email.LVMessages.Enabled = True
            email.LVMessages.ForeColor = SystemColors.WindowText

            'Checks if current selection needs to be saved
            If email.btnSave.Enabled Then
                If MsgBox(getUIString("Save changes?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                    saveEmailChanges(sender, e)
                End If
            End If

            'Updates setting values
            x = email.ListBoxEmail.SelectedIndices(0)
            lastEmailSelection = x
            EmailRow = dtEmail.Rows.Find(email.ListBoxEmail.Items(x))
            If Not EmailRow Is Nothing Then
                ' Reverses the packing in saveEmailChanges. A mask of 5 checks items 0 and 2 and
                ' clears the rest.
                settingValue = CInt(EmailRow.Item("settings"))

                'GET SETTING VALUE TO SAVE
                For x = 0 To email.LVMessages.Items.Count - 1
                    mult = 2 ^ x
                    mult = settingValue And mult
                    ' Under Option Strict Off, any nonzero result of the And counts as True.
                    If mult Then
                        email.LVMessages.Items(x).Checked = True
                    Else
                        email.LVMessages.Items(x).Checked = False
                    End If
                Next

                'Disables save button
                email.btnSave.Enabled = False
            Else
                MsgBox(getUIString("Error retrieving e-mail settings."), MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the settings dialog. While e-mail is enabled, an empty server or sender keeps the
    ''' dialog open; with e-mail disabled, both may be left blank.
    ''' </summary>
    Private Sub emailClose(ByVal sender As Object, ByVal e As System.EventArgs)
        'closes email settings form
        Try
            If Trim(email.TextBoxSMTPServer.Text) = "" And email.CheckBox1.Checked = True Then
                MsgBox(getUIString("SMTP Server has not been entered."), MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            If Trim(email.TextBoxSource.Text) = "" And email.CheckBox1.Checked = True Then
                MsgBox(getUIString("The source e-mail address has not been entered."), MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            'Save settings if necessary
            If email.btnSave.Enabled Then
                If MsgBox(getUIString("Save changes?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                    saveEmailChanges(sender, e)
                End If
            End If

            email.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the add dialog until an address is stored or the user cancels. A duplicate address or
    ''' a failed add shows a message and reopens the dialog; any result other than OK or Cancel also
    ''' reopens it.
    ''' </summary>
    Private Sub emailAdd(ByVal sender As Object, ByVal e As System.EventArgs)
        'adds an email to the database

        Dim done As Boolean
        Dim EmailRow As DataRow
        Dim AddDlg As New EmailAdd

        Try
            Do
                AddDlg.ShowDialog()
                If AddDlg.DialogResult = Windows.Forms.DialogResult.OK Then
                    'Add email
                    EmailRow = dtEmail.Rows.Find(Trim(AddDlg.TextBox1.Text))
                    If EmailRow Is Nothing Then
                        Try
                            EmailRow = dtEmail.NewRow
                            MaxEmailID = MaxEmailID + 1
                            EmailRow.Item("email") = Trim(AddDlg.TextBox1.Text)
                            ' A new address starts with mask 0, meaning no message types are
                            ' selected.
                            EmailRow.Item("settings") = 0
                            EmailRow.Item("ID") = MaxEmailID
                            dtEmail.Rows.Add(EmailRow)
                            Monitor.Enter(dsdisp)
                            Try
                                daEmail.Update(dtEmail)
                                dtEmail.AcceptChanges()
                            Catch ex As Exception
                                MsgBox(getUIString("Error adding e-mail address."), MsgBoxStyle.OkOnly)
                            Finally
                                Monitor.Exit(dsdisp)
                            End Try

                            ' The address is added to the list box and selected even when the
                            ' adapter update failed, and the loop ends either way.
                            email.ListBoxEmail.Items.Add(EmailRow.Item("email"))
                            email.ListBoxEmail.SelectedItem = EmailRow.Item("email")
                            done = True
                        Catch ex As Exception
                            MsgBox(getUIString("Error adding e-mail address."), MsgBoxStyle.OkOnly)
                        End Try
                    Else
                        MsgBox(getUIString("E-mail address already exists."), MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
                    End If
                ElseIf AddDlg.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    'User Cancled
                    done = True
                End If
            Loop Until done
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Renames the selected address in place, keeping its ID and mask. A new address that matches
    ''' another row is refused, and saving the unchanged address just closes the loop.
    ''' </summary>
    Private Sub emailEdit(ByVal sender As Object, ByVal e As System.EventArgs)
        'Allows users to edit email addresses
        Dim done As Boolean
        Dim EmailRow As DataRow
        Dim AddDlg As New EmailAdd
        Dim tempRow As DataRow

        Try
            'Checks if item is selected
            If email.ListBoxEmail.SelectedItems.Count = 0 Then
                MsgBox(getUIString("Please make a selection."), MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            'Edits selected email address
            EmailRow = dtEmail.Rows.Find(email.ListBoxEmail.Items(email.ListBoxEmail.SelectedIndices(0)))
            If EmailRow Is Nothing Then
                MsgBox(getUIString("Cannot find selected E-mail address in database."), MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
            Else
                Try
                    Do
                        AddDlg.BtnApply.Text = getUIString("Save")
                        AddDlg.Text = getUIString("Edit E-mail Address")
                        AddDlg.TextBox1.Text = CStr(EmailRow.Item("email"))
                        AddDlg.ShowDialog()
                        If AddDlg.DialogResult = Windows.Forms.DialogResult.OK Then
                            'Save Revised Email
                            tempRow = dtEmail.Rows.Find(Trim(AddDlg.TextBox1.Text))
                            If tempRow Is Nothing Then
                                EmailRow.Item("email") = Trim(AddDlg.TextBox1.Text)
                                'Update database
                                Monitor.Enter(dsdisp)
                                Try
                                    daEmail.Update(dtEmail)
                                    dtEmail.AcceptChanges()
                                Catch ex As Exception
                                    ' The old address is kept on screen, and the error is reported below.
                                    dtEmail.RejectChanges()
                                    Throw
                                Finally
                                    Monitor.Exit(dsdisp)
                                End Try
                                done = True
                            ElseIf Trim(AddDlg.TextBox1.Text) <> EmailRow.Item("email") Then
                                MsgBox(getUIString("E-mail address already exists."), MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
                            Else
                                'Saved with no change
                                done = True
                            End If
                        ElseIf AddDlg.DialogResult = Windows.Forms.DialogResult.Cancel Then
                            'User Cancled
                            done = True
                        End If
                    Loop Until done
                Catch ex As Exception
                    MsgBox(getUIString("Error updating selected e-mail address in database."), MsgBoxStyle.OkOnly)
                End Try
            End If
            'Update DISPLAY
            SetupEmail()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then removes the selected address row and its mask from the table and
    ''' the database, and rebuilds the list.
    ''' </summary>
    Private Sub emailDelete(ByVal sender As Object, ByVal e As System.EventArgs)
        'Deletes email address
        Dim x As DataRow
        Try
            'checks if any item is selected
            If email.ListBoxEmail.SelectedItems.Count = 0 Then
                MsgBox(getUIString("Please make a selection."), MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            If MsgBox(getUIString("Are you sure you want to delete this e-mail address?"), MsgBoxStyle.YesNo, getUIString("Are you sure?")) = MsgBoxResult.Yes Then
                x = dtEmail.Rows.Find(email.ListBoxEmail.Items(email.ListBoxEmail.SelectedIndices(0)))
                If Not x Is Nothing Then
                    Try
                        'Deletes row
                        x.Delete()
                        Monitor.Enter(dsdisp)
                        Try
                            daEmail.Update(dtEmail)
                            dtEmail.AcceptChanges()
                        Catch ex As Exception
                            MsgBox(getUIString("Error removing selected e-mail address from database."), MsgBoxStyle.OkOnly)
                        Finally
                            Monitor.Exit(dsdisp)
                        End Try
                    Catch ex As Exception
                        MsgBox(getUIString("Error removing selected e-mail address from database."), MsgBoxStyle.OkOnly)
                    End Try
                Else
                    MsgBox(getUIString("Cannot find selected E-mail address in database."), MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
                End If
                'UPDATE DISPLAY
                SetupEmail()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the dialog from the in-memory tables and fields rather than from the database. It
    ''' leaves no address selected, so the message-type list stays disabled until
    ''' emailSelectionChanged runs.
    ''' </summary>
    Private Sub SetupEmail()
        'sets up email dialog box

        Dim EmailRow As DataRow
        Dim x As Integer

        Try

            'Populates email listbox
            email.ListBoxEmail.BeginUpdate()
            email.ListBoxEmail.Items.Clear()

            lastEmailSelection = -3

            'Disables listview
            email.LVMessages.Enabled = False
            email.LVMessages.ForeColor = SystemColors.InactiveBorder

            MaxEmailID = 0

            If dtEmail.Rows.Count <> 0 Then
                For Each EmailRow In dtEmail.Rows
                    email.ListBoxEmail.Items.Add(EmailRow.Item("email"))
                    ' The comparison is late-bound under Option Strict Off, so ID values of any
                    ' numeric type are compared as numbers.
                    If EmailRow.Item("ID") > MaxEmailID Then
                        MaxEmailID = CInt(EmailRow.Item("ID"))
                    End If
                Next
            End If
            For x = 0 To email.LVMessages.Items.Count - 1
                email.LVMessages.Items(x).Checked = False
            Next

            email.ListBoxEmail.EndUpdate()

            'Sets CheckMark to match preference
            email.CheckBox1.Checked = EmailEnabled

            email.TextBoxSMTPServer.Text = SMTPServer
            email.TextBoxSource.Text = FromEmail

            ' Filling the controls can enable the save button through their change handlers, so it
            ' is reset last.
            email.btnSave.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disconnects an open SMTP session and then turns itself off, so each enabling gives at most
    ''' one tick. The loop pumps both Smtp1's events and the form's events until the component
    ''' reports disconnection.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            If Smtp1.Connected Then
                Smtp1.Disconnect()
                While Smtp1.Connected
                    Smtp1.DoEvents()
                    System.Windows.Forms.Application.DoEvents()
                End While
            End If
        Catch ex As Exception
        End Try
        Timer2.Enabled = False
    End Sub

#End Region
#Region "Alarms myTCP Functions"
    ''' <summary>
    ''' Turned off before EmailRoutine runs, so no further tick arrives until Timer1 is enabled
    ''' again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        EmailRoutine()
    End Sub
    'Sets the remote host and port of the alarm connection
    Private Function SetupConnection(ByVal szDestinationAddress As String, ByVal portnumber As Integer)
        ' The address is kept in l_DestinationAddress as well as on the slot. Errors, such as an
        ' empty slot or an index outside VCom, are swallowed.
        l_DestinationAddress = szDestinationAddress
        Try
            VCom(portnumber).RemoteHost = l_DestinationAddress
            VCom(portnumber).RemotePort = SOCKET_PORT_REMOTE
        Catch ex As Exception
        End Try
    End Function

    ' Connects to Alarm-device
    Private Sub bConnect_Click(ByVal portnumber As Integer)
        ' All members are called late-bound on Object, so a slot of the wrong type fails only at
        ' run time and is swallowed here. A slot whose State is not sckClosed is closed before the
        ' new Connect.
        Try
            If Not VCom(portnumber).State = sckClosed Then
                VCom(portnumber).Close()
            End If

            ' initiate connection 
            VCom(portnumber).Connect()

            ' Spins while the clock is within the last five seconds before midnight.
            ' DateAndTime.Timer counts seconds since midnight and resets to 0, so a deadline
            ' computed then would lie beyond a value the timer can reach.
            Do
            Loop While TimeOfDay >= #11:59:55 PM#
            ' time out - 5 sec
            Dim t2 As Double = DateAndTime.Timer + TIMEOUT_CONNECTION  ' get initial time

            ' Waits up to TIMEOUT_CONNECTION seconds while the slot's State stays sckConnecting,
            ' pumping UI events. The method returns after that time whether or not the state has
            ' changed.
            While (VCom(portnumber).State = sckConnecting) And ((DateAndTime.Timer) < t2)
                Application.DoEvents()
            End While
        Catch ex As Exception
        End Try
    End Sub

    'When device sends a message to the Server this function is employed to get data message from the buffer
    Private Sub WinsockConnection_DataArrival(ByVal portnumber As Integer)
        ' Reads at most 9600 characters from the slot into a space-filled string. That string is
        ' passed to WriteMessage at full buffer length, with False, for the same slot.
        Try
            ' Buffer variable
            Dim bufTemp As String = Space(9600)

            ' get incoming data into buffer variable
            VCom(portnumber).GetData(bufTemp, vbString, 9600)

            ' Add to Rx buffer until previous thread is startedthe event will be fired
            WriteMessage(bufTemp, False, portnumber)
        Catch ex As Exception
        End Try
    End Sub

    'Makes connection
    Private Sub OpenClient(ByVal szDestinationAddress As String, ByVal portnumber As Integer)
        ' Any connection still open or active in the slot is closed before a new MyTCPClient
        ' replaces it. Errors from the close are ignored, so the new connection is attempted
        ' anyway.
        Try
            ' Check whether the connection is still open in case its closed 
            If (VCom(portnumber).isconnected = True) Or VCom(portnumber).isactive = True Then
                'Close the connection
                VCom(portnumber).close()
            End If
        Catch ex As Exception
        End Try

        ' Connect to a TcpServer 
        Try
            ' If the constructor throws, the slot keeps its old object and stream(portnumber)
            ' keeps its old value. All three catch blocks are empty.
            VCom(portnumber) = New MyTCPClient(szDestinationAddress, SOCKET_PORT_REMOTE)

            ' Get a stream object for reading and writing
            stream(portnumber) = VCom(portnumber).GetStream()
        Catch e As ArgumentNullException
        Catch e As SocketException
        Catch e As Exception
        End Try
    End Sub

    ' Retrieve the buffer and message from the client or Server
    Private Sub GetInfoClient(ByVal portnumber As Integer)
        ' Makes one non-blocking read: it reads only when DataAvailable is True. Otherwise it
        ' passes an empty string to WriteMessage.
        Try
            'Data buffer is Set to 9601
            Dim buf = New [Byte](9600) {}
            Dim szrecvData As String = String.Empty

            ' Read the first batch of the TcpClient 
            If stream(portnumber).CanRead And stream(portnumber).DataAvailable Then
                Dim numBytesRead As Integer = stream(portnumber).Read(buf, 0, buf.Length)
                ' ASCII decoding turns each byte above 127 into "?".
                szrecvData = System.Text.Encoding.ASCII.GetString(buf, 0, numBytesRead)
            End If

            ' Add to Rx buffer until previous thread is started the event will be fired                 
            WriteMessage(szrecvData, False, portnumber)  'Extract message

        Catch e As ArgumentNullException
        Catch e As SocketException
        Catch e As Exception
        End Try
    End Sub

    'Function to use when we want to close the connection
    Private Sub CloseClient(ByVal portnumber As Integer)
        ' The slot is closed before its stream. An exception from the first Close skips the stream
        ' Close.
        Try
            VCom(portnumber).Close()
            stream(portnumber).Close()
        Catch e As Exception
        End Try
    End Sub

    'Sends a request to the device
    Private Sub SendRequestClient(ByVal portnumber As Integer)

        ' Translate the passed message into ASCII and store it as a Byte array.
        Try
            ' The request is the single ASCII byte for "I". It is written only when the slot's
            ' stream reports CanWrite.
            Dim msg As [Byte]() = System.Text.Encoding.ASCII.GetBytes("I")

            ' Send the message to the connected TcpServer. 
            If stream(portnumber).CanWrite Then
                stream(portnumber).Write(msg, 0, msg.Length)
            End If
        Catch e As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens a blocking TCP connection to port SOCKET_PORT_REMOTE and sends the message as ASCII.
    ''' It prints the first reply batch to the console, closes the client, and then waits on
    ''' Console.Read before returning. Being Shared, it touches none of the form's connection slots.
    ''' </summary>
    Public Shared Sub Connect(ByVal server As [String], ByVal message As [String])
        Try
            ' Create a TcpClient.
            ' Note, for this client to work you need to have a TcpServer 
            ' connected to the same address as specified by the client and on the port
            ' that the client is connecting connecting to.
            ' Port: SOCKET_PORT_REMOTE
            Dim port As Int32 = SOCKET_PORT_REMOTE
            ' The TcpClient constructor resolves the name and connects before returning; failure
            ' raises the SocketException caught below.
            Dim client As New TcpClient(server, port)

            ' Translate the passed message into ASCII and store it as a Byte array.
            Dim data As [Byte]() = System.Text.Encoding.ASCII.GetBytes(message)

            ' Get a client stream for reading and writing. 
            Dim stream As NetworkStream = client.GetStream()

            ' Send the message to the connected TcpServer. 
            stream.Write(data, 0, data.Length)

            ' The message is written before anything is read, so the reply printed below is
            ' whatever arrives first after sending.
            Console.WriteLine("Sent: {0}", message)

            ' Receive the TcpServer.response.

            ' Buffer to store the response bytes.
            data = New [Byte](256) {}

            ' String to store the response ASCII representation.
            Dim responseData As [String] = [String].Empty

            ' Read the first batch of the TcpServer response bytes.
            Dim bytes As Int32 = stream.Read(data, 0, data.Length)
            ' A single Read may return only part of a longer reply. The buffer from New Byte(256)
            ' holds 257 bytes.
            responseData = System.Text.Encoding.ASCII.GetString(data, 0, bytes)
            Console.WriteLine("Received: {0}", responseData)

            ' Close everything.
            client.Close()
        Catch e As ArgumentNullException
            ' Only ArgumentNullException and SocketException are caught here; other exceptions,
            ' for example from the stream, leave the method.
            Console.WriteLine("ArgumentNullException: {0}", e)
        Catch e As SocketException
            Console.WriteLine("SocketException: {0}", e)
        End Try

        ' Reached after success or a caught error, so the method always waits for console input
        ' before returning.
        Console.WriteLine(ControlChars.Cr + " Press Enter to continue...")
        Console.Read()
    End Sub

#End Region

End Class
