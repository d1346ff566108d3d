' Stand-in for the DevComponents DotNetBar controls (a third-party library not to be had here):
' plain Windows Forms controls under the names that the program's forms declare.
Namespace DevComponents.DotNetBar
    Public Class PanelEx
        Inherits Panel
    End Class

    Public Class ExpandableSplitter
        Inherits Splitter
    End Class

    Public Class DockSite
        Inherits Panel
    End Class

    Public Class DotNetBarManager
        Inherits System.ComponentModel.Component
    End Class
End Namespace
