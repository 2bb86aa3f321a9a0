Option Explicit On

Module Module1
    <STAThread()>
    Public Sub main()
        ' The splash form stays visible through the startup wait and the registry reads. Every
        ' exit path below hides and disposes it before showing a message box or the main window;
        ' the one exception is the client branch, which hides it early so the folder dialog is not
        ' covered.
        Dim splashForm As splash = New splash()
        splashForm.Visible = True
        Try
            ' This empty loop spins for as long as the clock reads 11:59:55 PM or later, and stops
            ' once midnight passes. Timer counts seconds since midnight and resets to zero, so
            ' without this loop the three-second deadline below could straddle midnight. Timer
            ' would then never reach endTime. For example, starting at 86398 gives endTime 86401.
            Do
            Loop While TimeOfDay >= #11:59:55 PM#
            Dim ClientApp As Boolean
            Dim currentDir, curdirdb As String
            Dim DoneBrowse As Boolean
            ' The loop holds startup for about three seconds while pumping messages, so the splash
            ' form keeps painting. Timer + 3.0 is the deadline, in seconds since midnight.
            Dim endTime As Double = DateAndTime.Timer + 3.0
            While DateAndTime.Timer < endTime
                Application.DoEvents()
            End While
            Try
                ' Reads the Client value from the LocalMachine key (choice 2). A missing key or
                ' value comes back as "". Converting "" to Boolean throws, and the catch then
                ' leaves ClientApp False.
                ClientApp = LoadSetting(2, "Client")
            Catch ex As Exception
                ClientApp = False
            End Try
            ' A non-client install takes both the program folder and the database folder from the
            ' current working directory. It never browses, and it relies on the checks further
            ' down to report missing files.
            If ClientApp = False Then
                currentDir = CurDir()
                curdirdb = CurDir()
            Else
                DoneBrowse = False
                currentDir = CurDir()
                ' A client install reads the saved database folder from the CurrentUser key
                ' (choice 1). This is the same key SetSetting writes to, so a folder confirmed on
                ' an earlier run is reused without asking again.
                curdirdb = LoadSetting(1, "Database Location")
                ' The splash is hidden before any folder dialog or error box appears, so it does
                ' not cover them.
                splashForm.Visible = False
                ' Each pass validates curdirdb. Every failure resets curdirdb to "", which makes
                ' the next pass open the folder dialog. The loop therefore exits only after a
                ' valid folder is confirmed, or when the user cancels and the process ends.
                Do
                    If curdirdb = "" Then
                        Dim fd As New FolderBrowserDialog()
                        fd.Description = getUIString("Please select the folder containing the database files.  You may need to contact your Network Administrator for this information.")
                        fd.ShowNewFolderButton = False
                        fd.ShowDialog()
                        ' Cancelling the dialog leaves SelectedPath empty. End then stops the
                        ' whole application at once, and the line after it is not reached.
                        If fd.SelectedPath <> "" Then
                            curdirdb = fd.SelectedPath
                        Else
                            End
                        End If
                        fd.Dispose()
                    End If
                    ' Dir with vbDirectory returns a non-empty name only when the folder exists.
                    ' The three database files are then checked in the order PDM2, PDM1, PDM. All
                    ' three must be present before the folder is accepted.
                    If Dir(curdirdb, vbDirectory) <> "" Then
                        If Dir(curdirdb & "\PDM2.mdb") <> "" Then
                            If Dir(curdirdb & "\PDM1.mdb") <> "" Then
                                If Dir(curdirdb & "\PDM.mdb") <> "" Then
                                    DoneBrowse = True
                                    ' Only a folder that passed every check is saved, under
                                    ' CurrentUser. This is what lets later runs skip the dialog.
                                    SetSetting("Database Location", curdirdb)
                                Else
                                    MsgBox("Database files " & getUIString("not found") & ".", MsgBoxStyle.Critical, "")
                                    ' Clearing the path sends the next loop pass back to the
                                    ' folder dialog, instead of retrying the same bad folder.
                                    curdirdb = ""
                                End If
                            Else
                                MsgBox("Database files " & getUIString("not found") & ".", MsgBoxStyle.Critical, "")
                                curdirdb = ""
                            End If
                        Else
                            MsgBox("Database files " & getUIString("not found") & ".", MsgBoxStyle.Critical, "")
                            curdirdb = ""
                        End If
                    Else
                        MsgBox(getUIString("Database files not found."), MsgBoxStyle.Critical, "")
                        curdirdb = ""
                    End If
                Loop While DoneBrowse = False
            End If

            Dim frMain As frmMain
            Try
                ' The database files are checked again here, because the non-client branch never
                ' checked them. After that, the two IPWorks libraries are required in the program
                ' folder, not in the database folder. The first missing item is the only one
                ' reported.
                If Dir(curdirdb & "\PDM2.mdb") <> "" Then
                    If Dir(curdirdb & "\PDM1.mdb") <> "" Then
                        If Dir(curdirdb & "\PDM.mdb") <> "" Then
                            If Dir(currentDir & "\nsoftware.System.dll") <> "" Then
                                If Dir(currentDir & "\nsoftware.IPWorks.dll") <> "" Then
                                    ' The main form is created only after all five files are
                                    ' found. Every failure branch instead shows a message naming
                                    ' the first missing file and falls through to End.
                                    frMain = New frmMain()
                                    splashForm.Visible = False
                                    splashForm.Dispose()
                                    ' These three values are set before ShowDialog, so they
                                    ' already hold the startup results when the form is shown.
                                    frMain.ClientApp = ClientApp
                                    frMain.CurrentDirectory = currentDir
                                    frMain.CurrentDirectoryDB = curdirdb
                                    ' ShowDialog blocks until the main window closes. Control then
                                    ' returns here, the form is disposed, and the End after the
                                    ' outer Try terminates the process.
                                    frMain.ShowDialog()
                                    frMain.Dispose()
                                Else
                                    ' Each failure branch hides and disposes the splash before the
                                    ' message box, so the message is the only window left showing.
                                    splashForm.Visible = False
                                    splashForm.Dispose()
                                    MsgBox("nsoftware.IPWorks.dll " & getUIString("not found") & ".", MsgBoxStyle.Critical, "")
                                End If
                            Else
                                splashForm.Visible = False
                                splashForm.Dispose()
                                MsgBox("nsoftware.System.dll " & getUIString("not found") & ".", MsgBoxStyle.Critical, "")
                            End If
                        Else
                            splashForm.Visible = False
                            splashForm.Dispose()
                            MsgBox("PDM.mdb " & getUIString("not found") & ".", MsgBoxStyle.Critical, "")
                        End If

                    Else
                        splashForm.Visible = False
                        splashForm.Dispose()
                        MsgBox("PDM1.mdb " & getUIString("not found") & ".", MsgBoxStyle.Critical, "")
                    End If
                Else
                    splashForm.Visible = False
                    splashForm.Dispose()
                    MsgBox("PDM2.mdb " & getUIString("not found") & ".", MsgBoxStyle.Critical, "")
                End If
            Catch ex As Exception
                MsgBox("Fatal Error.", MsgBoxStyle.OkOnly, "")
            End Try
        Catch ex As Exception
            ' The inner Try reports anything thrown while checking files or running the main
            ' form. Failures outside it reach this catch, such as those in the wait, the
            ' settings reads or the browse loop.
            MsgBox("Fatal Error.", MsgBoxStyle.OkOnly, "")
        End Try
        End
    End Sub
    ''' <summary>
    ''' Returns its argument unchanged. Every user-visible label and message in this module passes
    ''' through it, so a change here changes all of them at once.
    ''' </summary>
    Public Function getUIString(ByVal UIString As String) As String
        Return UIString
    End Function
    ''' <summary>
    ''' Maps a stored severity code to a word. 1 gives Information, 2 gives Warning, 3 gives
    ''' Critical, and any other value, including 0 or a negative number, gives Undefined.
    ''' </summary>
    Public Function MsgSeverity(ByVal severity As Integer) As String
        Select Case severity
            Case 1
                Return "Information"
            Case 2
                Return "Warning"
            Case 3
                Return "Critical"
            Case Else
                Return "Undefined"
        End Select
    End Function
    ''' <summary>
    ''' Maps a record type code to its display word. 1 gives Dispenser, 2 gives Tool, and every
    ''' other value gives Undefined.
    ''' </summary>
    Public Function ToolType(ByVal num As Integer) As String
        Select Case num
            Case 1
                Return "Dispenser"
            Case 2
                Return "Tool"
            Case Else
                Return "Undefined"
        End Select
    End Function
    ''' <summary>
    ''' Only 0 means OFFLINE. Every other value, negatives included, reads as OK.
    ''' </summary>
    Public Function StatusText(ByVal num As Integer) As String
        Select Case num
            Case 0
                Return "OFFLINE"
            Case Else
                Return "OK"
        End Select
    End Function
    ''' <summary>
    ''' Only 0 means No. Any non-zero value reads as Yes.
    ''' </summary>
    Public Function CheckedText(ByVal num As Integer) As String
        Select Case num
            Case 0
                Return "No"
            Case Else
                Return "Yes"
        End Select
    End Function
    ''' <summary>
    ''' Converts a whole-PSI reading for display. Multiplying by 0.689476 gives tenths of a bar,
    ''' which is then rounded by the assignment to Integer and divided by 10. For example, 100 PSI
    ''' gives 68.9476, which rounds to 69 and shows as 6.9 bar, so metric output always has one
    ''' decimal place at most.
    ''' </summary>
    Public Function ShowUnits(ByVal pressure As Integer, ByVal Metric As Boolean) As String
        If Metric = False Then
            Return pressure.ToString & " PSI"
        Else
            Dim tempinfo As Integer = pressure * 0.689476
            Return (tempinfo / 10.0).ToString & " bar"
        End If
    End Function
    ''' <summary>
    ''' Returns the date part of a date-time value as text. The Date is converted to a string using
    ''' the current culture, then split at the first space only, and the first piece is kept. For
    ''' example, a value shown as "3/4/2020 10:15:00 AM" becomes "3/4/2020".
    ''' </summary>
    Public Function ParseDate(ByVal Incoming As Date) As String
        Try
            Dim tempdate() As String = Split(Incoming, " ", 2)
            If tempdate.Length > 0 Then
                Return tempdate(0)
            Else
                Return Incoming
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Cleans the string in place through ByRef. The input is trimmed, then backslash, apostrophe,
    ''' asterisk, slash and percent are removed, and commas become spaces. For example, " O'Brien,
    ''' A/B " becomes "OBrien  AB".
    ''' </summary>
    Public Sub ParseString(ByRef Incoming As String)
        Try
            Incoming = Trim(Incoming)
            Incoming = Incoming.Replace("\", "")
            Incoming = Incoming.Replace("'", "")
            Incoming = Incoming.Replace("*", "")
            Incoming = Incoming.Replace(",", " ")
            Incoming = Incoming.Replace("/", "")
            Incoming = Incoming.Replace("%", "")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a plain-text report of one dispenser row and one tool row, either of which may be
    ''' Nothing. The labels are padded so that every colon falls in the same column, which lines the
    ''' values up in a fixed-width font.
    ''' </summary>
    Public Function PrintStringData(ByVal DispData As Data.DataRow, ByVal ToolData As Data.DataRow, ByVal Metric As Boolean) As String
        ' With On Error Resume Next, a line whose expression throws is skipped and the remaining
        ' lines are still appended. A row with a missing column or an unconvertible value
        ' therefore produces a report with gaps, not an exception.
        On Error Resume Next
        Dim strData As String = ""
        If Not DispData Is Nothing Then
            strData += getUIString("_________Dispenser Serial Number - ") + DispData("Serial Number") + getUIString("________________") & vbNewLine
            strData += getUIString("                      Date:  ") + DispData("Date") + "  " + getUIString("Time: ") + DispData("Time").ToString + vbNewLine
            strData += getUIString("            Dispenser Type:  ") + DispData("Type").ToString + vbNewLine
            strData += getUIString("                  Location:  ") + DispData("Location").ToString + vbNewLine
            strData += getUIString("          Firmware Version:  ") + DispData("Software Revision").ToString + vbNewLine
            strData += getUIString("Dispenser Cycles Completed:  ") + DispData("Cycle Count").ToString + vbNewLine
            strData += getUIString("  Dispenser Cycle Attempts:  ") + DispData("Cycle Attempts").ToString + vbNewLine
            ' The pressures are stored as whole PSI and converted through ShowUnits. The Metric
            ' flag decides whether the line reads in PSI or bar.
            strData += getUIString("             Line Pressure:  ") + ShowUnits(DispData("Line Pressure"), Metric).ToString + vbNewLine
            strData += getUIString("        Regulator Pressure:  ") + ShowUnits(DispData("Regulator Pressure"), Metric).ToString + vbNewLine
            strData += getUIString("         Data Manager Port:  ") + DispData("COM Port").ToString + vbNewLine
            strData += getUIString("      Communication Status:  ") + StatusText(CInt(DispData("Status"))).ToString + vbNewLine
            strData += getUIString("                 Monitored:  ") + CheckedText(CInt(DispData("Checked"))).ToString + vbNewLine
            strData += vbNewLine
        Else
            ' A missing dispenser row still produces a header line marked None, so the printed
            ' layout keeps both sections.
            strData += getUIString("_________Dispenser Serial Number - None________________") & vbNewLine
            strData += vbNewLine
        End If
        If Not ToolData Is Nothing Then
            strData += getUIString("_________Tool Serial Number - ") + ToolData("Serial Number") + getUIString("________________") & vbNewLine
            strData += getUIString("                      Date:  ") + ToolData("Date") + "  " + getUIString("Time: ") + ToolData("Time").ToString + vbNewLine
            strData += getUIString("     Tool Cycles Completed:  ") + ToolData("Cycle Count").ToString + vbNewLine
            strData += vbNewLine
        Else
            strData += getUIString("_________Tool Serial Number - None________________") & vbNewLine
            strData += vbNewLine
        End If
        Return strData
    End Function
    ''' <summary>
    ''' Formats up to four message rows as stacked text blocks, in the order they are passed. A
    ''' Nothing row is skipped entirely, with no placeholder, unlike the dispenser and tool report.
    ''' </summary>
    Public Function PrintStringMessages(ByVal drmessages1 As Data.DataRow, ByVal drmessages2 As Data.DataRow, ByVal drmessages3 As Data.DataRow, ByVal drMessages4 As Data.DataRow) As String
        On Error Resume Next
        Dim strData As String = ""
        If Not drmessages1 Is Nothing Then
            strData += getUIString("________________Message ID - ") + drmessages1("ID").ToString + getUIString("________________") & vbNewLine
            ' ParseDate drops the time portion from the stored date. The separate Time column then
            ' supplies the time.
            strData += getUIString("                      Date:  ") + ParseDate(drmessages1("Date")).ToString + getUIString("  Time: ") + drmessages1("Time").ToString + vbNewLine
            strData += getUIString("   Dispenser Serial Number:  ") + drmessages1("Serial Number").ToString + vbNewLine
            strData += getUIString("          Dispenser Cycles:  ") + drmessages1("Cycle Count").ToString + vbNewLine
            strData += getUIString("        Tool Serial Number:  ") + drmessages1("Tool Serial Number").ToString + vbNewLine
            strData += getUIString("               Tool Cycles:  ") + drmessages1("Tool Cycle Count").ToString + vbNewLine
            strData += getUIString("                  Location:  ") + drmessages1("Location").ToString + vbNewLine
            strData += getUIString("                   Message:  ") + drmessages1("Message").ToString + vbNewLine
            strData += getUIString("                  Severity:  ") + MsgSeverity(CInt(drmessages1("Severity"))) + vbNewLine
            ' Three blank lines separate consecutive message blocks.
            strData += vbNewLine + vbNewLine + vbNewLine
        End If
        If Not drmessages2 Is Nothing Then
            strData += getUIString("________________Message ID - ") + drmessages2("ID").ToString + getUIString("________________") & vbNewLine
            strData += getUIString("                      Date:  ") + ParseDate(drmessages2("Date")).ToString + getUIString("  Time: ") + drmessages2("Time").ToString + vbNewLine
            strData += getUIString("   Dispenser Serial Number:  ") + drmessages2("Serial Number").ToString + vbNewLine
            strData += getUIString("          Dispenser Cycles:  ") + drmessages2("Cycle Count").ToString + vbNewLine
            strData += getUIString("        Tool Serial Number:  ") + drmessages2("Tool Serial Number").ToString + vbNewLine
            strData += getUIString("               Tool Cycles:  ") + drmessages2("Tool Cycle Count").ToString + vbNewLine
            strData += getUIString("                  Location:  ") + drmessages2("Location").ToString + vbNewLine
            strData += getUIString("                   Message:  ") + drmessages2("Message").ToString + vbNewLine
            strData += getUIString("                  Severity:  ") + MsgSeverity(CInt(drmessages2("Severity"))) + vbNewLine
            strData += vbNewLine + vbNewLine + vbNewLine
        End If
        If Not drmessages3 Is Nothing Then
            strData += getUIString("________________Message ID - ") + drmessages3("ID").ToString + getUIString("________________") & vbNewLine
            strData += getUIString("                      Date:  ") + ParseDate(drmessages3("Date")).ToString + getUIString("  Time: ") + drmessages3("Time").ToString + vbNewLine
            strData += getUIString("   Dispenser Serial Number:  ") + drmessages3("Serial Number").ToString + vbNewLine
            strData += getUIString("          Dispenser Cycles:  ") + drmessages3("Cycle Count").ToString + vbNewLine
            strData += getUIString("        Tool Serial Number:  ") + drmessages3("Tool Serial Number").ToString + vbNewLine
            strData += getUIString("               Tool Cycles:  ") + drmessages3("Tool Cycle Count").ToString + vbNewLine
            strData += getUIString("                  Location:  ") + drmessages3("Location").ToString + vbNewLine
            strData += getUIString("                   Message:  ") + drmessages3("Message").ToString + vbNewLine
            strData += getUIString("                  Severity:  ") + MsgSeverity(CInt(drmessages3("Severity"))) + vbNewLine
            strData += vbNewLine + vbNewLine + vbNewLine
        End If
        If Not drMessages4 Is Nothing Then
            strData += getUIString("________________Message ID - ") + drMessages4("ID").ToString + getUIString("________________") & vbNewLine
            strData += getUIString("                      Date:  ") + ParseDate(drMessages4("Date")).ToString + getUIString("  Time: ") + drMessages4("Time").ToString + vbNewLine
            strData += getUIString("   Dispenser Serial Number:  ") + drMessages4("Serial Number").ToString + vbNewLine
            strData += getUIString("          Dispenser Cycles:  ") + drMessages4("Cycle Count").ToString + vbNewLine
            strData += getUIString("        Tool Serial Number:  ") + drMessages4("Tool Serial Number").ToString + vbNewLine
            strData += getUIString("               Tool Cycles:  ") + drMessages4("Tool Cycle Count").ToString + vbNewLine
            strData += getUIString("                  Location:  ") + drMessages4("Location").ToString + vbNewLine
            strData += getUIString("                   Message:  ") + drMessages4("Message").ToString + vbNewLine
            strData += getUIString("                  Severity:  ") + MsgSeverity(CInt(drMessages4("Severity"))) + vbNewLine
            strData += vbNewLine + vbNewLine + vbNewLine
        End If
        Return strData
    End Function
    ''' <summary>
    ''' Writes every row of the view, in the view's current order, to a delimited text file the user
    ''' picks. It returns False when the user cancels the dialog or the file cannot be opened. An
    ''' empty view, or a file that was opened, returns True.
    ''' </summary>
    Public Function ExportMessageLog(ByVal dvMessages As DataView) As Boolean
        Dim strSep As String

        Dim SaveDlg As New SaveFileDialog()
        With SaveDlg
            .Title = getUIString("Save Message Log As")
            .DefaultExt = "txt"
            ' The filter order sets the meaning of FilterIndex. Position 1 is tab, 2 is comma and
            ' 3 is space, and the Select Case below must stay in the same order.
            .Filter = "Text (Tab delimited) (*.txt)|*.txt|Text (Comma delimited) (*.csv)|*.csv|Text (Space delimted) (*.prn)|*.prn"
            ' FilterIndex is 1-based, so 2 preselects the comma-separated choice.
            .FilterIndex = 2
            .RestoreDirectory = True
        End With
        Dim bSuccess As Boolean = False
        ' An empty view returns before any dialog is shown: it warns the user and reports success.
        If dvMessages.Count <> 0 Then
            If SaveDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Select Case SaveDlg.FilterIndex
                    Case 1
                        strSep = vbTab
                    Case 2
                        strSep = ","
                    Case 3
                        strSep = " "
                End Select
                ' The status window is shown non-modally. The one DoEvents lets it paint before
                ' the write loop, which then runs without pumping messages.
                Dim statusdlg As New StatusWindow
                statusdlg.Label1.Text = getUIString("Exporting Information.  Please wait...")
                statusdlg.Show()
                statusdlg.Activate()
                Application.DoEvents()
                If SaveDlg.FileName <> "" Then
                    Dim bSuccessfulCreation As Boolean
                    Try
                        ' File number 2 is used for the open, every PrintLine and the close.
                        ' Output mode creates the file, or truncates an existing one.
                        FileOpen(2, SaveDlg.FileName, OpenMode.Output, OpenAccess.Write)
                        bSuccessfulCreation = True
                    Catch ex As Exception
                        MsgBox(getUIString("File could not be created or written to.") & vbNewLine & getUIString("Please verify that the filename is correct, and that you have write permissions for the desired directory.") & vbNewLine & vbNewLine & "Exception: " & ex.Message)
                        bSuccessfulCreation = False
                    End Try
                    If bSuccessfulCreation Then
                        Try
                            If dvMessages.Count <> 0 Then
                                Dim strLine As String
                                strLine = ""
                                ' The header line has ten columns. Each data row below must append
                                ' its fields in this same order, so that column positions match.
                                strLine = getUIString("Message Number")
                                strLine &= strSep & getUIString("Date")
                                strLine &= strSep & getUIString("Time")
                                strLine &= strSep & getUIString("Dispenser Serial Number")
                                strLine &= strSep & getUIString("Dispenser Cycle Counts")
                                strLine &= strSep & getUIString("Tool Serial Number")
                                strLine &= strSep & getUIString("Tool Cycle Counts")
                                strLine &= strSep & getUIString("Location")
                                strLine &= strSep & getUIString("Message")
                                strLine &= strSep & getUIString("Severity")
                                PrintLine(2, strLine)
                                ' Each row's fields are joined with the chosen separator, and the
                                ' values are written as they are, without quoting. One PrintLine
                                ' writes each row.
                                For i As Integer = 0 To dvMessages.Count - 1
                                    strLine = ""
                                    Dim drMessages As DataRowView
                                    drMessages = dvMessages.Item(i)
                                    strLine = drMessages("ID").ToString
                                    ' The date column carries only the date part of the stored
                                    ' value, because the time is exported as its own column.
                                    strLine += strSep + ParseDate(drMessages("Date")).ToString
                                    strLine += strSep + drMessages("Time").ToString
                                    strLine += strSep + drMessages("Serial Number")
                                    strLine += strSep + drMessages("Cycle Count").ToString
                                    strLine += strSep + drMessages("Tool Serial Number").ToString
                                    strLine += strSep + drMessages("Tool Cycle Count").ToString
                                    strLine += strSep + drMessages("Location").ToString
                                    strLine += strSep + drMessages("Message").ToString
                                    strLine += strSep + MsgSeverity(CInt(drMessages("Severity"))).ToString
                                    PrintLine(2, strLine)
                                Next
                            End If
                        Catch ex As Exception
                            MsgBox(getUIString("File could not be created or written to.") & vbNewLine & getUIString("Please verify that the filename is correct, and that you have write permissions for the desired directory.") & vbNewLine & vbNewLine & "Exception: " & ex.Message)
                        Finally
                            ' The Finally closes file number 2 on both the normal and the error
                            ' path. It also marks the export as done once the file was opened.
                            FileClose(2)
                            bSuccess = True
                        End Try
                    End If
                End If
                statusdlg.Dispose()
            End If
        Else
            ' Reports success so the caller treats an empty log as nothing to do, not as a
            ' failure.
            MsgBox(getUIString("No messages to export!"), MsgBoxStyle.Exclamation, "")
            bSuccess = True
        End If
        Return bSuccess
    End Function
    ''' <summary>
    ''' Follows the same dialog, separator, status-window and file-number-2 sequence as
    ''' ExportMessageLog. The difference is the eight maintenance columns, where the numeric type is
    ''' shown as Dispenser, Tool or Undefined.
    ''' </summary>
    Public Function ExportMaintenanceLog(ByVal dvMessages As DataView) As Boolean
        Dim strSep As String

        Dim SaveDlg As New SaveFileDialog()
        With SaveDlg
            .Title = getUIString("Save Maintenance Log As")
            .DefaultExt = "txt"
            .Filter = "Text (Tab delimited) (*.txt)|*.txt|Text (Comma delimited) (*.csv)|*.csv|Text (Space delimted) (*.prn)|*.prn"
            .FilterIndex = 2
            .RestoreDirectory = True
        End With
        Dim bSuccess As Boolean = False
        If dvMessages.Count <> 0 Then
            If SaveDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The separator chosen here follows the same filter order as in the message
                ' export: 1 is tab, 2 is comma, 3 is space.
                Select Case SaveDlg.FilterIndex
                    Case 1
                        strSep = vbTab
                    Case 2
                        strSep = ","
                    Case 3
                        strSep = " "
                End Select
                Dim statusdlg As New StatusWindow
                statusdlg.Label1.Text = getUIString("Exporting Information.  Please wait...")
                statusdlg.Show()
                statusdlg.Activate()
                Application.DoEvents()
                If SaveDlg.FileName <> "" Then
                    Dim bSuccessfulCreation As Boolean
                    Try
                        FileOpen(2, SaveDlg.FileName, OpenMode.Output, OpenAccess.Write)
                        bSuccessfulCreation = True
                    Catch ex As Exception
                        MsgBox(getUIString("File could not be created or written to.") & vbNewLine & getUIString("Please verify that the filename is correct, and that you have write permissions for the desired directory.") & vbNewLine & vbNewLine & "Exception: " & ex.Message)
                        bSuccessfulCreation = False
                    End Try
                    If bSuccessfulCreation Then
                        Try
                            If dvMessages.Count <> 0 Then
                                Dim strLine As String
                                strLine = ""
                                ' The header names the eight columns in the order that each data
                                ' row below appends them.
                                strLine = getUIString("Message Number")
                                strLine &= strSep & getUIString("Date")
                                strLine &= strSep & getUIString("Time")
                                strLine &= strSep & getUIString("Type")
                                strLine &= strSep & getUIString("Serial Number")
                                strLine &= strSep & getUIString("Cycle Count")
                                strLine &= strSep & getUIString("Location")
                                strLine &= strSep & getUIString("Message")
                                PrintLine(2, strLine)
                                For i As Integer = 0 To dvMessages.Count - 1
                                    strLine = ""
                                    Dim drMessages As DataRowView
                                    drMessages = dvMessages.Item(i)
                                    strLine = drMessages("ID").ToString
                                    strLine += strSep + ParseDate(drMessages("Date")).ToString
                                    strLine += strSep + drMessages("Time").ToString
                                    ' The numeric Type is converted with CInt and shown through
                                    ' ToolType. For example, 2 is written as Tool.
                                    strLine += strSep + ToolType(CInt(drMessages("Type"))).ToString
                                    strLine += strSep + drMessages("Serial Number")
                                    strLine += strSep + drMessages("Cycle Count").ToString
                                    strLine += strSep + drMessages("Location").ToString
                                    strLine += strSep + drMessages("Message").ToString
                                    PrintLine(2, strLine)
                                Next
                            End If
                        Catch ex As Exception
                            MsgBox(getUIString("File could not be created or written to.") & vbNewLine & getUIString("Please verify that the filename is correct, and that you have write permissions for the desired directory.") & vbNewLine & vbNewLine & "Exception: " & ex.Message)
                        Finally
                            FileClose(2)
                            bSuccess = True
                        End Try
                    End If
                End If
                statusdlg.Dispose()
            End If
        Else
            MsgBox(getUIString("No messages to export!"), MsgBoxStyle.Exclamation, "")
            bSuccess = True
        End If
        Return bSuccess
    End Function
    ''' <summary>
    ''' Reads one value from the Settings subkey. RegKeyChoice 1 reads CurrentUser, and any other
    ''' number reads LocalMachine. A missing key or value yields "", so callers get an empty string,
    ''' not Nothing, in those cases.
    ''' </summary>
    Private Function LoadSetting(ByVal RegKeyChoice As Integer, ByVal keyvalue As String) As Object
        Dim objdata As Object

        Try
            Dim subKey As String
            Dim RegKey As Microsoft.Win32.RegistryKey

            subKey = "Software\\Dalneto\\Data Manager\\Settings"
            If RegKeyChoice = 1 Then RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(subKey) Else RegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(subKey)
            If Not RegKey Is Nothing Then
                ' The second argument to GetValue is the default. A key that exists but lacks this
                ' value also returns "".
                objdata = RegKey.GetValue(keyvalue, "")
                RegKey.Close()
            Else
                objdata = ""
            End If
        Catch ex As Exception

        End Try
        ' Whatever type the registry holds is returned as Object. Callers convert it themselves,
        ' which is how a missing Client value ends up as a conversion failure in main.
        Return objdata
    End Function

    ''' <summary>
    ''' Writes one value under the CurrentUser Settings subkey, opened writable. If the subkey does
    ''' not exist yet, it is created first. Any registry error is swallowed, so the caller is not
    ''' told whether the value was saved.
    ''' </summary>
    Private Sub SetSetting(ByVal keyvalue As String, ByVal obj As Object)
        Try
            Dim subKey As String
            subKey = "Software\\Dalneto\\Data Manager\\Settings"
            Dim RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(subKey, True)
            ' OpenSubKey returns Nothing when the subkey is absent. CreateSubKey then makes it,
            ' and the new key is opened writable, ready for SetValue.
            If RegKey Is Nothing Then
                RegKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(subKey)
                RegKey.SetValue(keyvalue, obj)
                RegKey.Close()
            Else
                RegKey.SetValue(keyvalue, obj)
                RegKey.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Draws one page of StringToWrite for a print document's PrintPage handler. Offset, the count
    ''' of characters already printed, persists between calls.
    ''' </summary>
    Public Sub PrintTextPage(ByVal PrintDocument1 As System.Drawing.Printing.PrintDocument, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal StringToWrite As String, ByRef Offset As Integer)

        Try


            Dim strFormat As StringFormat
            Dim linesPerPage As Integer
            Dim charsPerPage As Integer
            Dim drawFont As Font
            Dim leftMargin As Integer
            Dim topMargin As Integer
            Dim rectPrintingArea As RectangleF
            Dim dummy As Integer

            ' A fixed-width font keeps the columns laid out by the text aligned on paper.
            drawFont = New Font("Courier New", 10, FontStyle.Regular)

            With PrintDocument1.DefaultPageSettings
                ' Despite their names, linesPerPage and charsPerPage hold the printable height and
                ' width. PaperSize and Margins report both in hundredths of an inch.
                linesPerPage = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                charsPerPage = .PaperSize.Width - .Margins.Left - .Margins.Right
                leftMargin = .Margins.Left
                topMargin = .Margins.Top
            End With
            ' In landscape the paper dimensions are swapped, so width and height trade places.
            If PrintDocument1.DefaultPageSettings.Landscape Then
                dummy = linesPerPage
                linesPerPage = charsPerPage
                charsPerPage = dummy
            End If

            rectPrintingArea = New RectangleF(leftMargin, topMargin, charsPerPage, linesPerPage)
            ' LineLimit draws only whole lines. A partly fitting last line is left for the next
            ' page rather than clipped.
            strFormat = New StringFormat(StringFormatFlags.LineLimit)

            Dim numLinesPrinted As Integer
            Dim numCharsPrinted As Integer

            ' MeasureString reports how many characters of the unprinted remainder fit on this
            ' page. Mid is one-based, so Offset + 1 starts at the first character not yet printed.
            e.Graphics.MeasureString(Mid(StringToWrite, Offset + 1), drawFont, _
                                            New SizeF(charsPerPage, linesPerPage), _
                                             strFormat, numCharsPrinted, numLinesPrinted)
            e.Graphics.DrawString(Mid(StringToWrite, Offset + 1), drawFont, Brushes.Black, _
                                        rectPrintingArea, strFormat)
            ' If 3000 characters remain and 1800 fit, Offset becomes 1800 and the next call starts
            ' at character 1801.
            Offset += numCharsPrinted
            If (Offset < StringToWrite.Length) Then
                e.HasMorePages = True


            Else

                e.HasMorePages = False
                ' Offset is reset so the next print job, such as the next group of four in
                ' btnPrint_Click, starts from the beginning of its text.
                Offset = 0

            End If
        Catch ex As Exception

        End Try
    End Sub
End Module
