''' <summary>
''' Builds an in-memory index of the database files in DatabaseDirectory and answers lookups by
''' database name. The constructor lists every file with DatabaseExtension, sorts the paths, and
''' splits each file's first line on strSplit into name, password and description parts, also
''' keeping the file's last write time as text. Every lookup goes through FindPos, which returns the
''' first exact name match. The default indexer gives "" for an unknown name, while DatabasePW,
''' Description and LastModified index with -1 and throw. Files are read once, so a new instance is
''' needed to see later changes.
''' </summary>
Public Class OpenDatabase

    Private arrDatabaseFile() As DatabaseFile

    ' Reads the first line of every database file in DatabaseDirectory: name, password and
    ' description, joined by strSplit.
    Public Sub New()
        Dim arrFileName() As String = IO.Directory.GetFiles(DatabaseDirectory, "*" & DatabaseExtension)
        Array.Sort(arrFileName)
        ReDim arrDatabaseFile(arrFileName.Length - 1)
        For i As Integer = 0 To arrFileName.Length - 1
            ' ReadLines(...).First throws for an empty file. A first line without strSplit splits
            ' into a single element, so arrValue(1) throws.
            Dim arrValue() As String = Split(IO.File.ReadLines(arrFileName(i)).First, strSplit)
            With arrDatabaseFile(i)
                .FileName = arrFileName(i)
                .DatabaseName = arrValue(0)
                .DatabasePW = arrValue(1)
                .Description = arrValue.Skip(2).ToArray
                .LastModified = IO.File.GetLastWriteTime(arrFileName(i)).ToString
                .Index = i
            End With
        Next
    End Sub

    Public ReadOnly Property DatabaseNames() As String()
        Get
            Return arrDatabaseFile.Select(Function(f) f.DatabaseName).ToArray
        End Get
    End Property

    Public ReadOnly Property DatabasePW(ByVal DatabaseName As String) As String
        Get
            Return Me.arrDatabaseFile(FindPos(DatabaseName)).DatabasePW
        End Get
    End Property

    Public ReadOnly Property Description(ByVal DatabaseName As String) As String()
        Get
            Return Me.arrDatabaseFile(FindPos(DatabaseName)).Description
        End Get
    End Property

    Public ReadOnly Property LastModified(ByVal DatabaseName As String) As String
        Get
            Return Me.arrDatabaseFile(FindPos(DatabaseName)).LastModified
        End Get
    End Property

    ' The position of the database of that name, or -1.
    Public Function FindPos(ByVal DatabaseName As String) As Integer
        Return Array.FindIndex(arrDatabaseFile, Function(f) f.DatabaseName = DatabaseName)
    End Function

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
        Dim Index As Byte
    End Structure

End Class
