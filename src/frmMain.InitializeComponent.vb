Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItemPrint3 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItemDelete3 = New System.Windows.Forms.MenuItem
        Me.TimerScan = New System.Timers.Timer
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItemPrint = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItemExit = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItemMetric = New System.Windows.Forms.MenuItem
        Me.MenuItemBYMAC = New System.Windows.Forms.MenuItem
        Me.MenuItemBYFIRMWARE = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItemDELETE = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItemOffline = New System.Windows.Forms.MenuItem
        Me.MenuItemMaint = New System.Windows.Forms.MenuItem
        Me.MenuItemLocation = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItemFilterLog = New System.Windows.Forms.MenuItem
        Me.MenuItemExportLog = New System.Windows.Forms.MenuItem
        Me.MenuItemClearMessages = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItemRefresh = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItemDISCOVER = New System.Windows.Forms.MenuItem
        Me.MenuItemEmail = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItemSetting = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItemCONTENTS = New System.Windows.Forms.MenuItem
        Me.MenuItemABOUT = New System.Windows.Forms.MenuItem
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButtonsep1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonexit = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonsep2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonOnline = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonsep3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtondiscover = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonsep4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonsep5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonview = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonEmail = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonsep6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonsep7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonMaint = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonLocation = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu
        Me.MenuItemPrint2 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItemDelete2 = New System.Windows.Forms.MenuItem
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.lstAgents = New System.Windows.Forms.ListBox
        Me.Panelmain = New System.Windows.Forms.Panel
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panelright = New System.Windows.Forms.Panel
        Me.Panelbottom = New System.Windows.Forms.Panel
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.BtnMessFilt = New System.Windows.Forms.Button
        Me.BtnMsgLogEnd = New System.Windows.Forms.Button
        Me.BtnMsgLogNext = New System.Windows.Forms.Button
        Me.BtnMsgLogPrev = New System.Windows.Forms.Button
        Me.BtnMsgLogBegin = New System.Windows.Forms.Button
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Paneltop = New System.Windows.Forms.Panel
        Me.PanelDisp = New System.Windows.Forms.Panel
        Me.btnPrint = New System.Windows.Forms.Button
        Me.BtnEditLocation = New System.Windows.Forms.Button
        Me.BtnRefresh = New System.Windows.Forms.Button
        Me.btnDispMaint = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LblRP = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LblLP = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Lbl11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Lbl2 = New System.Windows.Forms.Label
        Me.Lbl1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lbl3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.LblType = New System.Windows.Forms.Label
        Me.Lbl9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbl8 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Lbl7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Lbl6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.BtnTool = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Lbl10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Lbl5 = New System.Windows.Forms.Label
        Me.Lbl4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblPanelDisp = New System.Windows.Forms.Label
        Me.ListViewLocation = New System.Windows.Forms.ListView
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.ListViewTool = New System.Windows.Forms.ListView
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ListViewDisp = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.PanelTool = New System.Windows.Forms.Panel
        Me.BtnToolMaint = New System.Windows.Forms.Button
        Me.BtnDisp = New System.Windows.Forms.Button
        Me.Lblt2 = New System.Windows.Forms.Label
        Me.Lblt1 = New System.Windows.Forms.Label
        Me.Lblt5 = New System.Windows.Forms.Label
        Me.Lblt4 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblToolDisp = New System.Windows.Forms.Label
        Me.objConn = New System.Data.OleDb.OleDbConnection
        Me.daDisp = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.daTool = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.daDiscover = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.ObjConn2 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.daSNDisp = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.daSNTool = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.daLocationSort = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.daMessages = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.TimerPort = New System.Timers.Timer
        Me.daSettings = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Smtp1 = New nsoftware.IPWorks.Smtp(Me.components)
        Me.daEmail = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ObjConnMaint = New System.Data.OleDb.OleDbConnection
        Me.daMaint = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.daMessagesPWD = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand
        Me.objConnPWD = New System.Data.OleDb.OleDbConnection
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand
        Me.daToolPWD = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        CType(Me.TimerScan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panelmain.SuspendLayout()
        Me.Panelright.SuspendLayout()
        Me.Panelbottom.SuspendLayout()
        Me.Paneltop.SuspendLayout()
        Me.PanelDisp.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelTool.SuspendLayout()
        CType(Me.TimerPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemPrint3, Me.MenuItem9, Me.MenuItemDelete3})
        '
        'MenuItemPrint3
        '
        Me.MenuItemPrint3.Index = 0
        Me.MenuItemPrint3.Text = "Print..."
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 1
        Me.MenuItem9.Text = "-"
        '
        'MenuItemDelete3
        '
        Me.MenuItemDelete3.Index = 2
        Me.MenuItemDelete3.Text = "Delete..."
        '
        'TimerScan
        '
        Me.TimerScan.Interval = 10000
        Me.TimerScan.SynchronizingObject = Me
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemPrint, Me.MenuItem14, Me.MenuItemExit})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItemPrint
        '
        Me.MenuItemPrint.Index = 0
        Me.MenuItemPrint.Text = "&Print..."
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "-"
        '
        'MenuItemExit
        '
        Me.MenuItemExit.Index = 2
        Me.MenuItemExit.Text = "E&xit"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemMetric, Me.MenuItemBYMAC, Me.MenuItemBYFIRMWARE})
        Me.MenuItem3.Text = "&View"
        '
        'MenuItemMetric
        '
        Me.MenuItemMetric.Index = 0
        Me.MenuItemMetric.Text = "&Metric Units"
        '
        'MenuItemBYMAC
        '
        Me.MenuItemBYMAC.Index = 1
        Me.MenuItemBYMAC.Text = "By MAC Address"
        Me.MenuItemBYMAC.Visible = False
        '
        'MenuItemBYFIRMWARE
        '
        Me.MenuItemBYFIRMWARE.Index = 2
        Me.MenuItemBYFIRMWARE.Text = "By Firmware Version"
        Me.MenuItemBYFIRMWARE.Visible = False
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDELETE})
        Me.MenuItem4.Text = "Devices"
        Me.MenuItem4.Visible = False
        '
        'MenuItemDELETE
        '
        Me.MenuItemDELETE.Index = 0
        Me.MenuItemDELETE.Text = "Delete"
        Me.MenuItemDELETE.Visible = False
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemOffline, Me.MenuItemMaint, Me.MenuItemLocation, Me.MenuItem10, Me.MenuItemFilterLog, Me.MenuItemExportLog, Me.MenuItemClearMessages, Me.MenuItem13, Me.MenuItemRefresh, Me.MenuItem11, Me.MenuItemDISCOVER, Me.MenuItemEmail, Me.MenuItem12, Me.MenuItemSetting})
        Me.MenuItem5.Text = "&Tools"
        '
        'MenuItemOffline
        '
        Me.MenuItemOffline.Checked = True
        Me.MenuItemOffline.Index = 0
        Me.MenuItemOffline.Text = "&Offline"
        '
        'MenuItemMaint
        '
        Me.MenuItemMaint.Index = 1
        Me.MenuItemMaint.Text = "&Maintenance Log..."
        '
        'MenuItemLocation
        '
        Me.MenuItemLocation.Index = 2
        Me.MenuItemLocation.Text = "&Location Editor..."
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 3
        Me.MenuItem10.Text = "-"
        '
        'MenuItemFilterLog
        '
        Me.MenuItemFilterLog.Index = 4
        Me.MenuItemFilterLog.Text = "&Filter Message Log..."
        '
        'MenuItemExportLog
        '
        Me.MenuItemExportLog.Index = 5
        Me.MenuItemExportLog.Text = "E&xport Message Log..."
        '
        'MenuItemClearMessages
        '
        Me.MenuItemClearMessages.Index = 6
        Me.MenuItemClearMessages.Text = "&Clear Message Log..."
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 7
        Me.MenuItem13.Text = "-"
        '
        'MenuItemRefresh
        '
        Me.MenuItemRefresh.Index = 8
        Me.MenuItemRefresh.Text = "&Refresh Screen"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 9
        Me.MenuItem11.Text = "-"
        '
        'MenuItemDISCOVER
        '
        Me.MenuItemDISCOVER.Index = 10
        Me.MenuItemDISCOVER.Text = "&Port Settings..."
        '
        'MenuItemEmail
        '
        Me.MenuItemEmail.Index = 11
        Me.MenuItemEmail.Text = "&E-mail Settings..."
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 12
        Me.MenuItem12.Text = "-"
        '
        'MenuItemSetting
        '
        Me.MenuItemSetting.Index = 13
        Me.MenuItemSetting.Text = "&Settings..."
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 4
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemCONTENTS, Me.MenuItemABOUT})
        Me.MenuItem6.Text = "&Help"
        '
        'MenuItemCONTENTS
        '
        Me.MenuItemCONTENTS.Index = 0
        Me.MenuItemCONTENTS.Text = "&Contents"
        '
        'MenuItemABOUT
        '
        Me.MenuItemABOUT.Index = 1
        Me.MenuItemABOUT.Text = "&About"
        '
        'ToolBar1
        '
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonsep1, Me.ToolBarButtonexit, Me.ToolBarButtonsep2, Me.ToolBarButtonOnline, Me.ToolBarButtonsep3, Me.ToolBarButtondiscover, Me.ToolBarButtonsep4, Me.ToolBarButtonsep5, Me.ToolBarButtonview, Me.ToolBarButtonEmail, Me.ToolBarButtonsep6, Me.ToolBarButtonsep7, Me.ToolBarButtonMaint, Me.ToolBarButtonLocation, Me.ToolBarButton1, Me.ToolBarButton2})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(20, 20)
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(1016, 28)
        Me.ToolBar1.TabIndex = 6
        '
        'ToolBarButtonsep1
        '
        Me.ToolBarButtonsep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonexit
        '
        Me.ToolBarButtonexit.ImageIndex = 3
        Me.ToolBarButtonexit.Tag = "Exit"
        Me.ToolBarButtonexit.Text = "Exit"
        Me.ToolBarButtonexit.ToolTipText = "Exit"
        '
        'ToolBarButtonsep2
        '
        Me.ToolBarButtonsep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonOnline
        '
        Me.ToolBarButtonOnline.ImageIndex = 2
        Me.ToolBarButtonOnline.Tag = "Offline"
        Me.ToolBarButtonOnline.Text = "Offline"
        Me.ToolBarButtonOnline.ToolTipText = "Offline"
        Me.ToolBarButtonOnline.Visible = False
        '
        'ToolBarButtonsep3
        '
        Me.ToolBarButtonsep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtondiscover
        '
        Me.ToolBarButtondiscover.ImageIndex = 7
        Me.ToolBarButtondiscover.Tag = "Refresh Screen"
        Me.ToolBarButtondiscover.Text = "Refresh Screen"
        Me.ToolBarButtondiscover.ToolTipText = "Refresh Screen"
        '
        'ToolBarButtonsep4
        '
        Me.ToolBarButtonsep4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonsep5
        '
        Me.ToolBarButtonsep5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonview
        '
        Me.ToolBarButtonview.DropDownMenu = Me.ContextMenu1
        Me.ToolBarButtonview.ImageIndex = 9
        Me.ToolBarButtonview.Tag = "Comm Port Settings"
        Me.ToolBarButtonview.Text = "Port Settings"
        Me.ToolBarButtonview.ToolTipText = "Port Settings"
        '
        'ToolBarButtonEmail
        '
        Me.ToolBarButtonEmail.ImageIndex = 14
        Me.ToolBarButtonEmail.Tag = "E-mail Settings"
        Me.ToolBarButtonEmail.Text = "E-mail Settings"
        Me.ToolBarButtonEmail.ToolTipText = "E-mail Settings"
        '
        'ToolBarButtonsep6
        '
        Me.ToolBarButtonsep6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonsep7
        '
        Me.ToolBarButtonsep7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonMaint
        '
        Me.ToolBarButtonMaint.ImageIndex = 10
        Me.ToolBarButtonMaint.Tag = "Maintenance Log"
        Me.ToolBarButtonMaint.Text = "Maintenance Log"
        Me.ToolBarButtonMaint.ToolTipText = "Maintenance Log"
        '
        'ToolBarButtonLocation
        '
        Me.ToolBarButtonLocation.ImageIndex = 12
        Me.ToolBarButtonLocation.Tag = "Edit Location"
        Me.ToolBarButtonLocation.Text = "Edit Location"
        Me.ToolBarButtonLocation.ToolTipText = "Edit Location"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 672)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(1016, 22)
        Me.StatusBar1.TabIndex = 7
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Width = 2000
        '
        'TreeView1
        '
        Me.TreeView1.ContextMenu = Me.ContextMenu2
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeView1.HideSelection = False
        Me.TreeView1.ImageIndex = 18
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Network")})
        Me.TreeView1.SelectedImageIndex = 18
        Me.TreeView1.Size = New System.Drawing.Size(176, 640)
        Me.TreeView1.TabIndex = 8
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemPrint2, Me.MenuItem7, Me.MenuItemDelete2})
        '
        'MenuItemPrint2
        '
        Me.MenuItemPrint2.Index = 0
        Me.MenuItemPrint2.Text = "Print..."
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.Text = "-"
        '
        'MenuItemDelete2
        '
        Me.MenuItemDelete2.Index = 2
        Me.MenuItemDelete2.Text = "Delete..."
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lstAgents
        '
        Me.lstAgents.Location = New System.Drawing.Point(40, 96)
        Me.lstAgents.Name = "lstAgents"
        Me.lstAgents.Size = New System.Drawing.Size(192, 160)
        Me.lstAgents.TabIndex = 11
        Me.lstAgents.Visible = False
        '
        'Panelmain
        '
        Me.Panelmain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panelmain.Controls.Add(Me.RichTextBox1)
        Me.Panelmain.Controls.Add(Me.Splitter1)
        Me.Panelmain.Controls.Add(Me.Panelright)
        Me.Panelmain.Controls.Add(Me.TreeView1)
        Me.Panelmain.Location = New System.Drawing.Point(0, 32)
        Me.Panelmain.Name = "Panelmain"
        Me.Panelmain.Size = New System.Drawing.Size(1016, 640)
        Me.Panelmain.TabIndex = 16
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(38, 174)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(132, 102)
        Me.RichTextBox1.TabIndex = 17
        Me.RichTextBox1.Text = "RichTextBox1"
        Me.RichTextBox1.Visible = False
        '
        'Splitter1
        '
        Me.Splitter1.Enabled = False
        Me.Splitter1.Location = New System.Drawing.Point(176, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 640)
        Me.Splitter1.TabIndex = 15
        Me.Splitter1.TabStop = False
        '
        'Panelright
        '
        Me.Panelright.Controls.Add(Me.Panelbottom)
        Me.Panelright.Controls.Add(Me.Splitter2)
        Me.Panelright.Controls.Add(Me.Paneltop)
        Me.Panelright.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panelright.Location = New System.Drawing.Point(176, 0)
        Me.Panelright.Name = "Panelright"
        Me.Panelright.Size = New System.Drawing.Size(840, 640)
        Me.Panelright.TabIndex = 16
        '
        'Panelbottom
        '
        Me.Panelbottom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panelbottom.Controls.Add(Me.btnExport)
        Me.Panelbottom.Controls.Add(Me.btnClear)
        Me.Panelbottom.Controls.Add(Me.BtnMessFilt)
        Me.Panelbottom.Controls.Add(Me.BtnMsgLogEnd)
        Me.Panelbottom.Controls.Add(Me.BtnMsgLogNext)
        Me.Panelbottom.Controls.Add(Me.BtnMsgLogPrev)
        Me.Panelbottom.Controls.Add(Me.BtnMsgLogBegin)
        Me.Panelbottom.Controls.Add(Me.ListView2)
        Me.Panelbottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panelbottom.Location = New System.Drawing.Point(0, 223)
        Me.Panelbottom.Name = "Panelbottom"
        Me.Panelbottom.Size = New System.Drawing.Size(840, 417)
        Me.Panelbottom.TabIndex = 19
        '
        'btnExport
        '
        Me.btnExport.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnExport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExport.Location = New System.Drawing.Point(264, 380)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(104, 24)
        Me.btnExport.TabIndex = 21
        Me.btnExport.Text = "Export Log..."
        '
        'btnClear
        '
        Me.btnClear.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClear.Location = New System.Drawing.Point(416, 380)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 24)
        Me.btnClear.TabIndex = 22
        Me.btnClear.Text = "Clear Log..."
        '
        'BtnMessFilt
        '
        Me.BtnMessFilt.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.BtnMessFilt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnMessFilt.Location = New System.Drawing.Point(112, 380)
        Me.BtnMessFilt.Name = "BtnMessFilt"
        Me.BtnMessFilt.Size = New System.Drawing.Size(104, 24)
        Me.BtnMessFilt.TabIndex = 20
        Me.BtnMessFilt.Text = "Filter Log..."
        '
        'BtnMsgLogEnd
        '
        Me.BtnMsgLogEnd.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.BtnMsgLogEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMsgLogEnd.Location = New System.Drawing.Point(764, 383)
        Me.BtnMsgLogEnd.Name = "BtnMsgLogEnd"
        Me.BtnMsgLogEnd.Size = New System.Drawing.Size(32, 16)
        Me.BtnMsgLogEnd.TabIndex = 19
        Me.BtnMsgLogEnd.Text = ">>"
        '
        'BtnMsgLogNext
        '
        Me.BtnMsgLogNext.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.BtnMsgLogNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMsgLogNext.Location = New System.Drawing.Point(732, 383)
        Me.BtnMsgLogNext.Name = "BtnMsgLogNext"
        Me.BtnMsgLogNext.Size = New System.Drawing.Size(32, 16)
        Me.BtnMsgLogNext.TabIndex = 18
        Me.BtnMsgLogNext.Text = ">"
        '
        'BtnMsgLogPrev
        '
        Me.BtnMsgLogPrev.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.BtnMsgLogPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMsgLogPrev.Location = New System.Drawing.Point(700, 383)
        Me.BtnMsgLogPrev.Name = "BtnMsgLogPrev"
        Me.BtnMsgLogPrev.Size = New System.Drawing.Size(32, 16)
        Me.BtnMsgLogPrev.TabIndex = 17
        Me.BtnMsgLogPrev.Text = "<"
        '
        'BtnMsgLogBegin
        '
        Me.BtnMsgLogBegin.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.BtnMsgLogBegin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMsgLogBegin.Location = New System.Drawing.Point(668, 383)
        Me.BtnMsgLogBegin.Name = "BtnMsgLogBegin"
        Me.BtnMsgLogBegin.Size = New System.Drawing.Size(32, 16)
        Me.BtnMsgLogBegin.TabIndex = 16
        Me.BtnMsgLogBegin.Text = "<<"
        '
        'ListView2
        '
        Me.ListView2.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader36, Me.ColumnHeader13, Me.ColumnHeader32})
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2.Location = New System.Drawing.Point(0, 0)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(836, 367)
        Me.ListView2.TabIndex = 15
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Number"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Date"
        Me.ColumnHeader9.Width = 82
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Time"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Serial Number"
        Me.ColumnHeader11.Width = 86
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Cycle Count"
        Me.ColumnHeader12.Width = 77
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Tool Serial Number"
        Me.ColumnHeader30.Width = 86
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Tool Cycles"
        Me.ColumnHeader31.Width = 75
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Location"
        Me.ColumnHeader36.Width = 96
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Message"
        Me.ColumnHeader13.Width = 350
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Severity"
        Me.ColumnHeader32.Width = 64
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Enabled = False
        Me.Splitter2.Location = New System.Drawing.Point(0, 220)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(840, 3)
        Me.Splitter2.TabIndex = 18
        Me.Splitter2.TabStop = False
        '
        'Paneltop
        '
        Me.Paneltop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Paneltop.Controls.Add(Me.PanelDisp)
        Me.Paneltop.Controls.Add(Me.ListViewLocation)
        Me.Paneltop.Controls.Add(Me.ListViewTool)
        Me.Paneltop.Controls.Add(Me.ListViewDisp)
        Me.Paneltop.Controls.Add(Me.PanelTool)
        Me.Paneltop.Dock = System.Windows.Forms.DockStyle.Top
        Me.Paneltop.Location = New System.Drawing.Point(0, 0)
        Me.Paneltop.Name = "Paneltop"
        Me.Paneltop.Size = New System.Drawing.Size(840, 220)
        Me.Paneltop.TabIndex = 17
        '
        'PanelDisp
        '
        Me.PanelDisp.Controls.Add(Me.btnPrint)
        Me.PanelDisp.Controls.Add(Me.BtnEditLocation)
        Me.PanelDisp.Controls.Add(Me.BtnRefresh)
        Me.PanelDisp.Controls.Add(Me.btnDispMaint)
        Me.PanelDisp.Controls.Add(Me.GroupBox3)
        Me.PanelDisp.Controls.Add(Me.GroupBox2)
        Me.PanelDisp.Controls.Add(Me.BtnTool)
        Me.PanelDisp.Controls.Add(Me.GroupBox1)
        Me.PanelDisp.Controls.Add(Me.lblPanelDisp)
        Me.PanelDisp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDisp.Location = New System.Drawing.Point(0, 0)
        Me.PanelDisp.Name = "PanelDisp"
        Me.PanelDisp.Size = New System.Drawing.Size(836, 216)
        Me.PanelDisp.TabIndex = 16
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(566, 170)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 26)
        Me.btnPrint.TabIndex = 26
        Me.btnPrint.Text = "Print..."
        '
        'BtnEditLocation
        '
        Me.BtnEditLocation.Location = New System.Drawing.Point(690, 130)
        Me.BtnEditLocation.Name = "BtnEditLocation"
        Me.BtnEditLocation.Size = New System.Drawing.Size(100, 26)
        Me.BtnEditLocation.TabIndex = 25
        Me.BtnEditLocation.Text = "Edit Location..."
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Location = New System.Drawing.Point(690, 90)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(100, 26)
        Me.BtnRefresh.TabIndex = 24
        Me.BtnRefresh.Text = "Refresh Info..."
        '
        'btnDispMaint
        '
        Me.btnDispMaint.Location = New System.Drawing.Point(690, 170)
        Me.btnDispMaint.Name = "btnDispMaint"
        Me.btnDispMaint.Size = New System.Drawing.Size(100, 26)
        Me.btnDispMaint.TabIndex = 23
        Me.btnDispMaint.Text = "Maint. Info..."
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LblRP)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.LblLP)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Lbl11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Lbl2)
        Me.GroupBox3.Controls.Add(Me.Lbl1)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Lbl3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.LblType)
        Me.GroupBox3.Controls.Add(Me.Lbl9)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Location = New System.Drawing.Point(28, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 180)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dispenser Information"
        '
        'LblRP
        '
        Me.LblRP.Location = New System.Drawing.Point(144, 140)
        Me.LblRP.Name = "LblRP"
        Me.LblRP.Size = New System.Drawing.Size(130, 14)
        Me.LblRP.TabIndex = 19
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(4, 140)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 16)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Regulator Pressure:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblLP
        '
        Me.LblLP.Location = New System.Drawing.Point(144, 120)
        Me.LblLP.Name = "LblLP"
        Me.LblLP.Size = New System.Drawing.Size(130, 14)
        Me.LblLP.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(4, 120)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 16)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Line Pressure:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl11
        '
        Me.Lbl11.Location = New System.Drawing.Point(144, 20)
        Me.Lbl11.Name = "Lbl11"
        Me.Lbl11.Size = New System.Drawing.Size(130, 14)
        Me.Lbl11.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(4, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 16)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Serial Number:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl2
        '
        Me.Lbl2.Location = New System.Drawing.Point(144, 100)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(130, 14)
        Me.Lbl2.TabIndex = 8
        '
        'Lbl1
        '
        Me.Lbl1.Location = New System.Drawing.Point(144, 80)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(130, 14)
        Me.Lbl1.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Cycle Attempts:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Cycles Completed:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl3
        '
        Me.Lbl3.Location = New System.Drawing.Point(144, 60)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(130, 14)
        Me.Lbl3.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(4, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Firmware Version:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(4, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(126, 16)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Dispenser Type: "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblType
        '
        Me.LblType.Location = New System.Drawing.Point(144, 40)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(130, 14)
        Me.LblType.TabIndex = 15
        '
        'Lbl9
        '
        Me.Lbl9.Location = New System.Drawing.Point(144, 160)
        Me.Lbl9.Name = "Lbl9"
        Me.Lbl9.Size = New System.Drawing.Size(144, 14)
        Me.Lbl9.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(2, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Location:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbl8)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Lbl7)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Lbl6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(338, 122)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(204, 88)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Communication Information"
        '
        'lbl8
        '
        Me.lbl8.Location = New System.Drawing.Point(112, 20)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(82, 14)
        Me.lbl8.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 16)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Monitored:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl7
        '
        Me.Lbl7.Location = New System.Drawing.Point(112, 64)
        Me.Lbl7.Name = "Lbl7"
        Me.Lbl7.Size = New System.Drawing.Size(82, 14)
        Me.Lbl7.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Status:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl6
        '
        Me.Lbl6.Location = New System.Drawing.Point(112, 42)
        Me.Lbl6.Name = "Lbl6"
        Me.Lbl6.Size = New System.Drawing.Size(82, 14)
        Me.Lbl6.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Port:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtnTool
        '
        Me.BtnTool.Location = New System.Drawing.Point(690, 50)
        Me.BtnTool.Name = "BtnTool"
        Me.BtnTool.Size = New System.Drawing.Size(100, 26)
        Me.BtnTool.TabIndex = 16
        Me.BtnTool.Text = "Tool Info..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Lbl5)
        Me.GroupBox1.Controls.Add(Me.Lbl4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(338, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 84)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tool Information"
        '
        'Lbl10
        '
        Me.Lbl10.Location = New System.Drawing.Point(162, 60)
        Me.Lbl10.Name = "Lbl10"
        Me.Lbl10.Size = New System.Drawing.Size(130, 14)
        Me.Lbl10.TabIndex = 12
        Me.Lbl10.Visible = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 16)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Cycle Attempts:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label11.Visible = False
        '
        'Lbl5
        '
        Me.Lbl5.Location = New System.Drawing.Point(162, 40)
        Me.Lbl5.Name = "Lbl5"
        Me.Lbl5.Size = New System.Drawing.Size(130, 14)
        Me.Lbl5.TabIndex = 10
        '
        'Lbl4
        '
        Me.Lbl4.Location = New System.Drawing.Point(162, 20)
        Me.Lbl4.Name = "Lbl4"
        Me.Lbl4.Size = New System.Drawing.Size(130, 14)
        Me.Lbl4.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Cycles Completed:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Tool Serial Number:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPanelDisp
        '
        Me.lblPanelDisp.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPanelDisp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelDisp.Location = New System.Drawing.Point(0, 0)
        Me.lblPanelDisp.Name = "lblPanelDisp"
        Me.lblPanelDisp.Size = New System.Drawing.Size(836, 30)
        Me.lblPanelDisp.TabIndex = 1
        Me.lblPanelDisp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewLocation
        '
        Me.ListViewLocation.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader21, Me.ColumnHeader34, Me.ColumnHeader22, Me.ColumnHeader28, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader26, Me.ColumnHeader27})
        Me.ListViewLocation.ContextMenu = Me.ContextMenu1
        Me.ListViewLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewLocation.FullRowSelect = True
        Me.ListViewLocation.GridLines = True
        Me.ListViewLocation.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewLocation.Location = New System.Drawing.Point(0, 0)
        Me.ListViewLocation.Name = "ListViewLocation"
        Me.ListViewLocation.Size = New System.Drawing.Size(836, 216)
        Me.ListViewLocation.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewLocation.TabIndex = 2
        Me.ListViewLocation.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Location"
        Me.ColumnHeader25.Width = 195
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Disp S/N"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader21.Width = 100
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Type"
        Me.ColumnHeader34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader34.Width = 40
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
#End Region


End Class
