Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Resources
Imports System.Timers
Public Class ValidPWDAndName

#Region " Declarations "

    ''' <summary>
    ''' A Forms timer raises Tick on the UI thread, so handlers can touch the text boxes directly.
    ''' </summary>
    Private WithEvents mTimer As System.Windows.Forms.Timer

    Private objEditBalloon As BalloonTip.EditBalloon

    Private mTxtPWD1 As System.Windows.Forms.TextBox 'altes PWD
    Private mTxtPWD2 As System.Windows.Forms.TextBox 'neues PWD

#End Region

#Region " Win32 API "

    ''' <summary>
    ''' Win32 writes 256 bytes starting at the passed byte, so callers must pass element 0 of a
    ''' 256-byte array.
    ''' </summary>
    Private Declare Function GetKeyboardState Lib "user32" Alias "GetKeyboardState" (ByRef pbKeyState As Byte) As Integer
#End Region

End Class
