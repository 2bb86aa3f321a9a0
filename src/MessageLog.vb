Imports System.Data.SqlClient
Partial Public Class MessageLog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backing tables for the public properties in the Public Data region. Each starts as an empty
    ''' DataTable, so a getter returns an empty table rather than Nothing until a caller assigns
    ''' another value, which may itself be Nothing.
    ''' </summary>
    Private dtMessages As New DataTable
    Private dtDisp As New DataTable
    Private dtTool As New DataTable
    Private dtloc As New DataTable

    ''' <summary>
    ''' Built with the parameterless DataView constructor, so it has no Table attached when the form
    ''' is constructed.
    ''' </summary>
    Private dvMessages As New DataView
    Private maxMaintID As Long

    Private inhibit As Boolean
    Private StringToWrite As String
    ' first and last are the inclusive zero-based dvMessages indexes of the page shown (25 rows).
    Private first, last As Integer
    ' Characters of StringToWrite already printed; kept across PrintPage calls.
    Private Offset As Integer

    ''' <summary>
    ''' Container the Windows Forms designer pattern uses for non-control components. It can be
    ''' Nothing, which is why Dispose checks it before disposing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that handlers can bind through Handles clauses.
    ''' Assigning a new instance to one of these fields moves those handlers to the new object and
    ''' detaches them from the old one.
    ''' </summary>
    Friend WithEvents BtnMsgLogEnd As System.Windows.Forms.Button
    Friend WithEvents BtnMsgLogNext As System.Windows.Forms.Button
    Friend WithEvents BtnMsgLogPrev As System.Windows.Forms.Button
    Friend WithEvents BtnMsgLogBegin As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewMsgLog As System.Windows.Forms.ListView
    Friend WithEvents DateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents clbMessage As System.Windows.Forms.CheckedListBox
    Friend WithEvents PanelMessageList As System.Windows.Forms.Panel
    Friend WithEvents rbMessageOnly As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanelFilter As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbDateAll As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rbDateOnly As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents tbMAC2 As System.Windows.Forms.TextBox
    Friend WithEvents tbMAC1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents gbMessages As System.Windows.Forms.GroupBox
    Friend WithEvents gbDate As System.Windows.Forms.GroupBox
    Friend WithEvents gbMAC As System.Windows.Forms.GroupBox
    Friend WithEvents rbMessageAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbMACAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbMACOnly As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents rbIPOnly As System.Windows.Forms.RadioButton
    Friend WithEvents rbIPAll As System.Windows.Forms.RadioButton
    Friend WithEvents tbIP2 As System.Windows.Forms.TextBox
    Friend WithEvents tbIP1 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents gbIP As System.Windows.Forms.GroupBox

#Region "Public Data"
    ''' <summary>
    ''' Get and Set exchange only the reference, because DataTable is a reference type. A caller
    ''' that edits the returned table edits the form's own table, and a table passed to Set is the
    ''' same object the form later reads.
    ''' </summary>
    Public Property Messages() As DataTable
        Get
            Return dtMessages
        End Get
        Set(ByVal Value As DataTable)
            dtMessages = Value
        End Set
    End Property
    ''' <summary>
    ''' Same reference semantics as Messages, backed by dtTool.
    ''' </summary>
    Public Property Tools() As DataTable
        Get
            Return dtTool
        End Get
        Set(ByVal Value As DataTable)
            dtTool = Value
        End Set
    End Property
    ''' <summary>
    ''' Same reference semantics as Messages, backed by dtDisp.
    ''' </summary>
    Public Property Dispensers() As DataTable
        Get
            Return dtDisp
        End Get
        Set(ByVal Value As DataTable)
            dtDisp = Value
        End Set
    End Property

    ''' <summary>
    ''' Same reference semantics as Messages, backed by dtloc.
    ''' </summary>
    Public Property DispenserLocation() As DataTable
        Get
            Return dtloc
        End Get
        Set(ByVal Value As DataTable)
            dtloc = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' InitializeComponent creates the WithEvents controls declared above, so any constructor code
    ''' that touches those controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization, where other managed objects
        ' may already be collected. In that case only the base class is called.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always reached whatever the value of disposing, so the base Form can release its window
        ' handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
