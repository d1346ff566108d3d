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

    Private Sub InitializeComponent()
        Me.Label1 = New Label
        Me.txtFileName = New TextBox
        Me.GroupBox1 = New GroupBox
        Me.rbCSV = New RadioButton
        Me.rbExcel = New RadioButton
        Me.grpExpScope = New GroupBox
        Me.rbCurFolder = New RadioButton
        Me.rbSelRecord = New RadioButton
        Me.chkPWD = New CheckBox
        Me.grpPWD = New GroupBox
        Me.Label2 = New Label
        Me.txtPWD1 = New TextBox
        Me.Label3 = New Label
        Me.txtPWD2 = New TextBox
        Me.btnOK = New Button
        Me.btnCancel = New Button
        Me.Label1.SetBounds(10, 15, 60, 20)
        Me.Label1.Text = "File:"
        Me.txtFileName.SetBounds(75, 12, 285, 20)
        Me.GroupBox1.SetBounds(10, 40, 170, 75)
        Me.GroupBox1.Text = "Format"
        Me.rbCSV.SetBounds(10, 20, 150, 20)
        Me.rbCSV.Text = "CSV"
        Me.rbCSV.Checked = True
        Me.rbExcel.SetBounds(10, 45, 150, 20)
        Me.rbExcel.Text = "Excel"
        Me.GroupBox1.Controls.AddRange(New Control() {Me.rbCSV, Me.rbExcel})
        Me.grpExpScope.SetBounds(190, 40, 170, 75)
        Me.grpExpScope.Text = "Records"
        Me.rbCurFolder.SetBounds(10, 20, 150, 20)
        Me.rbCurFolder.Text = "The current folder"
        Me.rbCurFolder.Checked = True
        Me.rbSelRecord.SetBounds(10, 45, 150, 20)
        Me.rbSelRecord.Text = "The selected records"
        Me.grpExpScope.Controls.AddRange(New Control() {Me.rbCurFolder, Me.rbSelRecord})
        Me.chkPWD.SetBounds(10, 125, 200, 20)
        Me.chkPWD.Text = "Save with a password"
        Me.chkPWD.Enabled = False
        Me.grpPWD.SetBounds(10, 150, 350, 75)
        Me.grpPWD.Enabled = False
        Me.Label2.SetBounds(10, 22, 80, 20)
        Me.Label2.Text = "Password:"
        Me.txtPWD1.SetBounds(95, 19, 245, 20)
        Me.txtPWD1.UseSystemPasswordChar = True
        Me.Label3.SetBounds(10, 47, 80, 20)
        Me.Label3.Text = "Again:"
        Me.txtPWD2.SetBounds(95, 44, 245, 20)
        Me.txtPWD2.UseSystemPasswordChar = True
        Me.grpPWD.Controls.AddRange(New Control() {Me.Label2, Me.txtPWD1, Me.Label3, Me.txtPWD2})
        Me.btnOK.SetBounds(205, 235, 75, 23)
        Me.btnOK.Text = "OK"
        Me.btnCancel.SetBounds(285, 235, 75, 23)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.DialogResult = DialogResult.Cancel
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New Size(370, 270)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.txtFileName, Me.GroupBox1, Me.grpExpScope, Me.chkPWD, Me.grpPWD, Me.btnOK, Me.btnCancel})
        Me.Text = "Export records"
    End Sub
End Class
