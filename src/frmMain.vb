Imports DevComponents.DotNetBar
Imports DevComponents.Tree

Partial Public Class frmMain

#Region "-- Variable --"

    'Khai bao bien
    Dim objEditDatabase() As EditDatabase
    Dim objOpenDatabase As OpenDatabase
    Dim objPrintRecords As PrintRecords
    Dim currTVDIndex As Short
    Private blnLoad As Boolean
    Private strOriginalPW As String
    ''' <summary>
    ''' Shared, so one value serves every frmMain instance; setting ChangeDatabasePWD on any form
    ''' changes it for all.
    ''' </summary>
    Private Shared isExitChangeDatabasePW As Integer

#End Region

#Region "-- LoadDLL --"

    Private Declare Function GetModuleHandleA Lib "KERNEL32" (ByVal lpModuleName As String) As Integer
    Private Declare Function InstallAntiDebug Lib "MShare.dll" Alias "F1B0C9B05CF2496c8873B60602A22743" _
            (ByVal arg1 As Integer, ByVal arg2 As Integer, _
             ByVal arg3 As Integer, ByVal arg4 As Integer, _
             ByVal arg5 As Integer) As Boolean


#End Region

#Region "-- Code Form --"

#Region "Form"

    Friend ReadOnly Property GetDatabasePW() As String
        Get
            Return strOriginalPW
        End Get
    End Property

    ''' <summary>
    ''' Untyped, so value arrives as Object and is converted to Integer on assignment; a value that
    ''' cannot convert throws InvalidCastException.
    ''' </summary>
    Friend WriteOnly Property ChangeDatabasePWD()
        Set(ByVal value)
            isExitChangeDatabasePW = value
        End Set
    End Property

#End Region

#End Region

End Class
