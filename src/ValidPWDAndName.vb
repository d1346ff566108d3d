' Checks a new database's name and password as typed into text boxes. Each failure appears as a
' balloon tip at the offending box, and a timer hides it after four seconds. Both checks return
' False through ShowMessage, which shows the balloon and starts the timer; the first Tick stops
' the timer and hides the balloon. IsValidName builds a fresh OpenDatabase index on each call to
' reject names already in use. IsValidPWD needs both password boxes from the constructor.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Resources
Imports System.Timers
Public Class ValidPWDAndName

#Region " Declarations "

    Private WithEvents mTimer As System.Windows.Forms.Timer

    Private objEditBalloon As BalloonTip.EditBalloon

    Private mTxtPWD1 As System.Windows.Forms.TextBox 'altes PWD
    Private mTxtPWD2 As System.Windows.Forms.TextBox 'neues PWD

#End Region

#Region " Win32 API "

    Private Declare Function GetKeyboardState Lib "user32" Alias "GetKeyboardState" (ByRef pbKeyState As Byte) As Integer
#End Region

    Public Sub New(Optional ByVal txtPWD1 As TextBox = Nothing, Optional ByVal txtPWD2 As TextBox = Nothing)
        mTxtPWD1 = txtPWD1
        mTxtPWD2 = txtPWD2
        objEditBalloon = New BalloonTip.EditBalloon
        mTimer = New System.Windows.Forms.Timer
        mTimer.Interval = 4000
    End Sub

    ' A database's name must not be empty, nor another database's name already.
    Public Function IsValidName(ByVal txtName As TextBox) As Boolean
        ' Only the trimmed text must be non-empty, so a name of spaces is rejected. The untrimmed
        ' text is what gets searched for among existing names.
        If txtName.Text.Trim = "" Then Return ShowMessage(txtName, "Please enter a name.")
        If New OpenDatabase().FindPos(txtName.Text) <> -1 Then Return ShowMessage(txtName, "A database of this name exists already.")
        Return True
    End Function

    ' The password must not be empty, and typed the same twice.
    Public Function IsValidPWD() As Boolean
        ' The password is not trimmed, so a password of spaces passes this test.
        If mTxtPWD1.Text = "" Then Return ShowMessage(mTxtPWD1, "Please enter a password.")
        If mTxtPWD1.Text <> mTxtPWD2.Text Then Return ShowMessage(mTxtPWD2, "The two passwords differ.")
        Return True
    End Function

    ' Shows strMessage at ctl for a while, and gives False.
    Public Function ShowMessage(ByVal ctl As Control, ByVal strMessage As String) As Boolean
        objEditBalloon.Show(ctl, strMessage)
        mTimer.Start()
        Return False
    End Function

    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        mTimer.Stop()
        objEditBalloon.Hide()
    End Sub

End Class
