#Region " Imports "

Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Imports nsoftware.IPWorks

Imports System.Data
Imports System.Data.SqlClient

#End Region
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Handlers"
#Region "Misc. Menu Item handlers"

    ''' <summary>
    ''' Deletes every message in the given view from dtMessages, optionally exporting them first,
    ''' then saves and refreshes the log. Only rows visible through dvMessages2 are removed, so a
    ''' filtered view clears just the filtered messages.
    ''' </summary>
    Private Sub ClearLog(ByVal dvMessages2 As DataView)
        If inhibit = True Then Exit Sub
        Try
            Dim ret As Integer
            Dim continueOp As Boolean
            If dvMessages2.Count <> 0 Then
                ' The OKCancel and AbortRetryIgnore flags add up to 3, the Yes/No/Cancel button
                ' set, so the answer comes back as 6 for Yes, 7 for No and 2 for Cancel.
                ret = MsgBox(getUIString("Would you like to save the message log before clearing it?"), MsgBoxStyle.OKCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, getUIString("Save Message Log to File?"))
                ' Cancel leaves the log untouched.
                If ret = 2 Then Exit Sub
                If ret = 6 Then
                    ' Yes exports first, and if ExportMessageLog returns False the clearing is
                    ' skipped; No falls to the Else branch and clears without saving.
                    continueOp = ExportMessageLog(dvMessages2)
                Else
                    continueOp = True
                End If
                If continueOp = True Then
                    Dim sw As New StatusWindow
                    sw.Label1.Text = getUIString("Clearing Log.  Please wait...")
                    sw.Show()
                    sw.Activate()
                    ' Lets the status window paint before the deletion loop blocks the UI thread.
                    Application.DoEvents()
                    Try
                        If dvMessages2.Count Then
                            Dim i As Integer
                            ' Walks backwards because deleting a row can drop it from the view and
                            ' shift the later indexes; going from the end keeps each remaining
                            ' index valid. For a view of 3 rows, indexes 2, 1 and 0 are visited in
                            ' that order.
                            For i = (dvMessages2.Count - 1) To 0 Step -1
                                Try
                                    Dim drv As DataRowView = dvMessages2.Item(i)
                                    ' A row that cannot be found or deleted is skipped silently
                                    ' and the loop goes on.
                                    dtMessages.Rows.Find(drv.Row.Item("ID")).Delete()
                                Catch ex As Exception

                                End Try
                            Next
                            ' Called once after the whole loop, so all deletions are handled
                            ' together rather than row by row, and only then is the log refreshed.
                            UpdateMessageDB()
                            refreshMessageLog(-2)
                        End If
                    Catch ex As Exception
                        ' Hides the status window before the error box so it does not sit over it;
                        ' Finally disposes it on every path.
                        sw.Visible = False
                        MsgBox(getUIString("Error clearing message log."), MsgBoxStyle.OKOnly, "")
                    Finally
                        sw.Dispose()
                    End Try
                End If
            Else
                MsgBox(getUIString("Message log is already clear!"), MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MenuItemCONTENTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCONTENTS.Click
        If inhibit = True Then Exit Sub
        ' Dir returns no name when the .chm file is absent from CurrentDir, so the not-found
        ' message is shown instead of calling ShowHelp.
        If Dir(IO.Path.Combine(CurrentDir, "PATSystemDataManager.chm")) <> "" Then
            Try
                Help.ShowHelp(Me, IO.Path.Combine(CurrentDir, "PATSystemDataManager.chm"))
            Catch ex As Exception
                MsgBox(getUIString("Error opening Help file."), MsgBoxStyle.Critical, "")
            End Try
        Else
            MsgBox(getUIString("Help file not found."), MsgBoxStyle.Critical, "")
        End If
    End Sub

#End Region
#Region "Button handlers"


    ''' <summary>
    ''' The Export button and the Export Log menu item share this handler.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click, MenuItemExportLog.Click
        If inhibit = True Then Exit Sub
        ExportMessages2()
    End Sub
    Private Sub BtnMessFilt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMessFilt.Click, MenuItemFilterLog.Click
        'filter log
        If inhibit = True Then Exit Sub

        ' The filter dialog is given all four tables, and its DialogResult then tells whether a
        ' dispenser or a tool was picked in its list.
        Dim tempform As New MessageLog
        tempform.Messages = dtMessages
        tempform.Tools = dtTool
        tempform.Dispensers = dtdisp
        tempform.DispenserLocation = dtLocation2
        tempform.ShowDialog()
        Try
            ' Ignore means a dispenser was picked and Abort a tool; findandselecttn then receives
            ' the serial and its type. With no row selected, SelectedItems(0) throws before
            ' selected is assigned, so the previous selection is kept.
            If tempform.DialogResult = Windows.Forms.DialogResult.Ignore Then
                ' listview column index 3 holds the dispenser serial number
                selected = tempform.ListViewMsgLog.SelectedItems(0).SubItems(3).Text
                selectedtype = 1
                findandselecttn(selected, True, selectedtype)
            ElseIf tempform.DialogResult = Windows.Forms.DialogResult.Abort Then
                ' Column 5 is read as the tool serial, matching selectedtype 2.
                selected = tempform.ListViewMsgLog.SelectedItems(0).SubItems(5).Text
                selectedtype = 2
                findandselecttn(selected, True, selectedtype)
            End If
        Catch ex As Exception
        End Try

        ' Disposed only after its list has been read, since the serial comes from its controls.
        tempform.Dispose()
        inhibit = False
    End Sub

#End Region
#Region "MenuItem handlers"

    ''' <summary>
    ''' Offers the single-record option only when the tree's selected node is tagged Dispenser or
    ''' Tool; otherwise the all-records option is forced and the single option disabled.
    ''' </summary>
    Private Sub MenuItemPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPrint.Click, MenuItemPrint2.Click
        If inhibit = True Then Exit Sub
        inhibit = True

        Try
            Dim exportform As New ExportPanel
            Dim res As Integer
            Dim restr As String
            ' With no tree node selected this throws, and the outer Catch ends the command quietly
            ' with inhibit reset at the end.
            restr = Me.TreeView1.SelectedNode.Tag
            If restr = "Dispenser" Or restr = "Tool" Then

                exportform.Text = getUIString("Print")
                exportform.GroupBox1.Text = getUIString("Items to Print")
                exportform.RadioButton1.Checked = True
            Else

                exportform.Text = getUIString("Print")
                exportform.GroupBox1.Text = getUIString("Items to Print")
                exportform.RadioButton3.Checked = True
                exportform.RadioButton1.Enabled = False
            End If


            res = exportform.ShowDialog
            If res = DialogResult.OK Then
                If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then


                    Try
                        Dim drow, drow2 As DataRow

                        If exportform.RadioButton1.Checked = True Then
                            ' Single record: a dispenser selection finds its tool through Tool
                            ' Serial Number, and a tool selection finds its dispenser through
                            ' Dispenser; a row that cannot be found stays Nothing and is passed on
                            ' as Nothing.
                            If selectedtype = 1 Then
                                drow = dtdisp.Rows.Find(selected)
                                If Not drow Is Nothing Then
                                    drow2 = dtTool.Rows.Find(drow("Tool Serial Number"))
                                End If
                            ElseIf selectedtype = 2 Then
                                drow2 = dtTool.Rows.Find(selected)
                                If Not drow2 Is Nothing Then
                                    drow = dtdisp.Rows.Find(drow2("Dispenser"))
                                End If
                            End If
                            StringToWrite = PrintStringData(drow, drow2, Metric)
                            PrintDocument1.Print()
                        ElseIf exportform.RadioButton3.Checked = True Then

                            ' All records: every dispenser is printed together with its linked
                            ' tool, one job per dispenser.
                            For Each drow In dtdisp.Rows
                                If Not drow Is Nothing Then
                                    drow2 = dtTool.Rows.Find(drow("Tool Serial Number"))

                                End If
                                StringToWrite = PrintStringData(drow, drow2, Metric)
                                PrintDocument1.Print()
                            Next

                            ' Then only tools whose Dispenser is None are printed, so a tool
                            ' already printed with its dispenser is not printed twice. For 3
                            ' dispensers and 5 tools, 2 of them unassigned, that makes 5 jobs.
                            For Each drow In dtTool.Rows
                                If Not drow Is Nothing Then
                                    If drow("Dispenser") = "None" Then
                                        StringToWrite = PrintStringData(Nothing, drow, Metric)
                                        PrintDocument1.Print()
                                    End If
                                End If

                            Next

                        End If


                    Catch ex As Exception
                        ' A failure ends the loop at that record, and records already sent stay
                        ' sent.
                        MsgBox(getUIString("Print Error."), MsgBoxStyle.OKOnly, "")
                    End Try

                End If
            End If

            exportform.Dispose()
        Catch ex As Exception

        End Try
        inhibit = False
    End Sub


    Private Sub MenuItemPrint3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPrint3.Click
        ' Print selected items or all records
        If inhibit = True Then Exit Sub
        inhibit = True
        Try
            Dim exportform As New ExportPanel
            Dim res As Integer
            exportform.Text = getUIString("Print")
            exportform.GroupBox1.Text = getUIString("Items to Print")
            exportform.RadioButton1.Checked = True

            res = exportform.ShowDialog
            If res = DialogResult.OK Then

                ' Add in select items print.

                Try

                    If exportform.RadioButton1.Checked = True Then
                        Dim location As Integer

                        ' Works out which list holds the selection: when checklocation returns 1
                        ' the parent node's text decides, otherwise the node's own text does. The
                        ' result is 1 for dispensers, 2 for tools, 3 for location and 0 otherwise,
                        ' and 0 prints nothing.
                        If checklocation(Me.TreeView1.SelectedNode) = 1 Then

                            If Me.TreeView1.SelectedNode.Parent.Text = "Dispensers" Then
                                location = 1
                            ElseIf Me.TreeView1.SelectedNode.Parent.Text = "Tools" Then
                                location = 2
                            ElseIf Me.TreeView1.SelectedNode.Parent.Text = "Location" Then
                                location = 3
                            End If

                        ElseIf Me.TreeView1.SelectedNode.Text = "Tools" Then
                            location = 2
                        ElseIf Me.TreeView1.SelectedNode.Text = "Location" Then
                            location = 3
                        ElseIf Me.TreeView1.SelectedNode.Text = "Dispensers" Then
                            location = 1
                        Else
                            location = 0
                        End If


                        If location = 1 Then
                            If ListViewDisp.SelectedItems.Count = 0 Then
                                MsgBox(getUIString("Please make a selection."), MsgBoxStyle.Exclamation, "")
                            Else

                                Dim drow, drow2 As DataRow

                                ' The print dialog appears only once a list selection exists;
                                ' cancelling it prints nothing.
                                If Not PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                                Else
                                    ' Dispenser 
                                    Dim temp As Integer
                                    Try
                                        For temp = 0 To ListViewDisp.SelectedItems.Count - 1
                                            ' Each selected dispenser item's Text is used as the
                                            ' dtdisp key; items with no matching row are skipped.
                                            drow = dtdisp.Rows.Find(ListViewDisp.SelectedItems(temp).Text)
                                            If Not drow Is Nothing Then

                                                drow2 = dtTool.Rows.Find(drow("Tool Serial Number"))

                                                ' PrintRoutine receives the dispenser row and its
                                                ' tool row, which is Nothing when no tool matches.
                                                PrintRoutine(drow, drow2)

                                            End If
                                        Next
                                    Catch ex As Exception
                                        MsgBox(getUIString("Print Error."), MsgBoxStyle.OKOnly, "")
                                    End Try

                                End If
                            End If
                        ElseIf location = 2 Then

                            If ListViewTool.SelectedItems.Count = 0 Then
                                MsgBox(getUIString("Please make a selection."), MsgBoxStyle.Exclamation, "")
                            Else

                                Dim drow, drow2 As DataRow

                                If Not PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                                Else
                                    ' Tool 

                                    Dim temp As Integer
                                    Try
                                        For temp = 0 To ListViewTool.SelectedItems.Count - 1
                                            drow2 = dtTool.Rows.Find(ListViewTool.SelectedItems(temp).Text)
                                            If Not drow2 Is Nothing Then

                                                ' The tool's Dispenser column leads to its dispenser
                                                ' row, or to Nothing when none matches.
                                                drow = dtdisp.Rows.Find(drow2("Dispenser"))

                                                PrintRoutine(drow, drow2)
                                            End If

                                        Next
                                    Catch ex As Exception
                                        MsgBox(getUIString("Print Error."), MsgBoxStyle.OKOnly, "")
                                    End Try

                                End If

                            End If
                        ElseIf location = 3 Then
                            ' Location print.

                            If ListViewLocation.SelectedItems.Count = 0 Then
                                MsgBox(getUIString("Please make a selection."), MsgBoxStyle.Exclamation, "")
                            Else

                                Dim drow, drow2 As DataRow

                                If Not PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                                Else
                                    ' Print the location
                                    Dim temp As Integer
                                    Try
                                        For temp = 0 To ListViewLocation.SelectedItems.Count - 1
                                            ' Location list items are read with the dispenser
                                            ' serial in column 1 and the tool serial in column 5.
                                            drow = dtdisp.Rows.Find(ListViewLocation.SelectedItems(temp).SubItems(1).Text)
                                            If Not drow Is Nothing Then
                                                drow2 = dtTool.Rows.Find(drow("Tool Serial Number"))

                                                PrintRoutine(drow, drow2)
                                            Else
                                                ' When no dispenser matches, the tool is looked up
                                                ' from column 5 and printed with a Nothing dispenser
                                                ' row.
                                                drow2 = dtTool.Rows.Find(ListViewLocation.SelectedItems(temp).SubItems(5).Text)

                                                PrintRoutine(drow, drow2)
                                            End If

                                        Next
                                    Catch ex As Exception
                                        MsgBox(getUIString("Print Error."), MsgBoxStyle.OKOnly, "")
                                    End Try

                                End If
                            End If
                        End If


                    ElseIf exportform.RadioButton3.Checked = True Then
                        ' Same all-records sequence as MenuItemPrint_Click: dispensers with their
                        ' tools first, then the unassigned tools.
                        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Dim drow, drow2 As DataRow
                            For Each drow In dtdisp.Rows
                                If Not drow Is Nothing Then
                                    drow2 = dtTool.Rows.Find(drow("Tool Serial Number"))

                                End If
                                StringToWrite = PrintStringData(drow, drow2, Metric)
                                PrintDocument1.Print()
                            Next


                            For Each drow2 In dtTool.Rows
                                If Not drow2 Is Nothing Then
                                    If drow2("Dispenser") = "None" Then
                                        StringToWrite = PrintStringData(Nothing, drow2, Metric)
                                        PrintDocument1.Print()
                                    End If
                                End If
                            Next
                        End If

                    End If


                Catch ex As Exception
                    MsgBox(getUIString("Print Error."), MsgBoxStyle.OKOnly, "")
                End Try

            End If

            exportform.Dispose()
        Catch ex As Exception
        End Try
        inhibit = False
    End Sub
    ''' <summary>
    ''' Prints the record named by selected and selectedtype straight away, without the ExportPanel
    ''' choice.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If inhibit = True Then Exit Sub
        inhibit = True
        Dim drow, drow2 As DataRow
        Try
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                If selectedtype = 1 Then
                    drow = dtdisp.Rows.Find(selected)
                    If Not drow Is Nothing Then
                        drow2 = dtTool.Rows.Find(drow("Tool Serial Number"))
                    Else
                        ' After this message the code still builds and prints the text, with the
                        ' missing row passed as Nothing.
                        MsgBox(getUIString("Could not find record in database."), MsgBoxStyle.Exclamation, "")
                    End If
                ElseIf selectedtype = 2 Then
                    drow2 = dtTool.Rows.Find(selected)
                    If Not drow2 Is Nothing Then
                        drow = dtdisp.Rows.Find(drow2("Dispenser"))
                    Else
                        MsgBox(getUIString("Could not find record in database."), MsgBoxStyle.Exclamation, "")
                    End If
                End If
                ' When selectedtype is neither 1 nor 2, both rows are Nothing here.
                StringToWrite = PrintStringData(drow, drow2, Metric)
                PrintDocument1.Print()



            End If
        Catch ex As Exception
        End Try
        inhibit = False
    End Sub

#End Region
#End Region

End Class
