<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatabaseProperties
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDatabaseName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grpPWD As System.Windows.Forms.GroupBox
    Friend WithEvents txtPWD2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPWD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkChangePWD As System.Windows.Forms.CheckBox
    Friend WithEvents txtOldPWD As System.Windows.Forms.TextBox

    Private Sub InitializeComponent()
        Me.Label1 = New Label
        Me.txtDatabaseName = New TextBox
        Me.Label6 = New Label
        Me.txtDescription = New TextBox
        Me.chkChangePWD = New CheckBox
        Me.grpPWD = New GroupBox
        Me.Label4 = New Label
        Me.txtOldPWD = New TextBox
        Me.Label2 = New Label
        Me.txtPWD1 = New TextBox
        Me.Label3 = New Label
        Me.txtPWD2 = New TextBox
        Me.btnOK = New Button
        Me.btnCancel = New Button
        Me.Label1.SetBounds(10, 15, 80, 20)
        Me.Label1.Text = "Name:"
        Me.txtDatabaseName.SetBounds(95, 12, 250, 20)
        Me.Label6.SetBounds(10, 45, 80, 20)
        Me.Label6.Text = "Description:"
        Me.txtDescription.Multiline = True
        Me.txtDescription.SetBounds(95, 42, 250, 60)
        Me.chkChangePWD.SetBounds(10, 110, 200, 20)
        Me.chkChangePWD.Text = "Change the password"
        Me.grpPWD.SetBounds(10, 135, 335, 100)
        Me.grpPWD.Enabled = False
        Me.Label4.SetBounds(10, 22, 80, 20)
        Me.Label4.Text = "Old:"
        Me.txtOldPWD.SetBounds(95, 19, 230, 20)
        Me.Label2.SetBounds(10, 47, 80, 20)
        Me.Label2.Text = "New:"
        Me.txtPWD1.SetBounds(95, 44, 230, 20)
        Me.Label3.SetBounds(10, 72, 80, 20)
        Me.Label3.Text = "Again:"
        Me.txtPWD2.SetBounds(95, 69, 230, 20)
        For Each txt As TextBox In New TextBox() {Me.txtOldPWD, Me.txtPWD1, Me.txtPWD2}
            txt.UseSystemPasswordChar = True
        Next
        Me.grpPWD.Controls.AddRange(New Control() {Me.Label4, Me.txtOldPWD, Me.Label2, Me.txtPWD1, Me.Label3, Me.txtPWD2})
        Me.btnOK.SetBounds(190, 245, 75, 23)
        Me.btnOK.Text = "OK"
        Me.btnCancel.SetBounds(270, 245, 75, 23)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.DialogResult = DialogResult.Cancel
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New Size(355, 280)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.txtDatabaseName, Me.Label6, Me.txtDescription, Me.chkChangePWD, Me.grpPWD, Me.btnOK, Me.btnCancel})
        Me.Text = "Database properties"
    End Sub
End Class
