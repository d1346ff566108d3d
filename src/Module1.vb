Imports Microsoft.Win32
Imports System
Imports System.Reflection
''' <summary>
''' Module fields are shared process-wide. IsRegistered starts False until assigned.
''' </summary>
Module Module1
    Public ainfo As MyclsAssemblyInfo
    Public DatabaseDirectory As String 'Databases are always stored in ... (new!)
    Public Const strSplit As String = " !!!@@@@!!! "
    Public Const DatabaseExtension As String = ".psd"
    'Global Variable IsRegistered
    Public IsRegistered As Boolean

End Module
