<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExpToFile
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbExcel As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents grpExpScope As System.Windows.Forms.GroupBox
    Friend WithEvents rbCurFolder As System.Windows.Forms.RadioButton
    Friend WithEvents rbSelRecord As System.Windows.Forms.RadioButton
    Friend WithEvents chkPWD As System.Windows.Forms.CheckBox
    Friend WithEvents grpPWD As System.Windows.Forms.GroupBox
    Friend WithEvents txtPWD2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPWD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbCSV As System.Windows.Forms.RadioButton
End Class
