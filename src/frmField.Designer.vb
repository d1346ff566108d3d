<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmField
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cboFieldType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFieldName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.Label1 = New Label
        Me.txtFieldName = New TextBox
        Me.Label5 = New Label
        Me.cboFieldType = New ComboBox
        Me.btnOK = New Button
        Me.btnCancel = New Button
        Me.Label1.SetBounds(10, 15, 50, 20)
        Me.Label1.Text = "Name:"
        Me.txtFieldName.SetBounds(65, 12, 180, 20)
        Me.Label5.SetBounds(10, 45, 50, 20)
        Me.Label5.Text = "Type:"
        Me.cboFieldType.SetBounds(65, 42, 180, 21)
        Me.cboFieldType.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboFieldType.Items.AddRange([Enum].GetNames(GetType(enuListViewColumnType)))
        Me.btnOK.SetBounds(90, 75, 75, 23)
        Me.btnOK.Text = "OK"
        Me.btnCancel.SetBounds(170, 75, 75, 23)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.DialogResult = DialogResult.Cancel
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New Size(255, 110)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.txtFieldName, Me.Label5, Me.cboFieldType, Me.btnOK, Me.btnCancel})
        Me.Text = "Field"
    End Sub
End Class
