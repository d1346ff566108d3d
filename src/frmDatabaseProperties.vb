' Lets the user change the open database's name, description and password. Values come from and go
' back to objFrmMain.CurrentDatabase, which must be set before the form loads. On OK every check
' runs before anything is written, so a failed check leaves the database as it was.
Partial Class frmDatabaseProperties
    Public Shared objFrmMain As frmMain

    Private Sub frmDatabaseProperties_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        txtDatabaseName.Text = objFrmMain.CurrentDatabase.DatabaseName
        txtDescription.Lines = objFrmMain.CurrentDatabase.DatabaseDescription
    End Sub

    Private Sub chkChangePWD_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkChangePWD.CheckedChanged
        grpPWD.Enabled = chkChangePWD.Checked
    End Sub

    ' Saves the name and description, and the new password once the old one is given.
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Dim objValid As New ValidPWDAndName(txtPWD1, txtPWD2)
        With objFrmMain.CurrentDatabase
            ' The name is validated only when it differs from the current one, so an unchanged
            ' name passes without a check.
            If txtDatabaseName.Text <> .DatabaseName AndAlso Not objValid.IsValidName(txtDatabaseName) Then Return
            If chkChangePWD.Checked Then
                If txtOldPWD.Text <> objFrmMain.GetDatabasePW Then
                    objValid.ShowMessage(txtOldPWD, "The old password is wrong.")
                    Return
                End If
                ' This is reached only after the old password matched; a new password that fails
                ' validation changes nothing.
                If Not objValid.IsValidPWD Then Return
                .ChangeDatabasePWD = txtPWD1.Text
                objFrmMain.ChangeDatabasePWD = 1
            End If
            .DatabaseName = txtDatabaseName.Text
            .DatabaseDescription = txtDescription.Lines
            ' Save writes only when isChanged is set, and the two setters above always set it, so
            ' every OK rewrites the file.
            .Save()
        End With
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
