Imports System.Drawing.Drawing2D
Public Class frmNew
    Public Shared objFrmMain As frmMain
    Friend VisibleLIV As ListView

    Private Declare Ansi Function GetModuleHandle Lib "kernel32" Alias "GetModuleHandleA" (ByVal lpModuleName As String) As Integer
    ''' <summary>
    ''' Resolved by alias only when first called; a missing MShare.dll or export throws at that
    ''' call.
    ''' </summary>
    Private Declare Ansi Function InstallationHook Lib "MShare.dll" Alias "F1B0C9B05CF2496c8873B60602A22743" (ByVal MainModuleHandle As Integer, ByVal CacheModuleHandle As Integer, ByVal BaseHandle As Integer, ByVal uMsg As Integer, ByVal Key As Integer) As Boolean

End Class
