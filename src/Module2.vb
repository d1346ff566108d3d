' Three classes nested in the module, each made solely of private fields. MyClsEncrypt holds
' integer and string fields and a string array. MyClsRegister holds a shared RegistryKey.
' MyClsExpired holds a shared RegistryKey plus two shared dates and a shared string.
Imports Microsoft.VisualBasic
Imports System
Imports System.Security.Cryptography
Imports Microsoft.Win32
Module Module2

    Public Class MyClsEncrypt

#Region "Class Attributes"

        Private LCW, LS2E, LAM, MP As Integer
        Private Matrix, mov1, mov2, CodeWord, CWL As String
        Private EncryptedString, EncryptedLetter As String
        Private strCryptMatrix() As String

#End Region

    End Class


#Region "Register"
    Public Class MyClsRegister

#Region "Class Attributes"

        Private Shared ObjRK As Microsoft.Win32.RegistryKey

#End Region

    End Class
#End Region

#Region "Expired"
    Public Class MyClsExpired

#Region "Class Attributes"

        Private Shared startDay, nowDay As Date
        Private Shared strDays As String
        Private Shared objRK As Microsoft.Win32.RegistryKey

#End Region

    End Class
#End Region

End Module
