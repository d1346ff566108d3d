<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnPageSetup As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rbCurFolder As System.Windows.Forms.RadioButton
    Friend WithEvents rbSelRecord As System.Windows.Forms.RadioButton
    Friend WithEvents chkPrintPageNum As System.Windows.Forms.CheckBox

    Private Sub InitializeComponent()
        Me.GroupBox1 = New GroupBox
        Me.rbCurFolder = New RadioButton
        Me.rbSelRecord = New RadioButton
        Me.chkPrintPageNum = New CheckBox
        Me.btnPageSetup = New Button
        Me.btnPreview = New Button
        Me.btnPrint = New Button
        Me.btnCancel = New Button
        Me.GroupBox1.SetBounds(10, 10, 200, 75)
        Me.GroupBox1.Text = "Print"
        Me.rbCurFolder.SetBounds(10, 20, 180, 20)
        Me.rbCurFolder.Text = "The current folder"
        Me.rbCurFolder.Checked = True
        Me.rbSelRecord.SetBounds(10, 45, 180, 20)
        Me.rbSelRecord.Text = "The selected records"
        Me.GroupBox1.Controls.AddRange(New Control() {Me.rbCurFolder, Me.rbSelRecord})
        Me.chkPrintPageNum.SetBounds(10, 95, 200, 20)
        Me.chkPrintPageNum.Text = "Page numbers"
        Me.btnPageSetup.SetBounds(220, 10, 85, 23)
        Me.btnPageSetup.Text = "Page setup..."
        Me.btnPreview.SetBounds(220, 40, 85, 23)
        Me.btnPreview.Text = "Preview..."
        Me.btnPrint.SetBounds(220, 70, 85, 23)
        Me.btnPrint.Text = "Print..."
        Me.btnCancel.SetBounds(220, 100, 85, 23)
        Me.btnCancel.Text = "Close"
        Me.btnCancel.DialogResult = DialogResult.Cancel
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New Size(315, 130)
        Me.Controls.AddRange(New Control() {Me.GroupBox1, Me.chkPrintPageNum, Me.btnPageSetup, Me.btnPreview, Me.btnPrint, Me.btnCancel})
        Me.Text = "Print records"
    End Sub

End Class
