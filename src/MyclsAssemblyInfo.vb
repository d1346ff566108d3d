Partial Public Class MyclsAssemblyInfo
    ''' <summary>
    ''' Must be set before AsmName, AsmFQName, CodeBase or Version are read, or they throw
    ''' NullReferenceException.
    ''' </summary>
    Private myType As Type

    Public ReadOnly Property BuyNowLink() As String
        Get
            ' The element at index 7 must be a BuyNowLinkAttribute, or CType throws
            ' InvalidCastException.
            Return CType(Me.GetCustomAttributes(True)(7), BuyNowLinkAttribute).BuyNowLink
        End Get
    End Property

    Public ReadOnly Property AsmName() As String
        Get
            Return Me.myType.Assembly.GetName.Name
        End Get
    End Property

    Public ReadOnly Property AsmFQName() As String
        Get
            Return Me.myType.Assembly.GetName.FullName
        End Get
    End Property

    Public ReadOnly Property CodeBase() As String
        Get
            Return Me.myType.Assembly.GetName.CodeBase
        End Get
    End Property

    Public ReadOnly Property Copyright() As String
        Get
            ' Indexes 1 to 5 each map to one assembly attribute type, so moving an attribute
            ' changes which cast succeeds.
            Return CType(Me.GetCustomAttributes(Nothing)(4), System.Reflection.AssemblyCopyrightAttribute).Copyright
        End Get
    End Property

    Public ReadOnly Property Company() As String
        Get
            Return CType(Me.GetCustomAttributes(Nothing)(3), System.Reflection.AssemblyCompanyAttribute).Company
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return CType(Me.GetCustomAttributes(Nothing)(2), System.Reflection.AssemblyDescriptionAttribute).Description
        End Get
    End Property

    Public ReadOnly Property Product() As String
        Get
            Return CType(Me.GetCustomAttributes(Nothing)(5), System.Reflection.AssemblyProductAttribute).Product
        End Get
    End Property

    Public ReadOnly Property Title() As String
        Get
            Return CType(Me.GetCustomAttributes(Nothing)(1), System.Reflection.AssemblyTitleAttribute).Title
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            ' Gives the dotted form, for example 1.2.0.0.
            Return Me.myType.Assembly.GetName.Version.ToString
        End Get
    End Property
End Class
