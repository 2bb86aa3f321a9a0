Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents Panelbottom As System.Windows.Forms.Panel
    Friend WithEvents Paneltop As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Lbl5 As System.Windows.Forms.Label
    Friend WithEvents Lbl4 As System.Windows.Forms.Label
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Lbl6 As System.Windows.Forms.Label
    Friend WithEvents Lbl7 As System.Windows.Forms.Label
    Friend WithEvents Lblt2 As System.Windows.Forms.Label
    Friend WithEvents Lblt1 As System.Windows.Forms.Label
    Friend WithEvents Lblt5 As System.Windows.Forms.Label
    Friend WithEvents Lblt4 As System.Windows.Forms.Label
    Friend WithEvents BtnTool As System.Windows.Forms.Button
    Friend WithEvents BtnDisp As System.Windows.Forms.Button
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnMsgLogEnd As System.Windows.Forms.Button
    Friend WithEvents BtnMsgLogNext As System.Windows.Forms.Button
    Friend WithEvents BtnMsgLogPrev As System.Windows.Forms.Button
    Friend WithEvents BtnMsgLogBegin As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents daMessages As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnToolMaint As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnDispMaint As System.Windows.Forms.Button
    Friend WithEvents Lbl10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lbl11 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents MenuItemRefresh As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents MenuItemSetting As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemMaint As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonsep4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonsep5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonsep6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonsep7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonMaint As System.Windows.Forms.ToolBarButton
    Friend WithEvents BtnEditLocation As System.Windows.Forms.Button
    Friend WithEvents MenuItemLocation As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonLocation As System.Windows.Forms.ToolBarButton
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daSettings As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TimerScan As System.Timers.Timer
    Friend WithEvents TimerPort As System.Timers.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Smtp1 As nsoftware.IPWorks.Smtp
    Friend WithEvents daEmail As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents MenuItemEmail As System.Windows.Forms.MenuItem
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button

#End Region

End Class
