Public Class frmPWD
    ''' <summary>
    ''' Shared, so every frmPWD instance uses one main-form reference.
    ''' </summary>
    Public Shared objFrmMain As frmMain

    ' The chosen database's password opens it; a wrong one shows lblTip for a while.
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If txtPWD.Text = objFrmMain.GetDatabasePW Then
            Me.DialogResult = DialogResult.OK
        Else
            lblTip.Visible = True
            Timer1.Start()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        lblTip.Visible = False
    End Sub
End Class
