Public Class Form1Tests
    Inherits TestDesktop

    <Fact>
    Public Sub KeepsTheWindowsOpenAtStartAndClosesANewOne()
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
End Class
