' Stand-in for the ScbSoftware wizard control (a third-party library not to be had here): it shows
' one WizardPage at a time, with Back, Next, Finish and Cancel buttons.
Namespace ScbSoftware.Windows.Forms
    Public Class WizardPage
        Inherits Panel
    End Class

    Public Class AdvancedWizard
        Inherits Panel

        Public Event Finish As EventHandler
        Public Event Cancel As EventHandler

        Public ReadOnly Pages As New List(Of WizardPage)
        Public WithEvents btnBack As New Button With {.Text = "< Back"}
        Public WithEvents btnNext As New Button With {.Text = "Next >"}
        Public WithEvents btnFinish As New Button With {.Text = "Finish"}
        Public WithEvents btnCancel As New Button With {.Text = "Cancel"}
        Private mPageIndex As Integer

        Public Sub New()
            Dim btnPanel As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32, .FlowDirection = FlowDirection.RightToLeft}
            btnPanel.Controls.AddRange(New Control() {btnCancel, btnFinish, btnNext, btnBack})
            Controls.Add(btnPanel)
        End Sub

        Public Property PageIndex() As Integer
            Get
                Return mPageIndex
            End Get
            Set(ByVal Value As Integer)
                mPageIndex = Value
                For i As Integer = 0 To Pages.Count - 1
                    Pages(i).Dock = DockStyle.Fill
                    Pages(i).Visible = (i = Value)
                    If Pages(i).Parent Is Nothing Then Controls.Add(Pages(i))
                Next
                Pages(Value).BringToFront()
                btnBack.Enabled = Value > 0
                btnNext.Enabled = Value < Pages.Count - 1
            End Set
        End Property

        Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.Click
            PageIndex -= 1
        End Sub

        Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
            PageIndex += 1
        End Sub

        Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFinish.Click
            RaiseEvent Finish(Me, e)
        End Sub

        Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
            RaiseEvent Cancel(Me, e)
        End Sub
    End Class
End Namespace
