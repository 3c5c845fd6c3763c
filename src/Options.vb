''' <summary>
''' Saves five choices in Options.txt beside the program, one True or False a line; loading reads
''' them back, and the button or a user close writes them, hides the window and re-enables Form1.
''' </summary>
Public Class Options
    ' The saved choices, one a line: RadioButton1, CheckBox2, CheckBox3, CheckBox4, CheckBox5.
    Dim optionsFile As String = Path.Combine(Application.StartupPath, "Options.txt")

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If File.Exists(optionsFile) Then
            Dim lines() As String = File.ReadAllLines(optionsFile)
            ' Text converts to Boolean implicitly and the file needs five lines; RadioButton2 is
            ' stored only as the opposite of RadioButton1.
            RadioButton1.Checked = lines(0)
            RadioButton2.Checked = Not RadioButton1.Checked
            CheckBox2.Checked = lines(1)
            CheckBox3.Checked = lines(2)
            CheckBox4.Checked = lines(3)
            CheckBox5.Checked = lines(4)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        File.WriteAllLines(optionsFile, New String() {RadioButton1.Checked, CheckBox2.Checked, _
            CheckBox3.Checked, CheckBox4.Checked, CheckBox5.Checked})
        Me.Hide()
        Form1.Enabled = True
    End Sub

    Private Sub Options_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            ' A user close saves just as the button does.
            Button1_Click(sender, e)
        End If
    End Sub
End Class
