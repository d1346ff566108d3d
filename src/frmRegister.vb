''' <summary>
''' Holds two hover balloon fields for the registration form.
''' </summary>
Public Class frmRegister

    Private objHoverBalloon1 As BalloonTip.HoverBalloon
    Private objHoverBalloon2 As BalloonTip.HoverBalloon

End Class
