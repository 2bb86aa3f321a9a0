Partial Class frmSubnet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents IPStart1 As System.Windows.Forms.TextBox
    Friend WithEvents IPStart2 As System.Windows.Forms.TextBox
    Friend WithEvents IPStart3 As System.Windows.Forms.TextBox
    Friend WithEvents IPStart4 As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSubnet))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.IPStart1 = New System.Windows.Forms.TextBox
        Me.IPStart2 = New System.Windows.Forms.TextBox
        Me.IPStart3 = New System.Windows.Forms.TextBox
        Me.IPStart4 = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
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
        'Panel2
        '
        Me.Panel2.AccessibleDescription = resources.GetString("Panel2.AccessibleDescription")
        Me.Panel2.AccessibleName = resources.GetString("Panel2.AccessibleName")
        Me.Panel2.Anchor = CType(resources.GetObject("Panel2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel2.AutoScroll = CType(resources.GetObject("Panel2.AutoScroll"), Boolean)
        Me.Panel2.AutoScrollMargin = CType(resources.GetObject("Panel2.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel2.AutoScrollMinSize = CType(resources.GetObject("Panel2.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.IPStart1)
        Me.Panel2.Controls.Add(Me.IPStart2)
        Me.Panel2.Controls.Add(Me.IPStart3)
        Me.Panel2.Controls.Add(Me.IPStart4)
        Me.Panel2.Dock = CType(resources.GetObject("Panel2.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel2.Enabled = CType(resources.GetObject("Panel2.Enabled"), Boolean)
        Me.Panel2.Font = CType(resources.GetObject("Panel2.Font"), System.Drawing.Font)
        Me.Panel2.ImeMode = CType(resources.GetObject("Panel2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel2.Location = CType(resources.GetObject("Panel2.Location"), System.Drawing.Point)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = CType(resources.GetObject("Panel2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel2.Size = CType(resources.GetObject("Panel2.Size"), System.Drawing.Size)
        Me.Panel2.TabIndex = CType(resources.GetObject("Panel2.TabIndex"), Integer)
        Me.Panel2.Text = resources.GetString("Panel2.Text")
        Me.Panel2.Visible = CType(resources.GetObject("Panel2.Visible"), Boolean)
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
        Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
        Me.Label6.Tag = ""
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Tag = ""
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Tag = ""
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'IPStart1
        '
        Me.IPStart1.AccessibleDescription = resources.GetString("IPStart1.AccessibleDescription")
        Me.IPStart1.AccessibleName = resources.GetString("IPStart1.AccessibleName")
        Me.IPStart1.Anchor = CType(resources.GetObject("IPStart1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.IPStart1.AutoSize = CType(resources.GetObject("IPStart1.AutoSize"), Boolean)
        Me.IPStart1.BackgroundImage = CType(resources.GetObject("IPStart1.BackgroundImage"), System.Drawing.Image)
        Me.IPStart1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IPStart1.Dock = CType(resources.GetObject("IPStart1.Dock"), System.Windows.Forms.DockStyle)
        Me.IPStart1.Enabled = CType(resources.GetObject("IPStart1.Enabled"), Boolean)
        Me.IPStart1.Font = CType(resources.GetObject("IPStart1.Font"), System.Drawing.Font)
        Me.IPStart1.ImeMode = CType(resources.GetObject("IPStart1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.IPStart1.Location = CType(resources.GetObject("IPStart1.Location"), System.Drawing.Point)
        Me.IPStart1.MaxLength = CType(resources.GetObject("IPStart1.MaxLength"), Integer)
        Me.IPStart1.Multiline = CType(resources.GetObject("IPStart1.Multiline"), Boolean)
        Me.IPStart1.Name = "IPStart1"
        Me.IPStart1.PasswordChar = CType(resources.GetObject("IPStart1.PasswordChar"), Char)
        Me.IPStart1.RightToLeft = CType(resources.GetObject("IPStart1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.IPStart1.ScrollBars = CType(resources.GetObject("IPStart1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.IPStart1.Size = CType(resources.GetObject("IPStart1.Size"), System.Drawing.Size)
        Me.IPStart1.TabIndex = CType(resources.GetObject("IPStart1.TabIndex"), Integer)
        Me.IPStart1.Text = resources.GetString("IPStart1.Text")
        Me.IPStart1.TextAlign = CType(resources.GetObject("IPStart1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.IPStart1.Visible = CType(resources.GetObject("IPStart1.Visible"), Boolean)
        Me.IPStart1.WordWrap = CType(resources.GetObject("IPStart1.WordWrap"), Boolean)
        '
        'IPStart2
        '
        Me.IPStart2.AccessibleDescription = resources.GetString("IPStart2.AccessibleDescription")
        Me.IPStart2.AccessibleName = resources.GetString("IPStart2.AccessibleName")
        Me.IPStart2.Anchor = CType(resources.GetObject("IPStart2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.IPStart2.AutoSize = CType(resources.GetObject("IPStart2.AutoSize"), Boolean)
        Me.IPStart2.BackgroundImage = CType(resources.GetObject("IPStart2.BackgroundImage"), System.Drawing.Image)
        Me.IPStart2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IPStart2.Dock = CType(resources.GetObject("IPStart2.Dock"), System.Windows.Forms.DockStyle)
        Me.IPStart2.Enabled = CType(resources.GetObject("IPStart2.Enabled"), Boolean)
        Me.IPStart2.Font = CType(resources.GetObject("IPStart2.Font"), System.Drawing.Font)
        Me.IPStart2.ImeMode = CType(resources.GetObject("IPStart2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.IPStart2.Location = CType(resources.GetObject("IPStart2.Location"), System.Drawing.Point)
        Me.IPStart2.MaxLength = CType(resources.GetObject("IPStart2.MaxLength"), Integer)
        Me.IPStart2.Multiline = CType(resources.GetObject("IPStart2.Multiline"), Boolean)
        Me.IPStart2.Name = "IPStart2"
        Me.IPStart2.PasswordChar = CType(resources.GetObject("IPStart2.PasswordChar"), Char)
        Me.IPStart2.RightToLeft = CType(resources.GetObject("IPStart2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.IPStart2.ScrollBars = CType(resources.GetObject("IPStart2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.IPStart2.Size = CType(resources.GetObject("IPStart2.Size"), System.Drawing.Size)
        Me.IPStart2.TabIndex = CType(resources.GetObject("IPStart2.TabIndex"), Integer)
        Me.IPStart2.Text = resources.GetString("IPStart2.Text")
        Me.IPStart2.TextAlign = CType(resources.GetObject("IPStart2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.IPStart2.Visible = CType(resources.GetObject("IPStart2.Visible"), Boolean)
        Me.IPStart2.WordWrap = CType(resources.GetObject("IPStart2.WordWrap"), Boolean)
        '
        'IPStart3
        '
        Me.IPStart3.AccessibleDescription = resources.GetString("IPStart3.AccessibleDescription")
        Me.IPStart3.AccessibleName = resources.GetString("IPStart3.AccessibleName")
        Me.IPStart3.Anchor = CType(resources.GetObject("IPStart3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.IPStart3.AutoSize = CType(resources.GetObject("IPStart3.AutoSize"), Boolean)
        Me.IPStart3.BackgroundImage = CType(resources.GetObject("IPStart3.BackgroundImage"), System.Drawing.Image)
        Me.IPStart3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IPStart3.Dock = CType(resources.GetObject("IPStart3.Dock"), System.Windows.Forms.DockStyle)
        Me.IPStart3.Enabled = CType(resources.GetObject("IPStart3.Enabled"), Boolean)
        Me.IPStart3.Font = CType(resources.GetObject("IPStart3.Font"), System.Drawing.Font)
        Me.IPStart3.ImeMode = CType(resources.GetObject("IPStart3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.IPStart3.Location = CType(resources.GetObject("IPStart3.Location"), System.Drawing.Point)
        Me.IPStart3.MaxLength = CType(resources.GetObject("IPStart3.MaxLength"), Integer)
        Me.IPStart3.Multiline = CType(resources.GetObject("IPStart3.Multiline"), Boolean)
        Me.IPStart3.Name = "IPStart3"
        Me.IPStart3.PasswordChar = CType(resources.GetObject("IPStart3.PasswordChar"), Char)
        Me.IPStart3.RightToLeft = CType(resources.GetObject("IPStart3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.IPStart3.ScrollBars = CType(resources.GetObject("IPStart3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.IPStart3.Size = CType(resources.GetObject("IPStart3.Size"), System.Drawing.Size)
        Me.IPStart3.TabIndex = CType(resources.GetObject("IPStart3.TabIndex"), Integer)
        Me.IPStart3.Text = resources.GetString("IPStart3.Text")
        Me.IPStart3.TextAlign = CType(resources.GetObject("IPStart3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.IPStart3.Visible = CType(resources.GetObject("IPStart3.Visible"), Boolean)
        Me.IPStart3.WordWrap = CType(resources.GetObject("IPStart3.WordWrap"), Boolean)
        '
        'IPStart4
        '
        Me.IPStart4.AccessibleDescription = resources.GetString("IPStart4.AccessibleDescription")
        Me.IPStart4.AccessibleName = resources.GetString("IPStart4.AccessibleName")
        Me.IPStart4.Anchor = CType(resources.GetObject("IPStart4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.IPStart4.AutoSize = CType(resources.GetObject("IPStart4.AutoSize"), Boolean)
        Me.IPStart4.BackgroundImage = CType(resources.GetObject("IPStart4.BackgroundImage"), System.Drawing.Image)
        Me.IPStart4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IPStart4.Dock = CType(resources.GetObject("IPStart4.Dock"), System.Windows.Forms.DockStyle)
        Me.IPStart4.Enabled = CType(resources.GetObject("IPStart4.Enabled"), Boolean)
        Me.IPStart4.Font = CType(resources.GetObject("IPStart4.Font"), System.Drawing.Font)
        Me.IPStart4.ImeMode = CType(resources.GetObject("IPStart4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.IPStart4.Location = CType(resources.GetObject("IPStart4.Location"), System.Drawing.Point)
        Me.IPStart4.MaxLength = CType(resources.GetObject("IPStart4.MaxLength"), Integer)
        Me.IPStart4.Multiline = CType(resources.GetObject("IPStart4.Multiline"), Boolean)
        Me.IPStart4.Name = "IPStart4"
        Me.IPStart4.PasswordChar = CType(resources.GetObject("IPStart4.PasswordChar"), Char)
        Me.IPStart4.RightToLeft = CType(resources.GetObject("IPStart4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.IPStart4.ScrollBars = CType(resources.GetObject("IPStart4.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.IPStart4.Size = CType(resources.GetObject("IPStart4.Size"), System.Drawing.Size)
        Me.IPStart4.TabIndex = CType(resources.GetObject("IPStart4.TabIndex"), Integer)
        Me.IPStart4.Text = resources.GetString("IPStart4.Text")
        Me.IPStart4.TextAlign = CType(resources.GetObject("IPStart4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.IPStart4.Visible = CType(resources.GetObject("IPStart4.Visible"), Boolean)
        Me.IPStart4.WordWrap = CType(resources.GetObject("IPStart4.WordWrap"), Boolean)
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = resources.GetString("btnOK.AccessibleDescription")
        Me.btnOK.AccessibleName = resources.GetString("btnOK.AccessibleName")
        Me.btnOK.Anchor = CType(resources.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.Dock = CType(resources.GetObject("btnOK.Dock"), System.Windows.Forms.DockStyle)
        Me.btnOK.Enabled = CType(resources.GetObject("btnOK.Enabled"), Boolean)
        Me.btnOK.FlatStyle = CType(resources.GetObject("btnOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnOK.Font = CType(resources.GetObject("btnOK.Font"), System.Drawing.Font)
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = CType(resources.GetObject("btnOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.ImageIndex = CType(resources.GetObject("btnOK.ImageIndex"), Integer)
        Me.btnOK.ImeMode = CType(resources.GetObject("btnOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnOK.Location = CType(resources.GetObject("btnOK.Location"), System.Drawing.Point)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = CType(resources.GetObject("btnOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnOK.Size = CType(resources.GetObject("btnOK.Size"), System.Drawing.Size)
        Me.btnOK.TabIndex = CType(resources.GetObject("btnOK.TabIndex"), Integer)
        Me.btnOK.Text = resources.GetString("btnOK.Text")
        Me.btnOK.TextAlign = CType(resources.GetObject("btnOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.Visible = CType(resources.GetObject("btnOK.Visible"), Boolean)
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = resources.GetString("btnCancel.AccessibleDescription")
        Me.btnCancel.AccessibleName = resources.GetString("btnCancel.AccessibleName")
        Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.CausesValidation = False
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = CType(resources.GetObject("btnCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCancel.Enabled = CType(resources.GetObject("btnCancel.Enabled"), Boolean)
        Me.btnCancel.FlatStyle = CType(resources.GetObject("btnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCancel.Font = CType(resources.GetObject("btnCancel.Font"), System.Drawing.Font)
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = CType(resources.GetObject("btnCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.ImageIndex = CType(resources.GetObject("btnCancel.ImageIndex"), Integer)
        Me.btnCancel.ImeMode = CType(resources.GetObject("btnCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCancel.Location = CType(resources.GetObject("btnCancel.Location"), System.Drawing.Point)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = CType(resources.GetObject("btnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnCancel.Size = CType(resources.GetObject("btnCancel.Size"), System.Drawing.Size)
        Me.btnCancel.TabIndex = CType(resources.GetObject("btnCancel.TabIndex"), Integer)
        Me.btnCancel.Text = resources.GetString("btnCancel.Text")
        Me.btnCancel.TextAlign = CType(resources.GetObject("btnCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.Visible = CType(resources.GetObject("btnCancel.Visible"), Boolean)
        '
        'frmSubnet
        '
        Me.AcceptButton = Me.btnOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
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
        Me.Name = "frmSubnet"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
