Imports System.Reflection

<Assembly: AssemblyTitle("PasswordStorage")>
<Assembly: AssemblyDescription("Keeps passwords and other records in databases of folders, fields and records.")>
<Assembly: AssemblyCompany("PasswordStorage developers")>
<Assembly: AssemblyCopyright("Copyright (c) 2026 PasswordStorage developers")>
<Assembly: AssemblyProduct("PasswordStorage")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: BuyNowLink("http://localhost/buynow")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("PasswordStorage.Tests")>

' An assembly attribute carrying the link where the program is bought.
<AttributeUsage(AttributeTargets.Assembly)>
Public Class BuyNowLinkAttribute
    Inherits Attribute

    Public ReadOnly BuyNowLink As String

    Public Sub New(ByVal Link As String)
        BuyNowLink = Link
    End Sub
End Class
