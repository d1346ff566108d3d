' Stand-in for the CustomAutoScrollPanel control (a third-party library not to be had here):
' a panel that scrolls its contents.
Namespace CustomAutoScrollPanel
    Public Class ScrollablePanel
        Inherits Panel

        Public Sub New()
            AutoScroll = True
        End Sub
    End Class
End Namespace
