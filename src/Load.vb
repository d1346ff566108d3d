Imports Microsoft.Win32
''' <summary>
''' Declares no members, so this module holds no state.
''' </summary>
Friend Module Load

End Module
