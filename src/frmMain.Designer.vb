Partial Public Class frmMain
#Region " Windows Form Designer generated code "

    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelAll As System.Windows.Forms.Panel
    Friend WithEvents PanelRight As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents PanelLeft As System.Windows.Forms.Panel
    Friend WithEvents IL16 As System.Windows.Forms.ImageList
    Friend WithEvents PanelDababaseName As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblDatabaseName As System.Windows.Forms.Label
    Friend WithEvents lkRestore As System.Windows.Forms.LinkLabel
    Friend WithEvents lkBackup As System.Windows.Forms.LinkLabel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents barRightDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents lkOpen As System.Windows.Forms.LinkLabel
    Friend WithEvents barLeftDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents DotNetBarManager1 As DevComponents.DotNetBar.DotNetBarManager
    Friend WithEvents PanelDescription As System.Windows.Forms.Panel
    Friend WithEvents livRecord As System.Windows.Forms.ListView
    Friend WithEvents lblLastModified As System.Windows.Forms.Label
    Friend WithEvents tvDatabase As System.Windows.Forms.TreeView
    Friend WithEvents PanelDatabase As System.Windows.Forms.Panel
    Friend WithEvents Splitter2 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents tvFolder As System.Windows.Forms.TreeView
    Friend WithEvents PanelFolder As System.Windows.Forms.Panel
    Friend WithEvents barBottomDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents barTopDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents PEDatabase As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblDatabaseImg As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PERecord As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ilDatabase As System.Windows.Forms.ImageList
    Friend WithEvents PanelDatabaseOpen As System.Windows.Forms.Panel
    Friend WithEvents lkOpenDatabase As System.Windows.Forms.LinkLabel
    Friend WithEvents lkRestore1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelDatabaseCreate As System.Windows.Forms.Panel
#End Region

End Class
