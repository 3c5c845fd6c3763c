' The windows that Form1 opens, used through their default instances as Form1 uses them.
Public Class WindowsTests
    Inherits TestDesktop

    <Fact>
    Public Sub OptionsChoicesSurviveANewStart()
        AsNewStart(
            Sub()
                My.Forms.Options.Show()
                ' With no Options.txt yet, these show the form's initial choices.
                Assert.True(My.Forms.Options.RadioButton2.Checked)
                Assert.True(My.Forms.Options.CheckBox3.Checked)
                Assert.False(My.Forms.Options.CheckBox5.Checked)
                My.Forms.Options.RadioButton1.Checked = True
                My.Forms.Options.CheckBox3.Checked = False
                My.Forms.Options.CheckBox5.Checked = True
                ' Close raises FormClosing as a user close, which saves the choices and hides the
                ' form instead of disposing it.
                My.Forms.Options.Close()
                Assert.False(My.Forms.Options.Visible)
            End Sub)
        AsNewStart(
            Sub()
                ' A fresh thread gives a fresh default instance, so these states come from
                ' Options.txt.
                My.Forms.Options.Show()
                Assert.True(My.Forms.Options.RadioButton1.Checked)
                Assert.False(My.Forms.Options.RadioButton2.Checked)
                Assert.False(My.Forms.Options.CheckBox3.Checked)
                Assert.True(My.Forms.Options.CheckBox5.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub BlacklistEntriesSurviveANewStart()
        AsNewStart(
            Sub()
                Dim list As Blacklist = My.Forms.Blacklist
                list.Show()
                ' Button1 skips the empty entry, so two are saved; removing index 0 then leaves
                ' only second.example in Blacklist.txt.
                For Each entry In {"first.example", "", "second.example"}
                    list.TextBox1.Text = entry
                    list.Button1.PerformClick()
                Next
                list.ListBox1.SelectedIndex = 0
                list.Button2.PerformClick()
            End Sub)
        AsNewStart(
            Sub()
                My.Forms.Blacklist.Show()
                Assert.Equal({"second.example"}, My.Forms.Blacklist.ListBox1.Items.Cast(Of String)())
                ' Whitelist reads Whitelist.txt, which nothing wrote, so it shows none of the
                ' blacklist entries.
                My.Forms.Whitelist.Show()
                Assert.Empty(My.Forms.Whitelist.ListBox1.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAListWindowHidesItAndEnablesTheMainWindow()
        AsNewStart(
            Sub()
                My.Forms.Form1.Show()
                ' Button4 shows the whitelist window and disables Form1, as the next assertion
                ' checks.
                My.Forms.Form1.Button4.PerformClick()
                Assert.False(My.Forms.Form1.Enabled)
                ' Closing is cancelled into a hide, so the instance survives and hiding re-enables
                ' Form1.
                My.Forms.Whitelist.Close()
                Assert.False(My.Forms.Whitelist.IsDisposed)
                Assert.True(My.Forms.Form1.Enabled)
            End Sub)
    End Sub
End Class
