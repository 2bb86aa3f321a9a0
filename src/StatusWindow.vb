''' <summary>
''' Small modeless window whose Label1 tells what a long task (export, clearing the log, closing a
''' device link, sending e-mail) is doing. Its callers show and hide it.
''' </summary>
Public Class StatusWindow
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label

    Public Sub New()
        MyBase.New()
        Text = Application.ProductName
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        ControlBox = False
        ShowInTaskbar = False
        ClientSize = New Size(320, 60)
        Label1.SetBounds(8, 8, 304, 44)
        Label1.TextAlign = ContentAlignment.MiddleCenter
        Controls.Add(Label1)
    End Sub
End Class
