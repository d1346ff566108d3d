<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewFolder
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rbSubFolder As System.Windows.Forms.RadioButton
    Friend WithEvents btnFieldDown As System.Windows.Forms.Button
    Friend WithEvents btnFieldUp As System.Windows.Forms.Button
    Friend WithEvents btnFieldDel As System.Windows.Forms.Button
    Friend WithEvents btnFieldEdit As System.Windows.Forms.Button
    Friend WithEvents btnFieldAdd As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents livField As System.Windows.Forms.ListView
    Friend WithEvents rbRootFolder As System.Windows.Forms.RadioButton
    Friend WithEvents grbField As System.Windows.Forms.GroupBox
    Friend WithEvents grbFolderType As System.Windows.Forms.GroupBox
    Friend WithEvents imgCboFolder As System.Windows.Forms.ImageCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFolderName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.Label1 = New Label
        Me.txtFolderName = New TextBox
        Me.Label2 = New Label
        Me.imgCboFolder = New ImageCombo
        Me.grbFolderType = New GroupBox
        Me.rbRootFolder = New RadioButton
        Me.rbSubFolder = New RadioButton
        Me.grbField = New GroupBox
        Me.livField = New ListView
        Me.btnFieldAdd = New Button
        Me.btnFieldEdit = New Button
        Me.btnFieldDel = New Button
        Me.btnFieldUp = New Button
        Me.btnFieldDown = New Button
        Me.btnOK = New Button
        Me.btnCancel = New Button
        Me.Label1.SetBounds(10, 15, 50, 20)
        Me.Label1.Text = "Name:"
        Me.txtFolderName.SetBounds(65, 12, 150, 20)
        Me.Label2.SetBounds(225, 15, 40, 20)
        Me.Label2.Text = "Icon:"
        Me.imgCboFolder.SetBounds(270, 12, 125, 21)
        Me.imgCboFolder.Items.AddRange(New Object() {"Folder", "Key", "Card"})
        Me.grbFolderType.SetBounds(10, 40, 385, 45)
        Me.grbFolderType.Text = "Place"
        Me.rbRootFolder.SetBounds(10, 18, 150, 20)
        Me.rbRootFolder.Text = "At the root"
        Me.rbRootFolder.Checked = True
        Me.rbSubFolder.SetBounds(170, 18, 200, 20)
        Me.rbSubFolder.Text = "In the selected folder"
        Me.grbFolderType.Controls.AddRange(New Control() {Me.rbRootFolder, Me.rbSubFolder})
        Me.grbField.SetBounds(10, 90, 385, 180)
        Me.grbField.Text = "Fields"
        Me.livField.SetBounds(10, 20, 270, 150)
        Me.livField.View = View.Details
        Me.livField.FullRowSelect = True
        Me.livField.HideSelection = False
        Me.livField.Columns.Add("Field", 150)
        Me.livField.Columns.Add("Type", 80)
        Me.btnFieldAdd.SetBounds(290, 20, 85, 23)
        Me.btnFieldAdd.Text = "Add..."
        Me.btnFieldEdit.SetBounds(290, 50, 85, 23)
        Me.btnFieldEdit.Text = "Edit..."
        Me.btnFieldDel.SetBounds(290, 80, 85, 23)
        Me.btnFieldDel.Text = "Delete"
        Me.btnFieldUp.SetBounds(290, 110, 85, 23)
        Me.btnFieldUp.Text = "Up"
        Me.btnFieldDown.SetBounds(290, 140, 85, 23)
        Me.btnFieldDown.Text = "Down"
        Me.grbField.Controls.AddRange(New Control() {Me.livField, Me.btnFieldAdd, Me.btnFieldEdit, Me.btnFieldDel, Me.btnFieldUp, Me.btnFieldDown})
        Me.btnOK.SetBounds(240, 280, 75, 23)
        Me.btnOK.Text = "OK"
        Me.btnCancel.SetBounds(320, 280, 75, 23)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.DialogResult = DialogResult.Cancel
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New Size(405, 315)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.txtFolderName, Me.Label2, Me.imgCboFolder, Me.grbFolderType, Me.grbField, Me.btnOK, Me.btnCancel})
        Me.Text = "New folder"
    End Sub

End Class
