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
    'Plain layout: no ResourceManager. Each All/Only pair sits in its own Panel outside its
    'GroupBox, so disabling the GroupBox never locks the Only button.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PanelFilter = New System.Windows.Forms.Panel
        Me.PanelMessageList = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rbDateAll = New System.Windows.Forms.RadioButton
        Me.rbDateOnly = New System.Windows.Forms.RadioButton
        Me.gbDate = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.DateStart = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.DateEnd = New System.Windows.Forms.DateTimePicker
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.rbIPAll = New System.Windows.Forms.RadioButton
        Me.rbIPOnly = New System.Windows.Forms.RadioButton
        Me.gbIP = New System.Windows.Forms.GroupBox
        Me.cbDispenser = New System.Windows.Forms.ComboBox
        Me.tbIP1 = New System.Windows.Forms.TextBox
        Me.tbIP2 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.rbMACAll = New System.Windows.Forms.RadioButton
        Me.rbMACOnly = New System.Windows.Forms.RadioButton
        Me.gbMAC = New System.Windows.Forms.GroupBox
        Me.cbTools = New System.Windows.Forms.ComboBox
        Me.tbMAC1 = New System.Windows.Forms.TextBox
        Me.tbMAC2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.rbSeverityAll = New System.Windows.Forms.RadioButton
        Me.rbSeverityOnly = New System.Windows.Forms.RadioButton
        Me.gbSeverity = New System.Windows.Forms.GroupBox
        Me.cbSeverity = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbLocationAll = New System.Windows.Forms.RadioButton
        Me.rbLocationOnly = New System.Windows.Forms.RadioButton
        Me.gbLocation = New System.Windows.Forms.GroupBox
        Me.cbLocation = New System.Windows.Forms.ComboBox
        Me.tbLocation1 = New System.Windows.Forms.TextBox
        Me.tbLocation2 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.rbMessageAll = New System.Windows.Forms.RadioButton
        Me.rbMessageOnly = New System.Windows.Forms.RadioButton
        Me.gbMessages = New System.Windows.Forms.GroupBox
        Me.clbMessage = New System.Windows.Forms.CheckedListBox
        Me.ListViewMsgLog = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.BtnMsgLogBegin = New System.Windows.Forms.Button
        Me.BtnMsgLogPrev = New System.Windows.Forms.Button
        Me.BtnMsgLogNext = New System.Windows.Forms.Button
        Me.BtnMsgLogEnd = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.PanelFilter.SuspendLayout()
        Me.PanelMessageList.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbDate.SuspendLayout()
        Me.gbIP.SuspendLayout()
        Me.gbMAC.SuspendLayout()
        Me.gbSeverity.SuspendLayout()
        Me.gbLocation.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.gbMessages.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelFilter
        '
        Me.PanelFilter.Controls.Add(Me.Label9)
        Me.PanelFilter.Controls.Add(Me.Panel3)
        Me.PanelFilter.Controls.Add(Me.gbDate)
        Me.PanelFilter.Controls.Add(Me.Label24)
        Me.PanelFilter.Controls.Add(Me.Panel8)
        Me.PanelFilter.Controls.Add(Me.gbIP)
        Me.PanelFilter.Controls.Add(Me.Label22)
        Me.PanelFilter.Controls.Add(Me.Panel7)
        Me.PanelFilter.Controls.Add(Me.gbMAC)
        Me.PanelFilter.Controls.Add(Me.Label2)
        Me.PanelFilter.Controls.Add(Me.Panel11)
        Me.PanelFilter.Controls.Add(Me.gbSeverity)
        Me.PanelFilter.Controls.Add(Me.Label3)
        Me.PanelFilter.Controls.Add(Me.Panel1)
        Me.PanelFilter.Controls.Add(Me.gbLocation)
        Me.PanelFilter.Controls.Add(Me.Label10)
        Me.PanelFilter.Controls.Add(Me.Panel5)
        Me.PanelFilter.Controls.Add(Me.gbMessages)
        Me.PanelFilter.Location = New System.Drawing.Point(0, 0)
        Me.PanelFilter.Name = "PanelFilter"
        Me.PanelFilter.Size = New System.Drawing.Size(860, 376)
        Me.PanelFilter.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Text = "Date range:"
        Me.Label9.Location = New System.Drawing.Point(8, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbDateAll)
        Me.Panel3.Controls.Add(Me.rbDateOnly)
        Me.Panel3.Location = New System.Drawing.Point(104, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(112, 24)
        Me.Panel3.TabIndex = 0
        '
        'rbDateAll
        '
        Me.rbDateAll.Text = "All"
        Me.rbDateAll.Location = New System.Drawing.Point(4, 2)
        Me.rbDateAll.Name = "rbDateAll"
        Me.rbDateAll.Size = New System.Drawing.Size(44, 20)
        Me.rbDateAll.TabIndex = 0
        '
        'rbDateOnly
        '
        Me.rbDateOnly.Text = "Only"
        Me.rbDateOnly.Location = New System.Drawing.Point(52, 2)
        Me.rbDateOnly.Name = "rbDateOnly"
        Me.rbDateOnly.Size = New System.Drawing.Size(56, 20)
        Me.rbDateOnly.TabIndex = 1
        '
        'gbDate
        '
        Me.gbDate.Controls.Add(Me.Label5)
        Me.gbDate.Controls.Add(Me.DateStart)
        Me.gbDate.Controls.Add(Me.Label6)
        Me.gbDate.Controls.Add(Me.DateEnd)
        Me.gbDate.TabStop = False
        Me.gbDate.Location = New System.Drawing.Point(224, 8)
        Me.gbDate.Name = "gbDate"
        Me.gbDate.Size = New System.Drawing.Size(340, 52)
        Me.gbDate.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Text = "From:"
        Me.Label5.Location = New System.Drawing.Point(8, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        '
        'DateStart
        '
        Me.DateStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateStart.Location = New System.Drawing.Point(48, 18)
        Me.DateStart.Name = "DateStart"
        Me.DateStart.Size = New System.Drawing.Size(120, 20)
        Me.DateStart.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Text = "To:"
        Me.Label6.Location = New System.Drawing.Point(184, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 16)
        '
        'DateEnd
        '
        Me.DateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateEnd.Location = New System.Drawing.Point(212, 18)
        Me.DateEnd.Name = "DateEnd"
        Me.DateEnd.Size = New System.Drawing.Size(120, 20)
        Me.DateEnd.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.Text = "Dispenser:"
        Me.Label24.Location = New System.Drawing.Point(8, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 16)
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.rbIPAll)
        Me.Panel8.Controls.Add(Me.rbIPOnly)
        Me.Panel8.Location = New System.Drawing.Point(104, 76)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(112, 24)
        Me.Panel8.TabIndex = 2
        '
        'rbIPAll
        '
        Me.rbIPAll.Text = "All"
        Me.rbIPAll.Location = New System.Drawing.Point(4, 2)
        Me.rbIPAll.Name = "rbIPAll"
        Me.rbIPAll.Size = New System.Drawing.Size(44, 20)
        Me.rbIPAll.TabIndex = 0
        '
        'rbIPOnly
        '
        Me.rbIPOnly.Text = "Only"
        Me.rbIPOnly.Location = New System.Drawing.Point(52, 2)
        Me.rbIPOnly.Name = "rbIPOnly"
        Me.rbIPOnly.Size = New System.Drawing.Size(56, 20)
        Me.rbIPOnly.TabIndex = 1
        '
        'gbIP
        '
        Me.gbIP.Controls.Add(Me.cbDispenser)
        Me.gbIP.Controls.Add(Me.tbIP1)
        Me.gbIP.Controls.Add(Me.tbIP2)
        Me.gbIP.TabStop = False
        Me.gbIP.Location = New System.Drawing.Point(224, 68)
        Me.gbIP.Name = "gbIP"
        Me.gbIP.Size = New System.Drawing.Size(340, 52)
        Me.gbIP.TabIndex = 3
        '
        'cbDispenser
        '
        Me.cbDispenser.Location = New System.Drawing.Point(8, 18)
        Me.cbDispenser.Name = "cbDispenser"
        Me.cbDispenser.Size = New System.Drawing.Size(160, 21)
        Me.cbDispenser.TabIndex = 0
        '
        'tbIP1
        '
        Me.tbIP1.Visible = False
        Me.tbIP1.Location = New System.Drawing.Point(176, 18)
        Me.tbIP1.Name = "tbIP1"
        Me.tbIP1.Size = New System.Drawing.Size(40, 20)
        Me.tbIP1.TabIndex = 1
        '
        'tbIP2
        '
        Me.tbIP2.Visible = False
        Me.tbIP2.Location = New System.Drawing.Point(224, 18)
        Me.tbIP2.Name = "tbIP2"
        Me.tbIP2.Size = New System.Drawing.Size(40, 20)
        Me.tbIP2.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.Text = "Tool:"
        Me.Label22.Location = New System.Drawing.Point(8, 140)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 16)
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rbMACAll)
        Me.Panel7.Controls.Add(Me.rbMACOnly)
        Me.Panel7.Location = New System.Drawing.Point(104, 136)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(112, 24)
        Me.Panel7.TabIndex = 4
        '
        'rbMACAll
        '
        Me.rbMACAll.Text = "All"
        Me.rbMACAll.Location = New System.Drawing.Point(4, 2)
        Me.rbMACAll.Name = "rbMACAll"
        Me.rbMACAll.Size = New System.Drawing.Size(44, 20)
        Me.rbMACAll.TabIndex = 0
        '
        'rbMACOnly
        '
        Me.rbMACOnly.Text = "Only"
        Me.rbMACOnly.Location = New System.Drawing.Point(52, 2)
        Me.rbMACOnly.Name = "rbMACOnly"
        Me.rbMACOnly.Size = New System.Drawing.Size(56, 20)
        Me.rbMACOnly.TabIndex = 1
        '
        'gbMAC
        '
        Me.gbMAC.Controls.Add(Me.cbTools)
        Me.gbMAC.Controls.Add(Me.tbMAC1)
        Me.gbMAC.Controls.Add(Me.tbMAC2)
        Me.gbMAC.TabStop = False
        Me.gbMAC.Location = New System.Drawing.Point(224, 128)
        Me.gbMAC.Name = "gbMAC"
        Me.gbMAC.Size = New System.Drawing.Size(340, 52)
        Me.gbMAC.TabIndex = 5
        '
        'cbTools
        '
        Me.cbTools.Location = New System.Drawing.Point(8, 18)
        Me.cbTools.Name = "cbTools"
        Me.cbTools.Size = New System.Drawing.Size(160, 21)
        Me.cbTools.TabIndex = 0
        '
        'tbMAC1
        '
        Me.tbMAC1.Visible = False
        Me.tbMAC1.Location = New System.Drawing.Point(176, 18)
        Me.tbMAC1.Name = "tbMAC1"
        Me.tbMAC1.Size = New System.Drawing.Size(40, 20)
        Me.tbMAC1.TabIndex = 1
        '
        'tbMAC2
        '
        Me.tbMAC2.Visible = False
        Me.tbMAC2.Location = New System.Drawing.Point(224, 18)
        Me.tbMAC2.Name = "tbMAC2"
        Me.tbMAC2.Size = New System.Drawing.Size(40, 20)
        Me.tbMAC2.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Text = "Severity:"
        Me.Label2.Location = New System.Drawing.Point(8, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.rbSeverityAll)
        Me.Panel11.Controls.Add(Me.rbSeverityOnly)
        Me.Panel11.Location = New System.Drawing.Point(104, 196)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(112, 24)
        Me.Panel11.TabIndex = 6
        '
        'rbSeverityAll
        '
        Me.rbSeverityAll.Text = "All"
        Me.rbSeverityAll.Location = New System.Drawing.Point(4, 2)
        Me.rbSeverityAll.Name = "rbSeverityAll"
        Me.rbSeverityAll.Size = New System.Drawing.Size(44, 20)
        Me.rbSeverityAll.TabIndex = 0
        '
        'rbSeverityOnly
        '
        Me.rbSeverityOnly.Text = "Only"
        Me.rbSeverityOnly.Location = New System.Drawing.Point(52, 2)
        Me.rbSeverityOnly.Name = "rbSeverityOnly"
        Me.rbSeverityOnly.Size = New System.Drawing.Size(56, 20)
        Me.rbSeverityOnly.TabIndex = 1
        '
        'gbSeverity
        '
        Me.gbSeverity.Controls.Add(Me.cbSeverity)
        Me.gbSeverity.TabStop = False
        Me.gbSeverity.Location = New System.Drawing.Point(224, 188)
        Me.gbSeverity.Name = "gbSeverity"
        Me.gbSeverity.Size = New System.Drawing.Size(340, 52)
        Me.gbSeverity.TabIndex = 7
        '
        'cbSeverity
        '
        Me.cbSeverity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSeverity.Location = New System.Drawing.Point(8, 18)
        Me.cbSeverity.Name = "cbSeverity"
        Me.cbSeverity.Size = New System.Drawing.Size(160, 21)
        Me.cbSeverity.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Text = "Location:"
        Me.Label3.Location = New System.Drawing.Point(8, 260)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbLocationAll)
        Me.Panel1.Controls.Add(Me.rbLocationOnly)
        Me.Panel1.Location = New System.Drawing.Point(104, 256)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(112, 24)
        Me.Panel1.TabIndex = 8
        '
        'rbLocationAll
        '
        Me.rbLocationAll.Text = "All"
        Me.rbLocationAll.Location = New System.Drawing.Point(4, 2)
        Me.rbLocationAll.Name = "rbLocationAll"
        Me.rbLocationAll.Size = New System.Drawing.Size(44, 20)
        Me.rbLocationAll.TabIndex = 0
        '
        'rbLocationOnly
        '
        Me.rbLocationOnly.Text = "Only"
        Me.rbLocationOnly.Location = New System.Drawing.Point(52, 2)
        Me.rbLocationOnly.Name = "rbLocationOnly"
        Me.rbLocationOnly.Size = New System.Drawing.Size(56, 20)
        Me.rbLocationOnly.TabIndex = 1
        '
        'gbLocation
        '
        Me.gbLocation.Controls.Add(Me.cbLocation)
        Me.gbLocation.Controls.Add(Me.tbLocation1)
        Me.gbLocation.Controls.Add(Me.tbLocation2)
        Me.gbLocation.TabStop = False
        Me.gbLocation.Location = New System.Drawing.Point(224, 248)
        Me.gbLocation.Name = "gbLocation"
        Me.gbLocation.Size = New System.Drawing.Size(340, 52)
        Me.gbLocation.TabIndex = 9
        '
        'cbLocation
        '
        Me.cbLocation.Location = New System.Drawing.Point(8, 18)
        Me.cbLocation.Name = "cbLocation"
        Me.cbLocation.Size = New System.Drawing.Size(160, 21)
        Me.cbLocation.TabIndex = 0
        '
        'tbLocation1
        '
        Me.tbLocation1.Visible = False
        Me.tbLocation1.Location = New System.Drawing.Point(176, 18)
        Me.tbLocation1.Name = "tbLocation1"
        Me.tbLocation1.Size = New System.Drawing.Size(40, 20)
        Me.tbLocation1.TabIndex = 1
        '
        'tbLocation2
        '
        Me.tbLocation2.Visible = False
        Me.tbLocation2.Location = New System.Drawing.Point(224, 18)
        Me.tbLocation2.Name = "tbLocation2"
        Me.tbLocation2.Size = New System.Drawing.Size(40, 20)
        Me.tbLocation2.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.Text = "Message types:"
        Me.Label10.Location = New System.Drawing.Point(584, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 16)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rbMessageAll)
        Me.Panel5.Controls.Add(Me.rbMessageOnly)
        Me.Panel5.Location = New System.Drawing.Point(680, 12)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(112, 24)
        Me.Panel5.TabIndex = 10
        '
        'rbMessageAll
        '
        Me.rbMessageAll.Text = "All"
        Me.rbMessageAll.Location = New System.Drawing.Point(4, 2)
        Me.rbMessageAll.Name = "rbMessageAll"
        Me.rbMessageAll.Size = New System.Drawing.Size(44, 20)
        Me.rbMessageAll.TabIndex = 0
        '
        'rbMessageOnly
        '
        Me.rbMessageOnly.Text = "Only"
        Me.rbMessageOnly.Location = New System.Drawing.Point(52, 2)
        Me.rbMessageOnly.Name = "rbMessageOnly"
        Me.rbMessageOnly.Size = New System.Drawing.Size(56, 20)
        Me.rbMessageOnly.TabIndex = 1
        '
        'gbMessages
        '
        Me.gbMessages.Controls.Add(Me.clbMessage)
        Me.gbMessages.TabStop = False
        Me.gbMessages.Location = New System.Drawing.Point(584, 40)
        Me.gbMessages.Name = "gbMessages"
        Me.gbMessages.Size = New System.Drawing.Size(268, 326)
        Me.gbMessages.TabIndex = 11
        '
        'clbMessage
        '
        Me.clbMessage.CheckOnClick = True
        Me.clbMessage.Location = New System.Drawing.Point(8, 18)
        Me.clbMessage.Name = "clbMessage"
        Me.clbMessage.Size = New System.Drawing.Size(252, 300)
        Me.clbMessage.TabIndex = 0
        '
        'PanelMessageList
        '
        Me.PanelMessageList.Controls.Add(Me.ListViewMsgLog)
        Me.PanelMessageList.Controls.Add(Me.BtnMsgLogBegin)
        Me.PanelMessageList.Controls.Add(Me.BtnMsgLogPrev)
        Me.PanelMessageList.Controls.Add(Me.BtnMsgLogNext)
        Me.PanelMessageList.Controls.Add(Me.BtnMsgLogEnd)
        Me.PanelMessageList.Location = New System.Drawing.Point(0, 0)
        Me.PanelMessageList.Name = "PanelMessageList"
        Me.PanelMessageList.Size = New System.Drawing.Size(860, 376)
        Me.PanelMessageList.TabIndex = 1
        '
        'ListViewMsgLog
        '
        Me.ListViewMsgLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader2, Me.ColumnHeader12, Me.ColumnHeader16, Me.ColumnHeader13, Me.ColumnHeader17, Me.ColumnHeader14, Me.ColumnHeader1})
        Me.ListViewMsgLog.FullRowSelect = True
        Me.ListViewMsgLog.GridLines = True
        Me.ListViewMsgLog.HideSelection = False
        Me.ListViewMsgLog.MultiSelect = False
        Me.ListViewMsgLog.View = System.Windows.Forms.View.Details
        Me.ListViewMsgLog.Location = New System.Drawing.Point(8, 8)
        Me.ListViewMsgLog.Name = "ListViewMsgLog"
        Me.ListViewMsgLog.Size = New System.Drawing.Size(844, 324)
        Me.ListViewMsgLog.TabIndex = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ID"
        Me.ColumnHeader9.Width = 50
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Date"
        Me.ColumnHeader10.Width = 72
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Time"
        Me.ColumnHeader11.Width = 64
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Dispenser Serial Number"
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Cycle Count"
        Me.ColumnHeader12.Width = 72
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Tool Serial Number"
        Me.ColumnHeader16.Width = 90
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Tool Cycles"
        Me.ColumnHeader13.Width = 72
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Location"
        Me.ColumnHeader17.Width = 90
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Message"
        Me.ColumnHeader14.Width = 170
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Severity"
        Me.ColumnHeader1.Width = 70
        '
        'BtnMsgLogBegin
        '
        Me.BtnMsgLogBegin.Text = "<<"
        Me.BtnMsgLogBegin.Location = New System.Drawing.Point(8, 340)
        Me.BtnMsgLogBegin.Name = "BtnMsgLogBegin"
        Me.BtnMsgLogBegin.Size = New System.Drawing.Size(40, 24)
        Me.BtnMsgLogBegin.TabIndex = 1
        '
        'BtnMsgLogPrev
        '
        Me.BtnMsgLogPrev.Text = "<"
        Me.BtnMsgLogPrev.Location = New System.Drawing.Point(52, 340)
        Me.BtnMsgLogPrev.Name = "BtnMsgLogPrev"
        Me.BtnMsgLogPrev.Size = New System.Drawing.Size(40, 24)
        Me.BtnMsgLogPrev.TabIndex = 2
        '
        'BtnMsgLogNext
        '
        Me.BtnMsgLogNext.Text = ">"
        Me.BtnMsgLogNext.Location = New System.Drawing.Point(96, 340)
        Me.BtnMsgLogNext.Name = "BtnMsgLogNext"
        Me.BtnMsgLogNext.Size = New System.Drawing.Size(40, 24)
        Me.BtnMsgLogNext.TabIndex = 3
        '
        'BtnMsgLogEnd
        '
        Me.BtnMsgLogEnd.Text = ">>"
        Me.BtnMsgLogEnd.Location = New System.Drawing.Point(140, 340)
        Me.BtnMsgLogEnd.Name = "BtnMsgLogEnd"
        Me.BtnMsgLogEnd.Size = New System.Drawing.Size(40, 24)
        Me.BtnMsgLogEnd.TabIndex = 4
        '
        'Button1
        '
        Me.Button1.Text = "Show Results"
        Me.Button1.Location = New System.Drawing.Point(8, 386)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 26)
        Me.Button1.TabIndex = 2
        '
        'btnSave
        '
        Me.btnSave.Text = "Save..."
        Me.btnSave.Location = New System.Drawing.Point(572, 386)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 26)
        Me.btnSave.TabIndex = 3
        '
        'btnPrint
        '
        Me.btnPrint.Text = "Print..."
        Me.btnPrint.Location = New System.Drawing.Point(668, 386)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(88, 26)
        Me.btnPrint.TabIndex = 4
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Text = "Close"
        Me.BtnClose.Location = New System.Drawing.Point(764, 386)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(88, 26)
        Me.BtnClose.TabIndex = 5
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'MessageLog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(860, 420)
        Me.Controls.Add(Me.PanelFilter)
        Me.Controls.Add(Me.PanelMessageList)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageLog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Message Log"
        Me.PanelFilter.ResumeLayout(False)
        Me.PanelMessageList.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.gbDate.ResumeLayout(False)
        Me.gbIP.ResumeLayout(False)
        Me.gbMAC.ResumeLayout(False)
        Me.gbSeverity.ResumeLayout(False)
        Me.gbLocation.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.gbMessages.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
