' Prints a folder's records through pdoc, one block of "title: value" lines per record. The caller
' sets the folder name, the records (rows of values), the field titles and the page-number flag,
' then prints pdoc. BeginPrint resets the page and record counters. Each PrintPage event resumes
' at mRecordIndex, draws records until the page is full, and sets HasMorePages while records
' remain. Records and titles are late-bound Objects, so their Length and indexing are resolved at
' run time.
Imports System.Drawing.Printing

Public Class PrintRecords

#Region " Class Attributes "

    '******** Must be adapted ********
    Private pageNum As Byte
    Private strText, strTitle As String

#End Region

#Region " Properties "

    Public WriteOnly Property GetFolderName() As String
        Set(ByVal Value As String)
            Me.mFolderName = Value
        End Set
    End Property

    Public WriteOnly Property GetRecords() As Object
        Set(ByVal Value As Object)
            Me.mRecords = Value
        End Set
    End Property

    'Aus dem LV werden die Überschriften geholt.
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

    Public WithEvents pdoc As New PrintDocument

#End Region

#Region " Private Attributes "

    Private mFolderName As String
    Private mRecords As Object
    Private mRecordTitle As Object
    Private mPrintPageNum As Boolean
    Private mRecordIndex As Integer

#End Region

#Region " Printing "

    Private Sub pdoc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles pdoc.BeginPrint
        pageNum = 0
        mRecordIndex = 0
    End Sub

    ' Draws the folder's name, then as many records, each value with its field name, as the page
    ' holds, and the page number at the foot if asked.
    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pdoc.PrintPage
        Dim objFont As New Font(FontFamily.GenericSansSerif, 10)
        ' Drawn in points; MarginBounds is in hundredths of an inch.
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' 0.72 converts hundredths of an inch to points at 72 per inch. Example: a margin width of
        ' 650 becomes 468 points.
        Dim rcPage As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        Dim y As Single = rcPage.Top
        pageNum += 1
        strTitle = mFolderName
        e.Graphics.DrawString(strTitle, New Font(objFont, FontStyle.Bold), Brushes.Black, rcPage.Left, y)
        ' Leaves two lines' height between the bold title and the first record.
        y += objFont.GetHeight(e.Graphics) * 2
        Dim yFirst As Single = y
        Do While mRecordIndex < mRecords.Length
            strText = ""
            For i As Integer = 0 To mRecordTitle.Length - 1
                ' Each record must hold at least as many values as there are titles, since every
                ' title index is also used on the record.
                strText &= mRecordTitle(i) & ": " & mRecords(mRecordIndex)(i) & vbCrLf
            Next
            Dim fHeight As Single = e.Graphics.MeasureString(strText, objFont).Height
            ' The y > yFirst test lets the first record on a page be drawn even when it is taller
            ' than the page, so each page advances mRecordIndex and printing always ends. Example:
            ' with the body starting at y = 100, a 900-point record is drawn anyway; the next
            ' record then waits for a new page.
            If y + fHeight > rcPage.Bottom AndAlso y > yFirst Then Exit Do
            e.Graphics.DrawString(strText, objFont, Brushes.Black, rcPage.Left, y)
            ' One blank line of the font's height separates consecutive records.
            y += fHeight + objFont.GetHeight(e.Graphics)
            mRecordIndex += 1
        Loop
        ' The number is drawn at rcPage.Bottom, that is, in the bottom margin below the area the
        ' records fill.
        If mPrintPageNum Then e.Graphics.DrawString("Page " & pageNum, objFont, Brushes.Black, rcPage.Left, rcPage.Bottom)
        e.HasMorePages = mRecordIndex < mRecords.Length
    End Sub

#End Region

End Class
