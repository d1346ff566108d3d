<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPWD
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

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtPWD As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTip As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New Label
        Me.txtPWD = New TextBox
        Me.lblTip = New Label
        Me.btnOK = New Button
        Me.btnCancel = New Button
        Me.Timer1 = New Timer(Me.components)
        Me.Label1.SetBounds(10, 15, 80, 20)
        Me.Label1.Text = "Password:"
        Me.txtPWD.SetBounds(95, 12, 180, 20)
        Me.txtPWD.UseSystemPasswordChar = True
        Me.lblTip.SetBounds(10, 40, 265, 20)
        Me.lblTip.Text = "The password is wrong."
        Me.lblTip.Visible = False
        Me.btnOK.SetBounds(115, 65, 75, 23)
        Me.btnOK.Text = "OK"
        Me.btnCancel.SetBounds(200, 65, 75, 23)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.DialogResult = DialogResult.Cancel
        Me.Timer1.Interval = 3000
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New Size(290, 100)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.txtPWD, Me.lblTip, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.Text = "Password"
    End Sub

End Class
