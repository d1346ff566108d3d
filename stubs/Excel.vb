' Stand-in for Excel's Application object (Excel is a host program, not to be had here). It keeps
' the cells it is given and saves them as plain text, a tab between cells, a line per row; a
' workbook saved with a password holds it on a first line.
Imports System.Runtime.InteropServices

Namespace Excel
    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Workbooks As New Workbooks

        Public WriteOnly Property Cells(ByVal Row As Integer, ByVal Column As Integer) As Object
            Set(ByVal Value As Object)
                ActiveWorkbook.Cells(New Point(Column, Row)) = Value
            End Set
        End Property

        Public ReadOnly Property ActiveWorkbook() As Workbook
            Get
                Return Workbooks.Last
            End Get
        End Property

        Public Sub Quit()
            Workbooks.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Inherits List(Of Workbook)

        Public Overloads Sub Add()
            MyBase.Add(New Workbook)
        End Sub
    End Class

    Public Class Workbook
        Friend ReadOnly Cells As New Dictionary(Of Point, Object)

        Public Sub SaveAs(ByVal Filename As String, Optional ByVal Password As String = "")
            Dim lines As New List(Of String)
            If Password <> "" Then lines.Add("Password" & vbTab & Password)
            Dim cols As Integer = Cells.Keys.Max(Function(p) p.X)
            For r As Integer = 1 To Cells.Keys.Max(Function(p) p.Y)
                Dim values(cols - 1) As Object
                For c As Integer = 1 To cols
                    Cells.TryGetValue(New Point(c, r), values(c - 1))
                Next
                lines.Add(String.Join(vbTab, values))
            Next
            IO.File.WriteAllLines(Filename, lines)
        End Sub
    End Class
End Namespace
