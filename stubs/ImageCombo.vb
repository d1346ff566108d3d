' Stand-in for the third-party ImageCombo control: a ComboBox whose items may show an image
' of its ImageList, the item's index naming the image.
Namespace System.Windows.Forms
    Public Class ImageCombo
        Inherits ComboBox

        Public Property ImageList As ImageList

        Public Sub New()
            DrawMode = DrawMode.OwnerDrawFixed
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index < 0 Then Return
            Dim x As Integer = e.Bounds.Left
            If ImageList IsNot Nothing AndAlso e.Index < ImageList.Images.Count Then
                ImageList.Draw(e.Graphics, x, e.Bounds.Top, e.Index)
                x += ImageList.ImageSize.Width
            End If
            TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, New Point(x, e.Bounds.Top), e.ForeColor)
        End Sub
    End Class
End Namespace
