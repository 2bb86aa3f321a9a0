''' <summary>
''' Keeps the Apply button, which closes the dialog with OK, enabled only while the text box holds
''' at least one character, rechecked on every text change.
''' </summary>
Public Class EmailAdd
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.TextLength Then
            BtnApply.Enabled = True
        Else
            BtnApply.Enabled = False
        End If
    End Sub

End Class
