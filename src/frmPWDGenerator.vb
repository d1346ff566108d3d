Imports System.Text
Imports System.Security.Cryptography
Public Class frmPWDGenerator

#Region " Constants "

    ' The set of legal chars in the generated password.
    Const UCAZ As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    Const LCAZ As String = "abcdefghijklmnopqrstuvwxyz"
    Const S09 As String = "0123456789"
    Const Symbols As String = "~!@#$%^&*()_+|`-=\{}[]:;'<>?/,."

#End Region

#Region " Windows Form Designer generated code "



#End Region




    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click
        Dim strBase As New StringBuilder
        Dim sbRtn As StringBuilder

        ' Select the characters you want to include in the generated password.
        If chkAll.Checked = True Then
            strBase.Append(UCAZ)
            strBase.Append(LCAZ)
            strBase.Append(S09)
            chkSymbols.Checked = True
            strBase.Append(Symbols)
        Else
            If chkSymbols.Checked = True Then strBase.Append(Symbols) 'new added
            If chkUCAZ.Checked = True Then strBase.Append(UCAZ)
            If chkLCAZ.Checked = True Then strBase.Append(LCAZ)
            If chk09.Checked = True Then strBase.Append(S09)
        End If

        ' Custom characters are added on top of the chosen sets, so a repeated character is picked
        ' more often.
        If chkCustom.Checked = True Then
            strBase.Append(txtCustom.Text)
        End If

        ' An empty pool would make pwGen loop forever, since every byte is at least 0.
        If strBase.Length = 0 Then Exit Sub

        For intCount As Integer = 1 To nudCount.Value
            sbRtn = New StringBuilder
            For i As Integer = 1 To CInt(numLen.Value)
                sbRtn.Append(strBase.Chars(pwGen(strBase.Length)))
            Next

            ' Nodes.Add returns the new node's index; selecting it leaves the newest password
            ' ready for cmCopy.
            Dim key As Integer = tvPWD.Nodes.Add(New TreeNode(sbRtn.ToString))
            tvPWD.SelectedNode = tvPWD.Nodes(key)

        Next

        strBase = Nothing
        sbRtn = Nothing
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' This handles Click, not CheckedChanged, so setting chkAll.Checked in code leaves the enabled
    ''' state of the four boxes unchanged.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles chkAll.Click
        If chkAll.Checked = True Then
            chkUCAZ.Checked = True
            chkLCAZ.Checked = True
            chk09.Checked = True
            chkSymbols.Checked = True

            chkUCAZ.Enabled = False
            chkLCAZ.Enabled = False
            chk09.Enabled = False
            chkSymbols.Enabled = False
        Else
            chkUCAZ.Enabled = True
            chkLCAZ.Enabled = True
            chk09.Enabled = True
            chkSymbols.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Returns an index below tokens: bytes at or above tokens are redrawn, so each index is
    ''' equally likely. With all four sets (93 characters), bytes 93-255 are discarded, so each
    ''' character takes about 2.75 draws. Only 0-255 can come back, so characters past the 256th in
    ''' the pool are never picked.
    ''' </summary>
    Private Function pwGen(ByVal tokens As Integer) As Byte

        'RNGCryptoServiceProvider to generate cryptographically 
        'random sequence of values.
        Static objRng As New RNGCryptoServiceProvider()

        Dim bt(0) As Byte

        Dim num As Integer

        Do

            objRng.GetBytes(bt)

            num = CInt(bt(0))

        Loop While (num >= tokens)

        Return CByte(num)

    End Function

    Private Sub frmPWDGenerator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkAll.Checked = True
        chkSymbols.Checked = True
        chkUCAZ.Checked = True
        chkLCAZ.Checked = True
        chk09.Checked = True
    End Sub

    ''' <summary>
    ''' chkAll stays checked only while all four sets are checked; clearing any one clears it.
    ''' </summary>
    Private Sub chkSymbols_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSymbols.CheckedChanged
        If chkSymbols.Checked Then
            If chkUCAZ.Checked AndAlso chkLCAZ.Checked AndAlso chk09.Checked Then
                chkAll.Checked = True
            End If
        Else
            chkAll.Checked = False
        End If
    End Sub

    Private Sub chkUCAZ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUCAZ.CheckedChanged
        If chkUCAZ.Checked Then
            If chkSymbols.Checked AndAlso chkLCAZ.Checked AndAlso chk09.Checked Then
                chkAll.Checked = True
            End If
        Else
            chkAll.Checked = False
        End If
    End Sub

    Private Sub chkLCAZ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLCAZ.CheckedChanged
        If chkLCAZ.Checked Then
            If chkUCAZ.Checked AndAlso chkSymbols.Checked AndAlso chk09.Checked Then
                chkAll.Checked = True
            End If
        Else
            chkAll.Checked = False
        End If
    End Sub

    Private Sub chk09_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk09.CheckedChanged
        If chk09.Checked Then
            If chkUCAZ.Checked AndAlso chkLCAZ.Checked AndAlso chkSymbols.Checked Then
                chkAll.Checked = True
            End If
        Else
            chkAll.Checked = False
        End If
    End Sub

    Private Sub cmCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmCopy.Click
        If Not tvPWD.SelectedNode Is Nothing Then
            ' The copied text is the password followed by one space.
            Clipboard.SetDataObject(tvPWD.SelectedNode.Text & " ")
        End If
    End Sub

End Class
