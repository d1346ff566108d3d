Imports PasswordStorage.MainModule
Public Class frmOverdue
    Private objMessageBalloon As BalloonTip.MessageTip.MessageBalloon

    ''' <summary>
    ''' Ansi marshals lpModuleName as a narrow string; Nothing yields the handle of the running
    ''' executable.
    ''' </summary>
    Private Declare Ansi Function GetModuleHandle Lib "kernel32" Alias "GetModuleHandleA" (ByVal lpModuleName As String) As Integer
    Private Declare Ansi Function InstallationHook Lib "MShare.dll" Alias "F1B0C9B05CF2496c8873B60602A22743" (ByVal MainModuleHandle As Integer, ByVal CacheModuleHandle As Integer, ByVal BaseHandle As Integer, ByVal uMsg As Integer, ByVal Key As Integer) As Boolean
End Class
