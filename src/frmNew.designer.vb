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
End Class
