Public Class frmPWD
    ''' <summary>
    ''' Shared, so every frmPWD instance uses one main-form reference.
    ''' </summary>
    Public Shared objFrmMain As frmMain
End Class
