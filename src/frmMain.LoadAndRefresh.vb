Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Page of the message log shown in ListView2: zero-based indexes into dvMessages.
    ''' </summary>
    Private first, last As Integer

    ''' <summary>
    ''' Module1 hands the start-up values in through these three properties.
    ''' </summary>
    Public Property ClientApp() As Boolean
        Get
            Return Client
        End Get
        Set(ByVal Value As Boolean)
            Client = Value
        End Set
    End Property

    Public Property CurrentDirectory() As String
        Get
            Return CurrentDir
        End Get
        Set(ByVal Value As String)
            CurrentDir = Value
        End Set
    End Property

    Public Property CurrentDirectoryDB() As String
        Get
            Return CurrentDirDB
        End Get
        Set(ByVal Value As String)
            CurrentDirDB = Value
        End Set
    End Property

    ''' <summary>
    ''' Opens the three database files in CurrentDirDB, fills every table and sets the keys that
    ''' Rows.Find relies on, applies the stored settings, then builds the views and tree and starts
    ''' the link upkeep and the e-mail queue.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim jet As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
        Try
            objConn.ConnectionString = jet & IO.Path.Combine(CurrentDirDB, "PDM.mdb")
            ObjConnMaint.ConnectionString = jet & IO.Path.Combine(CurrentDirDB, "PDM1.mdb")
            ObjConn2.ConnectionString = jet & IO.Path.Combine(CurrentDirDB, "PDM2.mdb")
            objConnPWD.ConnectionString = ObjConn2.ConnectionString

            FillKeyed(daDisp, dtdisp, "Serial Number")
            FillKeyed(daTool, dtTool, "Serial Number")
            FillKeyed(daMessages, dtMessages, "ID")
            FillKeyed(daDiscover, dtDiscover, "COM")
            FillKeyed(daSettings, dtSettings, "ID")
            FillKeyed(daEmail, dtEmail, "email")
            FillKeyed(daToolPWD, dtToolPWD, "UniqueID")
            FillKeyed(daMessagesPWD, dtMessagesPWD, "ID")

            MenuItemOffline.Checked = (dtSettings.Rows.Find("Online").Item("Setting") = 0)
            TimerScan.Interval = dtSettings.Rows.Find("Timer").Item("Setting") * 1000
            Metric = (dtSettings.Rows.Find("Metric").Item("Setting") = 1)
            MenuItemMetric.Checked = Metric
            SMTPServer = dtSettings.Rows.Find("SMTP").Item("Setting").ToString
            FromEmail = dtSettings.Rows.Find("From").Item("Setting").ToString
            EmailEnabled = (dtSettings.Rows.Find("EmailEnabled").Item("Setting") = 1)

            ' New message IDs follow the highest stored one in each message table.
            maxMessageID = Val(dtMessages.Compute("Max(ID)", "").ToString)
            maxMessageIDPWD = Val(dtMessagesPWD.Compute("Max(ID)", "").ToString)
        Catch ex As Exception
            MsgBox(getUIString("Error initializing database."))
        End Try
        onlineoffline(False)
        refreshitems()
        TimerPort.Enabled = True
        Timer1.Enabled = True
    End Sub

    Private Sub FillKeyed(ByVal da As System.Data.OleDb.OleDbDataAdapter, ByVal dt As DataTable, ByVal key As String)
        da.Fill(dt)
        dt.PrimaryKey = New DataColumn() {dt.Columns(key)}
    End Sub

    ''' <summary>
    ''' Points the list views at their tables and re-reads the serial-number groups and locations
    ''' that the tree's groups come from.
    ''' </summary>
    Private Sub refreshdv()
        Try
            dtSNDisp.Clear()
            daSNDisp.Fill(dtSNDisp)
            dtSNTool.Clear()
            daSNTool.Fill(dtSNTool)
            dtLocation2.Clear()
            daLocationSort.Fill(dtLocation2)
            dvDisp = New DataView(dtdisp)
            dvTool = New DataView(dtTool)
            dvLocation = New DataView(dtdisp)
            dvLocation2 = New DataView(dtTool)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the views the message log pages through (dvMessages) and clears or exports from
    ''' (dvmessages1), newest first.
    ''' </summary>
    Private Sub initializeMessageLog()
        ToolTip1.SetToolTip(BtnMsgLogBegin, getUIString("Start of Log"))
        ToolTip1.SetToolTip(BtnMsgLogPrev, getUIString("Previous 25"))
        ToolTip1.SetToolTip(BtnMsgLogNext, getUIString("Next 25"))
        ToolTip1.SetToolTip(BtnMsgLogEnd, getUIString("End of Log"))
        dvMessages = New DataView(dtMessages)
        dvMessages.Sort = "ID DESC"
        dvmessages1 = New DataView(dtMessages)
        dvmessages1.Sort = "ID DESC"
    End Sub

    ''' <summary>
    ''' Shows one page of 25 messages in ListView2: -2 the first (newest) page, -1 the previous,
    ''' 1 the next and 2 the last.
    ''' </summary>
    Private Sub refreshMessageLog(ByVal display As Integer)
        Dim logIndex As Integer
        Dim drv As DataRowView
        Dim lvItem As ListViewItem
        Dim lastpage As Integer = (Math.Max(dvMessages.Count - 1, 0) \ 25) * 25
        Try
            ListView2.BeginUpdate()
            ListView2.Items.Clear()
            Select Case display
                Case -2
                    first = 0
                Case -1
                    first = Math.Max(first - 25, 0)
                Case 1
                    first = Math.Min(first + 25, lastpage)
                Case 2
                    first = lastpage
            End Select
            first = Math.Min(first, lastpage)
            last = Math.Min(first + 24, dvMessages.Count - 1)
            BtnMsgLogBegin.Enabled = first > 0
            BtnMsgLogPrev.Enabled = first > 0
            BtnMsgLogNext.Enabled = first < lastpage
            BtnMsgLogEnd.Enabled = first < lastpage
            For logIndex = first To last
                drv = dvMessages.Item(logIndex)
                lvItem = New ListViewItem(drv.Item("ID").ToString)
                lvItem.SubItems.Add(ParseDate(drv.Item("Date")))
                lvItem.SubItems.Add(drv.Item("Time").ToString)
                lvItem.SubItems.Add(drv.Item("Serial Number").ToString)
                lvItem.SubItems.Add(drv.Item("Cycle Count").ToString)
                lvItem.SubItems.Add(drv.Item("Tool Serial Number").ToString)
                lvItem.SubItems.Add(drv.Item("Tool Cycle Count").ToString)
                lvItem.SubItems.Add(drv.Item("Location").ToString)
                lvItem.SubItems.Add(drv.Item("Message").ToString)
                lvItem.SubItems.Add(MsgSeverity(drv.Item("Severity")))
                ListView2.Items.Add(lvItem)
            Next logIndex
        Catch ex As Exception
        End Try
        ListView2.EndUpdate()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree: "Location", "Dispensers" and "Tools" at the top (choices 0, 1 and 2),
    ''' a group per location or serial-number group, and under each group its devices.
    ''' </summary>
    Private Sub UpdateTree()
        Dim dr As DataRow
        Dim group As TreeNode
        Dim st As String
        TreeView1.BeginUpdate()
        Try
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Location")
            TreeView1.Nodes.Add("Dispensers")
            TreeView1.Nodes.Add("Tools")
            For Each dr In dtLocation2.Rows
                st = dr.Item("Location").ToString.Replace("'", "''")
                group = TreeView1.Nodes(0).Nodes.Add(dr.Item("Location").ToString)
                AddTreeItems(group, New DataView(dtdisp, "Location = '" & st & "'", "Serial Number", DataViewRowState.CurrentRows), "Location", "Dispenser")
                AddTreeItems(group, New DataView(dtTool, "Location = '" & st & "' AND Dispenser = 'None'", "Serial Number", DataViewRowState.CurrentRows), "Location", "Tool")
            Next
            For Each dr In dtSNDisp.Rows
                group = TreeView1.Nodes(1).Nodes.Add(dr.Item("SN").ToString)
                AddTreeItems(group, New DataView(dtdisp, "SN = '" & group.Text.Replace("'", "''") & "'", "Serial Number", DataViewRowState.CurrentRows), "Dispenser", "Dispenser")
            Next
            For Each dr In dtSNTool.Rows
                group = TreeView1.Nodes(2).Nodes.Add(dr.Item("SN").ToString)
                AddTreeItems(group, New DataView(dtTool, "SN = '" & group.Text.Replace("'", "''") & "'", "Serial Number", DataViewRowState.CurrentRows), "Tool", "Tool")
            Next
        Catch ex As Exception
        End Try
        TreeView1.EndUpdate()
    End Sub

    Private Sub AddTreeItems(ByVal group As TreeNode, ByVal dv As DataView, ByVal id As String, ByVal kind As String)
        Dim drv As DataRowView
        Dim item As MyTreeNode
        For Each drv In dv
            item = New MyTreeNode
            item.Text = drv.Item("Serial Number")
            item.ID = id
            item.Tag = kind
            group.Nodes.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' The depth of a tree node: 0 for a top-level node, 1 for a group and 2 for a device.
    ''' </summary>
    Private Function checklocation(ByVal node As TreeNode) As Integer
        If node Is Nothing OrElse node.Parent Is Nothing Then Return 0
        If node.Parent.Parent Is Nothing Then Return 1
        Return 2
    End Function

    ''' <summary>
    ''' The right edge of column col in list 0 ListViewDisp, 1 ListViewLocation, 2 ListViewTool or
    ''' 3 ListView2.
    ''' </summary>
    Private Function ListViewWidth(ByVal col As Integer, ByVal list As Integer) As Integer
        Dim lv As ListView = New ListView() {ListViewDisp, ListViewLocation, ListViewTool, ListView2}(list)
        Dim x As Integer
        For x = 0 To col
            ListViewWidth += lv.Columns(x).Width
        Next
    End Function

    Private Sub SaveSettingChanges()
        SyncLock dsdisp
            Try
                daSettings.Update(dtSettings)
                dtSettings.AcceptChanges()
            Catch ex As Exception
            End Try
        End SyncLock
    End Sub

    ''' <summary>
    ''' File > Exit: stops the timers and device links, then closes the main window, after which
    ''' the program ends in Module1.
    ''' </summary>
    Public Sub closeprogramrequest()
        Dim x As Integer
        TimerScan.Enabled = False
        TimerPort.Enabled = False
        Timer1.Enabled = False
        Timer2.Enabled = False
        For x = 0 To 255
            If VCom(x) IsNot Nothing Then CloseClient(x)
        Next
        Me.Close()
    End Sub

    ''' <summary>
    ''' Port Settings: hands the port table to the Discover form, one item per port, then saves
    ''' the ticks and addresses it wrote back.
    ''' </summary>
    Private Sub discover()
        Dim dr As DataRow
        Dim lvi As ListViewItem
        Try
            discoverForm.data = dtDiscover
            discoverForm.ListView1.Items.Clear()
            For Each dr In dtDiscover.Rows
                lvi = New ListViewItem(dr.Item("COM").ToString)
                lvi.SubItems.Add("")
                lvi.Checked = (dr.Item("Enabled") = 1)
                discoverForm.ListView1.Items.Add(lvi)
            Next
            discoverForm.FillIt()
            discoverForm.ShowDialog()
            UpdateDB()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Location editor for the shown dispenser, or the shown tool's dispenser; the edited
    ''' locations are saved and the views and tree rebuilt.
    ''' </summary>
    Private Sub editlocation()
        Dim li As New LocationInfo
        Try
            If selectedtype = 2 Then
                li.SerialNumber = dtTool.Rows.Find(selected).Item("Dispenser")
            Else
                li.SerialNumber = selected
            End If
            li.Dispensers = dtdisp
            li.Tools = dtTool
            li.w = dtLocation2
            li.ShowDialog()
            UpdateDB()
            refreshitems()
        Catch ex As Exception
        End Try
        li.Dispose()
    End Sub

    ''' <summary>
    ''' Each scan asks every enabled port for its info.
    ''' </summary>
    Private Sub TimerScan_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles TimerScan.Elapsed
        Dim row As DataRow
        For Each row In dtDiscover.Select("Enabled = 1")
            requestinfo(row.Item("COM"), False)
        Next
    End Sub

End Class
