Public Class Form1Tests
    Inherits TestDesktop

    <Fact>
    Public Sub KeepsTheWindowsOpenAtStartAndClosesANewOne()
        ' Opened before Form1 starts, so its first scan counts it as already there.
        OpenWindow(1, "http://kept.example/")
        AsNewStart(
            Sub()
                My.Forms.Form1.Show()
                Pump(1000)
                OpenWindow(2, "http://popup.example/")
                Pump(1000)
            End Sub)
        Assert.True(IsOpen(1))
        Assert.False(IsOpen(2))
    End Sub

    <Fact>
    Public Sub TheBlacklistClosesAWindowWhoseAddressHoldsAnEntry()
        File.WriteAllLines(Path.Combine(Application.StartupPath, "Blacklist.txt"), {"blocked.example"})
        OpenWindow(1, "http://blocked.example/ad")
        OpenWindow(2, "http://kept.example/")
        AsNewStart(
            Sub()
                My.Forms.Form1.Show()
                ' The Options form is never shown; setting its checkbox on the default instance is
                ' enough to turn the blacklist on.
                My.Forms.Options.CheckBox4.Checked = True
                Pump(700)
                ' The blacklist window stays open for editing while the scans go on.
                My.Forms.Form1.Button3.PerformClick()
                Pump(500)
                Assert.True(My.Forms.Blacklist.Visible)
            End Sub)
        ' Only the window whose address contains the entry is closed.
        Assert.False(IsOpen(1))
        Assert.True(IsOpen(2))
    End Sub

    <Fact>
    Public Sub ASavedWhitelistClosesAWindowWhoseAddressLacksEveryEntryOnlyWhenItIsOn()
        File.WriteAllLines(Path.Combine(Application.StartupPath, "Whitelist.txt"), {"first.example", "second.example"})
        OpenWindow(1, "http://first.example/")
        OpenWindow(2, "http://other.example/")
        OpenWindow(3, "http://second.example/")
        AsNewStart(
            Sub()
                My.Forms.Form1.Show()
                Pump(700)
                ' Before CheckBox5 is set the whitelist is off, so a window matching no entry
                ' stays.
                Assert.True(IsOpen(2))
                My.Forms.Options.CheckBox5.Checked = True
                Pump(500)
            End Sub)
        Assert.True(IsOpen(1))
        ' Window 2 matches neither entry, while windows 1 and 3 each contain one.
        Assert.False(IsOpen(2))
        Assert.True(IsOpen(3))
    End Sub

    <Fact>
    Public Sub AfterDisableANewAndABlacklistedWindowStay()
        File.WriteAllLines(Path.Combine(Application.StartupPath, "Blacklist.txt"), {"blocked.example"})
        OpenWindow(1, "http://kept.example/")
        AsNewStart(
            Sub()
                My.Forms.Form1.Show()
                My.Forms.Options.CheckBox4.Checked = True
                Pump(700)
                My.Forms.Form1.btn_disable.PerformClick()
                OpenWindow(2, "http://new.example/")
                ' Both are opened after disabling, so neither the new-window rule nor the
                ' blacklist closes them.
                OpenWindow(3, "http://blocked.example/")
                Pump(1000)
            End Sub)
        Assert.True(IsOpen(2))
        Assert.True(IsOpen(3))
    End Sub

    <Fact>
    Public Sub AfterEnableTheWindowsThenOpenStayAndANewOneIsClosed()
        OpenWindow(1, "http://kept.example/")
        AsNewStart(
            Sub()
                My.Forms.Form1.Show()
                Pump(700)
                My.Forms.Form1.btn_disable.PerformClick()
                ' Opened while disabled, so re-enabling counts it among the known windows and
                ' keeps it.
                OpenWindow(2, "http://opened-while-disabled.example/")
                Pump(300)
                My.Forms.Form1.btn_enable.PerformClick()
                Pump(700)
                OpenWindow(3, "http://popup.example/")
                Pump(500)
            End Sub)
        Assert.True(IsOpen(1))
        Assert.True(IsOpen(2))
        Assert.False(IsOpen(3))
    End Sub

    <Fact>
    Public Sub AWindowOpenedRightAfterTheLastOneClosedIsKept()
        OpenWindow(1, "http://first.example/")
        AsNewStart(
            Sub()
                My.Forms.Form1.Show()
                Pump(700)
                File.Delete(Path.Combine(Desktop, "1"))
                ' The first scan that finds no window empties ListBox1; the next tick hands over to Timer1.
                Do While My.Forms.Form1.ListBox1.Items.Count > 0
                    Application.DoEvents()
                Loop
                OpenWindow(2, "http://second.example/")
                Pump(1000)
            End Sub)
        Assert.True(IsOpen(2))
    End Sub
End Class
