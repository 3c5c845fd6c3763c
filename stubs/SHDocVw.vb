' Stand-in for the shell's list of open Internet Explorer windows (SHDocVw). It reads the
' stand-in desktop: the folder named by STUB_DESKTOP (default /tmp/stub-desktop), which holds
' one file a window, named by its handle, with four lines: class, caption, owner program, address.
Namespace SHDocVw
    Public Class ShellWindows
        Implements IEnumerable

        ' Lists the windows anew on every For Each, ordered by handle.
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim desktop As String = If(Environment.GetEnvironmentVariable("STUB_DESKTOP"), "/tmp/stub-desktop")
            Dim windows As New SortedList(Of Integer, InternetExplorer)
            If Directory.Exists(desktop) Then
                For Each windowFile In Directory.GetFiles(desktop)
                    Dim handle As Integer
                    If Integer.TryParse(Path.GetFileName(windowFile), handle) AndAlso handle > 0 Then
                        windows.Add(handle, New InternetExplorer(windowFile))
                    End If
                Next
            End If
            Return windows.Values.GetEnumerator()
        End Function
    End Class

    Public Class InternetExplorer
        Private ReadOnly windowFile As String

        Friend Sub New(windowFile As String)
            Me.windowFile = windowFile
            Dim lines() As String = File.ReadAllLines(windowFile)
            FullName = lines(2)
            LocationURL = lines(3)
        End Sub

        Public ReadOnly Property FullName As String
        Public ReadOnly Property LocationURL As String

        ' Closes the window.
        Public Sub Quit()
            File.Delete(windowFile)
        End Sub
    End Class
End Namespace
