Partial Class frmAbout
    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Private blnFadeout As Boolean

    ''' <summary>
    ''' Copies ainfo's details into the labels on load; registration text depends only on
    ''' IsRegistered.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Label1.Text = ainfo.Title
        lblVersion.Text = "Version " & ainfo.Version
        lblDescription.Text = ainfo.Description
        lblCompany.Text = ainfo.Company
        Label2.Text = ainfo.Copyright
        lblRegister.Text = If(IsRegistered, "Registered", "Not registered")
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' Set before starting Timer1, or each tick returns early without fading.
        blnFadeout = True
        Timer1.Start()
    End Sub

    ' Fades the form out, then closes it.
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If Not blnFadeout Then Return
        Me.Opacity -= 0.1
        ' Starting at opacity 1.0, ten 0.1 steps leave roughly zero; the 0.05 threshold tolerates
        ' rounding so Close still runs.
        If Me.Opacity <= 0.05 Then Me.Close()
    End Sub
End Class
