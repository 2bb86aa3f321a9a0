Public Class ExportPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent builds every control from the localized resources, so it must run before
    ''' the form is shown.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Clicking OK closes the dialog, and the designer sets btnOK's DialogResult to OK.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
