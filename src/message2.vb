''' <summary>
''' Asks which device a double-clicked message should jump to when it names both a dispenser and
''' a tool: Retry = dispenser, Ignore = tool, Cancel = stay in the message log.
''' </summary>
Public Class message2
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDispenser As System.Windows.Forms.Button
    Friend WithEvents btnTool As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    Public Sub New()
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnDispenser = New System.Windows.Forms.Button
        Me.btnTool = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        ' SuspendLayout holds back layout while the controls are placed, and ResumeLayout(False)
        ' at the end resumes it without forcing an immediate layout pass.
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 32)
        Me.Label1.Text = getUIString("This message names a dispenser and a tool. Which one do you want to go to?")
        '
        'btnDispenser
        '
        Me.btnDispenser.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnDispenser.Location = New System.Drawing.Point(8, 48)
        Me.btnDispenser.Name = "btnDispenser"
        Me.btnDispenser.Size = New System.Drawing.Size(88, 24)
        ' TabIndex 0 gives Dispenser the first focus, so pressing Enter at once picks the
        ' dispenser.
        Me.btnDispenser.TabIndex = 0
        Me.btnDispenser.Text = getUIString("Dispenser")
        '
        'btnTool
        '
        Me.btnTool.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnTool.Location = New System.Drawing.Point(104, 48)
        Me.btnTool.Name = "btnTool"
        Me.btnTool.Size = New System.Drawing.Size(88, 24)
        Me.btnTool.TabIndex = 1
        Me.btnTool.Text = getUIString("Tool")
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' The buttons start at x = 8, 104 and 200, each 88 wide, leaving 8-pixel gaps; 200 + 88 =
        ' 288 leaves the same 8-pixel margin to the 296-pixel client width.
        Me.btnCancel.Location = New System.Drawing.Point(200, 48)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = getUIString("Cancel")
        '
        'message2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        ' Escape clicks btnCancel, so the dialog returns Cancel just as the button does.
        Me.CancelButton = Me.btnCancel
        ' The height of 80 fits the buttons' bottom edge at 48 + 24 = 72 plus an 8-pixel margin.
        Me.ClientSize = New System.Drawing.Size(296, 80)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDispenser)
        Me.Controls.Add(Me.btnTool)
        Me.Controls.Add(Me.btnCancel)
        ' A fixed border with no maximize or minimize box keeps the hand-placed layout at this
        ' size.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "message2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = getUIString("Go to")
        Me.ResumeLayout(False)
    End Sub

End Class
