Partial Class frmAbout
    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Private blnFadeout As Boolean
End Class
