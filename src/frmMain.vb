Imports DevComponents.DotNetBar
Imports DevComponents.Tree

Partial Public Class frmMain

#Region "-- Variable --"

    'Khai bao bien
    Dim objEditDatabase() As EditDatabase
    ''' <summary>
    ''' Rebuilt by every ListDatabases call; indexed by a database name it gives that database's
    ''' file path, and it also supplies the description, last-modified text and password for a name.
    ''' </summary>
    Dim objOpenDatabase As OpenDatabase
    Dim objPrintRecords As PrintRecords
    ''' <summary>
    ''' Index of the open database in both tvDatabase.Nodes and objEditDatabase, or -1 when none is
    ''' open; at most one slot of objEditDatabase holds an EditDatabase.
    ''' </summary>
    Dim currTVDIndex As Short
    Private blnLoad As Boolean
    ''' <summary>
    ''' Set by tvDatabase_AfterSelect from the selected node, so it belongs to the selected
    ''' database, which need not be the open one.
    ''' </summary>
    Private strOriginalPW As String
    ''' <summary>
    ''' Shared, so one value serves every frmMain instance; setting ChangeDatabasePWD on any form
    ''' changes it for all.
    ''' </summary>
    Private Shared isExitChangeDatabasePW As Integer

#End Region

#Region "-- LoadDLL --"

    Private Declare Function GetModuleHandleA Lib "KERNEL32" (ByVal lpModuleName As String) As Integer
    Private Declare Function InstallAntiDebug Lib "MShare.dll" Alias "F1B0C9B05CF2496c8873B60602A22743" _
            (ByVal arg1 As Integer, ByVal arg2 As Integer, _
             ByVal arg3 As Integer, ByVal arg4 As Integer, _
             ByVal arg5 As Integer) As Boolean


#End Region

#Region "-- Code Form --"

#Region "Form"

    Friend ReadOnly Property GetDatabasePW() As String
        Get
            Return strOriginalPW
        End Get
    End Property

    ''' <summary>
    ''' Untyped, so value arrives as Object and is converted to Integer on assignment; a value that
    ''' cannot convert throws InvalidCastException.
    ''' </summary>
    Friend WriteOnly Property ChangeDatabasePWD()
        Set(ByVal value)
            ' Implicit narrowing conversion: for example "1" becomes 1, while "x" throws.
            isExitChangeDatabasePW = value
        End Set
    End Property

    ' The open database, or Nothing.
    Friend ReadOnly Property CurrentDatabase() As EditDatabase
        Get
            ' Without this guard, index -1 would throw IndexOutOfRangeException.
            If currTVDIndex < 0 Then Return Nothing
            Return objEditDatabase(currTVDIndex)
        End Get
    End Property

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Set before ListDatabases so that CurrentDatabase is Nothing there and no database is
        ' carried over.
        currTVDIndex = -1
        ListDatabases()
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing the form saves the open database through CloseDatabase.
        CloseDatabase()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

#End Region

