Public Class frmRecord
    ''' <summary>
    ''' Shared, so every frmRecord instance uses one main-form reference.
    ''' </summary>
    Public Shared objFrmMain As frmMain
End Class
