Partial Class frmDatabaseProperties
    ''' <summary>
    ''' Shared, so every instance uses one frmMain reference, which is Nothing until assigned.
    ''' </summary>
    Public Shared objFrmMain As frmMain
End Class
