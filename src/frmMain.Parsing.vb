Imports System.Data.OleDb
Imports System.Threading
Imports System.IO.Ports
Imports System.Security.Cryptography

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Works in two phases on one port's buffer: first, if a "&lt;" is present, the text before it
    ''' is parsed using the state flags left by an earlier call; then the buffer is searched for the
    ''' next start marker (double quote for status/cycle, &amp; for error) to set the flags. A
    ''' marker and its "&lt;" seen in the same call are therefore parsed on the next call.
    ''' </summary>
    Private Sub parseincoming(ByVal comport As Integer)

        'This routine will parse incoming data into discrete values and perform
        'limit checking on the values.  Limit checking is required because the
        'serial controls used are unable to detect bad characters in the input
        'string. Therefore, bad characters may be interspersed anywhere in the
        'string.  Other discrepancies between the list of what to expect (status,
        'cycle, error message) and what is actually received from the fieldbus include
        'duplicate or missing characters.

        'If the communcations link becomes busy with heavy network traffic, the
        'incoming data is often scrambled, duplicated, or only partially present
        '(for example error messages may become to long in length).  In addition,
        'a partial string followed by the end of another string, will at times cause
        'the serial control object to indicate a full string when in fact the string
        'is only partially present.

        'In order to handle the above problem, the following methods are used:

        'Gotspace and NewIPList: If it is determined that data is being sent too fast, a
        'thread disables the serial object in use for an interval.  This forces the
        'serial object to ignore incoming characters and forces it to wait for the start of a new string.

        'PortScan: An array which is set to true for a serial object which has been used
        'by the scan modules to interrogate devices on the fieldbus.  Data is ignored
        'for those serial objects while in this state.

        'The data from the serial object is terminated with a "<".  A portion of the incoming data
        'will then be saved in the "extrafromscan" string until a full string has been
        'extracted. Additional strings (separated by <) may be extracted if the buffer is long enough.

        'The routine then checks for the state of the two flags (error message or status\cycle data).

        'State = serial object is looking for "$" at the start of a string.  Characters not starting
        'with this value are considered dust and are deleted.

        'You should be familiar with the data string packet before analyzing this routine.  Under this
        'routine data falls into one of two categories: status\cycle and error message.  Of course a string
        'may be bad and unknown may occur.  It is possible that a data string is not detected until the next
        'string is processed.  In summary: the current string is completely ABORTED if the next data field
        'does not begin with a "$" or there are consecutive delimeters.  Because of this fault tolerant analysis
        'you may miss the last status\cycle or error message posted to the manager before it is shut down.


        Static statetransitiondelay(255) As Boolean
        ' One flag pair per port, 256 entries each, so comport must lie between 0 and 255.
        Static errortransitiondelay(255) As Boolean
        ' Static but reset to False before each parse, so no value carries between calls.
        Static aborttransition As Boolean
        Dim nextchar As Integer
        ' Holds the text after the "<" and becomes the new buffer at the end of phase one; it is
        ' shared by all ports but always reassigned before it is read.
        Static extrafromscan As String
        Static completestringstatus As String
        Static completestringerror As String
        Dim numerrorentry As Integer
        ' Receives the unique ID of an error message so that it can be range checked like the
        ' status path does in CalculateRealToolCounts.
        Dim templong As Long 'used to detect bad characters in jawsensor & error message integer strings
        Dim tempstring As String
        Dim treeNode As MyTreeNode
        Dim drTOOL As DataRow
        Dim i As Integer

        ' InStr returns 0 when there is no "<", and VB treats any nonzero position as True in the
        ' If below.
        dummy = InStr(1, incomingdata(comport), "<")

        'Activate parsing after string separator found or if error occurs.

        If dummy Then

            ' Example: buffer "abc<def" gives position 4, so "def" is kept for later and the
            ' buffer becomes "abc".
            extrafromscan = Mid(incomingdata(comport), dummy + 1)
            incomingdata(comport) = Strings.Left(incomingdata(comport), dummy - 1) 'Add current data to prior data receieved after removing the delimeter

            ' This flag was set on an earlier call when a double quote preceded any &.
            If statetransitiondelay(comport) Then  'Receiving Status\cycle data from tool

                ' Receiving a complete status string ends the scan hold on this port.
                PortScan(comport) = False
                completestringstatus = incomingdata(comport)

                ' Field scanning starts at character 1 and advances just past each backslash.
                dummy2 = 1
                aborttransition = False
                Try
                    ' Each of fields 0 to 16 must end in a backslash; when one is missing, InStr
                    ' returns 0, Mid gets a negative length and throws, and the Catch aborts.
                    ' Example: "a\b" fails at i = 1, where the length is 0 - 3.
                    For i = 0 To 16
                        dummy = InStr(dummy2, completestringstatus, "\")
                        cycleinfo(i) = Mid(completestringstatus, dummy2, dummy - dummy2)
                        dummy2 = dummy + 1
                    Next
                    ' Everything after the 17th backslash is the device type, so any extra
                    ' backslash stays in it and fails the type check below.
                    cycleinfo(17) = Mid(completestringstatus, dummy2)
                    ' Only the low 8 bits are kept and then capped at 100: "300" gives 44, "250"
                    ' gives 250 and then 100, and unreadable text gives 0.
                    numerrorentry = Val(cycleinfo(14)) And 255
                    If numerrorentry > 100 Then numerrorentry = 100
                    cycleinfo(14) = numerrorentry.ToString
                    ' Only these three exact type strings let the message through; trailing noise
                    ' of any kind rejects it.
                    If Not cycleinfo(17) = "Dispenser" And _
                       Not cycleinfo(17) = "Dispenser2" And _
                       Not cycleinfo(17) = "Other" Then
                        aborttransition = True
                    End If
                Catch ex As Exception
                    aborttransition = True 'Abort the transition to status\cycle message since end of string not found
                End Try

                'Fix truncated serial number
                If Not aborttransition Then
                    ' Keeps the last 7 characters, so "12345678" becomes "2345678".
                    If cycleinfo(0).Length() > 7 Then cycleinfo(0) = Strings.Right(cycleinfo(0), 7)

                    'If Too many counts on either the tool or the dispenser then  reinitialize cycle info
                    '(tool is probably jammed & or shorted) (Note Val handles upper level bad characters)
                    'If error messages contains bad values, then this numeric string might return a large value with 
                    'bad characters in the middle of string - that is why
                    '   if limit checking fails, then ignore the string

                    If (Val(cycleinfo(3)) > 9999999 Or Val(cycleinfo(3)) = 0) Then
                        ' Val reads unreadable text as 0, so garbage and out-of-range tool serials
                        ' both become "None", and the tool count is marked N/A.
                        cycleinfo(3) = "None"
                        cycleinfo(4) = "N/A"
                    End If

                    If Not cycleinfo(3) = "None" Then
                        ' Type 1 selects the status layout (serial 3, count 4, unique ID 16); the
                        ' call may replace the tool serial and the total count in place.
                        CalculateRealToolCounts(1, cycleinfo)
                    End If

                    ' The trim runs after the count calculation because that call can rewrite the
                    ' serial.
                    If cycleinfo(3).Length() > 7 Then cycleinfo(3) = Strings.Right(cycleinfo(3), 7)

                    'Update database for status\cycle data
                    updateDatabase(cycleinfo, comport) 'Update Database


                    'show selected items on datagrids for both dispensers or tools - if selected
                    Try
                        ' Reading Text throws when nothing is selected and leaves treeNode as
                        ' Nothing; CType throws when the node is not a MyTreeNode.
                        tempstring = TreeView1.SelectedNode.Text
                        treeNode = CType(TreeView1.SelectedNode, MyTreeNode)
                    Catch ex As Exception

                    End Try

                    Try
                        ' The grids are refreshed only when the selected node names this dispenser
                        ' or this tool.
                        If selected = cycleinfo(0) Or selected = cycleinfo(3) Then
                            Dim dr As DataRow = dtdisp.Rows.Find(cycleinfo(0))
                            ' And evaluates both sides, so treeNode.Tag is read even when dr is
                            ' Nothing; with no node selected this throws, and the Catch below
                            ' skips the refresh.
                            If Not dr Is Nothing And treeNode.Tag = "Dispenser" Then
                                Call showdispdata(dr)
                            Else
                                ' The tool table is tried when the dispenser is unknown or when
                                ' the selected node is not a dispenser.
                                dr = dtTool.Rows.Find(cycleinfo(3))
                                If Not dr Is Nothing And treeNode.Tag = "Tool" Then
                                    Call showtooldata(dr)
                                End If
                            End If
                        End If

                    Catch ex As Exception

                    End Try
                End If  'aborttransition

            ElseIf errortransitiondelay(comport) Then  'error message string transition pending

                'Parse error message
                completestringerror = incomingdata(comport)

                ' Error messages are split like status messages, but into fields 0 to 12 plus the
                ' remainder as field 13.
                dummy2 = 1
                aborttransition = False
                Try
                    For i = 0 To 12
                        dummy = InStr(dummy2, completestringerror, "\")
                        errormessage1(i) = Mid(completestringerror, dummy2, dummy - dummy2)
                        dummy2 = dummy + 1
                    Next
                    errormessage1(13) = Mid(completestringerror, dummy2)
                    ' Fields 0 and 3 to 6 are trimmed because they are used as serials, lookup
                    ' keys and the message type code.
                    errormessage1(0) = errormessage1(0).Trim
                    For i = 3 To 6
                        errormessage1(i) = errormessage1(i).Trim
                    Next i

                    ' An empty unique ID, or a field 12 longer than 8 characters, shows that the
                    ' string ran short or picked up extra characters.
                    If (errormessage1(13) = "") Or errormessage1(12).Length() > 8 Then
                        aborttransition = True  'Abort the transition to status\cycle message since end of string not found
                    End If
                Catch ex As Exception
                    aborttransition = True 'Abort the transition to status\cycle message since end of string not found
                End Try

                If Not aborttransition Then

                    Try
                        'Fix truncated serial number
                        If errormessage1(5).Length() > 7 Then errormessage1(5) = Strings.Right("00000000" & Val(errormessage1(5)).ToString, 7)
                        ' Called with the message text before any jaw sensor rewrite below.
                        ParseString(errormessage1(2))

                        ' A Nothing result marks the device as unknown: it is logged with location
                        ' "Unknown" and the status data is not rebuilt.
                        drTOOL = dtdisp.Rows.Find(errormessage1(5)) 'Find a dispenser using serial number

                        'Force number into byte range
                        numerrorentry = Val(errormessage1(10)) And 255
                        ' Same byte mask and cap at 100 as the status path; for example 356
                        ' becomes 100 and then 100.
                        If numerrorentry > 100 Then numerrorentry = 100

                        ' Fields 11 and 12 are capped at 255 before being logged.
                        If Val(errormessage1(11)) > 255 Then errormessage1(11) = "255"
                        If Val(errormessage1(12)) > 255 Then errormessage1(12) = "255"

                        'If Jaw sensor message then add  Note  (error was missing the original sent num or the jaw are undercalibrated
                        'If the motor current is too large then the motor is faulty or the drive shaft is jammed
                        If errormessage1(2).IndexOf("Jaw sensor error") >= 0 Then
                            If Val(errormessage1(9)) = 0 Then  'No motor current
                                ' Zero motor current replaces the text with the blown fuse note;
                                ' the existing text is kept when the current lies between 1 and
                                ' 200.
                                errormessage1(2) = "Jaw sensor error - Possible blown fuse.  Contact Dalneto Tool Service."
                            ElseIf Val(errormessage1(9)) > 200 Then
                                ' A current above 200 replaces the text with the overload note.
                                errormessage1(2) = "Jaw sensor error - Tool motor overload."
                            End If
                        End If

                        'If the unique serial number is to long, then the number is invalid (bad characters added)
                        templong = Val(errormessage1(13))

                        'If the serial number or password is too long, then set tool password to None (Unknown tool)
                        If Val(errormessage1(4)) > 9999999 Or Val(errormessage1(4)) = 0 Or _
                           Not (Not templong = 0 And templong < 4294901760) Then
                            ' Not (Not templong = 0 And templong < 4294901760) is true when the ID
                            ' is 0 or at least that limit, so a bad unique ID also marks the tool
                            ' as unknown.
                            errormessage1(4) = "None"
                            errormessage1(6) = "N/A"
                        End If

                        'Fix truncated serial number
                        If errormessage1(4).Length() > 7 Then errormessage1(4) = Strings.Right("00000000" & Val(errormessage1(4)).ToString, 7)
                        If Not errormessage1(4) = "None" Then
                            ' Type 2 selects the error layout (serial 4, count 6, unique ID 13)
                            ' and may rewrite both fields.
                            CalculateRealToolCounts(2, errormessage1)
                        End If


                        If drTOOL Is Nothing Then 'Is unknown device
                            If errormessage1(4) = "None" Then 'Tool (Wrench) Serial Number
                                ' The four calls differ only in tool serial formatting and
                                ' location; an unknown dispenser is always logged with location
                                ' "Unknown".
                                AddMessageToLog(errormessage1(5), errormessage1(3), errormessage1(4), errormessage1(6), _
                                                        errormessage1(2), getseverity(Val(errormessage1(0))), convertMsgType(Val(errormessage1(0))), _
                                                        Val(errormessage1(9)), numerrorentry, Val(errormessage1(11)), Val(errormessage1(12)), "Unknown")


                            Else  'Add wrench serial number (i.e. known device uses procedures listed in SQL Server table linked to fieldbuss)
                                ' Padding with zeros and taking 7 characters turns Val 123 into
                                ' "0000123", which gives one fixed serial format.
                                AddMessageToLog(errormessage1(5), errormessage1(3), Strings.Right("00000000" & Val(errormessage1(4)).ToString, 7), errormessage1(6), _
                                                        errormessage1(2), getseverity(Val(errormessage1(0))), convertMsgType(Val(errormessage1(0))), _
                                                        Val(errormessage1(9)), numerrorentry, Val(errormessage1(11)), Val(errormessage1(12)), "Unknown")
                            End If

                        Else

                            If errormessage1(4) = "None" Then 'Tool (Wrench) Serial Number
                                AddMessageToLog(errormessage1(5), errormessage1(3), errormessage1(4), errormessage1(6), _
                                                        errormessage1(2), getseverity(Val(errormessage1(0))), convertMsgType(Val(errormessage1(0))), _
                                                        Val(errormessage1(9)), numerrorentry, Val(errormessage1(11)), Val(errormessage1(12)), drTOOL("Location"))


                            Else  'Add wrench serial number (i.e. known device uses procedures listed in SQL Server table linked to fieldbus)

                                AddMessageToLog(errormessage1(5), errormessage1(3), Strings.Right("00000000" & Val(errormessage1(4)).ToString, 7), errormessage1(6), _
                                                        errormessage1(2), getseverity(Val(errormessage1(0))), convertMsgType(Val(errormessage1(0))), _
                                                        Val(errormessage1(9)), numerrorentry, Val(errormessage1(11)), Val(errormessage1(12)), drTOOL("Location"))

                            End If
                        End If


                    Catch ex As Exception

                    End Try

                    'If the same serial number caused the error message as the status\cycle data - 
                    'then use error message data to initialize the status\cycle data
                    If Not drTOOL Is Nothing Then
                        ' Copies the error message into the status fields so that the database
                        ' sees the latest state; indices 5, 10, 12, 13 and 17 are not set and keep
                        ' whatever the last status message left, from any port.
                        cycleinfo(0) = errormessage1(5).ToString
                        cycleinfo(1) = errormessage1(3).ToString
                        cycleinfo(2) = drTOOL("Software Revision")
                        ' A "None" tool serial goes through Val as 0 and comes out as "0000000",
                        ' which the check below turns back into "None".
                        cycleinfo(3) = Strings.Right("00000000" & Val(errormessage1(4)).ToString, 7)
                        cycleinfo(4) = errormessage1(6).ToString
                        cycleinfo(6) = errormessage1(7).ToString
                        cycleinfo(7) = drTOOL("Dispenser Errors").ToString
                        cycleinfo(8) = drTOOL("Detent Errors").ToString
                        cycleinfo(9) = drTOOL("Hose Jams").ToString
                        cycleinfo(11) = errormessage1(8)
                        cycleinfo(14) = numerrorentry.ToString
                        cycleinfo(15) = Val(errormessage1(11)).ToString
                        ' The error message's unique ID becomes status field 16.
                        cycleinfo(16) = errormessage1(13)


                        'If too many counts then assume tool overflowed or is jammed/shorted
                        If (Val(cycleinfo(3)) > 9999999 Or Val(cycleinfo(3)) = 0) Then
                            ' Example: "0000000" has Val 0, so the tool is recorded as unknown
                            ' with count N/A.
                            cycleinfo(3) = "None" 'Tool was jammed\shorted - reinitialize tool - reinitialize data
                            cycleinfo(4) = "N/A"
                        End If

                        'Update database for status\cycle Data
                        updateDatabase(cycleinfo, comport) 'Update Database

                        'show selected items on datagrids


                        Try
                            ' Same selection and refresh logic as the status branch, with the same
                            ' exceptions swallowed.
                            tempstring = TreeView1.SelectedNode.Text
                            treeNode = CType(TreeView1.SelectedNode, MyTreeNode)
                        Catch ex As Exception

                        End Try

                        Try

                            If selected = cycleinfo(0) Or selected = cycleinfo(3) Then

                                Dim dr As DataRow = dtdisp.Rows.Find(cycleinfo(0))
                                If Not dr Is Nothing And treeNode.Tag = "Dispenser" Then
                                    Call showdispdata(dr)
                                Else
                                    dr = dtTool.Rows.Find(cycleinfo(3))
                                    If Not dr Is Nothing And treeNode.Tag = "Tool" Then
                                        Call showtooldata(dr)
                                    End If
                                End If
                            End If
                        Catch ex As Exception

                        End Try

                    End If

                End If   'stringquality

            Else
                'not waiting on status data or error message - ignore string of data
                nextchar = InStr(1, incomingdata(comport), Chr(34))
                ' Here nextchar is the first double quote, dummy2 the first &, and dummy is still
                ' the position of the "<".
                dummy2 = InStr(1, incomingdata(comport), "&")

                'if next difference is a char then next string is arriving - so ignore missing delimeter issues
                'and wait for new next field delimeter (single & would indicate that cycle info is next)
                'or double && would indicate that error message could be next  (do not parse out extra & && in ignore mode)
                ' or single quote would indicate that scan obj is next (part of another parsing action)
                'Do not try to rebuild string - just ignore
                If (nextchar <> 0) And nextchar < dummy Or (dummy2 <> 0) And dummy2 < dummy Then extrafromscan = incomingdata(comport) + "<" + extrafromscan

            End If
            ' Both flags are cleared so that each start marker leads to at most one parse, and the
            ' remainder becomes the buffer.
            statetransitiondelay(comport) = False
            errortransitiondelay(comport) = False
            incomingdata(comport) = extrafromscan
        End If  'If InStr(InString(comport), "<") Then

        'position strings to start at next field started with a single & or double &&
        'Again, do not rebuild string.

        dummy = InStr(1, incomingdata(comport), Chr(34)) 'quote marks for scanobject (dummy ths string is used for temp)
        ' From here dummy and dummy2 are positions in the buffer left after phase one.
        dummy2 = InStr(1, incomingdata(comport), "&")

        'If signal comes before char, then move to after char
        '(& should and did follow the "  )
        If (dummy <> 0) And dummy2 = 0 Or (dummy <> 0 And (dummy2 > dummy)) Then
            ' Example: a"b&c has the quote at 2 and the & at 4, so status mode is chosen and the
            ' buffer becomes b&c; the & branch below cannot also fire, because both tests use the
            ' old positions.
            statetransitiondelay(comport) = True
            errortransitiondelay(comport) = False
            ' Text up to and including the marker is dropped, so stray characters in front of it
            ' are discarded.
            incomingdata(comport) = Mid(incomingdata(comport), dummy + 1)
        End If

        'If char is present but signal not visible (from last routine),
        'then remove char & wait for signal again
        'And
        'If signal comes after char then this is an error message  (or                               message)
        If (dummy2 <> 0) And (dummy = 0) Or (dummy2 <> 0 And dummy > dummy2) Then
            statetransitiondelay(comport) = False
            errortransitiondelay(comport) = True
            ' An & before any quote (or with no quote at all) selects error mode, and text through
            ' that & is dropped.
            incomingdata(comport) = Mid(incomingdata(comport), dummy2 + 1)
        End If

        'If the waiting for either status/cycle or error message option is NOT true, then
        'discard all leading characters until a start of data signal is next
        If statetransitiondelay(comport) = False And errortransitiondelay(comport) = False Then
            ' Flags kept from an earlier call protect a partial message that has no "<" yet; with
            ' no flag and no marker, the buffer is thrown away.
            incomingdata(comport) = ""
        End If

    End Sub
    ''' <summary>
    ''' Matches a message's unique ID against dtToolPWD to choose the tool serial and the running
    ''' count that are reported. TypeOfInfo 1 reads the status layout and 2 the error layout. Any
    ''' exception is swallowed and leaves the fields as they stood.
    ''' </summary>
    Private Sub CalculateRealToolCounts(ByVal TypeOfInfo As Integer, ByRef incomingstring() As String)

        Dim templong As Long
        Dim DrPwd As DataRow
        Dim CheckCounts As Long
        Dim CountAdjustment As Long

        'Find tool with serial number in PWD datatable and see if ToolCounts are different for valid password
        Try

            'Pointer to counts for serial number
            Select Case TypeOfInfo
                Case 1
                    ' Val returns a Double that is converted to Long here.
                    templong = Val(incomingstring(16))
                    CheckCounts = Val(incomingstring(3)) 'Cycle counts
                    CountAdjustment = Val(incomingstring(4)) 'Current Cycle Count upon arrival (not used for PWD 1)
                Case 2
                    templong = Val(incomingstring(13))
                    CheckCounts = Val(incomingstring(4)) 'Cycle counts
                    CountAdjustment = Val(incomingstring(6)) 'Current Cycle Count upon arrival (not used for PWD 1)
            End Select

            'If Too many counts on either the tool or the dispenser then  reinitialize cycle info
            If CheckCounts > 9999999 Or CheckCounts = 0 Then Exit Sub 'Do not process data

            ' CheckCounts holds the tool serial despite its name; serial 1 takes the stored serial
            ' when the unique ID is known and otherwise becomes "None".
            If CheckCounts = 1 Then

                'find tool password and reinit tool counts if password is known - otherwise tool count could be from 2 different tools

                'Start checking the tool counts and serial numbers from the older tools
                'and adjust current tool counts to match newer tool (counts start at 0 when tool insert)
                'If the new serial number is found, then just update the tool counts and pwd
                If Not templong = 0 And templong < 4294901760 Then

                    ' Rows.Find uses the table's primary key, so the unique ID must match the key
                    ' value.
                    DrPwd = dtToolPWD.Rows.Find(templong)
                    If Not DrPwd Is Nothing Then 'Unique ID is known
                        'Update if tool not inserted and using older tool (tool ID prior to this date)

                        FixToolSerialNumberAndCount(TypeOfInfo, DrPwd, incomingstring, CountAdjustment, False)
                    Else 'Create a SN either first time running or when a tool adapter is a cheater with no unique ID code
                        ' Adding 256 selects the unknown-tool cases, which set the serial to
                        ' "None" and skip the count update.
                        FixToolSerialNumberAndCount(256 + TypeOfInfo, Nothing, incomingstring, CountAdjustment, False)
                    End If

                Else 'use special SN method
                    FixToolSerialNumberAndCount(256 + TypeOfInfo, Nothing, incomingstring, CountAdjustment, False)
                End If

            Else  'Real serial number

                'Find tool password and reinit tool counts if password is known
                'otherwise tool count could be from 2 different tools (start with count of 0 on insert)
                If Not templong = 0 And templong < 4294901760 Then 'check if 4 byte (or ui) unique  tool ID data

                    ' For a real serial, an unknown unique ID either gets a new row or, when its
                    ' serial is already taken, a substitute serial.
                    DrPwd = dtToolPWD.Rows.Find(templong)
                    If DrPwd Is Nothing Then
                        'Find Dup serial number
                        Dim DrPwDs As DataRow()
                        ' Serial numbers are compared as strings, so "1234" matches a stored 1234
                        ' but not "0001234".
                        DrPwDs = dtToolPWD.Select("[Serial Number]='" & CheckCounts.ToString & "'")

                        ' A new row stores the unique ID, serial and count as they arrive; the
                        ' message fields are left unchanged.
                        If DrPwDs.Length = 0 Then
                            DrPwd = dtToolPWD.NewRow
                            DrPwd("UniqueID") = templong
                            DrPwd("Serial Number") = CheckCounts
                            DrPwd("Cycle Count") = CountAdjustment
                            DrPwd("Adjusted") = 0
                            DrPwd("Adjusted Counts") = 0
                            DrPwd("Last Message") = 0

                            dtToolPWD.Rows.Add(DrPwd)
                        Else   'Duplicate SN - replace with SN 1000+ (unsuccessful scan,invalid password or possibly a faulty device)
                            ' The search starts at 999 and counts down; for example, with 999 and
                            ' 998 taken it stops at 997.
                            Dim tempSN As Integer = 1000
                            Do 'want to find a new bad SN - start by looking at the highest number
                                tempSN -= 1
                                DrPwDs = dtToolPWD.Select("[Serial Number]='" & tempSN.ToString & "'")
                            Loop Until DrPwDs.Length = 0 Or tempSN <= 10 'Do until unused SN found

                            If DrPwDs.Length = 0 Then 'match SNs
                                CheckCounts = tempSN
                                DrPwd = dtToolPWD.NewRow
                                DrPwd("UniqueID") = templong
                                DrPwd("Serial Number") = CheckCounts
                                DrPwd("Cycle Count") = CountAdjustment
                                DrPwd("Adjusted") = 0
                                DrPwd("Adjusted Counts") = 0
                                DrPwd("Last Message") = 0

                                dtToolPWD.Rows.Add(DrPwd)

                                ' The incoming serial is replaced by the substitute, for example
                                ' "0000997"; the new row's count equals ToolCounts, so the count
                                ' is only stored.
                                FixToolSerialNumberAndCount(TypeOfInfo, DrPwd, incomingstring, CountAdjustment, False)
                            Else 'Unused SN not found (no Bad SN vars < 1000)
                                ' Every number from 999 down to 10 is in use, so the tool is
                                ' reported as "None".
                                FixToolSerialNumberAndCount(256 + TypeOfInfo, Nothing, incomingstring, CountAdjustment, False)
                            End If
                        End If
                    Else
                        ' A matching serial sets CountsOnly, so only the count is adjusted; a
                        ' mismatch also swaps in the stored serial.
                        If CheckCounts = DrPwd("Serial Number") Then
                            FixToolSerialNumberAndCount(TypeOfInfo, DrPwd, incomingstring, CountAdjustment, True)
                        Else
                            FixToolSerialNumberAndCount(TypeOfInfo, DrPwd, incomingstring, CountAdjustment, False)
                        End If
                    End If

                Else 'unique ID not used - use special Unknown tool SN method
                    FixToolSerialNumberAndCount(256 + TypeOfInfo, Nothing, incomingstring, CountAdjustment, False)
                End If

            End If

            ' Reached on every path except the early Exit Sub for a serial of 0 or over 9999999.
            UpdateToolPWD()


        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Overwrites the serial field with the stored serial, or with "None" for types 257 and 258,
    ''' and then turns the tool's restarting counter into a running total kept in the row. drPWD is
    ''' Nothing only for the 256+ types, which never read it.
    ''' </summary>
    Private Sub FixToolSerialNumberAndCount(ByVal TypeOfInfo As Integer, ByRef drPWD As DataRow, _
                                    ByRef incomingstring() As String, ByVal ToolCounts As Long, ByVal CountsOnly As Boolean)
        'This code modifies the stored serial number based on a previously stored unique ID code and then
        'adds the current tool count and previously stored tool counts from multiple inserts of the same tool

        Try
            'Input TypeOfInfo = 1-2 use existing SN in variable from cycle msg
            'Input TypeOfInfo = 257-258 use unknown fixed value for tool instead of actual values (actual values shown in errors)
            '                           (257 - 1000 range is reserved for fixing unknown tools using panel mount power tools)
            If Not CountsOnly Then
                ' Type 1 writes index 3 of a status array and type 2 writes index 4 of an error
                ' array, matching the layouts chosen by the caller.
                Select Case TypeOfInfo
                    Case Is = 1 'Wrench SN and Dispenser SN is known - use tool ID to obtain existing wrench SN
                        ' Zero-padded to 7 characters, so a stored 997 becomes "0000997".
                        incomingstring(3) = Strings.Right("00000000" & drPWD("Serial Number").ToString, 7)
                    Case Is = 2  'Dispenser SN is known (unknown wrench) - assign unknown SN to wrench
                        incomingstring(4) = Strings.Right("00000000" & drPWD("Serial Number").ToString, 7)
                    Case Is = 257
                        incomingstring(3) = "None"
                    Case Is = 258
                        incomingstring(4) = "None"
                End Select
            End If

            ' Example: Cycle Count 500 with Adjusted 0, and the tool reports 20 after reinsertion,
            ' so Adjusted becomes 1, Adjusted Counts 20, and 520 is reported. A later 35 reports
            ' 535; a further drop to 5 moves the total to 535 and reports 540.
            If TypeOfInfo < 256 Then
                ' Nothing in this method sets Adjusted back to 0.
                If drPWD("Adjusted") = 0 Then  'Has not been updated to previous tool yet since last insert
                    If ToolCounts < drPWD("Cycle Count") Then 'Tool was inserted - add diff to prior count
                        drPWD("Adjusted") = 1
                        drPWD("Adjusted Counts") = ToolCounts
                        Select Case TypeOfInfo
                            Case Is = 1
                                ' Both row values are added as numbers, and the sum is stored in
                                ' the string field.
                                incomingstring(4) = (drPWD("Adjusted Counts") + drPWD("Cycle Count"))
                            Case Is = 2
                                incomingstring(6) = (drPWD("Adjusted Counts") + drPWD("Cycle Count"))
                        End Select
                    Else
                        ' While the counter is not below the stored value, that value simply
                        ' follows the tool, and the reported count is left as sent.
                        drPWD("Cycle Count") = ToolCounts
                    End If
                Else
                    If ToolCounts < drPWD("Adjusted Counts") Then
                        ' A further counter restart folds the total so far into Cycle Count before
                        ' the new reading is kept.
                        drPWD("Cycle Count") = drPWD("Adjusted Counts") + drPWD("Cycle Count")
                        drPWD("Adjusted Counts") = ToolCounts
                    Else
                        drPWD("Adjusted Counts") = ToolCounts
                    End If

                    Select Case TypeOfInfo
                        Case Is = 1
                            incomingstring(4) = (drPWD("Adjusted Counts") + drPWD("Cycle Count"))
                        Case Is = 2
                            incomingstring(6) = (drPWD("Adjusted Counts") + drPWD("Cycle Count"))
                    End Select
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
