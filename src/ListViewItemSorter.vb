' Orders ListViewItems by the text of one subitem column, for use as a list view's item sorter.
' Callers set Column, ColumnType and the other options, and the list view then calls Compare for
' pairs of items. Compare puts both subitem texts into a two-element array and hands it to a
' comparison routine chosen by the column type. It then flips the sign when the order is
' Descending. ColumnType must be set before any sort: its default value is 0, which matches no
' member, so Compare throws.
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Friend Module ListViewItemSorter

#Region " Enumerations "

    ''' <summary>
    ''' Selects which comparison routine Compare uses. The members start at 1, so a sorter whose
    ''' ColumnType was never set falls into Case Else.
    ''' </summary>
    Public Enum enuListViewColumnType
        Text = 1
        Numeric = 2
        [Date] = 3
    End Enum

    ''' <summary>
    ''' Names the sign convention an IComparer result follows: negative when the first item sorts
    ''' before the second, zero when they tie, positive when it sorts after.
    ''' </summary>
    Public Enum enuCompareResult
        FirstIsSmallerThanSecond = -1
        FirstIsEqualToSecond = 0
        FirstIsBiggerThanSecond = 1
    End Enum

#End Region

#Region " IComparer Implementation "

    ''' <summary>
    ''' Implements the non-generic IComparer, the interface the ListView.ListViewItemSorter property
    ''' takes.
    ''' </summary>
    Public Class clsListViewItemSorter : Implements IComparer

#Region " Class Attributes "

        '******** Must be adapted ********
        Private Const m_sClassName As String = "clsListViewItemSorter"
        '*********************************

#End Region

#Region " Class Constructors "

        ''' <summary>
        ''' All fields keep their defaults here: Column 0, ColumnType 0, CompareMethod Binary,
        ''' SortOrder 0 (None), and no culture object.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Properties "

        '========================================================
        'Property     : Column
        'Purpose      : Sortieren erfolgt nach dieser Spalte
        '========================================================
        Public Overridable Property Column() As Integer
            Get
                Return Me.m_nColumn
            End Get
            Set(ByVal NewValue As Integer)
                Me.m_nColumn = NewValue
            End Set
        End Property

        '========================================================
        'Property     : ColumnType
        'Purpose      : ListView Column Type
        '========================================================
        Public Overridable Property ColumnType() As enuListViewColumnType
            Get
                Return Me.m_nColumnType
            End Get
            Set(ByVal NewValue As enuListViewColumnType)
                Me.m_nColumnType = NewValue
            End Set
        End Property
        '========================================================
        'Property     : CompareMethod
        'Purpose      : Zeichensatzreihenfolge je nach Sprache und OS,
        '                verwendeter Zeichensatz
        '========================================================
        Public Overridable Property CompareMethod() As CompareMethod
            Get
                Return Me.m_nCompareMethod
            End Get
            Set(ByVal NewValue As CompareMethod)
                Me.m_nCompareMethod = NewValue
            End Set
        End Property

        '========================================================
        'Property     : CompareFromLeftToDiff
        'Purpose      : Sortieren nach der ersten unterschiedlichen 
        '                Ziffer von links
        '                13
        '                131
        '                14
        '                15
        '========================================================
        Public Overridable Property CompareFromLeftToDiff() As Boolean
            Get
                Return Me.m_bCompareFromLeftToDiff
            End Get
            Set(ByVal NewValue As Boolean)
                Me.m_bCompareFromLeftToDiff = NewValue
            End Set
        End Property

        '========================================================
        'Property     : SortOrder
        'Purpose      : Aufsteigend / Absteigend sortieren
        '========================================================
        Public Overridable Property SortOrder() As System.Windows.Forms.SortOrder
            Get
                Return Me.m_nSortOrder
            End Get
            Set(ByVal NewValue As System.Windows.Forms.SortOrder)
                Me.m_nSortOrder = NewValue
            End Set
        End Property

        '========================================================
        'Property     : CultureInfoName
        'Purpose      : CultureInfo für die Sortierung eines Strings
        '========================================================
        Public Overridable Property CultureInfoName() As String
            Get
                Return Me.m_oCulture.Name
            End Get
            Set(ByVal NewValue As String)
                ' Constructing the CultureInfo throws for a name it does not recognise. The stored
                ' culture is passed only to the text comparison.
                Me.m_oCulture = New System.Globalization.CultureInfo(NewValue)
            End Set
        End Property

#End Region

#Region " IComparer Implementation "

        '========================================================
        'Procedure    : Compare
        'Purpose      : IComparer interface implementation
        '========================================================
        Private Function Compare(ByVal oX As Object, ByVal oY As Object) As Integer Implements IComparer.Compare
            Dim nResult As Integer
            ' The texts go in with oX first and oY second. SubItems(m_nColumn) throws
            ' ArgumentOutOfRangeException when an item has fewer than Column + 1 subitems.
            Dim arrStringsToSort() As String

            'Teil Strings anhand den Positionen in lstv1 
            'vergleichen und Resultat zurückgeben
            arrStringsToSort = New String() {CType(oX, ListViewItem).SubItems(Me.m_nColumn).Text, _
            CType(oY, ListViewItem).SubItems(Me.m_nColumn).Text}
            ' Each routine is given nResult as an argument, and whatever nResult holds afterwards
            ' is what Compare works with. CompareFromLeftToDiff and the culture reach only the
            ' Text routine.
            Select Case Me.m_nColumnType
                Case enuListViewColumnType.Text
                    Microsoft.VisualBasic.Compare.CompareStringArray(arrStringsToSort, Me.m_bCompareFromLeftToDiff, nResult, Me.m_nCompareMethod, Me.m_oCulture)
                Case enuListViewColumnType.Numeric
                    Microsoft.VisualBasic.Compare.CompareNumericStringArray(arrStringsToSort, Me.m_nCompareMethod, nResult)
                Case enuListViewColumnType.Date
                    ' Dates are compared with neither the compare method nor the culture passed
                    ' along.
                    Microsoft.VisualBasic.Compare.CompareDateStringArray(arrStringsToSort, nResult)
                Case Else
                    ' Reached when ColumnType is still 0 or holds a value outside the enumeration.
                    Throw New Exception(m_sClassName & "Compare -> Error: ColumnType must be set first.")
            End Select
            ' Only Descending reverses the result; Ascending and None both keep it. Example: if
            ' the routine yields -1 for "a" against "b", Descending returns 1, so "b" sorts first.
            If Me.m_nSortOrder = System.Windows.Forms.SortOrder.Descending Then nResult = -nResult
            Return nResult
        End Function

#End Region

#Region " Class Attributes "

        ''' <summary>
        ''' Index into SubItems. Index 0 is the item's own text.
        ''' </summary>
        Protected m_nColumn As Integer
        Protected m_nColumnType As enuListViewColumnType
        Protected m_nCompareMethod As Microsoft.VisualBasic.CompareMethod
        Protected m_bCompareFromLeftToDiff As Boolean
        ''' <summary>
        ''' Held as an Integer. The SortOrder property converts to and from the enumeration, and
        ''' Compare tests the value against Descending.
        ''' </summary>
        Protected m_nSortOrder As Integer
        Protected m_oCulture As System.Globalization.CultureInfo

#End Region

    End Class


#End Region

End Module
