<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailAdd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EmailAdd))
        Me.BtnApply = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'BtnApply
        '
        Me.BtnApply.AccessibleDescription = resources.GetString("BtnApply.AccessibleDescription")
        Me.BtnApply.AccessibleName = resources.GetString("BtnApply.AccessibleName")
        Me.BtnApply.Anchor = CType(resources.GetObject("BtnApply.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnApply.BackgroundImage = CType(resources.GetObject("BtnApply.BackgroundImage"), System.Drawing.Image)
        Me.BtnApply.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnApply.Dock = CType(resources.GetObject("BtnApply.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnApply.Enabled = CType(resources.GetObject("BtnApply.Enabled"), Boolean)
        Me.BtnApply.FlatStyle = CType(resources.GetObject("BtnApply.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnApply.Font = CType(resources.GetObject("BtnApply.Font"), System.Drawing.Font)
        Me.BtnApply.Image = CType(resources.GetObject("BtnApply.Image"), System.Drawing.Image)
        Me.BtnApply.ImageAlign = CType(resources.GetObject("BtnApply.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnApply.ImageIndex = CType(resources.GetObject("BtnApply.ImageIndex"), Integer)
        Me.BtnApply.ImeMode = CType(resources.GetObject("BtnApply.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnApply.Location = CType(resources.GetObject("BtnApply.Location"), System.Drawing.Point)
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.RightToLeft = CType(resources.GetObject("BtnApply.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnApply.Size = CType(resources.GetObject("BtnApply.Size"), System.Drawing.Size)
        Me.BtnApply.TabIndex = CType(resources.GetObject("BtnApply.TabIndex"), Integer)
        Me.BtnApply.Text = resources.GetString("BtnApply.Text")
        Me.BtnApply.TextAlign = CType(resources.GetObject("BtnApply.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnApply.Visible = CType(resources.GetObject("BtnApply.Visible"), Boolean)
        '
        'BtnCancel
        '
        Me.BtnCancel.AccessibleDescription = resources.GetString("BtnCancel.AccessibleDescription")
        Me.BtnCancel.AccessibleName = resources.GetString("BtnCancel.AccessibleName")
        Me.BtnCancel.Anchor = CType(resources.GetObject("BtnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.BackgroundImage = CType(resources.GetObject("BtnCancel.BackgroundImage"), System.Drawing.Image)
        Me.BtnCancel.CausesValidation = False
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Dock = CType(resources.GetObject("BtnCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnCancel.Enabled = CType(resources.GetObject("BtnCancel.Enabled"), Boolean)
        Me.BtnCancel.FlatStyle = CType(resources.GetObject("BtnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnCancel.Font = CType(resources.GetObject("BtnCancel.Font"), System.Drawing.Font)
        Me.BtnCancel.Image = CType(resources.GetObject("BtnCancel.Image"), System.Drawing.Image)
        Me.BtnCancel.ImageAlign = CType(resources.GetObject("BtnCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnCancel.ImageIndex = CType(resources.GetObject("BtnCancel.ImageIndex"), Integer)
        Me.BtnCancel.ImeMode = CType(resources.GetObject("BtnCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnCancel.Location = CType(resources.GetObject("BtnCancel.Location"), System.Drawing.Point)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.RightToLeft = CType(resources.GetObject("BtnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnCancel.Size = CType(resources.GetObject("BtnCancel.Size"), System.Drawing.Size)
        Me.BtnCancel.TabIndex = CType(resources.GetObject("BtnCancel.TabIndex"), Integer)
        Me.BtnCancel.Text = resources.GetString("BtnCancel.Text")
        Me.BtnCancel.TextAlign = CType(resources.GetObject("BtnCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnCancel.Visible = CType(resources.GetObject("BtnCancel.Visible"), Boolean)
        '
        'TextBox1
        '
        Me.TextBox1.AccessibleDescription = resources.GetString("TextBox1.AccessibleDescription")
        Me.TextBox1.AccessibleName = resources.GetString("TextBox1.AccessibleName")
        Me.TextBox1.Anchor = CType(resources.GetObject("TextBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.AutoSize = CType(resources.GetObject("TextBox1.AutoSize"), Boolean)
        Me.TextBox1.BackgroundImage = CType(resources.GetObject("TextBox1.BackgroundImage"), System.Drawing.Image)
        Me.TextBox1.Dock = CType(resources.GetObject("TextBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBox1.Enabled = CType(resources.GetObject("TextBox1.Enabled"), Boolean)
        Me.TextBox1.Font = CType(resources.GetObject("TextBox1.Font"), System.Drawing.Font)
        Me.TextBox1.ImeMode = CType(resources.GetObject("TextBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBox1.Location = CType(resources.GetObject("TextBox1.Location"), System.Drawing.Point)
        Me.TextBox1.MaxLength = CType(resources.GetObject("TextBox1.MaxLength"), Integer)
        Me.TextBox1.Multiline = CType(resources.GetObject("TextBox1.Multiline"), Boolean)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.PasswordChar = CType(resources.GetObject("TextBox1.PasswordChar"), Char)
        Me.TextBox1.RightToLeft = CType(resources.GetObject("TextBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBox1.ScrollBars = CType(resources.GetObject("TextBox1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBox1.Size = CType(resources.GetObject("TextBox1.Size"), System.Drawing.Size)
        Me.TextBox1.TabIndex = CType(resources.GetObject("TextBox1.TabIndex"), Integer)
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        Me.TextBox1.TextAlign = CType(resources.GetObject("TextBox1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBox1.Visible = CType(resources.GetObject("TextBox1.Visible"), Boolean)
        Me.TextBox1.WordWrap = CType(resources.GetObject("TextBox1.WordWrap"), Boolean)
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
        'EmailAdd
        '
        Me.AcceptButton = Me.BtnApply
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.BtnApply)
        Me.Controls.Add(Me.BtnCancel)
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
        Me.Name = "EmailAdd"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
End Class
