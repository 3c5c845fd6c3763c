''' <summary>
''' An information window that is hidden, never closed, by its button or a user close; hiding
''' re-enables Form1.
''' </summary>
Public Class about
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub

    ' Form1 disables itself while this window is open.
    Private Sub about_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then
            Form1.Enabled = True
        End If
    End Sub

    Private Sub about_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Other close reasons, such as the application exiting, are not cancelled, so shutdown
        ' goes ahead.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
