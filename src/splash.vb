''' <summary>
''' The start-up splash, shown modeless while Module1 waits, and the About box (status True),
''' shown modally with an OK button that closes it. It names the program and its version.
''' </summary>
Public Class splash
    Inherits System.Windows.Forms.Form

    Public status As Boolean
    Friend WithEvents Label1 As New Label
    Friend WithEvents BtnOK As New Button

    Public Sub New()
        MyBase.New()
        Text = Application.ProductName
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ControlBox = False
        ShowInTaskbar = False
        ClientSize = New Size(320, 120)
        Label1.SetBounds(12, 12, 296, 60)
        Label1.TextAlign = ContentAlignment.MiddleCenter
        Label1.Text = Application.ProductName & vbCrLf & "Version " & Application.ProductVersion
        BtnOK.SetBounds(122, 84, 75, 24)
        BtnOK.Text = "OK"
        BtnOK.DialogResult = Windows.Forms.DialogResult.OK
        AcceptButton = BtnOK
        Controls.AddRange(New Control() {Label1, BtnOK})
    End Sub

    Private Sub splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BtnOK.Visible = status
        ControlBox = status
    End Sub
End Class
