Imports System.Drawing.Printing

Public Class PrintRecords

#Region " Class Attributes "

    '******** Must be adapted ********
    Private pageNum As Byte
    Private strText, strTitle As String

#End Region

#Region " Properties "

    ''' <summary>
    ''' These setters only take values before printing. The values cannot be read back through these
    ''' properties.
    ''' </summary>
    Public WriteOnly Property GetFolderName() As String
        Set(ByVal Value As String)
            Me.mFolderName = Value
        End Set
    End Property

    ''' <summary>
    ''' Typed Object, so the shape of the records is only checked at run time.
    ''' </summary>
    Public WriteOnly Property GetRecords() As Object
        Set(ByVal Value As Object)
            Me.mRecords = Value
        End Set
    End Property

    'Aus dem LV werden die Überschriften geholt.
    'Nicht verwendet.
    Public WriteOnly Property GetRecordTitle() As Object
        Set(ByVal Value As Object)
            Me.mRecordTitle = Value
        End Set
    End Property

    Public WriteOnly Property PrintPageNum() As Boolean
        Set(ByVal Value As Boolean)
            Me.mPrintPageNum = Value
        End Set
    End Property

    ''' <summary>
    ''' WithEvents, so assigning a new PrintDocument moves any Handles-bound handlers to it.
    ''' </summary>
    Public WithEvents pdoc As New PrintDocument

#End Region

#Region " Private Attributes "

    Private mFolderName As String
    Private mRecords As Object
    Private mRecordTitle As Object
    Private mPrintPageNum As Boolean

#End Region

End Class
