Option Strict On
Public Class EditDatabase
    Public Shared objFrmNew As frmNew
    'Custom Data Types
    Private Structure DatabaseFile
        Public DatabasePW As String
        Public DatabaseName As String
        Public DatabaseDescription() As String
    End Structure
    Private Structure Field
        Public FieldName() As String
        Public FieldType() As Byte
        Public StyleName() As String
        Public LocationName() As String
        Public LVItem() As LVI
    End Structure
    Private Structure LVI
        Public LVItem() As ListViewItem
    End Structure
    'Class Local Variables
    Private arrFiled() As Field
    ''' <summary>
    ''' Copying this structure shares its arrays, so changing a DatabaseDescription element through
    ''' a copy also changes it here.
    ''' </summary>
    Private objDatabaseFile As DatabaseFile
    ''' <summary>
    ''' A Byte holds 0 to 255, so going past 255 throws OverflowException.
    ''' </summary>
    Private cusFieldIndex As Byte
    Public isChanged As Boolean
    Private objTreeNode As TreeNode
    Public WriteOnly Property ChangeDatabasePWD() As Object
        Set(ByVal Value As Object)

        End Set
    End Property
End Class
