' Stand-in for the BalloonTip library (a third-party library not to be had here): EditBalloon
' shows a message in a balloon at a control; the other balloons are declared only.
Namespace BalloonTip
    Public Class EditBalloon
        Private ReadOnly objToolTip As New ToolTip With {.IsBalloon = True}
        Private mControl As Control

        Public Sub Show(ByVal ctl As Control, ByVal strText As String)
            Hide()
            mControl = ctl
            objToolTip.Show(strText, ctl, 0, ctl.Height)
        End Sub

        Public Sub Hide()
            If mControl IsNot Nothing Then objToolTip.Hide(mControl)
        End Sub
    End Class

    Public Class HoverBalloon
    End Class

    Namespace MessageTip
        Public Class MessageBalloon
        End Class
    End Namespace
End Namespace
