Option Strict Off
Partial Public Class MessageLog
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Drops a typed key by setting Handled when it falls in a rejected character range, so only
    ''' other keys reach the input box.
    ''' </summary>
    Private Sub checkkey3(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbLocation.KeyPress
        ' Rejected ranges are ':' to '@', '!' to '/' except '*', '[' to '`', and '{' to code 255;
        ' for example '@' is dropped, while control keys and codes from 256 up pass.
        If (e.KeyChar > "9" And e.KeyChar < "A"c) Or (e.KeyChar < "0" And e.KeyChar > " "c And e.KeyChar <> "*"c) Or (e.KeyChar > "Z" And e.KeyChar < "a") Or (e.KeyChar > "z" And AscW(e.KeyChar) < 256) Then
            e.Handled = True
        End If
    End Sub
#End Region

End Class
