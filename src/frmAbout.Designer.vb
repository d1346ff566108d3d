<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents llHomePage As System.Windows.Forms.LinkLabel
    Friend WithEvents llEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblRegister As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New Label
        Me.lblVersion = New Label
        Me.lblDescription = New Label
        Me.lblCompany = New Label
        Me.Label2 = New Label
        Me.lblRegister = New Label
        Me.btnOK = New Button
        Me.Timer1 = New Timer(Me.components)
        Me.Label1.SetBounds(10, 10, 330, 20)
        Me.lblVersion.SetBounds(10, 35, 330, 20)
        Me.lblDescription.SetBounds(10, 60, 330, 40)
        Me.lblCompany.SetBounds(10, 105, 330, 20)
        Me.Label2.SetBounds(10, 130, 330, 20)
        Me.lblRegister.SetBounds(10, 155, 330, 20)
        Me.btnOK.SetBounds(265, 185, 75, 23)
        Me.btnOK.Text = "OK"
        Me.Timer1.Interval = 50
        Me.ClientSize = New Size(350, 220)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.lblVersion, Me.lblDescription, Me.lblCompany, Me.Label2, Me.lblRegister, Me.btnOK})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.Text = "About"
    End Sub
End Class
