<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNew
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnFieldDown As System.Windows.Forms.Button
    Friend WithEvents btnFieldUp As System.Windows.Forms.Button
    Friend WithEvents btnFieldDel As System.Windows.Forms.Button
    Friend WithEvents livCreditCards As System.Windows.Forms.ListView
    Friend WithEvents btnFieldEdit As System.Windows.Forms.Button
    Friend WithEvents btnFieldAdd As System.Windows.Forms.Button
    Friend WithEvents livSoftware As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImgCboCusIcon As System.Windows.Forms.ImageCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents imgCboFolder As System.Windows.Forms.ImageCombo
    Friend WithEvents txtPWD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnPWDGenerator As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grpCusFolder As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents AdvancedWizard1 As ScbSoftware.Windows.Forms.AdvancedWizard
    Friend WithEvents WizardDatabaseName As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents WizardSelFolder As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkSoftware As System.Windows.Forms.CheckBox
    Friend WithEvents chkCreditCards As System.Windows.Forms.CheckBox
    Friend WithEvents txtPWD2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtCusFolderName As System.Windows.Forms.TextBox
    Friend WithEvents chkCustomizeFolder As System.Windows.Forms.CheckBox
    Friend WithEvents txtDatabaseName As System.Windows.Forms.TextBox
    Friend WithEvents WizardSetField As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents livCustomizeFolder As System.Windows.Forms.ListView

    Private Sub InitializeComponent()
        Me.AdvancedWizard1 = New ScbSoftware.Windows.Forms.AdvancedWizard
        Me.WizardDatabaseName = New ScbSoftware.Windows.Forms.WizardPage
        Me.WizardSelFolder = New ScbSoftware.Windows.Forms.WizardPage
        Me.WizardSetField = New ScbSoftware.Windows.Forms.WizardPage
        Me.Label1 = New Label
        Me.txtDatabaseName = New TextBox
        Me.Label2 = New Label
        Me.txtPWD1 = New TextBox
        Me.Label3 = New Label
        Me.txtPWD2 = New TextBox
        Me.btnPWDGenerator = New Button
        Me.Label4 = New Label
        Me.txtDescription = New TextBox
        Me.chkSoftware = New CheckBox
        Me.livSoftware = New ListView
        Me.chkCreditCards = New CheckBox
        Me.livCreditCards = New ListView
        Me.chkCustomizeFolder = New CheckBox
        Me.grpCusFolder = New GroupBox
        Me.Label5 = New Label
        Me.txtCusFolderName = New TextBox
        Me.Label6 = New Label
        Me.ImgCboCusIcon = New ImageCombo
        Me.livCustomizeFolder = New ListView
        Me.btnFieldAdd = New Button
        Me.btnFieldEdit = New Button
        Me.btnFieldDel = New Button
        Me.btnFieldUp = New Button
        Me.btnFieldDown = New Button
        '
        'WizardDatabaseName
        '
        Me.Label1.SetBounds(10, 15, 90, 20)
        Me.Label1.Text = "Name:"
        Me.txtDatabaseName.SetBounds(105, 12, 200, 20)
        Me.Label2.SetBounds(10, 45, 90, 20)
        Me.Label2.Text = "Password:"
        Me.txtPWD1.SetBounds(105, 42, 200, 20)
        Me.txtPWD1.UseSystemPasswordChar = True
        Me.Label3.SetBounds(10, 75, 90, 20)
        Me.Label3.Text = "Again:"
        Me.txtPWD2.SetBounds(105, 72, 200, 20)
        Me.txtPWD2.UseSystemPasswordChar = True
        Me.btnPWDGenerator.SetBounds(315, 42, 80, 23)
        Me.btnPWDGenerator.Text = "Generator..."
        Me.Label4.SetBounds(10, 105, 90, 20)
        Me.Label4.Text = "Description:"
        Me.txtDescription.Multiline = True
        Me.txtDescription.SetBounds(105, 102, 290, 80)
        Me.WizardDatabaseName.Controls.AddRange(New Control() {Me.Label1, Me.txtDatabaseName, Me.Label2, Me.txtPWD1, Me.Label3, Me.txtPWD2, Me.btnPWDGenerator, Me.Label4, Me.txtDescription})
        '
        'WizardSelFolder
        '
        Me.chkSoftware.SetBounds(10, 10, 190, 20)
        Me.chkSoftware.Text = "Software"
        Me.livSoftware.SetBounds(10, 32, 190, 100)
        Me.livSoftware.Items.AddRange(New ListViewItem() {New ListViewItem(New String() {"Product", "Text"}), New ListViewItem(New String() {"Version", "Text"}), New ListViewItem(New String() {"Serial number", "Text"}), New ListViewItem(New String() {"Bought", "Date"})})
        Me.chkCreditCards.SetBounds(210, 10, 190, 20)
        Me.chkCreditCards.Text = "Credit cards"
        Me.livCreditCards.SetBounds(210, 32, 190, 100)
        Me.livCreditCards.Items.AddRange(New ListViewItem() {New ListViewItem(New String() {"Card", "Text"}), New ListViewItem(New String() {"Number", "Text"}), New ListViewItem(New String() {"Valid until", "Date"}), New ListViewItem(New String() {"PIN", "Numeric"})})
        Me.chkCustomizeFolder.SetBounds(10, 140, 190, 20)
        Me.chkCustomizeFolder.Text = "Own folder"
        Me.grpCusFolder.SetBounds(10, 162, 390, 50)
        Me.grpCusFolder.Enabled = False
        Me.Label5.SetBounds(10, 22, 45, 20)
        Me.Label5.Text = "Name:"
        Me.txtCusFolderName.SetBounds(60, 19, 150, 20)
        Me.Label6.SetBounds(220, 22, 40, 20)
        Me.Label6.Text = "Icon:"
        Me.ImgCboCusIcon.SetBounds(265, 19, 115, 21)
        Me.ImgCboCusIcon.Items.AddRange(New Object() {"Folder", "Key", "Card"})
        Me.grpCusFolder.Controls.AddRange(New Control() {Me.Label5, Me.txtCusFolderName, Me.Label6, Me.ImgCboCusIcon})
        Me.WizardSelFolder.Controls.AddRange(New Control() {Me.chkSoftware, Me.livSoftware, Me.chkCreditCards, Me.livCreditCards, Me.chkCustomizeFolder, Me.grpCusFolder})
        '
        'WizardSetField
        '
        Me.livCustomizeFolder.SetBounds(10, 10, 290, 190)
        Me.btnFieldAdd.SetBounds(310, 10, 85, 23)
        Me.btnFieldAdd.Text = "Add..."
        Me.btnFieldEdit.SetBounds(310, 40, 85, 23)
        Me.btnFieldEdit.Text = "Edit..."
        Me.btnFieldDel.SetBounds(310, 70, 85, 23)
        Me.btnFieldDel.Text = "Delete"
        Me.btnFieldUp.SetBounds(310, 100, 85, 23)
        Me.btnFieldUp.Text = "Up"
        Me.btnFieldDown.SetBounds(310, 130, 85, 23)
        Me.btnFieldDown.Text = "Down"
        Me.WizardSetField.Controls.AddRange(New Control() {Me.livCustomizeFolder, Me.btnFieldAdd, Me.btnFieldEdit, Me.btnFieldDel, Me.btnFieldUp, Me.btnFieldDown})
        For Each liv As ListView In New ListView() {Me.livSoftware, Me.livCreditCards, Me.livCustomizeFolder}
            liv.View = View.Details
            liv.FullRowSelect = True
            liv.HideSelection = False
            liv.Columns.Add("Field", 110)
            liv.Columns.Add("Type", 70)
        Next
        '
        'AdvancedWizard1
        '
        Me.AdvancedWizard1.Dock = DockStyle.Fill
        Me.AdvancedWizard1.Pages.AddRange(New ScbSoftware.Windows.Forms.WizardPage() {Me.WizardDatabaseName, Me.WizardSelFolder, Me.WizardSetField})
        Me.ClientSize = New Size(410, 260)
        Me.Controls.Add(Me.AdvancedWizard1)
        Me.Text = "New database"
    End Sub
End Class
