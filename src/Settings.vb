''' <summary>
''' Tools > Settings: the scan interval in whole seconds (Timing) and the Offline box (cbOnline,
''' checked means Offline). Cancel leaves DialogResult Cancel, which the caller ignores.
''' </summary>
Public Class Settings
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label
    Friend WithEvents nudTiming As New NumericUpDown
    Public WithEvents cbOnline As New CheckBox
    Friend WithEvents BtnOK As New Button
    Friend WithEvents BtnCancel As New Button

    Public Sub New()
        MyBase.New()
        Text = "Settings"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        ClientSize = New Size(260, 110)
        Label1.SetBounds(12, 14, 150, 20)
        Label1.Text = "Scan interval (seconds):"
        nudTiming.SetBounds(170, 12, 78, 20)
        ' The interval is limited to 1 to 3600 seconds, so Timing can never read back 0 or more
        ' than one hour.
        nudTiming.Minimum = 1
        nudTiming.Maximum = 3600
        cbOnline.SetBounds(12, 42, 236, 20)
        cbOnline.Text = "Offline"
        BtnOK.SetBounds(92, 76, 75, 24)
        BtnOK.Text = "OK"
        ' When the form is shown with ShowDialog, clicking this button closes it with DialogResult
        ' OK and needs no click handler; Cancel works the same way.
        BtnOK.DialogResult = Windows.Forms.DialogResult.OK
        BtnCancel.SetBounds(173, 76, 75, 24)
        BtnCancel.Text = "Cancel"
        BtnCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Enter presses OK and Esc presses Cancel.
        AcceptButton = BtnOK
        CancelButton = BtnCancel
        Controls.AddRange(New Control() {Label1, nudTiming, cbOnline, BtnOK, BtnCancel})
    End Sub

    Public Property Timing() As Integer
        Get
            Return nudTiming.Value
        End Get
        Set(ByVal Value As Integer)
            ' A value outside 1 to 3600, such as 0, makes NumericUpDown throw
            ' ArgumentOutOfRangeException instead of being clamped.
            nudTiming.Value = Value
        End Set
    End Property
End Class
