' Builds random passwords from a character pool that the user picks with check boxes and optional
' custom text, and lists them in a tree view for copying. cmdGenerate_Click joins the chosen sets
' into one pool. It then fills each password one character at a time, using indexes from pwGen,
' which draws bytes from a cryptographic generator. The four set boxes and the All box update each
' other through their event handlers, so All is cleared whenever any set is unchecked.
Imports System.Text
Imports System.Security.Cryptography
Public Class frmPWDGenerator

#Region " Constants "

    ' The set of legal chars in the generated password.
    Const UCAZ As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    Const LCAZ As String = "abcdefghijklmnopqrstuvwxyz"
    Const S09 As String = "0123456789"
    ''' <summary>
    ''' There are 31 symbols, so with all four sets the pool holds 26 + 26 + 10 + 31 = 93
    ''' characters.
    ''' </summary>
    Const Symbols As String = "~!@#$%^&*()_+|`-=\{}[]:;'<>?/,."

#End Region

#Region " Windows Form Designer generated code "

    Private Sub InitializeComponent()
        Me.grpOptions = New GroupBox
        Me.chkAll = New CheckBox
        Me.chkUCAZ = New CheckBox
        Me.chkLCAZ = New CheckBox
        Me.chk09 = New CheckBox
        Me.chkSymbols = New CheckBox
        Me.chkCustom = New CheckBox
        Me.txtCustom = New TextBox
        Me.lblLen = New Label
        Me.numLen = New NumericUpDown
        Me.Label1 = New Label
        Me.nudCount = New NumericUpDown
        Me.cmdGenerate = New Button
        Me.cmdExit = New Button
        Me.cmCopy = New MenuItem("&Copy")
        Me.ContextMenu1 = New ContextMenu(New MenuItem() {Me.cmCopy})
        Me.tvPWD = New TreeView
        Me.lblTip = New DevComponents.DotNetBar.PanelEx
        '
        'grpOptions
        '
        Me.grpOptions.SetBounds(10, 10, 250, 175)
        Me.grpOptions.Text = "Characters"
        Me.chkAll.SetBounds(10, 20, 230, 20)
        Me.chkAll.Text = "All"
        Me.chkUCAZ.SetBounds(10, 42, 230, 20)
        Me.chkUCAZ.Text = "A-Z"
        Me.chkLCAZ.SetBounds(10, 64, 230, 20)
        Me.chkLCAZ.Text = "a-z"
        Me.chk09.SetBounds(10, 86, 230, 20)
        Me.chk09.Text = "0-9"
        Me.chkSymbols.SetBounds(10, 108, 230, 20)
        Me.chkSymbols.Text = "Symbols"
        Me.chkCustom.SetBounds(10, 130, 80, 20)
        Me.chkCustom.Text = "Custom:"
        Me.txtCustom.SetBounds(95, 130, 145, 20)
        Me.grpOptions.Controls.AddRange(New Control() {Me.chkAll, Me.chkUCAZ, Me.chkLCAZ, Me.chk09, Me.chkSymbols, Me.chkCustom, Me.txtCustom})
        Me.lblLen.SetBounds(10, 197, 60, 20)
        Me.lblLen.Text = "Length:"
        Me.numLen.SetBounds(75, 195, 60, 20)
        Me.numLen.Minimum = 1
        Me.numLen.Maximum = 128
        Me.numLen.Value = 8
        Me.Label1.SetBounds(145, 197, 50, 20)
        Me.Label1.Text = "Count:"
        Me.nudCount.SetBounds(200, 195, 60, 20)
        Me.nudCount.Minimum = 1
        Me.nudCount.Maximum = 100
        Me.cmdGenerate.SetBounds(270, 10, 75, 23)
        Me.cmdGenerate.Text = "&Generate"
        Me.cmdExit.SetBounds(270, 40, 75, 23)
        Me.cmdExit.Text = "E&xit"
        Me.tvPWD.SetBounds(10, 225, 335, 150)
        Me.tvPWD.ContextMenu = Me.ContextMenu1
        Me.tvPWD.HideSelection = False
        Me.lblTip.SetBounds(10, 380, 335, 20)
        Me.lblTip.Text = "Right-click a password to copy it."
        Me.ClientSize = New Size(355, 410)
        Me.Controls.AddRange(New Control() {Me.grpOptions, Me.lblLen, Me.numLen, Me.Label1, Me.nudCount, Me.cmdGenerate, Me.cmdExit, Me.tvPWD, Me.lblTip})
        Me.Text = "Password generator"
    End Sub

#End Region




    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click
        Dim strBase As New StringBuilder
        Dim sbRtn As StringBuilder

        ' Select the characters you want to include in the generated password.
        If chkAll.Checked = True Then
            strBase.Append(UCAZ)
            strBase.Append(LCAZ)
            strBase.Append(S09)
            ' Ticks the Symbols box to match All, because this branch ignores the individual
            ' boxes.
            chkSymbols.Checked = True
            strBase.Append(Symbols)
        Else
            If chkSymbols.Checked = True Then strBase.Append(Symbols) 'new added
            If chkUCAZ.Checked = True Then strBase.Append(UCAZ)
            If chkLCAZ.Checked = True Then strBase.Append(LCAZ)
            If chk09.Checked = True Then strBase.Append(S09)
        End If

        If chkCustom.Checked = True Then
            ' Custom text is added even when All is on, and repeats are not removed, so a
            ' character listed twice is drawn twice as often; custom "a" together with a-z doubles
            ' the odds of "a".
            strBase.Append(txtCustom.Text)
        End If

        ' An empty pool must stop here, because pwGen(0) would reject every byte and never return.
        If strBase.Length = 0 Then Exit Sub

        For intCount As Integer = 1 To nudCount.Value
            sbRtn = New StringBuilder
            For i As Integer = 1 To CInt(numLen.Value)
                sbRtn.Append(strBase.Chars(pwGen(strBase.Length)))
            Next

            ' Selecting each new node leaves the last password selected, and that selected node is
            ' what the Copy menu item copies.
            Dim key As Integer = tvPWD.Nodes.Add(New TreeNode(sbRtn.ToString))
            tvPWD.SelectedNode = tvPWD.Nodes(key)

        Next

        strBase = Nothing
        sbRtn = Nothing
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()

    End Sub

    Private Sub chkAll_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles chkAll.Click
        ' While All is on, the four set boxes are checked and disabled; unchecking All enables
        ' them again but keeps their ticks.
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
    ''' Returns an index below tokens by redrawing any random byte that is too large, instead of
    ''' using modulo, so each index stays equally likely; with the 93-character pool, bytes 93 to
    ''' 255 are redrawn, which is about 64% of draws.
    ''' </summary>
    Private Function pwGen(ByVal tokens As Integer) As Byte

        'RNGCryptoServiceProvider to generate cryptographically 
        'random sequence of values.
        Static objRng As New RNGCryptoServiceProvider()

        Dim bt(0) As Byte

        Dim num As Integer

        Do

            objRng.GetBytes(bt)

            num = bt(0)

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

    Private Sub chkSymbols_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSymbols.CheckedChanged
        ' Unchecking this set clears All, and checking it while the other three are checked sets
        ' All again; the three handlers below follow the same rule.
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
        ' Copies nothing when no node is selected, as before any password has been generated.
        If Not tvPWD.SelectedNode Is Nothing Then
            Clipboard.SetDataObject(tvPWD.SelectedNode.Text)
        End If
    End Sub

End Class
