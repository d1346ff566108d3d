' Stand-in for the third-party ImageCombo control: a ComboBox of fixed items. Its item images are
' not to be had here, so none is shown.
Namespace System.Windows.Forms
    Public Class ImageCombo
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub
    End Class
End Namespace