#Region "Database"

    ' Lists the databases of DatabaseDirectory in tvDatabase; the open one stays open.
    Friend Sub ListDatabases()
        ' Captured first because the ReDim below, without Preserve, discards every EditDatabase in
        ' the array.
        Dim objOpen As EditDatabase = CurrentDatabase
        objOpenDatabase = New OpenDatabase
        tvDatabase.Nodes.Clear()
        ' With no databases the bound is -1, which gives an empty array.
        ReDim objEditDatabase(objOpenDatabase.DatabaseNames.Length - 1)
        ' Stays -1 unless the open database's file is found again in the new list.
        currTVDIndex = -1
        For Each strName As String In objOpenDatabase.DatabaseNames
            Dim objNode As TreeNode = tvDatabase.Nodes.Add(strName)
            ' Matches on file path rather than on the node text, so a database whose listed name
            ' changed but whose file did not stays open.
            If objOpen IsNot Nothing AndAlso objOpenDatabase(strName) = objOpen.FileName Then
                ' Node indexes follow the order of DatabaseNames because the tree was cleared and
                ' is filled in that order.
                currTVDIndex = objNode.Index
                objEditDatabase(currTVDIndex) = objOpen
                ' Setting SelectedNode raises tvDatabase_AfterSelect, which refreshes the labels
                ' and strOriginalPW.
                tvDatabase.SelectedNode = objNode
            End If
        Next
    End Sub

    Private Sub tvDatabase_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvDatabase.AfterSelect
        lblDatabaseName.Text = e.Node.Text
        ' Description gives an array of lines, shown one per line.
        lblDescription.Text = Join(objOpenDatabase.Description(e.Node.Text), vbCrLf)
        lblLastModified.Text = objOpenDatabase.LastModified(e.Node.Text)
        strOriginalPW = objOpenDatabase.DatabasePW(e.Node.Text)
    End Sub

    ' Opens the selected database once frmPWD has its password.
    Private Sub mnuOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOpen.Click, lkOpen.LinkClicked, lkOpenDatabase.LinkClicked, tvDatabase.DoubleClick
        If tvDatabase.SelectedNode Is Nothing Then Return
        ' The dialog reads this form through the shared objFrmMain, so it is set before the dialog
        ' is created.
        frmPWD.objFrmMain = Me
        Dim frm As New frmPWD
        If frm.ShowDialog(Me) <> DialogResult.OK Then Return
        ' The previous database is saved and released before currTVDIndex is pointed at the new
        ' selection.
        CloseDatabase()
        currTVDIndex = tvDatabase.SelectedNode.Index
        objEditDatabase(currTVDIndex) = New EditDatabase(objOpenDatabase(tvDatabase.SelectedNode.Text))
        ' Fills tvFolder; tvFolder_AfterSelect then fills livRecord from the chosen folder.
        CurrentDatabase.FillFolder(tvFolder)
    End Sub

    ' Saves the open database, if it has changed, and closes it.
    Friend Sub CloseDatabase()
        If CurrentDatabase Is Nothing Then Return
        ' Order matters: save while the object is still reachable, clear livRecord, and only then
        ' drop the slot and index so that CurrentDatabase returns Nothing.
        CurrentDatabase.Save()
        CurrentDatabase.FillRecord(Nothing, livRecord)
        objEditDatabase(currTVDIndex) = Nothing
        currTVDIndex = -1
        tvFolder.Nodes.Clear()
    End Sub

    Private Sub tvFolder_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvFolder.AfterSelect
        ' This relies on tvFolder having nodes only while a database is open, since CloseDatabase
        ' clears it.
        CurrentDatabase.FillRecord(e.Node, livRecord)
    End Sub

    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNew.Click
        frmNew.objFrmMain = Me
        Dim frm As New frmNew
        frm.ShowDialog(Me)
    End Sub

    Private Sub mnuProperties_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuProperties.Click
        If CurrentDatabase Is Nothing Then Return
        ' Reselecting the open database makes the dialog and strOriginalPW refer to it rather than
        ' to another selected node.
        tvDatabase.SelectedNode = tvDatabase.Nodes(currTVDIndex)
        frmDatabaseProperties.objFrmMain = Me
        Dim frm As New frmDatabaseProperties
        If frm.ShowDialog(Me) <> DialogResult.OK Then Return
        ' Relists so that a changed name or description shows, keeping the open database through
        ' its file path.
        ListDatabases()
        ' A new password closes the database, so that opening it again asks for that password.
        If isExitChangeDatabasePW = 1 Then CloseDatabase()
        ' Reset so that a later OK without a password change does not close the database.
        isExitChangeDatabasePW = 0
    End Sub

    Private Sub lkBackup_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles lkBackup.LinkClicked
        If tvDatabase.SelectedNode Is Nothing Then Return
        Dim dlg As New SaveFileDialog
        ' Shows and accepts only files ending in DatabaseExtension.
        dlg.Filter = "Database (*" & DatabaseExtension & ")|*" & DatabaseExtension
        ' Proposes the selected database's own file name as the backup name.
        dlg.FileName = IO.Path.GetFileName(objOpenDatabase(tvDatabase.SelectedNode.Text))
        If dlg.ShowDialog(Me) = DialogResult.OK Then BackupDatabase(dlg.FileName)
    End Sub

    ' Copies the selected database's file to strFileName.
    Friend Sub BackupDatabase(ByVal strFileName As String)
        ' Only the open database is saved here; if a different database is selected, its file is
        ' copied as it is on disk.
        If CurrentDatabase IsNot Nothing Then CurrentDatabase.Save()
        ' The final True overwrites an existing file at strFileName.
        IO.File.Copy(objOpenDatabase(tvDatabase.SelectedNode.Text), strFileName, True)
    End Sub

    Private Sub lkRestore_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles lkRestore.LinkClicked, lkRestore1.LinkClicked
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Database (*" & DatabaseExtension & ")|*" & DatabaseExtension
        If dlg.ShowDialog(Me) = DialogResult.OK Then RestoreDatabase(dlg.FileName)
    End Sub

    ' Copies the database file strFileName into DatabaseDirectory, over one of the same name.
    Friend Sub RestoreDatabase(ByVal strFileName As String)
        ' Closed first because the copy may overwrite the open database's file.
        CloseDatabase()
        ' For example, a chosen file named work.bak is copied to DatabaseDirectory as work plus
        ' DatabaseExtension.
        IO.File.Copy(strFileName, IO.Path.Combine(DatabaseDirectory, IO.Path.GetFileNameWithoutExtension(strFileName) & DatabaseExtension), True)
        ListDatabases()
    End Sub

