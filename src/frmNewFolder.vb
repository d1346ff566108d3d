Imports System.Drawing.Drawing2D
Public Class frmNewFolder
    ''' <summary>
    ''' Shared field: one frmMain reference serves every frmNewFolder instance, so assigning it
    ''' affects all.
    ''' </summary>
    Public Shared objFrmMain As frmMain

    Private Declare Ansi Function GetModuleHandle Lib "kernel32" Alias "GetModuleHandleA" (ByVal lpModuleName As String) As Integer
    Private Declare Ansi Function InstallationHook Lib "MShare.dll" Alias "F1B0C9B05CF2496c8873B60602A22743" (ByVal MainModuleHandle As Integer, ByVal CacheModuleHandle As Integer, ByVal BaseHandle As Integer, ByVal uMsg As Integer, ByVal Key As Integer) As Boolean

    Private Sub frmNewFolder_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Selects the first icon by default. Its index becomes the folder's icon value in
        ' btnOK_Click.
        imgCboFolder.SelectedIndex = 0
        ' The subfolder option is allowed only when a folder node is selected in the main tree,
        ' because btnOK_Click reads SelectedNode.FullPath when it is checked.
        rbSubFolder.Enabled = objFrmMain.tvFolder.SelectedNode IsNot Nothing
    End Sub

    Private Sub btnField_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFieldAdd.Click, btnFieldEdit.Click, btnFieldDel.Click, btnFieldUp.Click, btnFieldDown.Click
        ' This is the reverse of frmNew: this form becomes frmField's owner and the frmNew owner
        ' is cleared.
        frmField.objFrmNew = Nothing
        frmField.objFrmNewFolder = Me
        frmField.EditFieldList(Array.IndexOf(New Object() {btnFieldAdd, btnFieldEdit, btnFieldDel, btnFieldUp, btnFieldDown}, sender))
    End Sub

    ' Adds the folder, at the root or under the selected folder, to the open database and saves it.
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' A name of spaces only is rejected, but a valid name is used untrimmed.
        If txtFolderName.Text.Trim = "" Then
            Call New ValidPWDAndName().ShowMessage(txtFolderName, "Please enter a folder name.")
            Return
        End If
        Dim strLocation As String = txtFolderName.Text
        ' A subfolder is located by the selected node's path. For example, FullPath "Bank\Cards"
        ' and name "Visa" give "Bank\Cards\Visa".
        If rbSubFolder.Checked Then strLocation = objFrmMain.tvFolder.SelectedNode.FullPath & "\" & strLocation
        With objFrmMain.CurrentDatabase
            ' The icon index is passed as text, so index 2 becomes "2", together with the fields
            ' in livField.
            .AddFolder(strLocation, CStr(imgCboFolder.SelectedIndex), livField)
            .Save()
            ' After saving, the folder tree is refilled so that the new folder shows up.
            .FillFolder(objFrmMain.tvFolder)
        End With
        ' Setting DialogResult closes the dialog when it is shown modally and reports OK to the
        ' caller.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
