Partial Class frmField
    ''' <summary>
    ''' Shared, so all frmField instances see the same two form references.
    ''' </summary>
    Public Shared objFrmNew As frmNew
    Public Shared objFrmNewFolder As frmNewFolder
End Class
