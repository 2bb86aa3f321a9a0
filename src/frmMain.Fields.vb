Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Sockets


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' MyBase.New runs first, then Visual Basic runs this class's field initializers (the New
    ''' DataSet, DataTable, DataView, ListBox and helper-form fields declared below), and only after
    ''' that does InitializeComponent build the designer controls; code added after
    ''' InitializeComponent can rely on both being in place.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose call (disposing True),
        ' not when the object is finalized, while the base Form disposal always runs afterwards in
        ' either case.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

#End Region

    ''' <summary>
    ''' Each DataSet gets its name at construction; the name becomes DataSetName, which is also the
    ''' root element name if the set is written out as XML.
    ''' </summary>
    Dim dsdisp As New DataSet("Dispensers")
    Dim dsdispPWD As New DataSet("DispensersPWD")
    ''' <summary>
    ''' Every DataTable starts empty and with no columns; a table gets its schema only when it is
    ''' filled or built up, so reading its columns before that finds none.
    ''' </summary>
    Dim dtEmail As New DataTable
    Dim dtdisp As New DataTable
    Dim dtTool As New DataTable
    Dim dtDiscover As New DataTable
    Dim dtSNDisp As New DataTable
    Dim dtSNTool As New DataTable
    Dim dtLocation2 As New DataTable
    Dim dtMessages As New DataTable
    Dim dtSettings As New DataTable
    Dim dtMessagesPWD As New DataTable
    Dim dtToolPWD As New DataTable
    ''' <summary>
    ''' Each DataView is created with no Table; one must be assigned before its rows, RowFilter or
    ''' Sort can be used.
    ''' </summary>
    Dim dvDisp As New DataView
    Dim dvTool As New DataView
    Dim dvLocation As New DataView
    Dim dvLocation2 As New DataView
    Dim dvMessages As New DataView
    Dim dvmessages1 As New DataView

    ''' <summary>
    ''' Visual Basic array bounds are upper indices, so cycleinfo holds 18 strings (0 to 17) and
    ''' errormessage1 holds 14 (0 to 13); every element starts as Nothing.
    ''' </summary>
    Dim cycleinfo(17) As String
    Dim errormessage1(13) As String
    
    ''' <summary>
    ''' These helper forms are built eagerly together with frmMain, so each frmMain instance owns
    ''' its own MailSettings and Discover and two distinct StatusWindow objects, emailstat and
    ''' statwin.
    ''' </summary>
    Dim email As New Manager.MailSettings
    Dim emailstat As New Manager.StatusWindow
    ''' <summary>
    ''' Index into ListBoxEmail of the address whose message-type checks are on screen. SetupEmail
    ''' sets it to -3, and any negative value makes saveEmailChanges skip the per-address update.
    ''' </summary>
    Dim lastEmailSelection As Integer = -3
    Dim SNMPTimeoutValue As Integer = 10
    ''' <summary>
    ''' MaintLogMessage and LstEmail are ListBox objects created in code rather than designer
    ''' fields, so they exist without appearing on the form unless added to a Controls collection.
    ''' </summary>
    Dim MaintLogMessage As New ListBox
    ''' <summary>
    ''' An array declared with bounds and no As clause has Object elements, so VCom holds 256
    ''' untyped slots, 0 to 255.
    ''' </summary>
    Dim VCom(255)
    ''' <summary>
    ''' stream and the arrays after it share the upper bound 255, giving 256 slots indexed 0 to 255,
    ''' so one index picks the matching entry in each; NetworkStream slots start as Nothing and must
    ''' be assigned before use.
    ''' </summary>
    Dim stream(255) As NetworkStream
    Dim LstEmail As New System.Windows.Forms.ListBox
    Dim discoverForm As New Manager.Discover
    Dim incomingdata(255) As String
    ''' <summary>
    ''' Integer slots start at 0 and Boolean slots at False, so these counters and flags need no
    ''' initializing loop before their first use.
    ''' </summary>
    Dim Counter(255) As Integer
    Dim BadCounter(255) As Integer
    Dim PortScan(255) As Boolean
    Dim portgood(255) As Boolean
    Dim statwin As New Manager.StatusWindow

End Class
