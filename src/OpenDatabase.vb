Public Class OpenDatabase

    Private arrDatabaseFile() As DatabaseFile

    ''' <summary>
    ''' Default property, so obj(name) works. An unknown name, where FindPos gives -1, returns an
    ''' empty string instead of throwing.
    ''' </summary>
    Default Public ReadOnly Property GetFileName(ByVal DatabaseName As String) As String
        Get
            Dim iResult As Integer = FindPos(DatabaseName)
            If iResult = -1 Then Return ""
            Return Me.arrDatabaseFile(iResult).FileName
        End Get
    End Property

    Private Structure DatabaseFile
        Dim FileName As String
        Dim DatabasePW As String
        Dim DatabaseName As String
        Dim LastModified As String
        Dim Description() As String
        ''' <summary>
        ''' Byte, so the range is 0 to 255.
        ''' </summary>
        Dim Index As Byte
    End Structure

End Class
