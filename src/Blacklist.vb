Public Class Blacklist
    ' Whitelist is the same window: the entries live one a line in a file named after the form,
    ' Blacklist.txt or Whitelist.txt, beside the program.
    Function EntriesFile() As String
        Return Path.Combine(Application.StartupPath, Me.Name & ".txt")
    End Function

    Private Sub Blacklist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If File.Exists(EntriesFile()) Then
            ListBox1.Items.AddRange(File.ReadAllLines(EntriesFile()))
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text <> "" Then
            ListBox1.Items.Add(TextBox1.Text)
            TextBox1.Clear()
            SaveEntries()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListBox1.SelectedIndex >= 0 Then
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            SaveEntries()
        End If
    End Sub

    Sub SaveEntries()
        File.WriteAllLines(EntriesFile(), ListBox1.Items.Cast(Of String)())
    End Sub

    ' Form1 disables itself while this window is open.
    Private Sub Blacklist_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then
            Form1.Enabled = True
        End If
    End Sub

    Private Sub Blacklist_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
