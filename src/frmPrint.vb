Public Class frmPrint

    ''' <summary>
    ''' Shared, so every frmPrint instance uses one main-form reference.
    ''' </summary>
    Public Shared objFrmMain As frmMain
    Dim objPrintRecords As PrintRecords

End Class
