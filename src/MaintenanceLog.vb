' Loads each row of Entries into ListViewMaint when the form opens, keeping the view's own order
' and converting Date through ParseDate and Type through ToolType, while Export hands that same
' view on.
Option Strict Off
Option Explicit On
''' <summary>
''' Shows the maintenance log entries the caller sets in Entries (newest first) in
''' ExportMaintenanceLog's column order, and exports them with Export.
''' </summary>
Public Class MaintenanceLog

    ''' <summary>
    ''' Must be set before the form loads, because the Load handler walks it without checking for
    ''' Nothing.
    ''' </summary>
    Public Entries As DataView

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub MaintenanceLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i As Integer = 0 To Entries.Count - 1
            Dim drMaint As DataRowView = Entries.Item(i)
            Dim lvItem As New ListViewItem(drMaint("ID").ToString)
            lvItem.SubItems.Add(ParseDate(drMaint("Date")))
            lvItem.SubItems.Add(drMaint("Time").ToString)
            ' CInt throws on a DBNull Type, which stops the load at that row.
            lvItem.SubItems.Add(ToolType(CInt(drMaint("Type"))))
            lvItem.SubItems.Add(drMaint("Serial Number").ToString)
            lvItem.SubItems.Add(drMaint("Cycle Count").ToString)
            lvItem.SubItems.Add(drMaint("Location").ToString)
            lvItem.SubItems.Add(drMaint("Message").ToString)
            ListViewMaint.Items.Add(lvItem)
        Next
    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportMaintenanceLog(Entries)
    End Sub
End Class
