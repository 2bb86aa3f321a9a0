Partial Public Class MessageLog
    Inherits System.Windows.Forms.Form
#Region "Initialization"
    ''' <summary>
    ''' Fills the filter controls once when the form loads, then resets every filter to "All" and
    ''' builds the sorted message view. The list stays empty until refreshMessageLog is called,
    ''' which happens after Show Results is pressed.
    ''' </summary>
    Private Sub MessageLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = getUIString("Message Log")
        Button1.Text = getUIString("Show Results")
        ' The position of each entry matters: ShowResults filters on the zero-based checked index,
        ' so "Tie in tool" at index 4 matches rows whose MessageType is '4'. Inserting or
        ' reordering entries shifts every later code.
        clbMessage.Items.Add(getUIString("Tie stuck in exit sensor"))
        clbMessage.Items.Add(getUIString("Out of ties or tie in dispenser or tie in hose"))
        clbMessage.Items.Add(getUIString("Tie stuck in tool sensor"))
        clbMessage.Items.Add(getUIString("Dispenser jam or Jaw Sensor error"))
        clbMessage.Items.Add(getUIString("Tie in tool"))
        clbMessage.Items.Add(getUIString("Blocked or dirty tool sensor"))
        clbMessage.Items.Add(getUIString("Blocked or dirty exit sensor"))
        clbMessage.Items.Add(getUIString("Detent Sensor blocked or dirty"))
        clbMessage.Items.Add(getUIString("System error #1"))
        clbMessage.Items.Add(getUIString("Dispenser jam"))
        clbMessage.Items.Add(getUIString("System error #2"))
        clbMessage.Items.Add(getUIString("Check for low air pressure"))
        clbMessage.Items.Add(getUIString("Check for high air pressure"))
        clbMessage.Items.Add(getUIString("Internal regulator set low"))
        clbMessage.Items.Add(getUIString("Internal regulator set high"))
        clbMessage.Items.Add(getUIString("Blocked hose"))
        clbMessage.Items.Add(getUIString("No exit sensor seen"))
        clbMessage.Items.Add(getUIString("Cover is open"))
        clbMessage.Items.Add(getUIString("Tool requires routine maintenance"))
        clbMessage.Items.Add(getUIString("Dispenser requires routine maintenance"))
        clbMessage.Items.Add(getUIString("Other"))

        ' The severity order must match ShowResults, which filters on SelectedIndex + 1. The first
        ' entry is therefore severity 1, and the third is severity 3.
        cbSeverity.Items.Add(MsgSeverity(1))
        cbSeverity.Items.Add(MsgSeverity(2))
        cbSeverity.Items.Add(MsgSeverity(3))
        cbSeverity.SelectedIndex = 0

        Try
            ' Rows whose Location is DBNull or empty are skipped, so the drop-down only offers
            ' real locations. Any exception leaves the list partly filled and is ignored.
            For Each r As DataRow In dtloc.Rows
                If r.Item("Location") IsNot System.DBNull.Value AndAlso r.Item("Location") <> "" Then cbLocation.Items.Add(r.Item("Location") + "")
            Next
        Catch ex As Exception
        End Try
        Try
            ' Both serial lists share one Try. If reading dtDisp fails, the tool list is never
            ' filled.
            For Each r As DataRow In dtDisp.Rows
                cbDispenser.Items.Add(r.Item("Serial Number"))
            Next
            For Each r As DataRow In dtTool.Rows
                cbTools.Items.Add(r.Item("Serial Number"))
            Next
        Catch ex As Exception
        End Try
        ' Runs before initializeMessageLog, so the filter panel starts in its "All" state before
        ' the view exists.
        initializecombobox()

        initializeMessageLog()
    End Sub
    Private Sub initializecombobox()

        ' Each group box is disabled before its "All" button is checked. Checking "All" unchecks
        ' the matching "Only" button, and its CheckedChanged handler then keeps the box disabled.
        gbDate.Enabled = False
        rbDateAll.Checked = True
        rbDateOnly.Checked = False

        gbMessages.Enabled = False
        rbMessageAll.Checked = True
        rbMessageOnly.Checked = False

        gbMAC.Enabled = False
        rbMACAll.Checked = True
        rbMACOnly.Checked = False

        gbIP.Enabled = False
        rbIPAll.Checked = True
        rbIPOnly.Checked = False

        gbSeverity.Enabled = False
        rbSeverityAll.Checked = True
        rbSeverityOnly.Checked = False

        gbLocation.Enabled = False
        rbLocationAll.Checked = True
        rbLocationOnly.Checked = False

    End Sub
    ''' <summary>
    ''' Builds dvMessages, the single view that paging, printing, exporting and filtering all read.
    ''' It also records the largest ID.
    ''' </summary>
    Private Sub initializeMessageLog()

        ' This method is different from the others because of the filtering.
        Try
            ToolTip1.SetToolTip(BtnMsgLogBegin, getUIString("Start of Log"))
            ToolTip1.SetToolTip(BtnMsgLogPrev, getUIString("Previous 25"))
            ToolTip1.SetToolTip(BtnMsgLogNext, getUIString("Next 25"))
            ToolTip1.SetToolTip(BtnMsgLogEnd, getUIString("End of Log"))
            'save the data in the dataview for filtering and sorting.
            dvMessages = New DataView(dtMessages)
            ' Sorting by ID descending puts the newest entry first. Page one therefore shows the
            ' newest 25 entries, and item 0 holds the highest ID.
            dvMessages.Sort = "ID DESC"
            ' OriginalRows shows the original version of each row, including deleted ones, and
            ' leaves out rows added since the last AcceptChanges.
            dvMessages.RowStateFilter = DataViewRowState.OriginalRows
            'set current ID to be the highest one
            If dvMessages.Count <> 0 Then
                ' With the view sorted descending, item 0 carries the maximum ID. For IDs 3, 9 and
                ' 7, maxMaintID becomes 9.
                maxMaintID = dvMessages.Item(0).Item("ID")
            Else
                maxMaintID = 0
            End If
        Catch ex As Exception
            MsgBox(getUIString("Error initializing database."))
        End Try

    End Sub

#End Region

#Region "Toggles the filter group boxes."
    Private Sub rbDateOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDateOnly.CheckedChanged
        ' Each filter group is usable only while its "Only" button is checked. The validate
        ' functions also check the same buttons, so a disabled group adds no clause.
        gbDate.Enabled = rbDateOnly.Checked
    End Sub
    Private Sub rbMACOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMACOnly.CheckedChanged
        gbMAC.Enabled = rbMACOnly.Checked
    End Sub
    Private Sub rbMessageOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMessageOnly.CheckedChanged
        gbMessages.Enabled = rbMessageOnly.Checked
    End Sub
    Private Sub rbIPOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbIPOnly.CheckedChanged
        gbIP.Enabled = rbIPOnly.Checked
    End Sub
    Private Sub rbSeverityOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSeverityOnly.CheckedChanged
        gbSeverity.Enabled = rbSeverityOnly.Checked
    End Sub
    Private Sub rblocationOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLocationOnly.CheckedChanged
        gbLocation.Enabled = rbLocationOnly.Checked
    End Sub
#End Region

#Region "Handles navigation, save and print buttons."

    ''' <summary>
    ''' refreshMessageLog takes -2 for the first page, -1 for the previous page, 1 for the next page
    ''' and 2 for the last page.
    ''' </summary>
    Private Sub BtnMsgLogBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMsgLogBegin.Click
        refreshMessageLog(-2)
    End Sub
    Private Sub BtnMsgLogEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMsgLogEnd.Click
        refreshMessageLog(2)
    End Sub
    Private Sub BtnMsgLogNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMsgLogNext.Click
        refreshMessageLog(1)
    End Sub
    Private Sub BtnMsgLogPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMsgLogPrev.Click
        refreshMessageLog(-1)
    End Sub
    ''' <summary>
    ''' Passes the current view, so the export uses the active row filter and the ID-descending
    ''' order.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ExportMessageLog(dvMessages)
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' inhibit blocks a second print run while one is in progress. It is cleared after the Try,
        ' so it is reset even if printing throws.
        If inhibit = True Then Return Else inhibit = True
        Try


            Dim index As Integer
            If dvMessages.Count <> 0 Then
                ' Every group of four is printed only after the dialog returns OK. Cancelling
                ' prints nothing.
                If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Dim r0, r1, r2, r3 As DataRow
                    ' Steps through the view four rows at a time. With 10 rows, the groups start
                    ' at 0, 4 and 8, and the last group has r2 and r3 set to Nothing.
                    For index = 0 To dvMessages.Count - 1 Step 4
                        ' index never exceeds Count - 1 inside the loop, so r0 always holds a row.
                        ' Only r1 to r3 can be Nothing.
                        If index > dvMessages.Count - 1 Then r0 = Nothing Else r0 = dvMessages.Item(index).Row       'get the row
                        If index + 1 > dvMessages.Count - 1 Then r1 = Nothing Else r1 = dvMessages.Item(index + 1).Row       'get the row
                        If index + 2 > dvMessages.Count - 1 Then r2 = Nothing Else r2 = dvMessages.Item(index + 2).Row       'get the row
                        If index + 3 > dvMessages.Count - 1 Then r3 = Nothing Else r3 = dvMessages.Item(index + 3).Row       'get the row
                        ' StringToWrite is the shared text that PrintDocument1_PrintPage draws. It
                        ' must be set before Print is called.
                        StringToWrite = PrintStringMessages(r0, r1, r2, r3)
                        ' Each group of four rows is sent as its own print job. Print raises
                        ' PrintPage until HasMorePages is False.
                        PrintDocument1.Print()
                    Next
                End If
            Else
                MsgBox(getUIString("Nothing to print!"), MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MsgBox(getUIString("Print Error."), MsgBoxStyle.OKOnly, "")
        End Try
        inhibit = False
    End Sub
    Private Sub ListViewMsgLog_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewMsgLog.DoubleClick
        ' SubItems(3) is the dispenser serial and SubItems(5) is the tool serial, following the
        ' column order built in refreshMessageLog. A dispenser value of "None" closes with Abort,
        ' and a tool value of "None" closes with Ignore.
        If Me.ListViewMsgLog.SelectedItems(0).SubItems(3).Text = "None" Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()
        ElseIf Me.ListViewMsgLog.SelectedItems(0).SubItems(5).Text = "None" Then
            Me.DialogResult = Windows.Forms.DialogResult.Ignore
            Me.Close()
        Else
            ' Neither serial is "None", so message2 is shown modally. Its Retry result closes this
            ' form with Ignore, its Ignore result closes it with Abort, and any other result
            ' leaves the form open.
            Dim m2 As New message2
            m2.ShowDialog()

            If m2.DialogResult = Windows.Forms.DialogResult.Retry Then
                Me.DialogResult = Windows.Forms.DialogResult.Ignore
                Me.Close()
            ElseIf m2.DialogResult = Windows.Forms.DialogResult.Ignore Then
                Me.DialogResult = Windows.Forms.DialogResult.Abort
                Me.Close()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Pages through dvMessages using the shared first and last indexes, which are inclusive and
    ''' zero-based. It also enables or disables the four navigation buttons to match the page shown.
    ''' </summary>
    Private Sub refreshMessageLog(ByVal display As Integer)
        ' With On Error Resume Next, a failing statement is skipped: a bad row still lets the
        ' remaining rows load, and EndUpdate still runs.
        On Error Resume Next
        Dim logIndex As Integer
        Dim drv As DataRowView
        Dim lvItem As ListViewItem

        ' BeginUpdate and EndUpdate wrap the clear and refill so the list redraws once.
        Me.ListViewMsgLog.BeginUpdate()
        Me.ListViewMsgLog.Items.Clear()

        ' An empty view clears the list and leaves first, last and the buttons unchanged.
        If dvMessages.Count = 0 Then
            ' do nothing skip this part
        Else
            ' set subscript viewable information

            Select Case display

                ' First page. With 60 rows it shows 0 to 24 and enables Next and End. With 10 rows
                ' it shows 0 to 9 and disables all four buttons.
                Case -2
                    first = 0
                    If dvMessages.Count > 25 Then
                        last = 24
                        Me.BtnMsgLogNext.Enabled = True
                        Me.BtnMsgLogEnd.Enabled = True
                    Else
                        last = dvMessages.Count - 1
                        Me.BtnMsgLogNext.Enabled = False
                        Me.BtnMsgLogEnd.Enabled = False
                    End If
                    Me.BtnMsgLogPrev.Enabled = False
                    Me.BtnMsgLogBegin.Enabled = False

                Case -1
                    ' Previous page. From first 50, the page becomes 25 to 49. Reaching 0 disables
                    ' Prev and Begin, and last is clamped to the final row.
                    first = first - 25
                    If first <= 0 Then
                        first = 0
                        Me.BtnMsgLogPrev.Enabled = False
                        Me.BtnMsgLogBegin.Enabled = False
                    End If
                    ' Prev and Begin are only disabled here, never re-enabled. They stay as Next
                    ' or End left them.
                    last = first + 24
                    If last >= (dvMessages.Count - 1) Then
                        last = dvMessages.Count - 1
                        Me.BtnMsgLogNext.Enabled = False
                        Me.BtnMsgLogEnd.Enabled = False
                    Else
                        Me.BtnMsgLogNext.Enabled = True
                        Me.BtnMsgLogEnd.Enabled = True
                    End If

                Case 1
                    ' Next page. It only advances when the current page is full (last equals first
                    ' + 24). On a short final page, such as 50 to 59 of 60 rows, the same page is
                    ' redrawn.
                    If (last = (first + 24)) Then
                        first = first + 25
                        last = first + 24
                        If last >= (dvMessages.Count - 1) Then
                            last = dvMessages.Count - 1
                            Me.BtnMsgLogNext.Enabled = False
                            Me.BtnMsgLogEnd.Enabled = False
                        Else
                            Me.BtnMsgLogNext.Enabled = True
                            Me.BtnMsgLogEnd.Enabled = True
                        End If
                    End If
                    ' Prev and Begin are enabled whenever Next is pressed, even when the page did
                    ' not move.
                    Me.BtnMsgLogPrev.Enabled = True
                    Me.BtnMsgLogBegin.Enabled = True

                ' Last page. The loop walks pages of 25 until one reaches the end. For 60 rows,
                ' first takes the values 0, 25 and 50, and the page becomes 50 to 59. For exactly
                ' 50 rows it stops at 25 to 49.
                Case 2
                    Dim remaining As Boolean = True
                    ' Starting first at -25 makes the first pass land on 0.
                    first = -25
                    Do
                        first = first + 25
                        last = first + 24
                        If last >= (dvMessages.Count - 1) Then
                            last = dvMessages.Count - 1
                            remaining = False
                        End If
                    Loop While remaining
                    Me.BtnMsgLogPrev.Enabled = True
                    Me.BtnMsgLogBegin.Enabled = True
                    Me.BtnMsgLogNext.Enabled = False
                    Me.BtnMsgLogEnd.Enabled = False

            End Select
            'Insert data into the Message Log table
            For logIndex = first To last
                ' Columns are added in a fixed order. The double-click handler reads the serials
                ' at positions 3 and 5, so reordering them changes that behaviour.
                drv = dvMessages.Item(logIndex)    'get the row
                lvItem = New ListViewItem((drv.Item("ID")).ToString)
                lvItem.SubItems.Add(ParseDate(drv.Item("Date")).ToString)
                lvItem.SubItems.Add((drv.Item("Time")).ToString)
                lvItem.SubItems.Add((drv.Item("Serial Number")).ToString)
                lvItem.SubItems.Add((drv.Item("Cycle Count")).ToString)
                lvItem.SubItems.Add((drv.Item("Tool Serial Number")).ToString)
                lvItem.SubItems.Add((drv.Item("Tool Cycle Count")).ToString)
                lvItem.SubItems.Add((drv.Item("Location")).ToString)
                lvItem.SubItems.Add((drv.Item("Message")).ToString)
                ' Severity is turned into display text with MsgSeverity, the same function used to
                ' fill cbSeverity.
                lvItem.SubItems.Add(MsgSeverity(drv.Item("Severity")))
                Me.ListViewMsgLog.Items.Add(lvItem)
            Next logIndex
        End If
        Me.ListViewMsgLog.EndUpdate()

    End Sub
#End Region

#Region "Apply filter on message log view"
    ''' <summary>
    ''' One button toggles between the two panels, and its current text decides the direction. "Show
    ''' Results" applies the filters, and the other text returns to the filter panel.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button1.Text = getUIString("Show Results") Then
            ShowResults()
        Else
            Button1.Text = getUIString("Show Results")
            PanelFilter.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value stays inside a quoted literal in the DataView filter
    ''' expression. For example, O'Hara becomes O''Hara.
    ''' </summary>
    Private Function FilterText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Builds one DataView RowFilter expression from the enabled filter groups and joins the
    ''' clauses with AND. It then shows the first page of matches.
    ''' </summary>
    Private Sub ShowResults()

        Dim results, dateStart2, dateEnd2 As String
        ' multiple records whether an earlier clause exists. Each later clause puts "AND" in front
        ' of itself only when it is set.
        Dim multiple As Boolean
        results = ""
        Try
            ' The dispenser clause comes first, so it never needs a leading AND. Cases 0, 2 and 5
            ' add no clause.
            Select Case ValidateDispenserSN()
                Case -1
                    results = results & " ([Serial Number] >= '" & FilterText(tbIP2.Text) & "' and [Serial Number] <= '" & FilterText(tbIP1.Text) & "')  "
                    multiple = True
                Case 0
                    results = results & " "
                Case 1
                    results = results & " ([Serial Number] >= '" & FilterText(tbIP1.Text) & "' and [Serial Number] <= '" & FilterText(tbIP2.Text) & "')  "
                    multiple = True
                Case 2
                    results = results & " ([Serial Number] >= '" & FilterText(tbIP1.Text) & "')  "
                    multiple = True
                Case 3
                    results = results & " ([Serial Number] <= '" & FilterText(tbIP2.Text) & "')  "
                    multiple = True
                Case 4
                    ' The validate function returns 4 for any non-empty entry, so the serial is
                    ' matched with like. Because checkkey allows '*', an entry of 12* matches
                    ' every serial beginning with 12.
                    results = results & " ([Serial Number] like '" & FilterText(tbIP1.Text) & "')  "
                    multiple = True
            End Select

            ' Dates are written as month/day/year inside # delimiters, the date literal form that
            ' DataView expressions accept. The time part of the picker values is dropped.
            dateStart2 = DateStart.Value.Month.ToString & "/" & DateStart.Value.Day.ToString & "/" & DateStart.Value.Year.ToString
            dateEnd2 = DateEnd.Value.Month.ToString & "/" & DateEnd.Value.Day.ToString & "/" & DateEnd.Value.Year.ToString

            ' ValidateDates returns 2 when the date filter is off, and no case handles 2, so no
            ' date clause is added.
            Select Case ValidateDates(DateStart.Value, DateEnd.Value)
                Case 0
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " (Date = #" & dateStart2 & "#)  "
                    multiple = True
                Case 1
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " (Date >= #" & dateStart2 & "# and Date <= #" & dateEnd2 & "#)  "
                    multiple = True
                Case -1
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    ' For -1 the picker values are in reverse order, so the bounds are swapped. A
                    ' start of 5/10 and an end of 5/1 still give the range 5/1 to 5/10.
                    results = results & " (Date >= #" & dateEnd2 & "# and Date <= #" & dateStart2 & "#)  "
                    multiple = True
            End Select

            If Not rbSeverityAll.Checked Then
                If multiple = True Then
                    results = results & "  AND  "
                End If
                ' Severity is the combo index plus one. Selecting the second entry produces
                ' [Severity] = 2.
                results = results & " [Severity] = " & (cbSeverity.SelectedIndex + 1).ToString & "  "
                multiple = True
            End If

            ' ValidateToolSN copies the tool combo into both tbMAC boxes. Only case 0 (empty) or
            ' case 4 (like match) can result, and case 0 adds no clause.
            Select Case ValidateToolSN()
                Case -1
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " ([Tool Serial Number] >= '" & FilterText(tbMAC2.Text) & "' and [Tool Serial Number] <= '" & FilterText(tbMAC1.Text) & "')  "
                    multiple = True
                Case 0
                    results = results & " "
                Case 1
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " ([Tool Serial Number] >= '" & FilterText(tbMAC1.Text) & "' and [Tool Serial Number] <= '" & FilterText(tbMAC2.Text) & "')  "
                    multiple = True
                Case 2
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " [Tool Serial Number] >= '" & FilterText(tbMAC1.Text) & "'  "
                    multiple = True
                Case 3
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " [Tool Serial Number] <= '" & FilterText(tbMAC2.Text) & "'  "
                    multiple = True
                Case 4
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " [Tool Serial Number] like '" & FilterText(tbMAC1.Text) & "'  "
                    multiple = True
            End Select

            ' ValidateLocation follows the same pattern as the tool and dispenser filters. An
            ' empty location adds nothing, and any other text becomes a like match that can use
            ' '*'.
            Select Case ValidateLocation()
                Case -1
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " ([Location] >= '" & FilterText(tbLocation2.Text) & "' and [Location] <= '" & FilterText(tbLocation1.Text) & "')  "
                    multiple = True
                Case 0
                    results = results & " "
                Case 1
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " ([Location] >= '" & FilterText(tbLocation1.Text) & "' and [Location] <= '" & FilterText(tbLocation2.Text) & "')  "
                    multiple = True
                Case 2
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " [Location] >= '" & FilterText(tbLocation1.Text) & "'  "
                    multiple = True
                Case 3
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " [Location] <= '" & FilterText(tbLocation2.Text) & "'  "
                    multiple = True
                Case 4
                    If multiple = True Then
                        results = results & "  AND  "
                    End If
                    results = results & " [Location] like '" & FilterText(tbLocation1.Text) & "'  "
                    multiple = True
            End Select

            ' Only result 1, where some but not all types are checked, adds a clause. Checking
            ' none or all of them leaves the message type unfiltered.
            Select Case ValidateMessages()
                Case 1
                    Dim Qty As Integer
                    If multiple = True Then
                        ' The OR list is wrapped in parentheses only when earlier clauses exist,
                        ' so the AND applies to the whole group. On its own, the list needs no
                        ' parentheses.
                        results = results & "  AND  ("
                    End If
                    For Qty = 1 To clbMessage.CheckedIndices.Count
                        ' The checked index is compared as a quoted string. Checking indexes 1 and
                        ' 4 gives [MessageType]= '1' OR [MessageType]= '4'.
                        results = results & "[MessageType]= '" & (clbMessage.CheckedIndices(Qty - 1)).ToString & "' "
                        ' The closing parenthesis is added only after the last checked item and
                        ' only when one was opened. A single checked item after another clause
                        ' therefore gets both parentheses.
                        If Qty <> clbMessage.CheckedIndices.Count Then results = results & " OR " Else If multiple = True Then results = results & ")"
                    Next
            End Select

            ' Assigning RowFilter re-filters the view used by paging, printing and export. A
            ' syntax error is caught below and reported.
            dvMessages.RowFilter = results
            refreshMessageLog(-2)
            Button1.Text = getUIString("Show Filters")
            PanelMessageList.BringToFront()

        Catch ex As Exception
            MsgBox(getUIString("Error applying filter."), MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

#Region "Printing"

    ''' <summary>
    ''' Draws StringToWrite across as many pages as it needs; Offset persists between calls.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrintTextPage(PrintDocument1, e, StringToWrite, Offset)
    End Sub

#End Region

#Region "validate the assets and date information"

    ''' <summary>
    ''' Returns 2 when the date filter is off, 0 for a single day, 1 for an ascending range and -1
    ''' for a reversed range.
    ''' </summary>
    Private Function ValidateDates(ByVal dateS As Date, ByVal dateE As Date) As Integer
        If rbDateOnly.Checked Then
            If dateS = dateE Then
                Return 0
            ElseIf dateS < dateE Then
                Return 1
            ElseIf dateS > dateE Then
                Return -1
            Else
                Return 5
            End If
        Else
            Return 2
        End If
    End Function
    ''' <summary>
    ''' Copies the trimmed tool combo text into both tbMAC boxes before comparing them. Because the
    ''' boxes are always equal, the result is 0 when the filter is off or empty and 4 otherwise.
    ''' </summary>
    Private Function ValidateToolSN() As Integer
        tbMAC1.Text = Trim(cbTools.Text)
        tbMAC2.Text = tbMAC1.Text
        If rbMACOnly.Checked Then
            If (tbMAC1.Text <> "") And (tbMAC2.Text = "") Then
                Return 2
            ElseIf (tbMAC1.Text = "") And (tbMAC2.Text <> "") Then
                Return 3
            ElseIf tbMAC1.Text = "" And tbMAC2.Text = "" Then
                Return 0
            ElseIf tbMAC1.Text < tbMAC2.Text Then
                Return 1
            ElseIf tbMAC1.Text = tbMAC2.Text Then
                Return 4
            ElseIf tbMAC1.Text > tbMAC2.Text Then
                Return -1
            Else
                Return 5
            End If
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns 1 only for a partial selection, 0 when nothing is checked and 2 when everything is
    ''' checked or the filter is off. ShowResults acts only on 1.
    ''' </summary>
    Private Function ValidateMessages() As Integer
        If rbMessageOnly.Checked Then
            If clbMessage.CheckedItems.Count <> 0 Then
                If clbMessage.CheckedItems.Count <> clbMessage.Items.Count Then
                    Return 1
                Else
                    Return 2
                End If
            Else
                Return 0
            End If
        Else
            Return 2
        End If
    End Function
    ''' <summary>
    ''' Uses the same scheme as ValidateToolSN with the dispenser combo and the tbIP boxes. The
    ''' result is 0 when the filter is off or empty and 4 for any entered serial.
    ''' </summary>
    Private Function ValidateDispenserSN() As Integer
        tbIP1.Text = Trim(cbDispenser.Text)
        tbIP2.Text = tbIP1.Text
        If rbIPOnly.Checked Then
            If (tbIP1.Text <> "") And (tbIP2.Text = "") Then
                Return 2
            ElseIf (tbIP1.Text = "") And (tbIP2.Text <> "") Then
                Return 3
            ElseIf tbIP1.Text = "" And tbIP2.Text = "" Then
                Return 0
            ElseIf tbIP1.Text < tbIP2.Text Then
                Return 1
            ElseIf tbIP1.Text = tbIP2.Text Then
                Return 4
            ElseIf tbIP1.Text > tbIP2.Text Then
                Return -1
            Else
                Return 5
            End If
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Uses the same scheme with the location combo and the tbLocation boxes. Location text is
    ''' compared as a like pattern.
    ''' </summary>
    Private Function ValidateLocation() As Integer
        tbLocation1.Text = Trim(cbLocation.Text)
        tbLocation2.Text = tbLocation1.Text
        If rbLocationOnly.Checked Then
            If (tbLocation1.Text <> "") And (tbLocation2.Text = "") Then
                Return 2
            ElseIf (tbLocation1.Text = "") And (tbLocation2.Text <> "") Then
                Return 3
            ElseIf tbLocation1.Text = "" And tbLocation2.Text = "" Then
                Return 0
            ElseIf tbLocation1.Text < tbLocation2.Text Then
                Return 1
            ElseIf tbLocation1.Text = tbLocation2.Text Then
                Return 4
            ElseIf tbLocation1.Text > tbLocation2.Text Then
                Return -1
            Else
                Return 5
            End If
        Else
            Return 0
        End If
    End Function

#End Region

#Region "check characters entered in text fields"
    ''' <summary>
    ''' Applies to the serial entry controls. Only digits, '*' and control characters
    ''' below code 32, such as backspace, get through.
    ''' </summary>
    Private Sub checkkey(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbMAC2.KeyPress, tbMAC1.KeyPress, tbIP2.KeyPress, tbIP1.KeyPress, cbDispenser.KeyPress, cbTools.KeyPress
        ' A character above '9' is rejected, as is a printable character below '0' other than '*'.
        ' For example, 'A' and '-' are blocked, while '7', '*' and backspace pass.
        If (e.KeyChar > "9") Or (e.KeyChar < "0" And e.KeyChar > ChrW(31) And e.KeyChar <> "*"c) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Follows the same rule as checkkey except that '.' is allowed instead of '*', so values like
    ''' 10.2 can be typed.
    ''' </summary>
    Private Sub checkkey2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar > "9") Or (e.KeyChar < "0" And e.KeyChar > ChrW(31) And e.KeyChar <> "."c) Then
            e.Handled = True
        End If
    End Sub

#End Region

End Class
