''' <summary>
''' Drives the main window through its menus and modal dialogs to check that databases are listed,
''' opened only with their password, backed up, restored, created by the wizard, given new folders
''' and records, and renamed with a new password. Each test first writes a database file into the
''' test's own folder, or has the wizard make one. Every dialog action is queued with WhenShown
''' before the click that opens that dialog, because the queued action is what fills in and closes
''' the dialog once it is visible. AddField and EnterRecord follow the same order for the dialogs
''' opened from inside other dialogs.
''' </summary>
Public Class DatabaseTests
    Inherits MainWindowTest

    <Fact>
    Public Sub ListsOpensBacksUpAndRestoresADatabase()
        MakeDatabase("Home", "secret", "F|Mail|0|Account|1|Since|3", "R|me@home|1 Jan 2020", "R|you@home|2 Feb 2021")
        frm.ListDatabases()
        Assert.Equal({"Home"}, Names(frm.tvDatabase.Nodes))
        ' A wrong password leaves no database open: OK does not close the dialog with DialogResult
        ' OK, so OpenDatabase's callback clicks Cancel.
        OpenDatabase("Home", "wrong")
        Assert.Null(frm.CurrentDatabase)
        OpenDatabase("Home", "secret")
        Assert.Equal("Mail", frm.tvFolder.SelectedNode.Text)
        Assert.Equal({"me@home", "you@home"}, Names(frm.livRecord.Items))
        ' The backup goes one level above DatabaseDirectory so it is not listed as a database
        ' there, and it is deleted by hand because Dispose removes only DatabaseDirectory.
        Dim strBackup As String = Path.Combine(DatabaseDirectory, "..", Guid.NewGuid.ToString("N") & ".psd")
        frm.BackupDatabase(strBackup)
        File.Delete(Path.Combine(DatabaseDirectory, "Home.psd"))
        frm.RestoreDatabase(strBackup)
        File.Delete(strBackup)
        Assert.Single(frm.tvDatabase.Nodes)
        ' The restored node is opened by whatever name it shows, so this test does not depend on
        ' the name the restore gives.
        OpenDatabase(frm.tvDatabase.Nodes(0).Text, "secret")
        Assert.Equal(2, frm.livRecord.Items.Count)
    End Sub

    <Fact>
    Public Sub WizardWritesADatabaseOnlyWithThePasswordTypedTwiceAlike()
        ' With "other" the two passwords differ, no database is written and the count stays 0;
        ' with "pw" they match and exactly one appears.
        For Each strPWD2 As String In {"other", "pw"}
            WhenShown(Of frmNew)(
                Sub(f)
                    f.txtDatabaseName.Text = "Work"
                    f.txtPWD1.Text = "pw"
                    f.txtPWD2.Text = strPWD2
                    f.chkSoftware.Checked = True
                    f.chkCustomizeFolder.Checked = True
                    f.txtCusFolderName.Text = "Sites"
                    f.AdvancedWizard1.PageIndex = 2
                    ' AddField runs inside this callback, so each frmField is queued and opened
                    ' while frmNew is still showing.
                    AddField(f.btnFieldAdd, "Site", "Text")
                    AddField(f.btnFieldAdd, "Visits", "Numeric")
                    f.AdvancedWizard1.btnFinish.PerformClick()
                    ' A Finish that leaves DialogResult at None has not closed the wizard, so
                    ' Cancel closes it and lets mnuNew's click return.
                    If f.DialogResult = DialogResult.None Then f.AdvancedWizard1.btnCancel.PerformClick()
                End Sub)
            frm.mnuNew.PerformClick()
            Assert.Equal(If(strPWD2 = "pw", 1, 0), frm.tvDatabase.Nodes.Count)
        Next
        OpenDatabase("Work", "pw")
        Assert.Equal({"Software", "Sites"}, Names(frm.tvFolder.Nodes))
        frm.tvFolder.SelectedNode = frm.tvFolder.Nodes(1)
        Assert.Equal({"Site", "Visits"}, frm.GetRecordTitle)
    End Sub

    <Fact>
    Public Sub NewFolderAndRecordsStayAfterTheProgramCloses()
        MakeDatabase("Home", "pw")
        frm.ListDatabases()
        OpenDatabase("Home", "pw")
        WhenShown(Of frmNewFolder)(
            Sub(f)
                f.txtFolderName.Text = "Banks"
                AddField(f.btnFieldAdd, "Bank", "Text")
                AddField(f.btnFieldAdd, "Opened", "Date")
                f.btnOK.PerformClick()
            End Sub)
        frm.mnuNewFolder.PerformClick()
        For Each strBank As String In {"First", "Second"}
            EnterRecord({strBank, "1 Jan 2020"})
            frm.mnuNewRecord.PerformClick()
        Next
        ' Item 1 is "Second"; the double-click edits it, so after reloading, "Third" must stand in
        ' its place while "First" keeps its position.
        frm.livRecord.Items(1).Selected = True
        EnterRecord({"Third", "2 Jan 2020"})
        Raise(frm.livRecord, "OnDoubleClick", EventArgs.Empty)
        ' A new frmMain reads everything from disk, so these checks show what was written, not
        ' what was held in memory.
        frm.Close()
        frm = New frmMain
        frm.Show()
        OpenDatabase("Home", "pw")
        Assert.Equal("Banks", frm.tvFolder.SelectedNode.Text)
        Assert.Equal({({"First", "1 Jan 2020"}), ({"Third", "2 Jan 2020"})}, frm.GetRecords(False))
    End Sub

    <Fact>
    Public Sub NewPasswordReplacesTheOldOnlyWhenTheOldIsGiven()
        MakeDatabase("Home", "a")
        frm.ListDatabases()
        For Each strOld As String In {"x", "a"}
            ' The second pass still finds "Home", so the failed first pass, with the wrong old
            ' password "x", must have left the name unchanged.
            OpenDatabase("Home", "a")
            WhenShown(Of frmDatabaseProperties)(
                Sub(f)
                    f.txtDatabaseName.Text = "House"
                    f.chkChangePWD.Checked = True
                    f.txtOldPWD.Text = strOld
                    f.txtPWD1.Text = "b"
                    f.txtPWD2.Text = "b"
                    f.btnOK.PerformClick()
                    If f.DialogResult = DialogResult.None Then f.btnCancel.PerformClick()
                End Sub)
            frm.mnuProperties.PerformClick()
        Next
        Assert.Equal({"House"}, Names(frm.tvDatabase.Nodes))
        Assert.Null(frm.CurrentDatabase)
        ' After the change, the old password "a" no longer opens the database and only "b" does.
        OpenDatabase("House", "a")
        Assert.Null(frm.CurrentDatabase)
        OpenDatabase("House", "b")
        Assert.NotNull(frm.CurrentDatabase)
    End Sub

    ''' <summary>
    ''' The button comes from the caller's open dialog; the frmField action is queued before the
    ''' click so it can fill in and close the field dialog.
    ''' </summary>
    Private Shared Sub AddField(ByVal btnFieldAdd As Button, ByVal strName As String, ByVal strType As String)
        WhenShown(Of frmField)(
            Sub(f)
                f.txtFieldName.Text = strName
                f.cboFieldType.Text = strType
                f.btnOK.PerformClick()
            End Sub)
        btnFieldAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Only queues the record dialog; the caller then opens it with mnuNewRecord or a double-click.
    ''' Values go to Panel1's text boxes in their order in Controls.
    ''' </summary>
    Private Shared Sub EnterRecord(ByVal arrValue() As String)
        WhenShown(Of frmRecord)(
            Sub(f)
                Dim arrBox() As TextBox = f.Panel1.Controls.OfType(Of TextBox).ToArray
                For i As Integer = 0 To arrValue.Length - 1
                    arrBox(i).Text = arrValue(i)
                Next
                f.btnOK.PerformClick()
            End Sub)
    End Sub
End Class
