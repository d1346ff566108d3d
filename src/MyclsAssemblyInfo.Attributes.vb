Imports System.Reflection

Partial Public Class MyclsAssemblyInfo
    ' The positions that the properties read: 1 Title, 2 Description, 3 Company, 4 Copyright,
    ' 5 Product, 7 BuyNowLink.
    Private Shared ReadOnly arrAttributeType() As Type = {Nothing, GetType(AssemblyTitleAttribute), _
        GetType(AssemblyDescriptionAttribute), GetType(AssemblyCompanyAttribute), _
        GetType(AssemblyCopyrightAttribute), GetType(AssemblyProductAttribute), Nothing, GetType(BuyNowLinkAttribute)}

    Public Sub New(ByVal objType As Type)
        Me.myType = objType
    End Sub

    ' The assembly's attributes, each at the position of its type in arrAttributeType.
    Public Function GetCustomAttributes(ByVal inherit As Boolean) As Object()
        Dim arrResult(arrAttributeType.Length - 1) As Object
        For Each objAttribute As Object In Me.myType.Assembly.GetCustomAttributes(inherit)
            Dim iPos As Integer = Array.IndexOf(arrAttributeType, objAttribute.GetType)
            If iPos > 0 Then arrResult(iPos) = objAttribute
        Next
        Return arrResult
    End Function
End Class
