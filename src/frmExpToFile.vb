Partial Class frmExpToFile
    Public Shared objFrmMain As frmMain
    Private xlApp As Excel.Application
    ''' <summary>
    ''' A Byte caps rows and columns at 255, and larger values throw OverflowException.
    ''' </summary>
    Private rowIndex As Byte
    Private colCount As Byte
End Class
