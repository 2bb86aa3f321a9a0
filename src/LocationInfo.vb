Option Strict Off
Option Explicit On 
Imports System.Data
''' <summary>
''' Form that edits the Location column of rows in the tables the caller supplies. Dispensers,
''' Tools, w and SerialNumber must be set before the form loads, because the lists are filled only
''' once, at load.
''' </summary>
Public Class LocationInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Serial number of the unit being edited. It is the key savechanges uses, and it is kept in
    ''' step with ComboBoxSerialNumber.
    ''' </summary>
    Private sn As String
    Public Property SerialNumber() As String
        Get
            SerialNumber = sn

        End Get
        Set(ByVal Value As String)

            sn = Value

        End Set
    End Property

    ''' <summary>
    ''' Rows.Find is used on dtDisp and dtTool, so both tables need a primary key on the serial
    ''' number.
    ''' </summary>
    Private dtDisp As New DataTable
    Private dtTool As New DataTable
    Private dtLocation As New DataTable
    Public Property Tools() As DataTable
        Get

            Tools = dtTool

        End Get
        Set(ByVal Value As DataTable)

            dtTool = Value

        End Set
    End Property
    Public Property Dispensers() As DataTable
        Get

            Dispensers = dtDisp

        End Get
        Set(ByVal Value As DataTable)

            dtDisp = Value

        End Set
    End Property
    Public Property w() As DataTable
        Get

            w = dtLocation

        End Get
        Set(ByVal Value As DataTable)

            dtLocation = Value

        End Set
    End Property

    Private Sub LocationInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists are filled first so that updateLog can select sn in them.
        initializecombobox()
        updateLog()
    End Sub
    Public Sub updateLog()
        Try
            ' If sn is not in the list, the index stays -1 and the first unit is chosen. On an
            ' empty list, setting index 0 throws, the error is swallowed, and sn keeps its value.
            ComboBoxSerialNumber.SelectedItem = sn
            If ComboBoxSerialNumber.SelectedIndex = -1 Then
                ComboBoxSerialNumber.SelectedIndex = 0
                sn = ComboBoxSerialNumber.SelectedItem
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub initializecombobox()
        ' A missing column makes each failing Add be skipped rather than abort the load.
        On Error Resume Next
        Dim dr As DataRow
        ComboBoxLocation.BeginUpdate()
        For Each dr In dtLocation.Rows
            ComboBoxLocation.Items.Add(dr("Location"))
        Next
        ComboBoxLocation.Sorted = True
        ComboBoxLocation.EndUpdate()
        ComboBoxSerialNumber.BeginUpdate()
        For Each dr In dtDisp.Rows
            ComboBoxSerialNumber.Items.Add(dr("Serial Number"))

        Next
        ComboBoxSerialNumber.Sorted = True
        ComboBoxSerialNumber.EndUpdate()
    End Sub

    ''' <summary>
    ''' TextChanged is handled too, so typing a new location also enables Save. Save being enabled
    ''' is the only unsaved-changes marker.
    ''' </summary>
    Private Sub ComboBoxLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxLocation.SelectedIndexChanged, ComboBoxLocation.TextChanged
        ButtonSave.Enabled = True

    End Sub

    Private Sub ComboBoxSerialNumber_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSerialNumber.SelectedIndexChanged

        ' sn still holds the previous unit here, so a Yes saves the typed location to that unit
        ' before sn moves on.
        If ButtonSave.Enabled Then
            If MsgBox("Changes have not been saved." & vbCrLf & "Do you want to save changes?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                savechanges()
            End If
            ButtonSave.Enabled = False
        End If
        Try
            sn = ComboBoxSerialNumber.SelectedItem
            ' The previous selection is cleared, then setting the text selects a listed location
            ' or shows one that is not listed. This raises the handler above and enables Save
            ' again, so Save is disabled once more after the load.
            ComboBoxLocation.SelectedIndex = -1
            ComboBoxLocation.Text = dtDisp.Rows.Find(ComboBoxSerialNumber.SelectedItem)("Location")
            ButtonSave.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        savechanges()
        ButtonSave.Enabled = False
    End Sub
    Private Sub savechanges()
        ' A blank or whitespace entry, such as "  ", is saved as "Unknown".
        Dim Location As String = Trim(ComboBoxLocation.Text)
        ParseString(Location)
        If (Trim(Location) = "") Then Location = "Unknown"
        Dim dr As DataRow
        Dim dr1 As DataRow


        Try
            dr = dtDisp.Rows.Find(sn)
            If (dr Is Nothing) Then
                MsgBox("Could not find selected dispenser in database.", MsgBoxStyle.Exclamation)
            Else ' dr Is nothing
                ' Only the in-memory rows are changed here. If reading the tool serial throws, the
                ' dispenser keeps its new location but the tool is not updated.
                dr("Location") = Location
                Dim toolSn As String = dr("Tool Serial Number")

                ' "None" means no attached tool. A tool serial that has no row in dtTool is left
                ' alone.
                If (toolSn <> "None") Then
                    dr1 = dtTool.Rows.Find(toolSn)

                    If (dr1 Is Nothing) Then

                    Else ' dr1 Is nothing

                        dr1("Location") = Location
                    End If ' dr1 Is nothing
                End If
            End If ' dr Is nothing
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        If ButtonSave.Enabled Then
            If MsgBox(getUIString("Changes have not been saved.") & vbCrLf & getUIString("Do you want to save changes?"), MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                savechanges()
            End If
            ButtonSave.Enabled = False
        End If
        ' Close returns OK after the optional save. Cancel returns Cancel without asking, but any
        ' edits already saved stay in the tables.
        DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub


End Class
