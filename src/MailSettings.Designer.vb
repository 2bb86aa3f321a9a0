Partial Class MailSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ListBoxEmail As System.Windows.Forms.ListBox
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents TextBoxSMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxSource As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Public WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVMessages As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MailSettings))
        Me.ListBoxEmail = New System.Windows.Forms.ListBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.TextBoxSMTPServer = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxSource = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.BtnEdit = New System.Windows.Forms.Button
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.LVMessages = New System.Windows.Forms.ListView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'ListBoxEmail
        '
        Me.ListBoxEmail.AccessibleDescription = resources.GetString("ListBoxEmail.AccessibleDescription")
        Me.ListBoxEmail.AccessibleName = resources.GetString("ListBoxEmail.AccessibleName")
        Me.ListBoxEmail.Anchor = CType(resources.GetObject("ListBoxEmail.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListBoxEmail.BackgroundImage = CType(resources.GetObject("ListBoxEmail.BackgroundImage"), System.Drawing.Image)
        Me.ListBoxEmail.ColumnWidth = CType(resources.GetObject("ListBoxEmail.ColumnWidth"), Integer)
        Me.ListBoxEmail.Dock = CType(resources.GetObject("ListBoxEmail.Dock"), System.Windows.Forms.DockStyle)
        Me.ListBoxEmail.Enabled = CType(resources.GetObject("ListBoxEmail.Enabled"), Boolean)
        Me.ListBoxEmail.Font = CType(resources.GetObject("ListBoxEmail.Font"), System.Drawing.Font)
        Me.ListBoxEmail.HorizontalExtent = CType(resources.GetObject("ListBoxEmail.HorizontalExtent"), Integer)
        Me.ListBoxEmail.HorizontalScrollbar = CType(resources.GetObject("ListBoxEmail.HorizontalScrollbar"), Boolean)
        Me.ListBoxEmail.ImeMode = CType(resources.GetObject("ListBoxEmail.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListBoxEmail.IntegralHeight = CType(resources.GetObject("ListBoxEmail.IntegralHeight"), Boolean)
        Me.ListBoxEmail.ItemHeight = CType(resources.GetObject("ListBoxEmail.ItemHeight"), Integer)
        Me.ListBoxEmail.Location = CType(resources.GetObject("ListBoxEmail.Location"), System.Drawing.Point)
        Me.ListBoxEmail.Name = "ListBoxEmail"
        Me.ListBoxEmail.RightToLeft = CType(resources.GetObject("ListBoxEmail.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListBoxEmail.ScrollAlwaysVisible = CType(resources.GetObject("ListBoxEmail.ScrollAlwaysVisible"), Boolean)
        Me.ListBoxEmail.Size = CType(resources.GetObject("ListBoxEmail.Size"), System.Drawing.Size)
        Me.ListBoxEmail.TabIndex = CType(resources.GetObject("ListBoxEmail.TabIndex"), Integer)
        Me.ListBoxEmail.Visible = CType(resources.GetObject("ListBoxEmail.Visible"), Boolean)
        '
        'btnClose
        '
        Me.btnClose.AccessibleDescription = resources.GetString("btnClose.AccessibleDescription")
        Me.btnClose.AccessibleName = resources.GetString("btnClose.AccessibleName")
        Me.btnClose.Anchor = CType(resources.GetObject("btnClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"), System.Drawing.Image)
        Me.btnClose.Dock = CType(resources.GetObject("btnClose.Dock"), System.Windows.Forms.DockStyle)
        Me.btnClose.Enabled = CType(resources.GetObject("btnClose.Enabled"), Boolean)
        Me.btnClose.FlatStyle = CType(resources.GetObject("btnClose.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnClose.Font = CType(resources.GetObject("btnClose.Font"), System.Drawing.Font)
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = CType(resources.GetObject("btnClose.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnClose.ImageIndex = CType(resources.GetObject("btnClose.ImageIndex"), Integer)
        Me.btnClose.ImeMode = CType(resources.GetObject("btnClose.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnClose.Location = CType(resources.GetObject("btnClose.Location"), System.Drawing.Point)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RightToLeft = CType(resources.GetObject("btnClose.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnClose.Size = CType(resources.GetObject("btnClose.Size"), System.Drawing.Size)
        Me.btnClose.TabIndex = CType(resources.GetObject("btnClose.TabIndex"), Integer)
        Me.btnClose.Text = resources.GetString("btnClose.Text")
        Me.btnClose.TextAlign = CType(resources.GetObject("btnClose.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnClose.Visible = CType(resources.GetObject("btnClose.Visible"), Boolean)
        '
        'btnSave
        '
        Me.btnSave.AccessibleDescription = resources.GetString("btnSave.AccessibleDescription")
        Me.btnSave.AccessibleName = resources.GetString("btnSave.AccessibleName")
        Me.btnSave.Anchor = CType(resources.GetObject("btnSave.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackgroundImage = CType(resources.GetObject("btnSave.BackgroundImage"), System.Drawing.Image)
        Me.btnSave.Dock = CType(resources.GetObject("btnSave.Dock"), System.Windows.Forms.DockStyle)
        Me.btnSave.Enabled = CType(resources.GetObject("btnSave.Enabled"), Boolean)
        Me.btnSave.FlatStyle = CType(resources.GetObject("btnSave.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnSave.Font = CType(resources.GetObject("btnSave.Font"), System.Drawing.Font)
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = CType(resources.GetObject("btnSave.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnSave.ImageIndex = CType(resources.GetObject("btnSave.ImageIndex"), Integer)
        Me.btnSave.ImeMode = CType(resources.GetObject("btnSave.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnSave.Location = CType(resources.GetObject("btnSave.Location"), System.Drawing.Point)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RightToLeft = CType(resources.GetObject("btnSave.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnSave.Size = CType(resources.GetObject("btnSave.Size"), System.Drawing.Size)
        Me.btnSave.TabIndex = CType(resources.GetObject("btnSave.TabIndex"), Integer)
        Me.btnSave.Text = resources.GetString("btnSave.Text")
        Me.btnSave.TextAlign = CType(resources.GetObject("btnSave.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnSave.Visible = CType(resources.GetObject("btnSave.Visible"), Boolean)
        '
        'BtnAdd
        '
        Me.BtnAdd.AccessibleDescription = resources.GetString("BtnAdd.AccessibleDescription")
        Me.BtnAdd.AccessibleName = resources.GetString("BtnAdd.AccessibleName")
        Me.BtnAdd.Anchor = CType(resources.GetObject("BtnAdd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnAdd.BackgroundImage = CType(resources.GetObject("BtnAdd.BackgroundImage"), System.Drawing.Image)
        Me.BtnAdd.Dock = CType(resources.GetObject("BtnAdd.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnAdd.Enabled = CType(resources.GetObject("BtnAdd.Enabled"), Boolean)
        Me.BtnAdd.FlatStyle = CType(resources.GetObject("BtnAdd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnAdd.Font = CType(resources.GetObject("BtnAdd.Font"), System.Drawing.Font)
        Me.BtnAdd.Image = CType(resources.GetObject("BtnAdd.Image"), System.Drawing.Image)
        Me.BtnAdd.ImageAlign = CType(resources.GetObject("BtnAdd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnAdd.ImageIndex = CType(resources.GetObject("BtnAdd.ImageIndex"), Integer)
        Me.BtnAdd.ImeMode = CType(resources.GetObject("BtnAdd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnAdd.Location = CType(resources.GetObject("BtnAdd.Location"), System.Drawing.Point)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.RightToLeft = CType(resources.GetObject("BtnAdd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnAdd.Size = CType(resources.GetObject("BtnAdd.Size"), System.Drawing.Size)
        Me.BtnAdd.TabIndex = CType(resources.GetObject("BtnAdd.TabIndex"), Integer)
        Me.BtnAdd.Text = resources.GetString("BtnAdd.Text")
        Me.BtnAdd.TextAlign = CType(resources.GetObject("BtnAdd.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnAdd.Visible = CType(resources.GetObject("BtnAdd.Visible"), Boolean)
        '
        'BtnDelete
        '
        Me.BtnDelete.AccessibleDescription = resources.GetString("BtnDelete.AccessibleDescription")
        Me.BtnDelete.AccessibleName = resources.GetString("BtnDelete.AccessibleName")
        Me.BtnDelete.Anchor = CType(resources.GetObject("BtnDelete.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnDelete.BackgroundImage = CType(resources.GetObject("BtnDelete.BackgroundImage"), System.Drawing.Image)
        Me.BtnDelete.Dock = CType(resources.GetObject("BtnDelete.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnDelete.Enabled = CType(resources.GetObject("BtnDelete.Enabled"), Boolean)
        Me.BtnDelete.FlatStyle = CType(resources.GetObject("BtnDelete.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnDelete.Font = CType(resources.GetObject("BtnDelete.Font"), System.Drawing.Font)
        Me.BtnDelete.Image = CType(resources.GetObject("BtnDelete.Image"), System.Drawing.Image)
        Me.BtnDelete.ImageAlign = CType(resources.GetObject("BtnDelete.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnDelete.ImageIndex = CType(resources.GetObject("BtnDelete.ImageIndex"), Integer)
        Me.BtnDelete.ImeMode = CType(resources.GetObject("BtnDelete.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnDelete.Location = CType(resources.GetObject("BtnDelete.Location"), System.Drawing.Point)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.RightToLeft = CType(resources.GetObject("BtnDelete.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnDelete.Size = CType(resources.GetObject("BtnDelete.Size"), System.Drawing.Size)
        Me.BtnDelete.TabIndex = CType(resources.GetObject("BtnDelete.TabIndex"), Integer)
        Me.BtnDelete.Text = resources.GetString("BtnDelete.Text")
        Me.BtnDelete.TextAlign = CType(resources.GetObject("BtnDelete.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnDelete.Visible = CType(resources.GetObject("BtnDelete.Visible"), Boolean)
        '
        'TextBoxSMTPServer
        '
        Me.TextBoxSMTPServer.AccessibleDescription = resources.GetString("TextBoxSMTPServer.AccessibleDescription")
        Me.TextBoxSMTPServer.AccessibleName = resources.GetString("TextBoxSMTPServer.AccessibleName")
        Me.TextBoxSMTPServer.Anchor = CType(resources.GetObject("TextBoxSMTPServer.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSMTPServer.AutoSize = CType(resources.GetObject("TextBoxSMTPServer.AutoSize"), Boolean)
        Me.TextBoxSMTPServer.BackgroundImage = CType(resources.GetObject("TextBoxSMTPServer.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxSMTPServer.Dock = CType(resources.GetObject("TextBoxSMTPServer.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxSMTPServer.Enabled = CType(resources.GetObject("TextBoxSMTPServer.Enabled"), Boolean)
        Me.TextBoxSMTPServer.Font = CType(resources.GetObject("TextBoxSMTPServer.Font"), System.Drawing.Font)
        Me.TextBoxSMTPServer.ImeMode = CType(resources.GetObject("TextBoxSMTPServer.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxSMTPServer.Location = CType(resources.GetObject("TextBoxSMTPServer.Location"), System.Drawing.Point)
        Me.TextBoxSMTPServer.MaxLength = CType(resources.GetObject("TextBoxSMTPServer.MaxLength"), Integer)
        Me.TextBoxSMTPServer.Multiline = CType(resources.GetObject("TextBoxSMTPServer.Multiline"), Boolean)
        Me.TextBoxSMTPServer.Name = "TextBoxSMTPServer"
        Me.TextBoxSMTPServer.PasswordChar = CType(resources.GetObject("TextBoxSMTPServer.PasswordChar"), Char)
        Me.TextBoxSMTPServer.RightToLeft = CType(resources.GetObject("TextBoxSMTPServer.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxSMTPServer.ScrollBars = CType(resources.GetObject("TextBoxSMTPServer.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxSMTPServer.Size = CType(resources.GetObject("TextBoxSMTPServer.Size"), System.Drawing.Size)
        Me.TextBoxSMTPServer.TabIndex = CType(resources.GetObject("TextBoxSMTPServer.TabIndex"), Integer)
        Me.TextBoxSMTPServer.Text = resources.GetString("TextBoxSMTPServer.Text")
        Me.TextBoxSMTPServer.TextAlign = CType(resources.GetObject("TextBoxSMTPServer.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxSMTPServer.Visible = CType(resources.GetObject("TextBoxSMTPServer.Visible"), Boolean)
        Me.TextBoxSMTPServer.WordWrap = CType(resources.GetObject("TextBoxSMTPServer.WordWrap"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'TextBoxSource
        '
        Me.TextBoxSource.AccessibleDescription = resources.GetString("TextBoxSource.AccessibleDescription")
        Me.TextBoxSource.AccessibleName = resources.GetString("TextBoxSource.AccessibleName")
        Me.TextBoxSource.Anchor = CType(resources.GetObject("TextBoxSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSource.AutoSize = CType(resources.GetObject("TextBoxSource.AutoSize"), Boolean)
        Me.TextBoxSource.BackgroundImage = CType(resources.GetObject("TextBoxSource.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxSource.Dock = CType(resources.GetObject("TextBoxSource.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxSource.Enabled = CType(resources.GetObject("TextBoxSource.Enabled"), Boolean)
        Me.TextBoxSource.Font = CType(resources.GetObject("TextBoxSource.Font"), System.Drawing.Font)
        Me.TextBoxSource.ImeMode = CType(resources.GetObject("TextBoxSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxSource.Location = CType(resources.GetObject("TextBoxSource.Location"), System.Drawing.Point)
        Me.TextBoxSource.MaxLength = CType(resources.GetObject("TextBoxSource.MaxLength"), Integer)
        Me.TextBoxSource.Multiline = CType(resources.GetObject("TextBoxSource.Multiline"), Boolean)
        Me.TextBoxSource.Name = "TextBoxSource"
        Me.TextBoxSource.PasswordChar = CType(resources.GetObject("TextBoxSource.PasswordChar"), Char)
        Me.TextBoxSource.RightToLeft = CType(resources.GetObject("TextBoxSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxSource.ScrollBars = CType(resources.GetObject("TextBoxSource.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxSource.Size = CType(resources.GetObject("TextBoxSource.Size"), System.Drawing.Size)
        Me.TextBoxSource.TabIndex = CType(resources.GetObject("TextBoxSource.TabIndex"), Integer)
        Me.TextBoxSource.Text = resources.GetString("TextBoxSource.Text")
        Me.TextBoxSource.TextAlign = CType(resources.GetObject("TextBoxSource.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxSource.Visible = CType(resources.GetObject("TextBoxSource.Visible"), Boolean)
        Me.TextBoxSource.WordWrap = CType(resources.GetObject("TextBoxSource.WordWrap"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'CheckBox1
        '
        Me.CheckBox1.AccessibleDescription = resources.GetString("CheckBox1.AccessibleDescription")
        Me.CheckBox1.AccessibleName = resources.GetString("CheckBox1.AccessibleName")
        Me.CheckBox1.Anchor = CType(resources.GetObject("CheckBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.Appearance = CType(resources.GetObject("CheckBox1.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBox1.BackgroundImage = CType(resources.GetObject("CheckBox1.BackgroundImage"), System.Drawing.Image)
        Me.CheckBox1.CheckAlign = CType(resources.GetObject("CheckBox1.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox1.Dock = CType(resources.GetObject("CheckBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBox1.Enabled = CType(resources.GetObject("CheckBox1.Enabled"), Boolean)
        Me.CheckBox1.FlatStyle = CType(resources.GetObject("CheckBox1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBox1.Font = CType(resources.GetObject("CheckBox1.Font"), System.Drawing.Font)
        Me.CheckBox1.Image = CType(resources.GetObject("CheckBox1.Image"), System.Drawing.Image)
        Me.CheckBox1.ImageAlign = CType(resources.GetObject("CheckBox1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox1.ImageIndex = CType(resources.GetObject("CheckBox1.ImageIndex"), Integer)
        Me.CheckBox1.ImeMode = CType(resources.GetObject("CheckBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBox1.Location = CType(resources.GetObject("CheckBox1.Location"), System.Drawing.Point)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = CType(resources.GetObject("CheckBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBox1.Size = CType(resources.GetObject("CheckBox1.Size"), System.Drawing.Size)
        Me.CheckBox1.TabIndex = CType(resources.GetObject("CheckBox1.TabIndex"), Integer)
        Me.CheckBox1.Text = resources.GetString("CheckBox1.Text")
        Me.CheckBox1.TextAlign = CType(resources.GetObject("CheckBox1.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBox1.Visible = CType(resources.GetObject("CheckBox1.Visible"), Boolean)
        '
        'BtnEdit
        '
        Me.BtnEdit.AccessibleDescription = resources.GetString("BtnEdit.AccessibleDescription")
        Me.BtnEdit.AccessibleName = resources.GetString("BtnEdit.AccessibleName")
        Me.BtnEdit.Anchor = CType(resources.GetObject("BtnEdit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnEdit.BackgroundImage = CType(resources.GetObject("BtnEdit.BackgroundImage"), System.Drawing.Image)
        Me.BtnEdit.Dock = CType(resources.GetObject("BtnEdit.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnEdit.Enabled = CType(resources.GetObject("BtnEdit.Enabled"), Boolean)
        Me.BtnEdit.FlatStyle = CType(resources.GetObject("BtnEdit.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnEdit.Font = CType(resources.GetObject("BtnEdit.Font"), System.Drawing.Font)
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = CType(resources.GetObject("BtnEdit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnEdit.ImageIndex = CType(resources.GetObject("BtnEdit.ImageIndex"), Integer)
        Me.BtnEdit.ImeMode = CType(resources.GetObject("BtnEdit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnEdit.Location = CType(resources.GetObject("BtnEdit.Location"), System.Drawing.Point)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.RightToLeft = CType(resources.GetObject("BtnEdit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnEdit.Size = CType(resources.GetObject("BtnEdit.Size"), System.Drawing.Size)
        Me.BtnEdit.TabIndex = CType(resources.GetObject("BtnEdit.TabIndex"), Integer)
        Me.BtnEdit.Text = resources.GetString("BtnEdit.Text")
        Me.BtnEdit.TextAlign = CType(resources.GetObject("BtnEdit.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnEdit.Visible = CType(resources.GetObject("BtnEdit.Visible"), Boolean)
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = resources.GetString("ColumnHeader1.Text")
        Me.ColumnHeader1.TextAlign = CType(resources.GetObject("ColumnHeader1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ColumnHeader1.Width = CType(resources.GetObject("ColumnHeader1.Width"), Integer)
        '
        'LVMessages
        '
        Me.LVMessages.AccessibleDescription = resources.GetString("LVMessages.AccessibleDescription")
        Me.LVMessages.AccessibleName = resources.GetString("LVMessages.AccessibleName")
        Me.LVMessages.Alignment = CType(resources.GetObject("LVMessages.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.LVMessages.Anchor = CType(resources.GetObject("LVMessages.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LVMessages.BackColor = System.Drawing.SystemColors.Window
        Me.LVMessages.BackgroundImage = CType(resources.GetObject("LVMessages.BackgroundImage"), System.Drawing.Image)
        Me.LVMessages.CheckBoxes = True
        Me.LVMessages.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LVMessages.Dock = CType(resources.GetObject("LVMessages.Dock"), System.Windows.Forms.DockStyle)
        Me.LVMessages.Enabled = CType(resources.GetObject("LVMessages.Enabled"), Boolean)
        Me.LVMessages.Font = CType(resources.GetObject("LVMessages.Font"), System.Drawing.Font)
        Me.LVMessages.FullRowSelect = True
        Me.LVMessages.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LVMessages.ImeMode = CType(resources.GetObject("LVMessages.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LVMessages.LabelWrap = CType(resources.GetObject("LVMessages.LabelWrap"), Boolean)
        Me.LVMessages.Location = CType(resources.GetObject("LVMessages.Location"), System.Drawing.Point)
        Me.LVMessages.MultiSelect = False
        Me.LVMessages.Name = "LVMessages"
        Me.LVMessages.RightToLeft = CType(resources.GetObject("LVMessages.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LVMessages.Size = CType(resources.GetObject("LVMessages.Size"), System.Drawing.Size)
        Me.LVMessages.SmallImageList = Me.ImageList1
        Me.LVMessages.TabIndex = CType(resources.GetObject("LVMessages.TabIndex"), Integer)
        Me.LVMessages.Text = resources.GetString("LVMessages.Text")
        Me.LVMessages.View = System.Windows.Forms.View.Details
        Me.LVMessages.Visible = CType(resources.GetObject("LVMessages.Visible"), Boolean)
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = CType(resources.GetObject("ImageList1.ImageSize"), System.Drawing.Size)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'MailSettings
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.LVMessages)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxSource)
        Me.Controls.Add(Me.TextBoxSMTPServer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnAdd)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.ListBoxEmail)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "MailSettings"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
