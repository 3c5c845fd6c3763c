Public Class Register
    ' Form1 hides itself while this window is open.
    Private Sub Register_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
            Form1.Show()
        End If
    End Sub
End Class
