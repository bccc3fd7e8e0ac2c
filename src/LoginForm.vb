Public Class LoginForm
    ''' <summary>
    ''' The product key as entered, set by OK.
    ''' </summary>
    Public key As String

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        key = keyTextBox.Text.Trim()
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
