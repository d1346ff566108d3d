' Compares the two strings of a two-element array as text, as numbers or as dates, and writes -1,
' 0 or 1 to a ByRef result. All text comparisons go through CompareText. The number and date
' comparisons parse both strings first and let CompareParsed order any that fail to parse.
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace Global.Microsoft.VisualBasic

    ' Compares element 0 of a string array with element 1 and sets the result to -1, 0 or 1.
    Friend Module Compare

        Public Sub CompareStringArray(ByVal arrStrings() As String, ByVal blnFromLeftToDiff As Boolean, ByRef nResult As Integer, ByVal nCompareMethod As CompareMethod, ByVal oCulture As CultureInfo)
            ' The whole strings are compared as text, digits included, so "file10" comes before
            ' "file9".
            If blnFromLeftToDiff Then
                nResult = CompareText(arrStrings(0), arrStrings(1), nCompareMethod, oCulture)
                Return
            End If
            ' Runs of digits are compared by their value, the text between them as text.
            Dim arrX() As String = Regex.Split(arrStrings(0), "(\d+)")
            ' Because the pattern captures the digits, Regex.Split keeps them: even indices hold
            ' text and odd indices hold digit runs. Text is empty where a string starts or ends
            ' with digits, so "file10" gives {"file","10",""}.
            Dim arrY() As String = Regex.Split(arrStrings(1), "(\d+)")
            nResult = 0
            For i As Integer = 0 To Math.Min(arrX.Length, arrY.Length) - 1
                If i Mod 2 = 1 Then
                    ' For "file10" against "file9", 10 beats 9 and the result is 1. A run too long
                    ' for Decimal makes Decimal.Parse throw.
                    nResult = Decimal.Parse(arrX(i)).CompareTo(Decimal.Parse(arrY(i)))
                Else
                    nResult = CompareText(arrX(i), arrY(i), nCompareMethod, oCulture)
                End If
                If nResult <> 0 Then Exit For
            Next
            ' When every shared piece is equal, the string with fewer pieces comes first, so "a"
            ' ({"a"}) comes before "a1" ({"a","1",""}).
            If nResult = 0 Then nResult = arrX.Length.CompareTo(arrY.Length)
            nResult = Math.Sign(nResult)
        End Sub

        Public Sub CompareNumericStringArray(ByVal arrStrings() As String, ByVal nCompareMethod As CompareMethod, ByRef nResult As Integer)
            Dim dX, dY As Double
            nResult = CompareParsed(Double.TryParse(arrStrings(0), dX), Double.TryParse(arrStrings(1), dY), dX.CompareTo(dY))
        End Sub

        Public Sub CompareDateStringArray(ByVal arrStrings() As String, ByRef nResult As Integer)
            Dim dtX, dtY As Date
            nResult = CompareParsed(Date.TryParse(arrStrings(0), dtX), Date.TryParse(arrStrings(1), dtY), dtX.CompareTo(dtY))
        End Sub

        Private Function CompareText(ByVal strX As String, ByVal strY As String, ByVal nCompareMethod As CompareMethod, ByVal oCulture As CultureInfo) As Integer
            ' Binary is ordinal and case-sensitive, so "B" comes before "a". Any other method uses
            ' the culture's order and ignores case.
            If nCompareMethod = CompareMethod.Binary Then Return Math.Sign(String.CompareOrdinal(strX, strY))
            If oCulture Is Nothing Then oCulture = CultureInfo.CurrentCulture
            Return Math.Sign(oCulture.CompareInfo.Compare(strX, strY, CompareOptions.IgnoreCase))
        End Function

        ' A value that is no number or date comes before any that is.
        Private Function CompareParsed(ByVal blnX As Boolean, ByVal blnY As Boolean, ByVal nValueResult As Integer) As Integer
            If blnX AndAlso blnY Then Return Math.Sign(nValueResult)
            ' False sorts before True, and two failed parses count as equal.
            Return blnX.CompareTo(blnY)
        End Function

    End Module

End Namespace
