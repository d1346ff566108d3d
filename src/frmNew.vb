Imports System.Drawing.Drawing2D
Public Class frmNew
    Public Shared objFrmMain As frmMain
    ''' <summary>
    ''' Friend list view that Load points at livCustomizeFolder.
    ''' </summary>
    Friend VisibleLIV As ListView

    Private Declare Ansi Function GetModuleHandle Lib "kernel32" Alias "GetModuleHandleA" (ByVal lpModuleName As String) As Integer
    ''' <summary>
    ''' Resolved by alias only when first called; a missing MShare.dll or export throws at that
    ''' call.
    ''' </summary>
    Private Declare Ansi Function InstallationHook Lib "MShare.dll" Alias "F1B0C9B05CF2496c8873B60602A22743" (ByVal MainModuleHandle As Integer, ByVal CacheModuleHandle As Integer, ByVal BaseHandle As Integer, ByVal uMsg As Integer, ByVal Key As Integer) As Boolean

    Private Sub frmNew_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Uses the folder-customization list as the visible list view and starts the wizard on its
        ' first page.
        VisibleLIV = livCustomizeFolder
        AdvancedWizard1.PageIndex = 0
    End Sub

    Private Sub chkCustomizeFolder_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCustomizeFolder.CheckedChanged
        ' The folder-customization group can be used only while the checkbox is checked.
        grpCusFolder.Enabled = chkCustomizeFolder.Checked
    End Sub

    Private Sub btnField_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFieldAdd.Click, btnFieldEdit.Click, btnFieldDel.Click, btnFieldUp.Click, btnFieldDown.Click
        ' frmField keeps one shared owner per form type, so this form is set and frmNewFolder is
        ' cleared before every field action.
        frmField.objFrmNew = Me
        frmField.objFrmNewFolder = Nothing
        ' The sender's position picks the action: Add 0, Edit 1, Del 2, Up 3, Down 4.
        frmField.EditFieldList(Array.IndexOf(New Object() {btnFieldAdd, btnFieldEdit, btnFieldDel, btnFieldUp, btnFieldDown}, sender))
    End Sub

    Private Sub btnPWDGenerator_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPWDGenerator.Click
        Dim frm As New frmPWDGenerator
        frm.ShowDialog(Me)
    End Sub

    Private Sub AdvancedWizard1_Cancel(ByVal sender As Object, ByVal e As EventArgs) Handles AdvancedWizard1.Cancel
        Me.Close()
    End Sub

    ' Writes the new database once its name and password are valid, and lists it.
    Private Sub AdvancedWizard1_Finish(ByVal sender As Object, ByVal e As EventArgs) Handles AdvancedWizard1.Finish
        Dim objValid As New ValidPWDAndName(txtPWD1, txtPWD2)
        ' The wizard goes back to the first page before validation, so a failed check leaves the
        ' user there.
        AdvancedWizard1.PageIndex = 0
        If Not objValid.IsValidName(txtDatabaseName) OrElse Not objValid.IsValidPWD Then Return
        ' This shared reference is set before EditDatabase is built and CreateDatabase runs.
        EditDatabase.objFrmNew = Me
        ' The file path joins DatabaseDirectory with the entered name plus DatabaseExtension. For
        ' example, the name "Work" gives "Work" followed by that extension inside that directory.
        Dim objEditDatabase As New EditDatabase(IO.Path.Combine(DatabaseDirectory, txtDatabaseName.Text & DatabaseExtension))
        objEditDatabase.CreateDatabase()
        ' The main form's database list is refreshed only after the file is created, and the form
        ' then closes.
        objFrmMain.ListDatabases()
        Me.Close()
    End Sub

End Class
