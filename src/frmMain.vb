#Region " Referances "
Imports System.Data.OleDb
Imports System.Threading
Imports System.Drawing.Printing
#End Region
Imports System.Net.Sockets
Imports System.Threading.Thread
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Holds the main window's state as fields: its menus, toolbar, status bar, tree and list
    ''' views, detail labels and buttons, the OLE DB connections and data adapters behind them, two
    ''' kinds of timers, an SMTP component and a print document. The database side is split over
    ''' four separate OleDbConnection fields (objConn, ObjConn2, ObjConnMaint, objConnPWD), each
    ''' serving its own group of adapters and command objects. Below the designer region sit the
    ''' working fields: cached DataSets, DataTables and DataViews, the current tree selection,
    ''' message-ID high-water marks, e-mail and maintenance-log flags, and the per-socket arrays and
    ''' status constants for the TCP links. Every field here starts at its type's default (Nothing,
    ''' False or 0) until code assigns it, so any member must be set before it is read.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets methods bind to the control's events with a Handles clause, and
    ''' assigning a new object to the field moves those bindings from the old object to the new one
    ''' automatically.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCONTENTS As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemABOUT As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDISCOVER As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDELETE As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemBYMAC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemBYFIRMWARE As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ToolBar raises a single ButtonClick event for every button, so handlers tell the buttons
    ''' apart through the Button property of ToolBarButtonClickEventArgs; the separator buttons
    ''' declared here never need handling.
    ''' </summary>
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButtonexit As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonsep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonsep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtondiscover As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonsep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonview As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' A StatusBar shows its StatusBarPanel objects only while ShowPanels is True; otherwise only
    ''' its Text is displayed.
    ''' </summary>
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' ErrorProvider draws an icon next to a control for as long as SetError has left a non-empty
    ''' message on it; passing an empty string clears it.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lstAgents As System.Windows.Forms.ListBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' The position of a ColumnHeader in a ListView's Columns collection decides which SubItems
    ''' index fills that column, so reordering headers shifts every value written by index.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuItemOffline As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonOnline As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' When Fill or Update runs on a closed connection, OleDbDataAdapter opens it and closes it
    ''' again afterwards; a connection that is already open is left open.
    ''' </summary>
    Friend WithEvents objConn As System.Data.OleDb.OleDbConnection
    Friend WithEvents daDisp As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daTool As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daDiscover As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Unlike the numbered select/insert/update/delete sets further down, this select command has
    ''' no matching write commands declared alongside it.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daSNDisp As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daSNTool As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daLocationSort As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ListViewDisp As System.Windows.Forms.ListView
    Friend WithEvents ListViewTool As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewLocation As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelDisp As System.Windows.Forms.Panel
    Friend WithEvents lblPanelDisp As System.Windows.Forms.Label
    Friend WithEvents PanelTool As System.Windows.Forms.Panel
    Friend WithEvents lblToolDisp As System.Windows.Forms.Label
    Friend WithEvents Panelmain As System.Windows.Forms.Panel
    Friend WithEvents Panelright As System.Windows.Forms.Panel
    Friend WithEvents BtnMessFilt As System.Windows.Forms.Button
    Friend WithEvents MenuItemClearMessages As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents MenuItemExportLog As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemFilterLog As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonEmail As System.Windows.Forms.ToolBarButton
    Friend WithEvents LblType As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Second OLE DB connection, kept apart from objConn so its adapters can be opened and closed
    ''' on their own.
    ''' </summary>
    Friend WithEvents ObjConn2 As System.Data.OleDb.OleDbConnection
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents MenuItemMetric As System.Windows.Forms.MenuItem
    Friend WithEvents LblLP As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LblRP As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page and keeps asking for pages for as long as the
    ''' handler sets HasMorePages to True; a handler that never sets it to False never stops
    ''' printing.
    ''' </summary>
    Friend WithEvents PrintDocument1 As PrintDocument
    ''' <summary>
    ''' A PrintDialog applies the printer the user picks to whatever is in its Document property, so
    ''' that property has to point at PrintDocument1 before ShowDialog for the choice to take
    ''' effect.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents MenuItemPrint As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDelete3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPrint3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ContextMenu opens on right-click only for controls whose ContextMenu property points at
    ''' it.
    ''' </summary>
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItemDelete2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPrint2 As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Connection used only by the maintenance adapter group below (daMaint and the "8"/"5"
    ''' commands).
    ''' </summary>
    Friend WithEvents ObjConnMaint As System.Data.OleDb.OleDbConnection
    Friend WithEvents daMaint As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Adapter for the password-locked message table, paired with dtMessagesPWD and maxMessageIDPWD
    ''' below.
    ''' </summary>
    Friend WithEvents daMessagesPWD As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Fourth connection, serving the password-locked adapters daMessagesPWD and daToolPWD.
    ''' </summary>
    Friend WithEvents objConnPWD As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daToolPWD As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
