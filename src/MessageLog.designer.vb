Partial Class MessageLog
	Inherits System.Windows.Forms.Form
	
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gbSeverity As System.Windows.Forms.GroupBox
    Friend WithEvents cbSeverity As System.Windows.Forms.ComboBox
    Friend WithEvents rbSeverityOnly As System.Windows.Forms.RadioButton
    Friend WithEvents rbSeverityAll As System.Windows.Forms.RadioButton
    Friend WithEvents cbDispenser As System.Windows.Forms.ComboBox
    Friend WithEvents cbTools As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbLocationOnly As System.Windows.Forms.RadioButton
    Friend WithEvents rbLocationAll As System.Windows.Forms.RadioButton
    Friend WithEvents gbLocation As System.Windows.Forms.GroupBox
    Friend WithEvents cbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents tbLocation1 As System.Windows.Forms.TextBox
    Friend WithEvents tbLocation2 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnPrint As System.Windows.Forms.Button

End Class
