Public Class DetailForm

    ''' <summary>
    ''' The close box only hides the window, so that Detail can show it again.
    ''' </summary>
    Private Sub DetailForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If e.CloseReason = Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If

    End Sub

End Class
