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

End Class
