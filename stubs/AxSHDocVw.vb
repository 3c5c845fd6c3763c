' Stand-in for the ActiveX web browser control (AxSHDocVw) that Form1 holds, hidden: a plain
' control that takes its saved state and nothing more.
Namespace AxSHDocVw
    Public Class AxWebBrowser
        Inherits Control
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
