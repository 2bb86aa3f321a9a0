Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Sends the info request "I" to the dispenser on one port. The port needs a dtDiscover row
	''' with Enabled = 1, and its IP address is pinged first, so an exception from PingHost skips
	''' the request entirely. Every failure is swallowed, so the caller gets no sign that a request
	''' was not sent.
	''' </summary>
	Private Sub requestinfo(ByVal comport As Integer, ByVal showmsg As Boolean)
		
		Try
			Dim discoverrow As DataRow = dtDiscover.Rows.Find(comport)
			If Not discoverrow Is Nothing Then
				If discoverrow.Item("Enabled") = 1 Then
                    Dim Ping1 As New nsoftware.IPWorks.Ping
                    Try
                        Ping1.Timeout = 1
                        Ping1.PingHost(discoverrow.Item("IPAddress"))
                        If ModeOfComm = 1 Then
                            Try
                                If Not VCom(comport).IsOpen Then
                                    ' Opens the port on first use at 9600 baud, 8 data bits, no
                                    ' parity and one stop bit, then writes "I" followed by a
                                    ' carriage return.
                                    VCom(comport).Open(comport, 9600, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 4096)
                                End If
                                If CBool(VCom(comport).IsOpen) Then
                                    VCom(comport).Write(System.Text.Encoding.ASCII.GetBytes("I" & vbCr))
                                End If
                            Catch ex As Exception
                            End Try
                        ElseIf ModeOfComm = 2 Then
                            Try
                                ' A State other than sckConnected makes the connection get rebuilt
                                ' from its current RemoteHost and bConnect_Click run, and the state
                                ' is then tested again before sending.
                                If Not VCom(comport).State = sckConnected Then
                                    SetupConnection(VCom(comport).RemoteHost, comport)
                                    bConnect_Click(comport)

                                End If
                                If VCom(comport).State = sckConnected Then
                                    Try
                                        ' In this mode the request goes out without a carriage
                                        ' return.
                                        VCom(comport).senddata("I")
                                    Catch ex As Exception
                                    End Try
                                End If
                            Catch ex As Exception
                            End Try
                        Else

                            Try
                                ' The IP address from the port row is used to connect when not
                                ' connected. Each step has its own Try, so a failed connect still
                                ' reaches the second check and simply sends nothing.
                                If Not VCom(comport).isconnected = True Then
                                    OpenClient(discoverrow.Item("IPAddress"), comport)
                                End If
                            Catch ex As Exception
                            End Try
                            Try
                                If VCom(comport).isconnected = True Then
                                    Try
                                        SendRequestClient(comport)
                                    Catch ex As Exception
                                    End Try
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                        ' Lets the form process pending window messages before the method returns.
                        System.Windows.Forms.Application.DoEvents()
                    Catch ex As Exception

                    Finally
                        ' Runs on every path, including a failed ping, so the ping object never
                        ' outlives the call.
                        Ping1.Dispose()
                    End Try
				End If
			End If
			
		Catch ex As Exception
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Maps an error code to a severity of 1, 2 or 3. Any code not listed, such as 22 to 26 or 28
	''' to 31, keeps the default 1. For example, getseverity(4) gives 3 and getseverity(99) gives 1.
	''' The maintenance check passes code 32, which yields 3.
	''' </summary>
	Private Function getseverity(ByVal errornumber As Integer) As Integer
		
		getseverity = 1
		
		Select Case errornumber
			Case 1 ' LP Bracket has not been attached -- can be cleared
				getseverity = 2
			Case 2 'Pressure does not reach the minimum line pressure required (Time out, maybe) -- can be cleared
				getseverity = 2
			Case 3 'Hose Connection time out (Hose Connection Timeout) -- can be cleared
				getseverity = 2
			Case 4 'Hose has been connect for too long (Max connect time) -- CANNOT be cleared
				getseverity = 3
			Case 5 'ZZZ  Dispenser failed airturn  -- If occurred during a session attempt to clear after session ends.  Must attempt to clear for 10 minutes
				getseverity = 1
			Case 6 'Command from server, can be cleared
				getseverity = 3
			Case 7 'PDC state - Can be cleared
				getseverity = 3
			Case 8 'End comm - can be cleared
				getseverity = 3
			Case 9 'PDC State - Can be cleared
				getseverity = 3
			Case 10 'Booting can probably be cleared
				getseverity = 3
			Case 11 'Dispenser Pressure problem can probably be cleared
				getseverity = 3
			Case 12 'Booting can probably be cleared
				getseverity = 3
			Case 13 'Booting can probably be cleared
				getseverity = 3
			Case 14 'Booting can probably be cleared
				getseverity = 3
			Case 15 'Line Pressure out of range - cannot be cleared 
				getseverity = 1
			Case 16 'Regulator Pressure out of range cannot be cleared
				getseverity = 1
			Case 17 'Dispenser Departing for maintenance - maintenance waiting for 5 minutes 
				getseverity = 3
			Case 18 'Weld Current Fault can be cleared
				getseverity = 3
			Case 19 '7A Error, maintenance waiting for 5 minutes
				getseverity = 2
			Case 20 '8 Error -- can be cleared, send 15 to weldhmain after session completes, if does not clear make non-clearing error in WeldHMain
				getseverity = 2
			Case 21 'Gas Error, cannot be cleared, maintenance maintenance waiting for 5 minutes 
				getseverity = 1
			Case 27 'Tool connected -- Cannot be cleared
				getseverity = 1
			Case 32 'Scheduled Maintenance Required -- can be cleared
				getseverity = 3
			Case 33 'Tool Replacement Required - Tool is flagged to be replaced, has been time'd out ** Will clear automatically when replacement tool is connected.
				getseverity = 3
		End Select
		
	End Function
	
	''' <summary>
	''' Maps an error code to a message type from 0 to 19. The mapping is not one-to-one, since 10
	''' to 13 all give 9, and unlisted codes including 27 fall back to OtherNumber (20). For
	''' example, 14 gives 10 and 32 gives 18.
	''' </summary>
	Private Function convertMsgType(ByVal errornumber As Integer) As Integer
		
		convertMsgType = OtherNumber
		
		Select Case errornumber
			Case 1 ' LP Bracket has not been attached -- can be cleared
				convertMsgType = 0
			Case 2 'Pressure does not reach the minimum line pressure required (Time out, maybe) -- can be cleared
				convertMsgType = 1
			Case 3 'Hose Connection time out (Hose Connection Timeout) -- can be cleared
				convertMsgType = 2
			Case 4 'Hose has been connect for too long (Max connect time) -- CANNOT be cleared
				convertMsgType = 3
			Case 5 'ZZZ  Dispenser failed airturn  -- If occurred during a session attempt to clear after session ends.  Must attempt to clear for 10 minutes
				convertMsgType = 4
			Case 6 'Command from server, can be cleared
				convertMsgType = 5
			Case 7 'PDC state - Can be cleared
				convertMsgType = 6
			Case 8 'End comm - can be cleared
				convertMsgType = 7
			Case 9 'PDC State - Can be cleared
				convertMsgType = 8
			Case 10 'Booting can probably be cleared
				convertMsgType = 9
			Case 11 'Dispenser Pressure problem can probably be cleared
				convertMsgType = 9
			Case 12 'Booting can probably be cleared
				convertMsgType = 9
			Case 13 'Booting can probably be cleared
				convertMsgType = 9
			Case 14 'Booting can probably be cleared
				convertMsgType = 10
			Case 15 'Line Pressure out of range - cannot be cleared 
				convertMsgType = 11
			Case 16 'Regulator Pressure out of range cannot be cleared
				convertMsgType = 12
			Case 17 'Dispenser Departing for maintenance - maintenance waiting for 5 minutes 
				convertMsgType = 13
			Case 18 'Weld Current Fault can be cleared
				convertMsgType = 14
			Case 19 '7A Error, maintenance waiting for 5 minutes
				convertMsgType = 15
			Case 20 '8 Error -- can be cleared, send 15 to weldhmain after session completes, if does not clear make non-clearing error in WeldHMain
				convertMsgType = 16
			Case 21 'Gas Error, cannot be cleared, maintenance maintenance waiting for 5 minutes 
				convertMsgType = 17
			Case 32 'Scheduled Maintenance Required -- can be cleared
				convertMsgType = 18
			Case 33 'Tool Replacement Required - Tool is flagged to be replaced, has been time'd out ** Will clear automatically when replacement tool is connected.
				convertMsgType = 19
		End Select
		
	End Function
	
	
	
	''' <summary>
	''' Merges one cycle record from a port into the dispenser, tool and port tables, logging each
	''' connection, disconnection, port move and recovery it finds, then saves through UpdateDB.
	''' Fields read: 0 dispenser serial, 1 dispenser cycles, 2 software revision, 3 tool serial or
	''' "None", 4 tool cycles, 6 attempts, 7 to 9 error counters, 11 tool attempts, 14 and 15
	''' pressures, 17 type. Any exception shows one message box and empties the port's incomingdata.
	''' </summary>
	Private Sub updateDatabase(ByVal cycleinfo() As String, ByVal comport As Integer)
        Dim disprow As DataRow
        Dim toolrow As DataRow
        Dim trow2 As DataRow
		
		
		' Holds the old port number when the dispenser turns up on a new port; 0 means no move.
		Dim changecom As Integer
		
		changecom = 0
		
		' Runs before the tool row is added or refreshed below, so a tool first seen in this
		' record is not yet in dtTool and is only checked from its next record.
		CheckForToolNeedsRoutineMaintenance()
		
		SyncLock dsdisp
			Try
                ' Find requires primary keys on both tables, and returns Nothing for a serial not
                ' yet stored.
                disprow = dtdisp.Rows.Find(cycleinfo(0))
                toolrow = dtTool.Rows.Find(cycleinfo(3))
				
				
                ' A tool serial of "None" means no tool is attached, so the tool table is left
                ' untouched.
                If cycleinfo(3) <> "None" Then
                    If toolrow Is Nothing Then
                        toolrow = dtTool.NewRow()
                        toolrow.Item("Serial Number") = cycleinfo(3)
                        ' Masks the last three characters: for example, "1234567" becomes
                        ' "1234XXX". A serial shorter than three characters makes Left throw, and
                        ' the update falls through to the Catch.
                        toolrow.Item("SN") = Strings.Left(cycleinfo(3), cycleinfo(3).Length - 3) & "XXX"
                        ' Val gives 0 for text that does not start with a number.
                        toolrow.Item("Cycle Count") = Val(cycleinfo(4))
                        toolrow.Item("Cycle Attempts") = Val(cycleinfo(11))
                        toolrow.Item("Dispenser") = cycleinfo(0)
                        toolrow.Item("Time") = TimeString
                        toolrow.Item("Date") = Today.Date
                        ' A dispenser not yet stored gives "Unknown", which matches the Location
                        ' the new dispenser row receives below.
                        If disprow Is Nothing Then
                            toolrow.Item("Location") = "Unknown"
                        Else
                            toolrow.Item("Location") = disprow.Item("Location")
                        End If
                        dtTool.Rows.Add(toolrow)
                        AddMessageToLog(cycleinfo(0), cycleinfo(1), cycleinfo(3), cycleinfo(4), "Tool " & cycleinfo(3) & " connected to Dispenser " & cycleinfo(0), 1, OtherNumber, 0, 0, 0, 0, toolrow.Item("Location"))
                        refreshRequired = True
                    Else
                        ' The tool was last recorded on another dispenser, or was marked "None".
                        ' trow2 is that previous dispenser's row, if one exists.
                        If toolrow.Item("Dispenser") <> cycleinfo(0) Then

                            trow2 = dtdisp.Rows.Find(toolrow.Item("Dispenser"))
                            If trow2 Is Nothing Then
                                ' Without a previous dispenser row, a connection is logged only
                                ' when the tool had been marked detached. Any other stale serial
                                ' is overwritten without a message.
                                If toolrow.Item("Dispenser") = "None" Then
                                    If Not disprow Is Nothing Then
                                        AddMessageToLog(cycleinfo(0), cycleinfo(1), cycleinfo(3), cycleinfo(4), "Tool " & toolrow.Item("Serial Number") & " connected to Dispenser " & cycleinfo(0), 1, OtherNumber, 0, 0, 0, 0, disprow.Item("Location"))
                                    Else
                                        AddMessageToLog(cycleinfo(0), cycleinfo(1), cycleinfo(3), cycleinfo(4), "Tool " & toolrow.Item("Serial Number") & " connected to Dispenser " & cycleinfo(0), 1, OtherNumber, 0, 0, 0, 0, "Unknown")
                                    End If
                                    refreshRequired = True
                                End If
                            Else
                                ' Detaches the tool from its old dispenser, then logs both the new
                                ' connection and the disconnection, the latter at the old
                                ' dispenser's location.
                                trow2.Item("Tool Serial Number") = "None"
                                If Not disprow Is Nothing Then
                                    AddMessageToLog(cycleinfo(0), cycleinfo(1), cycleinfo(3), cycleinfo(4), "Tool " & toolrow.Item("Serial Number") & " connected to Dispenser " & cycleinfo(0), 1, OtherNumber, 0, 0, 0, 0, disprow.Item("Location"))
                                Else
                                    AddMessageToLog(cycleinfo(0), cycleinfo(1), cycleinfo(3), cycleinfo(4), "Tool " & toolrow.Item("Serial Number") & " connected to Dispenser " & cycleinfo(0), 1, OtherNumber, 0, 0, 0, 0, "Unknown")
                                End If
                                AddMessageToLog(trow2.Item("Serial Number"), "N/A", cycleinfo(3), cycleinfo(4), "Tool " & toolrow.Item("Serial Number") & " disconnected from Dispenser " & trow2.Item("Serial Number"), 1, OtherNumber, 0, 0, 0, 0, trow2.Item("Location"))
                                refreshRequired = True
                            End If
                        End If
                        ' Moved or not, the tool row always takes the latest counters, this
                        ' dispenser and its location.
                        toolrow.Item("Cycle Count") = Val(cycleinfo(4))
                        toolrow.Item("Cycle Attempts") = Val(cycleinfo(11))
                        toolrow.Item("Dispenser") = cycleinfo(0)
                        toolrow.Item("Time") = TimeString
                        toolrow.Item("Date") = Today.Date
                        If disprow Is Nothing Then
                            toolrow.Item("Location") = "Unknown"
                        Else
                            toolrow.Item("Location") = disprow.Item("Location")
                        End If
                    End If
                End If

                ' First record from this dispenser: its row is created with Status 1, Checked 1
                ' and Location "Unknown".
                If disprow Is Nothing Then
                    disprow = dtdisp.NewRow()
                    disprow.Item("Serial Number") = cycleinfo(0)
                    disprow.Item("SN") = Strings.Left(cycleinfo(0), cycleinfo(0).Length - 3) & "XXX"
                    disprow.Item("Cycle Count") = Val(cycleinfo(1))
                    disprow.Item("Software Revision") = cycleinfo(2)
                    disprow.Item("Cycle Attempts") = Val(cycleinfo(6))
                    disprow.Item("Dispenser Errors") = Val(cycleinfo(7))
                    disprow.Item("Detent Errors") = Val(cycleinfo(8))
                    disprow.Item("Hose Jams") = Val(cycleinfo(9))
                    disprow.Item("Line Pressure") = Val(cycleinfo(14))
                    disprow.Item("Regulator Pressure") = Val(cycleinfo(15))
                    disprow.Item("COM Port") = comport
                    ' Only these four type strings set Type to PDM or PDS; any other value leaves
                    ' the column unassigned.
                    If cycleinfo(17) = "Dispenser" Or cycleinfo(17) = "Other" Then
                        disprow.Item("Type") = "PDM"
                    ElseIf cycleinfo(17) = "Dispenser2" Or cycleinfo(17) = "Other2" Then
                        disprow.Item("Type") = "PDS"
                    End If
                    disprow.Item("Status") = 1
                    disprow.Item("Tool Serial Number") = cycleinfo(3)
                    disprow.Item("Tool Cycle Count") = Val(cycleinfo(4))
                    disprow.Item("Checked") = 1
                    disprow.Item("Time") = TimeString
                    disprow.Item("Date") = Today.Date
                    disprow.Item("Location") = "Unknown"
                    dtdisp.Rows.Add(disprow)
                    AddMessageToLog(cycleinfo(0), cycleinfo(1), cycleinfo(3), cycleinfo(4), "Dispenser " & cycleinfo(0) & " added to database.", 1, OtherNumber, 0, 0, 0, 0, disprow.Item("Location"))
                    refreshRequired = True
                Else
                    ' The dispenser now reports a different tool, or "None". The tool previously
                    ' recorded on it is marked detached with Dispenser "None", which is what lets
                    ' a later reconnection of that tool be logged as a connection.
                    If disprow.Item("Tool Serial Number") <> cycleinfo(3) Then
                        trow2 = dtTool.Rows.Find(disprow.Item("Tool Serial Number"))
                        If Not trow2 Is Nothing Then
                            trow2.Item("Dispenser") = "None"
                            trow2.Item("Location") = "Unknown"
                            AddMessageToLog(cycleinfo(0), "N/A", trow2.Item("Serial Number"), "N/A", "Tool " & trow2.Item("Serial Number") & " disconnected from Dispenser " & cycleinfo(0), 1, OtherNumber, 0, 0, 0, 0, disprow.Item("Location"))
                            refreshRequired = True
                        End If
                    End If
                    disprow.Item("Cycle Count") = Val(cycleinfo(1))
                    disprow.Item("Software Revision") = cycleinfo(2)
                    disprow.Item("Cycle Attempts") = Val(cycleinfo(6))
                    disprow.Item("Dispenser Errors") = Val(cycleinfo(7))
                    disprow.Item("Detent Errors") = Val(cycleinfo(8))
                    disprow.Item("Hose Jams") = Val(cycleinfo(9))
                    disprow.Item("Line Pressure") = Val(cycleinfo(14))
                    disprow.Item("Regulator Pressure") = Val(cycleinfo(15))
                    ' A stored COM Port of 0 marks a dispenser already dropped from its port, so
                    ' its return is not logged as a move. For example, stored port 3 and current
                    ' port 5 logs "moved from Port 3 to Port 5" and sets changecom to 3.
                    If disprow.Item("COM Port") <> comport And disprow.Item("COM Port") <> 0 Then
                        AddMessageToLog(cycleinfo(0), cycleinfo(1), cycleinfo(3), cycleinfo(4), "Dispenser " & cycleinfo(0) & " moved from Port " & disprow.Item("COM Port").ToString & " to Port " & comport.ToString, 1, OtherNumber, 0, 0, 0, 0, disprow.Item("Location"))

                        changecom = disprow.Item("COM Port")
                        refreshRequired = True

                    End If
                    disprow.Item("COM Port") = comport
                    ' Status 0 means the dispenser had been marked as not responding, so its
                    ' return is logged before Status goes back to 1.
                    If disprow.Item("Status") = 0 Then
                        AddMessageToLog(cycleinfo(0), cycleinfo(1), cycleinfo(3), cycleinfo(4), "Dispenser " & cycleinfo(0) & " on Port " & comport.ToString & " is now responding.", 1, OtherNumber, 0, 0, 0, 0, disprow.Item("Location"))
                        refreshRequired = True
                    End If
                    disprow.Item("Status") = 1
                    disprow.Item("Tool Serial Number") = cycleinfo(3)
                    disprow.Item("Tool Cycle Count") = Val(cycleinfo(4))
                    disprow.Item("Checked") = 1
                    disprow.Item("Time") = TimeString
                    disprow.Item("Date") = Today.Date

                End If

				' Clears the old port's dtDiscover entry to "0", so that port no longer claims
				' this dispenser.
				If Not changecom = 0 Then
					

                    trow2 = dtDiscover.Rows.Find(changecom)

                    If Not trow2 Is Nothing Then
                        trow2.Item("Dispenser") = "0"
                    End If
					
					
				End If
				
				
                ' If this port last held a different, nonzero dispenser, that dispenser is marked
                ' as dropped (Status 0, Checked 0, COM Port 0) and a disconnect is logged. Through
                ' Val, a cleared entry of "0" skips this.
                trow2 = dtDiscover.Rows.Find(comport)
				
                If Not trow2 Is Nothing Then
                    If (trow2.Item("Dispenser") <> cycleinfo(0)) And (Val(trow2.Item("Dispenser")) <> 0) Then
                        ' toolrow is reused here to hold a dispenser row.
                        toolrow = dtdisp.Rows.Find(trow2.Item("Dispenser"))
                        toolrow.Item("Status") = 0
                        toolrow.Item("Checked") = 0
                        toolrow.Item("COM Port") = 0
                        AddMessageToLog(trow2.Item("Dispenser"), "N/A", "None", "N/A", "Dispenser " & trow2.Item("Dispenser") & " has been disconnected from Port " & comport.ToString, 1, OtherNumber, 0, 0, 0, 0, toolrow.Item("Location"))
                        refreshRequired = True
                    End If
                End If
				
                ' Records this dispenser as the current occupant of the port.
                If Not trow2 Is Nothing Then trow2.Item("Dispenser") = cycleinfo(0)
				
                ' Saves the tool, dispenser and port tables before the view is refreshed.
                UpdateDB()
				
                If refreshRequired Then
                    refreshRequired = False
                    refreshitems()
                End If
				
                Return
			Catch ex As Exception
                ' Edits made before the failure stay in the tables as pending changes, to be
                ' written by a later UpdateDB that succeeds.
                MsgBox("Error updating database")
				incomingdata(comport) = ""
			End Try
		End SyncLock
		
	End Sub
	
	''' <summary>
	''' Logs one routine-maintenance message each time a stored tool's cycle count (field 4) passes
	''' a new 100,000 mark. The mark is the count with its last five digits zeroed, compared with
	''' Last Message in the dtToolPWD row for field 16. For example, count 234567 gives 200000; with
	''' Last Message at 100000 this logs and stores 200000, and counts up to 299999 then log nothing
	''' more. Counts under 100000 never trigger, and all errors are swallowed.
	''' </summary>
	Private Sub CheckForToolNeedsRoutineMaintenance()
		Dim val2 As Long
        Dim trow2 As DataRow
        Dim trow3 As DataRow
		Dim disprow As DataRow
		
		Try
            If cycleinfo(3) <> "None" Then
                trow2 = dtTool.Rows.Find(cycleinfo(3))
                If Not trow2 Is Nothing Then
                    trow3 = dtToolPWD.Rows.Find(cycleinfo(16))
                    If Not trow3 Is Nothing Then
                        ' More than five digits means a count of at least 100000.
                        If Val(cycleinfo(4)).ToString.Length > 5 Then
                            val2 = trow3.Item("Last Message")
                            ' Drops the last five digits and scales back up: "234567" keeps "2",
                            ' giving 200000.
                            Dim val3 As Long = CLng(Val(Microsoft.VisualBasic.Left(Val(cycleinfo(4)).ToString, Val(cycleinfo(4)).ToString.Length - 5)) * 100000)
                            If val3 > val2 Then
                                ' Stored before the message is logged, so a failed AddMessageToLog
                                ' still advances the mark and that message is not retried.
                                trow3.Item("Last Message") = val3
                                disprow = dtdisp.Rows.Find(cycleinfo(0))
                                Try
                                    If Not disprow Is Nothing Then
                                        AddMessageToLog(cycleinfo(0), cycleinfo(1), cycleinfo(3), cycleinfo(4), getUIString("Tool requires routine maintenance"), getseverity(32), convertMsgType(32), 0, 0, 0, 0, disprow.Item("Location"))
                                    Else
                                        AddMessageToLog(cycleinfo(0), cycleinfo(1), cycleinfo(3), cycleinfo(4), getUIString("Tool requires routine maintenance"), getseverity(32), convertMsgType(32), 0, 0, 0, 0, "Unknown")
                                    End If
                                Catch ex As Exception
                                    
                                End Try
                                ' Saves the new mark straight away so the same message is not
                                ' raised again.
                                UpdateToolPWD()
                            End If
						End If
					End If
				End If
			End If
		Catch ex As Exception
			
		End Try
	End Sub
	
	''' <summary>
	''' Saves the tool, dispenser and port tables in that order, each under a lock on dtdisp rather
	''' than the dsdisp lock updateDatabase holds. An exception stops at the failing table, leaves
	''' it and the later tables with pending changes, and is swallowed without notice.
	''' </summary>
	Private Sub UpdateDB()
		SyncLock dtdisp
			Try
                daTool.Update(dtTool)
                dtTool.AcceptChanges()

                daDisp.Update(dtdisp)
                dtdisp.AcceptChanges()

                daDiscover.Update(dtDiscover)
                dtDiscover.AcceptChanges()
            Catch ex As Exception

            End Try
		End SyncLock
	End Sub
	
	''' <summary>
	''' Writes dtMessages' pending rows under a lock on that table. Errors are swallowed and the
	''' rows stay pending.
	''' </summary>
	Private Sub UpdateMessageDB()
        SyncLock dtMessages
            Try
                daMessages.Update(dtMessages)
                dtMessages.AcceptChanges()
            Catch ex As Exception

            End Try
        End SyncLock
	End Sub
	
	''' <summary>
	''' Persists the Last Message marks in dtToolPWD. Errors are swallowed and the rows stay
	''' pending.
	''' </summary>
	Private Sub UpdateToolPWD()
		SyncLock dtToolPWD
			Try
                daToolPWD.Update(dtToolPWD)
                dtToolPWD.AcceptChanges()
            Catch ex As Exception

            End Try
		End SyncLock
	End Sub
	
	
End Class
