<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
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
    Friend WithEvents PanelDatabaseName As DevComponents.DotNetBar.PanelEx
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
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuProperties As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewFolder As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewRecord As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPWDGenerator As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem

    Private Sub InitializeComponent()
        Me.mnuNew = New MenuItem("&New database...")
        Me.mnuOpen = New MenuItem("&Open...")
        Me.mnuProperties = New MenuItem("P&roperties...")
        Me.mnuExit = New MenuItem("E&xit")
        Me.mnuNewFolder = New MenuItem("New &folder...")
        Me.mnuNewRecord = New MenuItem("New &record...")
        Me.mnuPrint = New MenuItem("&Print...")
        Me.mnuExport = New MenuItem("E&xport...")
        Me.mnuPWDGenerator = New MenuItem("&Password generator...")
        Me.mnuAbout = New MenuItem("&About...")
        Me.MainMenu1 = New MainMenu(New MenuItem() { _
            New MenuItem("&Database", New MenuItem() {Me.mnuNew, Me.mnuOpen, Me.mnuProperties, Me.mnuExit}), _
            New MenuItem("&Records", New MenuItem() {Me.mnuNewFolder, Me.mnuNewRecord, Me.mnuPrint, Me.mnuExport}), _
            New MenuItem("&Tools", New MenuItem() {Me.mnuPWDGenerator}), _
            New MenuItem("&Help", New MenuItem() {Me.mnuAbout})})
        Me.PanelLeft = New Panel
        Me.tvDatabase = New TreeView
        Me.PanelDatabaseOpen = New Panel
        Me.lkOpenDatabase = New LinkLabel
        Me.lkRestore1 = New LinkLabel
        Me.PanelRight = New Panel
        Me.PanelDescription = New Panel
        Me.lblDatabaseName = New Label
        Me.lblDescription = New Label
        Me.lblLastModified = New Label
        Me.lkOpen = New LinkLabel
        Me.lkBackup = New LinkLabel
        Me.lkRestore = New LinkLabel
        Me.PanelFolder = New Panel
        Me.tvFolder = New TreeView
        Me.livRecord = New ListView
        '
        'PanelLeft
        '
        Me.PanelLeft.Dock = DockStyle.Left
        Me.PanelLeft.Width = 200
        Me.tvDatabase.Dock = DockStyle.Fill
        Me.tvDatabase.HideSelection = False
        Me.PanelDatabaseOpen.Dock = DockStyle.Bottom
        Me.PanelDatabaseOpen.Height = 50
        Me.lkOpenDatabase.Location = New Point(5, 5)
        Me.lkOpenDatabase.Text = "Open database"
        Me.lkRestore1.Location = New Point(5, 28)
        Me.lkRestore1.Text = "Restore"
        Me.PanelDatabaseOpen.Controls.AddRange(New Control() {Me.lkOpenDatabase, Me.lkRestore1})
        Me.PanelLeft.Controls.AddRange(New Control() {Me.tvDatabase, Me.PanelDatabaseOpen})
        '
        'PanelRight
        '
        Me.PanelRight.Dock = DockStyle.Fill
        Me.PanelDescription.Dock = DockStyle.Top
        Me.PanelDescription.Height = 75
        Me.lblDatabaseName.SetBounds(5, 5, 380, 20)
        Me.lblDescription.SetBounds(5, 25, 380, 28)
        Me.lblLastModified.SetBounds(5, 53, 380, 20)
        Me.lkOpen.Location = New Point(400, 5)
        Me.lkOpen.Text = "Open"
        Me.lkBackup.Location = New Point(400, 28)
        Me.lkBackup.Text = "Backup"
        Me.lkRestore.Location = New Point(400, 51)
        Me.lkRestore.Text = "Restore"
        Me.PanelDescription.Controls.AddRange(New Control() {Me.lblDatabaseName, Me.lblDescription, Me.lblLastModified, Me.lkOpen, Me.lkBackup, Me.lkRestore})
        Me.PanelFolder.Dock = DockStyle.Left
        Me.PanelFolder.Width = 180
        Me.tvFolder.Dock = DockStyle.Fill
        Me.tvFolder.HideSelection = False
        Me.PanelFolder.Controls.Add(Me.tvFolder)
        Me.livRecord.Dock = DockStyle.Fill
        Me.livRecord.View = View.Details
        Me.livRecord.FullRowSelect = True
        Me.PanelRight.Controls.AddRange(New Control() {Me.livRecord, Me.PanelFolder, Me.PanelDescription})
        '
        'frmMain
        '
        Me.ClientSize = New Size(800, 500)
        Me.Controls.AddRange(New Control() {Me.PanelRight, Me.PanelLeft})
        Me.Menu = Me.MainMenu1
        Me.Text = "PasswordStorage"
    End Sub
#End Region

End Class
