Imports System.ComponentModel
Imports nsoftware.IPWorks
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Items for Views "

#End Region

    ''' <summary>
    ''' Rebuilds one of the three list views from its DataView, selected by sel: 0 for dispensers, 1
    ''' for tools and 2 for locations. Related data comes from dtdisp and dtTool through Rows.Find.
    ''' Every branch then widens the message filter and refreshes the log. Any value of sel other
    ''' than 0 to 2 fills no list but still refreshes the log.
    ''' </summary>
    Private Sub listviewsel(ByVal sel As Integer)
        Try
            Dim x As Integer
            Dim st As String
            Dim item As ListViewItem

            Select Case sel
                Case 0 'Dispensers

                    ' Clearing first lets the method run again on every refresh without
                    ' duplicating rows.
                    ListViewDisp.Items.Clear()
                    ' With an empty view the list stays cleared and is not brought to the front,
                    ' so whatever control was in front stays visible.
                    If dvDisp.Count <> 0 Then
                        For x = 0 To dvDisp.Count - 1
                            Dim dr As DataRow = dvDisp.Item(x).Row
                            st = CStr(dr.Item("Serial Number"))
                            item = New ListViewItem(st)
                            If dr.Item("Type") IsNot DBNull.Value Then
                                item.SubItems.Add(dr.Item("Type").ToString())
                            Else
                                item.SubItems.Add("N/A")
                            End If

                            item.SubItems.Add(dr.Item("Cycle Count").ToString())

                            ' Only the exact text "0" shows No. A DBNull converts to an empty
                            ' string and therefore shows Yes.
                            st = dr.Item("Checked").ToString
                            If st = "0" Then
                                item.SubItems.Add("No")
                            Else
                                item.SubItems.Add("Yes")
                            End If

                            ' The dispenser's tool serial is the key into dtTool. When no tool row
                            ' matches, its cycle count shows N/A.
                            st = CStr(dr.Item("Tool Serial Number"))
                            item.SubItems.Add(st)

                            Dim tfound As DataRow = dtTool.Rows.Find(st)
                            If tfound IsNot Nothing Then
                                item.SubItems.Add(tfound.Item("Cycle Count").ToString())
                            Else
                                item.SubItems.Add("N/A")
                            End If

                            item.SubItems.Add(dr.Item("Location"))


                            ' The same rule as Checked: only "0" is OFFLINE, and any other text,
                            ' including empty, is OK.
                            st = dr.Item("Status").ToString()
                            If st = "0" Then
                                item.SubItems.Add("OFFLINE")
                            Else
                                item.SubItems.Add("OK")
                            End If
                            ' A port number of 0 shows as N/A. For example, port 3 shows "3".
                            If dr.Item("COM Port") = 0 Then
                                item.SubItems.Add("N/A")
                            Else
                                item.SubItems.Add(dr.Item("COM Port").ToString)
                            End If


                            ListViewDisp.Items.Add(item)
                        Next x
                        ListViewDisp.BringToFront()
                    End If

                ' Tool rows have eight columns: serial, cycle count, dispenser serial, dispenser
                ' type and cycle count, location, then the dispenser's status and port.
                Case 1 'Tools
                    ListViewTool.Items.Clear()
                    If dvTool.Count <> 0 Then
                        For x = 0 To dvTool.Count - 1
                            Dim dr As DataRow = dvTool.Item(x).Row
                            Dim dispfound As DataRow
                            st = CStr(dr.Item("Serial Number"))
                            item = New ListViewItem(st)
                            item.SubItems.Add(dr.Item("Cycle Count").ToString())
                            st = CStr(dr.Item("Dispenser"))
                            item.SubItems.Add(st)

                            dispfound = dtdisp.Rows.Find(st)    'Find the dispenser that this tool was last associated with (it could be the "None")
                            If dispfound IsNot Nothing Then
                                If dispfound.Item("Type") IsNot DBNull.Value Then
                                    item.SubItems.Add(dispfound.Item("Type").ToString())
                                Else
                                    item.SubItems.Add("N/A")
                                End If
                                item.SubItems.Add(dispfound.Item("Cycle Count").ToString())
                            Else
                                item.SubItems.Add("N/A")
                                item.SubItems.Add("N/A")
                            End If

                            ' The location comes from the tool row itself, not from the paired
                            ' dispenser.
                            item.SubItems.Add(dr.Item("Location"))

                            ' Status and port belong only to dispensers, so a tool without a
                            ' matching dispenser row shows N/A for both.
                            If dispfound IsNot Nothing Then
                                st = dispfound.Item("Status").ToString
                                If st = "0" Then
                                    item.SubItems.Add("OFFLINE")
                                Else
                                    item.SubItems.Add("OK")
                                End If
                                If dispfound.Item("COM Port") = 0 Then
                                    item.SubItems.Add("N/A")
                                Else
                                    item.SubItems.Add(dispfound.Item("COM Port").ToString)
                                End If
                            Else
                                item.SubItems.Add("N/A")
                                item.SubItems.Add("N/A")
                            End If

                            ListViewTool.Items.Add(item)
                        Next x
                        ListViewTool.BringToFront()
                    End If

                ' Both passes below add nine columns in the same order: location, dispenser
                ' serial, type, cycle count, checked, tool serial, tool cycle count, status and
                ' port.
                Case 2 'Locations
                    Dim dr As DataRow
                    ListViewLocation.Items.Clear()
                    If dvLocation.Count <> 0 Then
                        For x = 0 To dvLocation.Count - 1
                            dr = dvLocation.Item(x).Row
                            ' First pass: one row per dispenser row in dvLocation, keyed by its
                            ' location.
                            st = dr.Item("Location")
                            item = New ListViewItem(st)
                            st = dr.Item("Serial Number")   'disp

                            Dim tfound As DataRow = dtTool.Rows.Find(dr.Item("Tool Serial Number")) 'This tool is present at this location

                            item.SubItems.Add(dr.Item("Serial Number")) 'Disp data
                            If dr.Item("Type") IsNot DBNull.Value Then
                                item.SubItems.Add(dr.Item("Type").ToString())
                            Else
                                item.SubItems.Add("N/A")
                            End If
                            item.SubItems.Add(dr.Item("Cycle Count").ToString())

                            st = dr.Item("Checked").ToString
                            If st = "0" Then
                                item.SubItems.Add("No")
                            Else
                                item.SubItems.Add("Yes")
                            End If

                            ' A dispenser with no matching tool row shows "None" as its tool.
                            If tfound IsNot Nothing Then
                                item.SubItems.Add(tfound.Item("Serial Number"))
                                item.SubItems.Add(tfound.Item("Cycle Count").ToString())
                            Else
                                item.SubItems.Add("None")
                                item.SubItems.Add("N/A")
                            End If

                            st = dr.Item("Status").ToString()
                            If st = "0" Then
                                item.SubItems.Add("OFFLINE")
                            Else
                                item.SubItems.Add("OK")
                            End If
                            If dr.Item("COM Port") = 0 Then
                                st = "N/A"
                            Else
                                st = dr.Item("COM Port").ToString
                            End If
                            item.SubItems.Add(st)

                            ListViewLocation.Items.Add(item)
                        Next x
                    End If

                    'Add Locations that have tools, but no dispensers
                    If dvLocation2.Count <> 0 Then
                        ' Second pass: tool rows from dvLocation2. Only tools whose Dispenser
                        ' value is exactly "None" are added, and all other tool rows are skipped.
                        For x = 0 To dvLocation2.Count - 1
                            dr = dvLocation2.Item(x).Row

                            If dr.Item("Dispenser") = "None" Then
                                st = dr.Item("Location")   'This is the location
                                item = New ListViewItem(st)
                                st = dr.Item("Serial Number")   'tool

                                ' Because the Dispenser value is "None" at this point, the lookup
                                ' key is "None". It finds a row only if the dispenser table holds
                                ' one under that key.
                                Dim dfound As DataRow = dtdisp.Rows.Find(dr.Item("Dispenser")) 'This "old" dispenser is present at this location

                                If dfound IsNot Nothing Then
                                    item.SubItems.Add(dfound.Item("Serial Number")) 'disp
                                    If dfound.Item("Type") IsNot DBNull.Value Then
                                        item.SubItems.Add(dfound.Item("Type").ToString())
                                    Else
                                        item.SubItems.Add("N/A")
                                    End If
                                    item.SubItems.Add(dfound.Item("Cycle Count").ToString())
                                    st = dfound.Item("Checked").ToString
                                    If st = "0" Then
                                        item.SubItems.Add("No")
                                    Else
                                        item.SubItems.Add("Yes")
                                    End If
                                Else
                                    ' Four placeholders stand in for the four dispenser columns,
                                    ' so the tool columns still line up with the first pass.
                                    item.SubItems.Add("None")
                                    item.SubItems.Add("N/A")
                                    item.SubItems.Add("N/A")
                                    item.SubItems.Add("N/A")
                                End If


                                item.SubItems.Add(dr.Item("Serial Number")) 'tool
                                item.SubItems.Add(dr.Item("Cycle Count").ToString())

                                ' Status and port again come only from the dispenser row, so they
                                ' are N/A when the "None" lookup found nothing.
                                If dfound IsNot Nothing Then
                                    st = dfound.Item("Status").ToString()
                                    If st = "0" Then
                                        item.SubItems.Add("OFFLINE")
                                    Else
                                        item.SubItems.Add("OK")
                                    End If
                                    If dfound.Item("COM Port") = 0 Then
                                        st = "N/A"
                                    Else
                                        st = dfound.Item("COM Port").ToString
                                    End If
                                    item.SubItems.Add(st)
                                Else
                                    item.SubItems.Add("N/A")
                                    item.SubItems.Add("N/A")
                                End If

                                ListViewLocation.Items.Add(item)
                            End If
                        Next x
                    End If
                    ' Unlike the other two cases, the location list is brought to the front even
                    ' when both passes added nothing.
                    ListViewLocation.BringToFront()
            End Select

            ' The filter is reset to match any serial number before refreshMessageLog(-2), so the
            ' log is not left narrowed to a previously selected item.
            dvMessages.RowFilter = "[Serial Number] like '*'"
            refreshMessageLog(-2)   'refresh all currently selected messages

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the shared detail panel from a dispenser row and records it as the current selection
    ''' with type 1. Tool counts come from dtTool through the dispenser's tool serial. The message
    ''' log is narrowed last, after every label is set.
    ''' </summary>
    Private Sub showdispdata(ByVal dr As DataRow)
        Try
            'Set Currently Selected dispenser
            selected = dr.Item("Serial Number")
            selectedtype = 1

            lblPanelDisp.Text = "Latest Information for Dispenser Serial Number: " + dr.Item("Serial Number") + "  as of " + ParseDate(CDate(dr.Item("Date"))) + "  " + dr.Item("Time")
            Lbl1.Text = dr.Item("Cycle Count").ToString
            Lbl2.Text = dr.Item("Cycle Attempts").ToString
            If dr.Item("Type") IsNot DBNull.Value Then
                LblType.Text = dr.Item("Type")
            Else
                LblType.Text = "Unknown"
            End If
            Lbl3.Text = dr.Item("Software Revision").ToString
            ' Lbl4's text is then reused as the Find key, so the tool lookup uses the string form
            ' of the tool serial.
            Lbl4.Text = dr.Item("Tool Serial Number")
            Dim foundrow As DataRow
            foundrow = dtTool.Rows.Find(Lbl4.Text)
            ' When the tool is missing from dtTool, both tool counters show N/A rather than
            ' keeping earlier values.
            If foundrow Is Nothing Then
                Lbl5.Text = "N/A"
                Lbl10.Text = "N/A"
            Else
                Lbl5.Text = foundrow.Item("Cycle Count").ToString
                Lbl10.Text = foundrow.Item("Cycle Attempts").ToString
            End If
            If dr.Item("COM Port") = 0 Then
                Lbl6.Text = "N/A"
            Else
                Lbl6.Text = dr.Item("COM Port").ToString
            End If
            ' Status and checked values go through StatusText and CheckedText here, while the list
            ' views use their own "0" test.
            Lbl7.Text = StatusText(dr.Item("Status"))
            lbl8.Text = CheckedText(dr.Item("Checked"))

            Lbl9.Text = dr.Item("Location").ToString
            ' Long locations get a tooltip made of Label10's text plus the location. A
            ' 12-character location gets one, a 10-character one gets an empty tooltip, which
            ' replaces any tooltip left from an earlier item.
            If Lbl9.Text.Length > 10 Then
                ToolTip1.SetToolTip(Lbl9, Label10.Text + " " + Lbl9.Text)
            Else
                ToolTip1.SetToolTip(Lbl9, "")
            End If

            ' Both pressures are formatted by ShowUnits according to the Metric flag. Toggling
            ' Metric affects the display only when a show routine runs again.
            LblLP.Text = ShowUnits(dr.Item("Line Pressure"), Metric)
            LblRP.Text = ShowUnits(dr.Item("Regulator Pressure"), Metric)

            Lbl11.Text = selected
            BtnTool.Text = "Tool Info..."
            ' The location edit button is shown only for dispensers, and showtooldata hides it
            ' again.
            BtnEditLocation.Visible = True
            PanelDisp.BringToFront()

            ' The type code 1 matches selectedtype, so the log is narrowed to this dispenser's
            ' serial number.
            UpdateMessageLogSelectedDisp(CStr(dr.Item("Serial Number")), 1)
        Catch ex As Exception
        End Try
    End Sub

    'show the data of a tool that is clicked on
    Private Sub showtooldata(ByVal dr As DataRow)
        ' Fills the same panel from a tool row and records it as the current selection with type
        ' 2. Dispenser fields come from the dispenser row named in the tool's Dispenser column.
        Try
            selected = dr.Item("Serial Number")
            selectedtype = 2

            lblPanelDisp.Text = "Latest Information for Tool Serial Number: " + dr.Item("Serial Number") + "  as of " + ParseDate(CDate(dr.Item("Date"))) + "  " + dr.Item("Time")
            Lbl5.Text = dr.Item("Cycle Count").ToString
            Lbl10.Text = dr.Item("Cycle Attempts").ToString
            Lbl4.Text = selected
            Dim foundrow As DataRow
            foundrow = dtdisp.Rows.Find(dr.Item("Dispenser")) 'This dispenser is present with this tool
            ' With no dispenser row, every dispenser-side label is set to N/A, so values from the
            ' previously shown dispenser cannot remain on the shared panel.
            If foundrow Is Nothing Then
                Lbl1.Text = "N/A"
                Lbl2.Text = "N/A"
                Lbl3.Text = "N/A"
                Lbl6.Text = "N/A"
                LblType.Text = "N/A"
                Lbl7.Text = "N/A"
                lbl8.Text = "N/A"
                Lbl11.Text = "N/A"
                LblLP.Text = "N/A"
                LblRP.Text = "N/A"
            Else
                Lbl1.Text = foundrow.Item("Cycle Count").ToString
                Lbl2.Text = foundrow.Item("Cycle Attempts").ToString
                Lbl3.Text = foundrow.Item("Software Revision").ToString
                If foundrow.Item("Type") IsNot DBNull.Value Then
                    LblType.Text = foundrow.Item("Type")
                Else
                    LblType.Text = "Unknown"
                End If
                If foundrow.Item("COM Port") = 0 Then
                    Lbl6.Text = "N/A"
                Else
                    Lbl6.Text = foundrow.Item("COM Port").ToString
                End If
                ' For a tool, Lbl11 shows the paired dispenser's serial, whereas showdispdata puts
                ' the selected dispenser's own serial there.
                Lbl11.Text = foundrow.Item("Serial Number")
                Lbl7.Text = StatusText(foundrow.Item("Status"))
                lbl8.Text = CheckedText(foundrow.Item("Checked"))
                LblLP.Text = ShowUnits(foundrow.Item("Line Pressure"), Metric)
                LblRP.Text = ShowUnits(foundrow.Item("Regulator Pressure"), Metric)
            End If

            ' The location and its tooltip come from the tool row, using the same 10-character
            ' rule as showdispdata.
            Lbl9.Text = dr.Item("Location").ToString
            If Lbl9.Text.Length > 10 Then
                ToolTip1.SetToolTip(Lbl9, Label10.Text + " " + Lbl9.Text)
            Else
                ToolTip1.SetToolTip(Lbl9, "")
            End If

            ' The button caption flips so it offers the other kind of item than the one shown.
            BtnTool.Text = "Dispenser Info..."
            BtnEditLocation.Visible = False
            PanelDisp.BringToFront()

            ' The type code 2 matches selectedtype, so the log is narrowed to this tool's serial
            ' number.
            UpdateMessageLogSelectedDisp(CStr(dr.Item("Serial Number")), 2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selects the first grandchild of top-level node choice whose text equals st. This restores an
    ''' individual dispenser, tool or location entry after the tree is refreshed.
    ''' </summary>
    Private Sub findandselecttn(ByVal st As String, ByVal msg As Boolean, ByVal choice As Integer)
        Dim x, y As Integer
        Try
            ' "None" is never searched for, so an item with that text is never re-selected and no
            ' message appears.
            If st = "None" Then
                Exit Sub
            End If

            ' Only 0, 1 and 2 are valid top-level indexes. Any other choice always shows the
            ' message, whatever msg is.
            If choice = 1 Or choice = 2 Or choice = 0 Then
                'search through sub subitems to find it.
                For x = 0 To TreeView1.Nodes.Item(choice).GetNodeCount(False) - 1
                    For y = 0 To TreeView1.Nodes.Item(choice).Nodes.Item(x).GetNodeCount(False) - 1
                        ' Matching is by exact text, so when two branches hold the same text, the
                        ' earliest in tree order wins.
                        If TreeView1.Nodes.Item(choice).Nodes.Item(x).Nodes(y).Text = st Then
                            TreeView1.SelectedNode = TreeView1.Nodes.Item(choice).Nodes.Item(x).Nodes(y)
                            Exit Sub
                        End If
                    Next y
                Next x

                ' msg controls only the not-found message for a valid choice. refreshitems passes
                ' False, so a vanished item fails silently.
                If msg = True Then
                    MsgBox("Could not find selected Item.", MsgBoxStyle.Exclamation)
                End If
            Else
                MsgBox("Could not find selected Item.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same search as findandselecttn but one level up: it matches the direct children of top-level
    ''' node choice, the group nodes.
    ''' </summary>
    Private Sub selectparenttn(ByVal st As String, ByVal msg As Boolean, ByVal choice As Integer)
        Dim x As Integer
        Try

            If st = "None" Then
                Exit Sub
            End If

            If choice = 1 Or choice = 2 Or choice = 0 Then
                'search through subitems to find it.
                For x = 0 To TreeView1.Nodes.Item(choice).GetNodeCount(False) - 1

                    If TreeView1.Nodes.Item(choice).Nodes.Item(x).Text = st Then
                        TreeView1.SelectedNode = TreeView1.Nodes.Item(choice).Nodes.Item(x)
                        Exit Sub
                    End If

                Next x

                If msg = True Then
                    MsgBox("Could not find selected Item.", MsgBoxStyle.Exclamation)
                End If
            Else
                MsgBox("Could not find selected Item.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selects a top-level node by its text. Only the first three top-level nodes are compared.
    ''' </summary>
    Private Sub selectpartn(ByVal st As String, ByVal msg As Boolean)
        Dim i As Integer

        Try

            If st = "None" Then
                Exit Sub
            End If

            For i = 0 To 2
                If TreeView1.Nodes.Item(i).Text = st Then
                    TreeView1.SelectedNode = TreeView1.Nodes.Item(i)
                    Exit Sub
                End If
            Next i

            If msg = True Then
                MsgBox("Could not find selected Item.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the data views, message log and tree, then restores the previously selected node
    ''' by text. The old selection is read before the rebuild, and the category needed to find it
    ''' again is taken from the node's ID or its parent's text.
    ''' </summary>
    Private Sub refreshitems()
        Dim sav1 As String
        Dim ntyp As Integer
        Dim sav2 As String
        Dim st As MyTreeNode

        Try

            ' Reading Text of a missing selection throws. The inner Try absorbs that, and the next
            ' test supplies a default.
            Try     'Current Selected Item determines what we re-select after we update...
                sav1 = TreeView1.SelectedNode.Text
            Catch ex As Exception
            End Try

            ' With nothing selected, the top-level node whose text is "Location" is chosen
            ' afterwards.
            If TreeView1.SelectedNode Is Nothing Then
                sav1 = "Location"
                ntyp = 0
            Else
                ' checklocation's result picks the restore path: 2 for an item, 1 for a group node
                ' and 0 for a top-level node. Any other value re-selects nothing.
                ntyp = checklocation(TreeView1.SelectedNode)
                If ntyp = 2 Then    'Dispenser/Tool Selected
                    ' The node must be a MyTreeNode so its ID can name the item's category, which
                    ' becomes sav2.
                    st = TreeView1.SelectedNode
                    sav2 = st.ID
                ElseIf ntyp = 1 Then    'Parent Selected
                    ' For a group node, the category is the text of its top-level parent.
                    sav2 = TreeView1.SelectedNode.Parent.Text
                End If
            End If

            ' The selection has already been captured, and it is looked up again by text
            ' afterwards, so restoring still works if these calls replace the nodes.
            refreshdv()  'Try to make all views for dispensers/tools/location
            initializeMessageLog()  'if views not available, may need this.

            UpdateTree()     'TreeView for Locations/Dispensers/Tools

            ' For example, with an item node "1001" whose ID is "Dispenser", ntyp is 2, sav1 is
            ' "1001" and sav2 is "Dispenser". The call then becomes findandselecttn("1001", False,
            ' 1).
            Select Case ntyp
                Case 0  'select top level
                    selectpartn(sav1, False)
                Case 1   'select parent.
                    ' Group checks use the plural top-level texts, while item checks below use
                    ' singular IDs. The strings must match exactly, or nothing is re-selected.
                    Select Case sav2
                        Case "Dispensers"
                            selectparenttn(sav1, False, 1)     '1 is the choice for Dispensers
                        Case "Tools"
                            selectparenttn(sav1, False, 2)     '2 is the choice for tools
                        Case "Location"
                            selectparenttn(sav1, False, 0)     '0 is the choice for Locations
                    End Select
                Case 2
                    Select Case sav2
                        Case "Dispenser"
                            findandselecttn(sav1, False, 1)    '1 is the choice for Dispensers
                        Case "Tool"
                            findandselecttn(sav1, False, 2)    '2 is the choice for tools
                        Case "Location"
                            findandselecttn(sav1, False, 0)    '0 is the choice for Locations
                    End Select
            End Select

        Catch ex As Exception
        End Try
    End Sub

End Class