#End Region
    ''' <summary>
    ''' Because APP_NAME is a Const, its value is copied into every place that uses it when the code
    ''' is compiled, so a change needs a rebuild.
    ''' </summary>
    Const APP_NAME As String = "Dalneto PAT System Data Manager"
    ''' <summary>
    ''' Dim at class level declares a Private field; appstat starts at 0.
    ''' </summary>
    Dim appstat As Integer
    ''' <summary>
    ''' Stays Nothing until a node has been selected, so reading its members before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim treecursel As MyTreeNode                                        'Currently selected node on treeview
    Dim selected As String                                              'Currently selected subnet name or WLAN SSID on treeview
    ''' <summary>
    ''' The field starts at 0, a value outside the listed codes 2 to 5, which is how it reads before
    ''' anything has been selected.
    ''' </summary>
    Dim selectedtype As Integer                                         '2 = Discovery selected; 3 = Display Selected; 4 = Tool Selected; 5 = Search Selected
    Dim tsel As Boolean                                                 'Only display one instance at a time
    Dim xSN As Integer                                                  'Counter variable
    ''' <summary>
    ''' Declared Long while MaxEmailID is Integer, so comparing the two widens MaxEmailID to Long.
    ''' </summary>
    Dim maxMessageID As Long                                            'Current ID of last message in Message or Password Locked Messages Table
    Dim maxMessageIDPWD As Long                                         'Current ID of last message in Password Locked Messages Table
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Dim inhibit As Boolean                                              'Whether new messages are being appended this cycle
    Dim refreshRequired As Boolean                                      'Print field is changed when refresh button is clicked
    Dim SMTPServer As String                                            'SMTP Server
    Dim FromEmail As String                                             'From email
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Dim EmailEnabled As Boolean                                         'Email enabled true/false
    Dim MaxEmailID As Integer                                           'Max Email ID value
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Dim MailInProgress As Boolean                                       'Mail in progress check
    Dim online As Integer                                               'Online value
    Dim CurrentDir As String                                            'Directory 1 level up from the install path
    Dim CurrentDirDB As String                                          'Current Database
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Dim Client As Boolean                                               'Client Mode
    Dim Metric As Boolean                                               'Metric settings
    Dim MaintLogInProgress As Boolean                                   'Maintence Log in progress
    Dim ModeOfComm As Integer                                           'Mode of communications set in Preferences Dialog Form
    ''' <summary>
    ''' Message type of the logged events and of error codes that convertMsgType does not list.
    ''' </summary>
    Const OtherNumber As Integer = 20                                   'Message type "Other"
    Dim dummy As Integer                                                'Dummy variable
    Dim dummy2 As Integer                                               'Dummy variable
    Private StringToWrite As String                                     'String for printing
    ''' <summary>
    ''' First status scale, running 0 to 4; its values are distinct from the sck constants below
    ''' except at 0.
    ''' </summary>
    Private Const STATUS_DISCONNECTED As Integer = 0                    'Socket Status Variables
    Private Const STATUS_CONNECTED As Integer = 1
    Private Const STATUS_CONNECTING As Integer = 2
    Private Const STATUS_TIMEOUT As Integer = 3
    Private Const STATUS_ERROR As Integer = 4
    ''' <summary>
    ''' Integer constant for the remote TCP port, 4000, which lies inside the valid 0 to 65535 port
    ''' range.
    ''' </summary>
    Private Const SOCKET_PORT_REMOTE As Integer = 4000
    ''' <summary>
    ''' A Const like the others, so changing it means recompiling.
    ''' </summary>
    Private Const TIMEOUT_CONNECTION As Integer = 5
    ''' <summary>
    ''' Second status scale: closed is 0, as is STATUS_DISCONNECTED, but connected is 7 here and 1
    ''' on the STATUS scale, so a value taken from one scale must be tested only against constants
    ''' from that same scale.
    ''' </summary>
    Private Const sckConnecting As Integer = 6
    Private Const sckClosed As Integer = 0
    Private Const sckError As Integer = 9
    Private Const sckConnected As Integer = 7
    ''' <summary>
    ''' Nothing until it is assigned.
    ''' </summary>
    Dim l_DestinationAddress As String                              'Destination Address
    ''' <summary>
    ''' Starts at 0 until it is assigned.
    ''' </summary>
    Dim l_LocalPort As Integer
End Class
