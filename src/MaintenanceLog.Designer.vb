Partial Public Class MaintenanceLog
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListViewMaint As System.Windows.Forms.ListView
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.ListViewMaint = New System.Windows.Forms.ListView
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ListViewMaint
        '
        Me.ListViewMaint.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.ListViewMaint.View = View.Details
        Me.ListViewMaint.FullRowSelect = True
        Me.ListViewMaint.Location = New Point(8, 8)
        Me.ListViewMaint.Size = New Size(744, 320)
        Me.ListViewMaint.TabIndex = 0
        Me.ListViewMaint.Columns.Add("Number", 60)
        Me.ListViewMaint.Columns.Add("Date", 80)
        Me.ListViewMaint.Columns.Add("Time", 80)
        Me.ListViewMaint.Columns.Add("Type", 70)
        Me.ListViewMaint.Columns.Add("Serial Number", 90)
        Me.ListViewMaint.Columns.Add("Cycle Count", 80)
        Me.ListViewMaint.Columns.Add("Location", 100)
        Me.ListViewMaint.Columns.Add("Message", 240)
        '
        'btnExport
        '
        Me.btnExport.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.btnExport.Location = New Point(584, 336)
        Me.btnExport.Size = New Size(80, 26)
        Me.btnExport.TabIndex = 1
        Me.btnExport.Text = "Export..."
        '
        'btnClose
        '
        Me.btnClose.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.btnClose.DialogResult = DialogResult.Cancel
        Me.btnClose.Location = New Point(672, 336)
        Me.btnClose.Size = New Size(80, 26)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        '
        'MaintenanceLog
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New Size(760, 370)
        Me.Controls.Add(Me.ListViewMaint)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnClose)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Maintenance Log"
        Me.ResumeLayout(False)
    End Sub
End Class
