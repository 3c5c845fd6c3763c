Imports System.Runtime.ExceptionServices

' Each test starts with an empty stand-in desktop and no files saved beside the program.
Public MustInherit Class TestDesktop
    Implements IDisposable

    Protected ReadOnly Desktop As String = Path.Combine(Path.GetTempPath(), "stub-desktop-tests")

    Sub New()
        Dispose()
        Directory.CreateDirectory(Desktop)
        Environment.SetEnvironmentVariable("STUB_DESKTOP", Desktop)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(Desktop) Then Directory.Delete(Desktop, True)
        For Each saved In {"Options.txt", "Blacklist.txt", "Whitelist.txt"}
            File.Delete(Path.Combine(Application.StartupPath, saved))
        Next
    End Sub

    ' Opens a stand-in IE window, as stubs/iexplore does.
    Protected Sub OpenWindow(handle As Integer, address As String)
        File.WriteAllLines(Path.Combine(Desktop, handle), {"IEFrame", address, "/stubs/iexplore", address})
    End Sub

    Protected Function IsOpen(handle As Integer) As Boolean
        Return File.Exists(Path.Combine(Desktop, handle))
    End Function

    ' Runs body on a thread of its own, where My.Forms makes new default instances of the
    ' windows, as a new start of the program would; then disposes them.
    Protected Shared Sub AsNewStart(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim start As New Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                End Try
                For Each window In Application.OpenForms.Cast(Of Form)().ToList()
                    window.Dispose()
                Next
            End Sub)
        start.Start()
        start.Join()
        failure?.Throw()
    End Sub

    ' Lets the windows' timers run for the given time.
    Protected Shared Sub Pump(milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub
End Class
