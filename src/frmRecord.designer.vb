<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecord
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

    Friend WithEvents imgCboRecord As System.Windows.Forms.ImageCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnPWDGenerator As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As CustomAutoScrollPanel.ScrollablePanel

    Private Sub InitializeComponent()
        Me.Label1 = New Label
        Me.imgCboRecord = New ImageCombo
        Me.Panel1 = New CustomAutoScrollPanel.ScrollablePanel
        Me.btnPWDGenerator = New Button
        Me.btnOK = New Button
        Me.btnCancel = New Button
        Me.Label1.SetBounds(10, 13, 60, 20)
        Me.Label1.Text = "Folder:"
        Me.imgCboRecord.SetBounds(75, 10, 250, 21)
        Me.Panel1.SetBounds(10, 40, 315, 200)
        Me.btnPWDGenerator.SetBounds(10, 250, 130, 23)
        Me.btnPWDGenerator.Text = "Password generator..."
        Me.btnOK.SetBounds(170, 250, 75, 23)
        Me.btnOK.Text = "OK"
        Me.btnCancel.SetBounds(250, 250, 75, 23)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.DialogResult = DialogResult.Cancel
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New Size(335, 285)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.imgCboRecord, Me.Panel1, Me.btnPWDGenerator, Me.btnOK, Me.btnCancel})
        Me.Text = "Record"
    End Sub
End Class
