Option Strict Off
Option Explicit On 

Imports nsoftware.IPWorks
Imports System.Threading
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    Private Sub AddMessageToLog(ByVal SerialNumber As String, ByVal CycleCount As String, ByVal ToolSerialNumber As String, ByVal ToolCycleCount As String, ByVal Message As String, ByVal severity As Integer, ByVal msgType As Integer, ByVal ToolCurrent As Integer, ByVal CurrentPressure As Integer, ByVal RegulatorPressure As Integer, ByVal SensorSeen As Integer, ByVal Location As String)
        ' Everything runs under a lock on dsdisp, so concurrent callers cannot interleave ID
        ' assignment, row insertion and the database write for either message table.
        SyncLock dsdisp
            Dim drNewRowM As DataRow
            Dim drNewRowMp As DataRow
            Try
                With dtMessages
                    drNewRowM = .NewRow
                    ' IDs come from a running counter rather than the database: with maxMessageID
                    ' at 41, this row becomes 42, and the e-mail queue and maintenance-log call
                    ' below reuse 42 as the ID of the message just logged.
                    maxMessageID = maxMessageID + 1
                    drNewRowM("ID") = maxMessageID
                    drNewRowM("Date") = Today.Date
                    drNewRowM("Time") = TimeString
                    ' Concatenating an empty string turns a Nothing serial number into an empty
                    ' string before it is stored.
                    drNewRowM("Serial Number") = SerialNumber & ""
                    ' The literal "N/A" is stored as text, and anything else is passed through
                    ' Val: "1200" is stored as 1200, and a non-numeric string such as "abc"
                    ' becomes 0.
                    If Not CycleCount = "N/A" Then
                        drNewRowM("Cycle Count") = Val(CycleCount)
                    Else
                        drNewRowM("Cycle Count") = CycleCount
                    End If
                    drNewRowM("Message") = Message
                    drNewRowM("MessageType") = msgType
                    drNewRowM("Severity") = severity
                    drNewRowM("Tool Serial Number") = ToolSerialNumber & ""
                    If Not ToolCycleCount = "N/A" Then
                        drNewRowM("Tool Cycle Count") = Val(ToolCycleCount)
                    Else
                        drNewRowM("Tool Cycle Count") = ToolCycleCount
                    End If
                    ' Pressures and the sensor reading are capped at 255 before storing; for
                    ' example, 300 is stored as 255. Values below 255, including negatives, pass
                    ' through unchanged.
                    If CurrentPressure > 255 Then CurrentPressure = 255
                    If RegulatorPressure > 255 Then RegulatorPressure = 255
                    If SensorSeen > 255 Then SensorSeen = 255
                    drNewRowM("Current Pressure") = CurrentPressure
                    drNewRowM("Regulator Pressure") = RegulatorPressure
                    drNewRowM("Location") = Location
                    ' The row is added, saved and displayed before the second table is touched, so
                    ' a failure in the block below cannot undo this entry.
                    .Rows.Add(drNewRowM)
                    UpdateMessageDB()
                    ' Passes -2, the same argument the Begin button uses, so the log view is
                    ' redrawn after each new message.
                    refreshMessageLog(-2)

                    Try
                        ' The second table gets its own ID counter and copies its shared columns
                        ' from the row just built. It also stores ToolCurrent and the sensor
                        ' reading as Differential Pressure, which the first table does not hold.
                        With dtMessagesPWD
                            drNewRowMp = .NewRow
                            maxMessageIDPWD = maxMessageIDPWD + 1
                            drNewRowMp("ID") = maxMessageIDPWD
                            drNewRowMp("Date") = drNewRowM("Date")
                            drNewRowMp("Time") = drNewRowM("Time")
                            drNewRowMp("Serial Number") = drNewRowM("Serial Number")
                            drNewRowMp("Cycle Count") = drNewRowM("Cycle Count")
                            drNewRowMp("Message") = drNewRowM("Message")
                            drNewRowMp("MessageType") = drNewRowM("MessageType")
                            drNewRowMp("Severity") = drNewRowM("Severity")
                            drNewRowMp("Tool Serial Number") = drNewRowM("Tool Serial Number")
                            drNewRowMp("Tool Cycle Count") = drNewRowM("Tool Cycle Count")
                            drNewRowMp("Tool Current") = ToolCurrent
                            drNewRowMp("Current Pressure") = drNewRowM("Current Pressure")
                            drNewRowMp("Regulator Pressure") = drNewRowM("Regulator Pressure")
                            drNewRowMp("Differential Pressure") = SensorSeen
                            drNewRowMp("Location") = drNewRowM("Location")
                            .Rows.Add(drNewRowMp)
                            ' The row is written to the database through the adapter, and
                            ' AcceptChanges then marks it unchanged, so the next Update call does
                            ' not send it again.
                            daMessagesPWD.Update(dtMessagesPWD)
                            dtMessagesPWD.AcceptChanges()
                        End With
                    Catch ex As Exception

                    End Try
                    ' Messages are queued for e-mail only when alerts are enabled, and message
                    ' types -1 and 21 are never queued.
                    If EmailEnabled = True Then
                        If Not msgType = -1 And Not msgType = 21 Then
                            AddMessageToLog2()
                        End If

                    End If
                    ' Message types 18 and 19 are passed to maintlog with mode 2 and the new
                    ' message ID, unlike the menu and toolbar handlers, which call it with 1, 1.
                    If msgType = 18 Or msgType = 19 Then
                        maintlog(2, maxMessageID)
                    End If
                End With

            Catch ex As Exception
                MsgBox("Error updating Message Log", MsgBoxStyle.Information, "")
                Try
                    dtMessages.RejectChanges()
                Catch ex2 As Exception
                End Try
            End Try
        End SyncLock
    End Sub
    ''' <summary>
    ''' Queues the most recent message ID in LstEmail. It is called only from inside
    ''' AddMessageToLog's lock, right after the counter is advanced, so the ID is always that of the
    ''' message just logged.
    ''' </summary>
    Private Sub AddMessageToLog2()
        Try
            LstEmail.Items.Add(maxMessageID)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Filters the message view by device: choice 1 matches the dispenser Serial Number column,
    ''' choice 2 the Tool Serial Number column, and any other value shows every row with a non-null
    ''' serial number.
    ''' </summary>
    Private Sub UpdateMessageLogSelectedDisp(ByVal SerialNumber As String, ByVal choice As Integer)
        Try
            Select Case choice
                Case 1
                    ' Single quotes are doubled so the value stays one string literal; for
                    ' example, O'B becomes 'O''B'. With no wildcard in the serial, LIKE acts as an
                    ' exact match.
                    dvMessages.RowFilter = "[" & "Serial Number" & "] like '" & SerialNumber.Replace("'", "''") & "'"
                Case 2
                    dvMessages.RowFilter = "[" & "Tool Serial Number" & "] like '" & SerialNumber.Replace("'", "''") & "'"
                Case Else
                    dvMessages.RowFilter = "[" & "Serial Number" & "] like '*'"
            End Select
            refreshMessageLog(-2)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The four navigation buttons pass -2, 2, 1 and -1 to refreshMessageLog, for the first page,
    ''' last page, next page and previous page.
    ''' </summary>
    Private Sub BtnMsgLogBegin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMsgLogBegin.Click
        refreshMessageLog(-2)
    End Sub

    Private Sub BtnMsgLogEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMsgLogEnd.Click
        refreshMessageLog(2)

    End Sub

    Private Sub BtnMsgLogNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMsgLogNext.Click
        refreshMessageLog(1)

    End Sub

    Private Sub BtnMsgLogPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMsgLogPrev.Click
        refreshMessageLog(-1)

    End Sub

    Private Sub TreeView1_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeSelect
        ' While inhibit is set, tree selection changes are cancelled, so the node shown in the
        ' tree cannot change while other work is in progress.
        If inhibit = True Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Routes a tree click to one of two views. A device node (checklocation returns 2) shows that
    ''' device's details. Any other node clears selected, disables Delete, filters the matching data
    ''' view and brings ListView2 to the front.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If inhibit = True Then Exit Sub

        Try
            ' tsel is set on every selection that gets past the inhibit check.
            tsel = True
            Dim drEdit As DataRow
            Dim strRowFilter As String
            Dim strDeviceType As String
            strRowFilter = TreeView1.SelectedNode.Text

            If checklocation(TreeView1.SelectedNode) = 2 Then

                MenuItemDELETE.Enabled = True
                MenuItemDelete2.Enabled = True

                ' The selected node is kept in treecursel, which BtnDisp and BtnTool later use to
                ' look up the linked device.
                treecursel = TreeView1.SelectedNode
                strDeviceType = treecursel.ID
                Select Case strDeviceType
                    Case "Dispenser"
                        ' Rows.Find looks up by primary key, using the node text as that key.
                        ' Under Dispenser and Tool, a missing row passes Nothing on to the show
                        ' routine without a check.
                        drEdit = dvDisp.Table.Rows.Find(treecursel.Text)
                        showdispdata(drEdit)
                    Case "Tool"
                        drEdit = dvTool.Table.Rows.Find(treecursel.Text)
                        showtooldata(drEdit)
                    Case "Location"
                        ' Nodes under Location can hold either kind of device, so the node's Tag,
                        ' not its ID, picks the table. A row that cannot be found is skipped.
                        If treecursel.Tag = "Dispenser" Then
                            drEdit = dvDisp.Table.Rows.Find(treecursel.Text)
                            If Not drEdit Is Nothing Then showdispdata(drEdit)
                        Else
                            drEdit = dvTool.Table.Rows.Find(treecursel.Text)
                            If Not drEdit Is Nothing Then showtooldata(drEdit)
                        End If
                End Select
            Else
                selected = ""
                MenuItemDELETE.Enabled = False
                MenuItemDelete2.Enabled = False
                ' checklocation result 1 marks a node one level below a category. The parent's
                ' text picks which view is filtered to that single entry.
                If checklocation(TreeView1.SelectedNode) = 1 Then
                    If TreeView1.SelectedNode.Parent.Text = "Dispensers" Then
                        dvDisp.RowFilter = "SN = '" & strRowFilter.Replace("'", "''") & "'"
                        dvDisp.Sort = "Serial Number"
                        listviewsel(0)
                    ElseIf TreeView1.SelectedNode.Parent.Text = "Tools" Then
                        dvTool.RowFilter = "SN = '" & strRowFilter.Replace("'", "''") & "'"
                        dvTool.Sort = "Serial Number"
                        listviewsel(1)
                    ElseIf TreeView1.SelectedNode.Parent.Text = "Location" Then
                        dvLocation.RowFilter = "location = '" & strRowFilter.Replace("'", "''") & "'"
                        dvLocation.Sort = "Serial Number"
                        ' The location view is backed by two data views, and both get the same
                        ' filter and sort so they stay in step.
                        dvLocation2.RowFilter = "location = '" & strRowFilter.Replace("'", "''") & "'"
                        dvLocation2.Sort = "Serial Number"
                        listviewsel(2)
                    End If
                Else
                    ' The remaining case is a category node itself. Each category resets its views
                    ' to match every non-null value, using LIKE '*'.
                    If strRowFilter = "Tools" Then
                        dvTool.RowFilter = "SN like '*'"
                        dvTool.Sort = "Serial Number"
                        listviewsel(1)
                    ElseIf strRowFilter = "Location" Then
                        dvLocation.RowFilter = "Location like '*'"
                        dvLocation.Sort = "Serial Number"
                        dvLocation2.RowFilter = "Location like '*'"
                        dvLocation2.Sort = "Serial Number"
                        listviewsel(2)
                    ElseIf strRowFilter = "Dispensers" Then
                        dvDisp.RowFilter = "SN like '*'"
                        dvDisp.Sort = "Serial Number"
                        listviewsel(0)
                    End If
                End If
                ListView2.BringToFront()
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub TreeView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseDown
        If inhibit = True Then Exit Sub

        Try
            ' A right-click selects the node under the pointer before any context menu acts on it.
            ' Clicking empty space gives Nothing from GetNodeAt, which clears the selection.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim clickedNode As TreeNode = TreeView1.GetNodeAt(e.X, e.Y)
                TreeView1.SelectedNode = clickedNode
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ListViewDisp_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewDisp.DoubleClick
        If inhibit = True Then Exit Sub
        Try
            Dim Item As String
            Dim dr As DataRow
            ' xSN is set by the MouseMove handlers from the pointer's column. Value 2 means the
            ' pointer was over the linked-tool column, so the double-click jumps to that tool.
            ' Otherwise it jumps to the row's own dispenser, taken from the first column.
            If xSN = 2 Then
                Item = ListViewDisp.SelectedItems(0).SubItems(4).Text
                ' "None" in the link column means no linked device, so the double-click does
                ' nothing.
                If Not Item = "None" Then
                    dr = dvTool.Table.Rows.Find(Item)
                    If dr Is Nothing Then
                        MsgBox("Could not find selected Tool.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' findandselecttn's last argument picks the device type: 1 for a dispenser, 2
                    ' for a tool. The serial passed is the one from the found row, not the raw
                    ' cell text.
                    findandselecttn(dr("Serial Number"), True, 2)
                End If
            Else
                Item = ListViewDisp.SelectedItems(0).Text
                dr = dvDisp.Table.Rows.Find(Item)
                If dr Is Nothing Then
                    MsgBox("Could not find selected Dispenser.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                findandselecttn(dr("Serial Number"), True, 1)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ListViewTool_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewTool.DoubleClick
        If inhibit = True Then Exit Sub
        Try
            Dim dr As DataRow
            Dim Item As String
            ' Mirror of the dispenser list: in the tool list, column 2 holds the linked dispenser
            ' and column 0 holds the tool's own serial.
            If xSN = 2 Then
                Item = ListViewTool.SelectedItems(0).SubItems(2).Text
                If Not Item = "None" Then
                    dr = dvDisp.Table.Rows.Find(Item)
                    If dr Is Nothing Then
                        MsgBox("Could not find selected Dispenser.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    findandselecttn(dr("Serial Number"), True, 1)
                End If
            Else
                Item = ListViewTool.SelectedItems(0).SubItems(0).Text
                dr = dvTool.Table.Rows.Find(Item)
                If dr Is Nothing Then
                    MsgBox("Could not find selected Tool.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                findandselecttn(dr("Serial Number"), True, 2)
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub ListViewLoc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewLocation.DoubleClick
        If inhibit = True Then Exit Sub
        Try
            Dim Item As String
            Dim dr As DataRow
            ' In the location list, column 5 holds the tool serial and column 1 the dispenser
            ' serial. Both are checked for "None", because a location may hold either kind of
            ' device.
            If xSN = 2 Then
                Item = ListViewLocation.SelectedItems(0).SubItems(5).Text
                If Not Item = "None" Then
                    dr = dvTool.Table.Rows.Find(Item)
                    If dr Is Nothing Then
                        MsgBox("Could not find selected Tool.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    findandselecttn(dr("Serial Number"), True, 2)
                End If
            Else
                Item = ListViewLocation.SelectedItems(0).SubItems(1).Text
                If Not Item = "None" Then
                    dr = dvDisp.Table.Rows.Find(Item)
                    If dr Is Nothing Then
                        MsgBox("Could not find selected Dispenser.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    findandselecttn(dr("Serial Number"), True, 1)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same jump logic as the location list: column 5 leads to the tool, and column 3 leads to the
    ''' dispenser.
    ''' </summary>
    Private Sub ListView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.DoubleClick
        If inhibit = True Then Exit Sub
        Try
            Dim Item As String
            Dim dr As DataRow
            If xSN = 2 Then
                Item = ListView2.SelectedItems(0).SubItems(5).Text
                If Not Item = "None" Then
                    dr = dvTool.Table.Rows.Find(Item)
                    If dr Is Nothing Then
                        MsgBox("Could not find selected Tool.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    findandselecttn(dr("Serial Number"), True, 2)
                End If
            Else
                Item = ListView2.SelectedItems(0).SubItems(3).Text
                If Not Item = "None" Then
                    dr = dvDisp.Table.Rows.Find(Item)
                    If dr Is Nothing Then
                        MsgBox("Could not find selected Dispenser.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    findandselecttn(dr("Serial Number"), True, 1)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sorts the pointer's X position into zones using boundaries from ListViewWidth(column, list),
    ''' with list 0 here. The double-click handler then reads xSN. For example, if ListViewWidth(3,
    ''' 0) were 300 and ListViewWidth(5, 0) were 450, an X of 400 sets 2, and an X between those
    ''' zones sets 0.
    ''' </summary>
    Private Sub ListViewDisp_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewDisp.MouseMove
        Try
            If e.X > 0 And e.X < ListViewWidth(0, 0) Then
                xSN = 1
            ElseIf e.X > ListViewWidth(3, 0) And e.X < ListViewWidth(5, 0) Then
                xSN = 2
            Else
                xSN = 0
            End If

        Catch ex As Exception
        End Try
    End Sub


    Private Sub ListViewLocation_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewLocation.MouseMove
        Try
            ' For the location list (list 1), zone 1 starts at the first boundary, not at 0. The
            ' double-click handler treats zones 0 and 1 alike, so only zone 2 changes its
            ' behavior.
            If e.X > ListViewWidth(0, 1) And e.X < ListViewWidth(1, 1) Then
                xSN = 1
            ElseIf e.X > ListViewWidth(4, 1) And e.X < ListViewWidth(6, 1) Then
                xSN = 2
            Else
                xSN = 0
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListViewTool_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewTool.MouseMove
        Try
            If e.X > 0 And e.X < ListViewWidth(0, 2) Then
                xSN = 1
            ElseIf e.X > ListViewWidth(1, 2) And e.X < ListViewWidth(4, 2) Then
                xSN = 2
            Else
                xSN = 0
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListView2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView2.MouseMove
        Try
            ' ListView2 (list 3) is split at a single boundary. Any X past it sets zone 2, and
            ' only X at or below 0, or exactly on the boundary, sets 0.
            If e.X > 0 And e.X < ListViewWidth(4, 3) Then
                xSN = 1
            ElseIf e.X > ListViewWidth(4, 3) Then
                xSN = 2
            Else
                xSN = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        If inhibit = True Then Exit Sub

        Try
            ' Buttons are told apart by Tag. The Offline and Online tags both toggle, so the same
            ' button flips the state whichever label it currently shows.
            Select Case e.Button.Tag
                Case "Exit"
                    Me.closeprogramrequest()
                Case "Comm Port Settings"
                    discover()
                Case "Offline"
                    onlineoffline(True)
                Case "Online"
                    onlineoffline(True)
                Case "Refresh Screen"
                    refreshitems()
                Case "Maintenance Log"
                    maintlog(1, 1)
                Case "Edit Location"
                    editlocation()
                Case "E-mail Settings"
                    Call EmailSettings()
            End Select
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MenuItemOffline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemOffline.Click
        onlineoffline(True)
    End Sub
    ''' <summary>
    ''' With toggle True, the current state (MenuItemOffline.Checked) flips, a notice is shown and
    ''' the new Online setting is saved. With toggle False, the state the menu check already shows
    ''' is applied to the timer and controls, with no notice and no save.
    ''' </summary>
    Private Sub onlineoffline(ByVal toggle As Boolean)
        Try

            ' And binds tighter than Or, so each side is a pair. Unchecked plus toggle, or checked
            ' without toggle, leads to Offline. The mirror pairs below lead to Online.
            If MenuItemOffline.Checked = False And toggle = True Or MenuItemOffline.Checked = True And toggle = False Then
                ' Scanning runs off TimerScan, so going offline is simply turning that timer off.
                TimerScan.Enabled = False
                StatusBarPanel1.Text = "Offline"
                ToolBarButtonOnline.Text = "Offline"
                ToolBarButtonOnline.ToolTipText = "Offline"
                ToolBarButtonOnline.ImageIndex = 2
                MenuItemOffline.Checked = True
                If toggle = True Then
                    MsgBox("System is now Offline", MsgBoxStyle.Information)
                    ' The Online setting row stores 0 for offline and 1 for online.
                    dtSettings.Rows.Find("Online").Item("Setting") = 0
                    SaveSettingChanges()
                End If

            ElseIf MenuItemOffline.Checked = True And toggle = True Or MenuItemOffline.Checked = False And toggle = False Then
                TimerScan.Enabled = True
                StatusBarPanel1.Text = "Online"
                ToolBarButtonOnline.Text = "Online"
                ToolBarButtonOnline.ToolTipText = "Online"
                ToolBarButtonOnline.ImageIndex = 1
                MenuItemOffline.Checked = False
                If toggle = True Then
                    MsgBox("System is now Online", MsgBoxStyle.Information)
                    dtSettings.Rows.Find("Online").Item("Setting") = 1
                    SaveSettingChanges()
                End If
            End If

        Catch
        End Try
    End Sub
    Private Sub MenuItemDISCOVER_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemDISCOVER.Click
        If inhibit = True Then Exit Sub
        discover()

    End Sub

    Private Sub MenuItemExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemExit.Click
        If inhibit = True Then Exit Sub
        Me.closeprogramrequest()
    End Sub

    Private Sub MenuItemSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemSetting.Click
        If inhibit = True Then Exit Sub
        Dim Cfg As Settings = New Settings()
        Try
            ' The dialog works in whole seconds and the timer in milliseconds: 5000 ms is shown as
            ' 5, and 5 is set back as 5000.
            Cfg.Timing = CInt(TimerScan.Interval / 1000)
            If MenuItemOffline.Checked = False Then
                Cfg.cbOnline.Checked = False
            Else
                Cfg.cbOnline.Checked = True
            End If
            Cfg.ShowDialog()
            If Not Cfg.DialogResult = Windows.Forms.DialogResult.Cancel Then
                TimerScan.Interval = (Cfg.Timing * 1000)
                dtSettings.Rows.Find("Timer").Item("Setting") = Val(Cfg.Timing)

                ' The checkbox means Offline when checked. The menu check is set to match first,
                ' then onlineoffline(False) applies that state without a second prompt or save.
                If Cfg.cbOnline.Checked = False Then
                    MenuItemOffline.Checked = False
                    dtSettings.Rows.Find("Online").Item("Setting") = 1
                    Call onlineoffline(False)
                Else
                    MenuItemOffline.Checked = True
                    dtSettings.Rows.Find("Online").Item("Setting") = 0
                    Call onlineoffline(False)
                End If
                ' Timer and Online settings are persisted together once, and only when the dialog
                ' was not cancelled.
                SaveSettingChanges()
            End If

        Catch
        End Try
        Cfg.Dispose()
        Cfg = Nothing
    End Sub

    Private Sub BtnDisp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDisp.Click
        If inhibit = True Then Exit Sub
        Try
            ' Looks up the current tree node as a tool and jumps to its Dispenser. If the node is
            ' not a tool, Find returns Nothing, and the resulting error is swallowed.
            findandselecttn(dtTool.Rows.Find(treecursel.Text)("Dispenser"), True, 1)
        Catch
        End Try

    End Sub

    Private Sub BtnTool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTool.Click
        If inhibit = True Then Exit Sub
        Try
            ' The button's caption decides the direction: it jumps from a tool to its dispenser,
            ' or from a dispenser to its Tool Serial Number.
            If BtnTool.Text = "Dispenser Info..." Then
                findandselecttn(dtTool.Rows.Find(treecursel.Text)("Dispenser"), True, 1)
            ElseIf BtnTool.Text = "Tool Info..." Then
                findandselecttn(dtdisp.Rows.Find(treecursel.Text)("Tool Serial Number"), True, 2)
            End If
        Catch
        End Try
    End Sub
    Private Sub BtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        If inhibit Then Exit Sub
        Try
            ' Val reads the leading number in Lbl6; empty or non-numeric text gives 0, in which
            ' case no request is sent.
            If Val(Lbl6.Text) <> 0 Then
                requestinfo(CInt(Val(Lbl6.Text)), True)
            End If
        Catch
        End Try
    End Sub
    Private Sub MenuItemABOUT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemABOUT.Click
        If inhibit = True Then Exit Sub
        Dim mysplash As splash = New splash
        mysplash.status = True
        mysplash.ShowDialog()
        mysplash.Dispose()
    End Sub


    Private Sub MenuItemRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemRefresh.Click
        If inhibit Then Exit Sub
        refreshitems()
    End Sub

    Private Sub MenuItemMaint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemMaint.Click, _
        BtnToolMaint.Click, btnDispMaint.Click
        If inhibit Then Exit Sub
        maintlog(1, 1)
    End Sub

    Private Sub MenuItemLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemLocation.Click, _
      BtnEditLocation.Click
        If inhibit Then Exit Sub
        editlocation()
    End Sub
    Private Sub MenuItemEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemEmail.Click
        If inhibit Then Exit Sub

        EmailSettings()
    End Sub

    Private Sub MenuItemMetric_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemMetric.Click
        ' Flips the unit flag, stores it as 1 or 0 and updates the menu check. Displayed data is
        ' redrawn only when a device is selected, since AfterSelect clears selected for any other
        ' node.
        If Metric = True Then
            Metric = False
            dtSettings.Rows.Find("Metric").Item("Setting") = 0
        Else
            Metric = True
            dtSettings.Rows.Find("Metric").Item("Setting") = 1
        End If
        SaveSettingChanges()
        MenuItemMetric.Checked = Metric
        If Not selected = "" Then
            refreshitems()
        End If
    End Sub

    Private Sub MenuItemClearMessages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemClearMessages.Click, _
        btnClear.Click
        If inhibit = True Then Exit Sub
        Try

            Dim intAnswer As Integer
            Dim frmEP As New ExportPanel
            frmEP.RadioButton1.Checked = True
            frmEP.Text = "Clear Message Log"
            frmEP.GroupBox1.Text = "Messages to Clear"
            frmEP.RadioButton1.Text = "Displayed list"
            ' The dialog result is compared with 1, which is DialogResult.OK, so any other way of
            ' closing leaves the log unchanged.
            intAnswer = frmEP.ShowDialog()

            If intAnswer = 1 Then

                Try
                    ' Displayed list copies the on-screen filter into dvmessages1. RadioButton3
                    ' matches every row with a non-null Time. If neither is checked, dvmessages1
                    ' keeps whatever filter it already had.
                    If frmEP.RadioButton1.Checked = True Then
                        dvmessages1.RowFilter = dvMessages.RowFilter
                    ElseIf frmEP.RadioButton3.Checked = True Then
                        dvmessages1.RowFilter = "Time like '*'"
                    End If
                    ClearLog(dvmessages1)

                Catch exp As Exception
                    MsgBox(getUIString("Error exporting maintenance log."))
                End Try
            End If
            frmEP.Dispose()
        Catch ex As Exception
        End Try
    End Sub
End Class