#End Region

#Region "Records"

    Private Sub mnuNewFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNewFolder.Click
        If CurrentDatabase Is Nothing Then Return
        frmNewFolder.objFrmMain = Me
        Dim frm As New frmNewFolder
        frm.ShowDialog(Me)
    End Sub

    ' Opens frmRecord for a new record, or, on a double click, for the record clicked.
    Private Sub mnuNewRecord_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNewRecord.Click, livRecord.DoubleClick
        ' A record needs a folder, so nothing happens until the database has folders.
        If CurrentDatabase Is Nothing OrElse tvFolder.Nodes.Count = 0 Then Return
        frmRecord.objFrmMain = Me
        Dim frm As New frmRecord
        ' Only a double click with a selected row edits an existing record; the menu leaves
        ' objItem unset, so the dialog gets no existing row.
        If sender Is livRecord AndAlso livRecord.SelectedItems.Count > 0 Then frm.objItem = livRecord.SelectedItems(0)
        ' Refills the list so the saved record shows in the current folder.
        If frm.ShowDialog(Me) = DialogResult.OK Then CurrentDatabase.FillRecord(tvFolder.SelectedNode, livRecord)
    End Sub

    ' Sorts by the column clicked, as its field's type: ascending, and descending on the next
    ' click of the same column.
    Private Sub livRecord_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles livRecord.ColumnClick
        Dim objSorter As clsListViewItemSorter = TryCast(livRecord.ListViewItemSorter, clsListViewItemSorter)
        ' Clicking a different column, or the first click ever, starts over in ascending order.
        If objSorter Is Nothing OrElse objSorter.Column <> e.Column Then
            objSorter = New clsListViewItemSorter
            objSorter.Column = e.Column
            ' The column's Tag is passed on as ColumnType, so values sort by their field's type.
            objSorter.ColumnType = livRecord.Columns(e.Column).Tag
            objSorter.SortOrder = SortOrder.Ascending
        ElseIf objSorter.SortOrder = SortOrder.Ascending Then
            objSorter.SortOrder = SortOrder.Descending
        Else
            objSorter.SortOrder = SortOrder.Ascending
        End If
        ' The sorter is reassigned even when only its order changed, and Sort is then called to
        ' reorder the rows.
        livRecord.ListViewItemSorter = objSorter
        livRecord.Sort()
    End Sub

    ' The values of the selected folder's records, or of the selected ones.
    Friend Function GetRecords(ByVal blnSelected As Boolean) As String()()
        ' CType gives both branches of If the common type IEnumerable.
        Dim objItems As IEnumerable = If(blnSelected, CType(livRecord.SelectedItems, IEnumerable), livRecord.Items)
        ' Each row becomes an array of its subitem texts, starting with the item's own text, in
        ' column order.
        Return objItems.Cast(Of ListViewItem).Select(Function(o) o.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray).ToArray
    End Function

    ' The field names of the selected folder.
    Friend Function GetRecordTitle() As String()
        ' Headers are in the same column order as the rows from GetRecords.
        Return livRecord.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToArray
    End Function

    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPrint.Click
        ' Printing needs a selected folder, since the records come from livRecord.
        If tvFolder.SelectedNode Is Nothing Then Return
        frmPrint.objFrmMain = Me
        Dim frm As New frmPrint
        frm.ShowDialog(Me)
    End Sub

    Private Sub mnuExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExport.Click
        ' Like printing, export works on the selected folder's list.
        If tvFolder.SelectedNode Is Nothing Then Return
        frmExpToFile.objFrmMain = Me
        Dim frm As New frmExpToFile
        frm.ShowDialog(Me)
    End Sub

#End Region

#Region "Tools"

    Private Sub mnuPWDGenerator_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPWDGenerator.Click
        Dim frm As New frmPWDGenerator
        frm.ShowDialog(Me)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAbout.Click
        Dim frm As New frmAbout
        frm.ShowDialog(Me)
    End Sub

#End Region

#End Region

End Class
