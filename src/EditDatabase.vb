Option Strict On
Public Class EditDatabase
    Public Shared objFrmNew As frmNew
    'Custom Data Types
    Private Structure DatabaseFile
        Public DatabasePW As String
        Public DatabaseName As String
        Public DatabaseDescription() As String
    End Structure
    Private Structure Field
        Public FieldName() As String
        Public FieldType() As Byte
        Public StyleName() As String
        Public LocationName() As String
        Public LVItem() As LVI
    End Structure
    Private Structure LVI
        Public LVItem() As ListViewItem
    End Structure
    'Class Local Variables
    Private arrField() As Field
    ''' <summary>
    ''' Copying this structure shares its arrays, so changing a DatabaseDescription element through
    ''' a copy also changes it here.
    ''' </summary>
    Private objDatabaseFile As DatabaseFile
    ''' <summary>
    ''' A Byte holds 0 to 255, so going past 255 throws OverflowException.
    ''' </summary>
    Private cusFieldIndex As Byte
    Public isChanged As Boolean
    Private objTreeNode As TreeNode
    Public FileName As String

    Public WriteOnly Property ChangeDatabasePWD() As Object
        Set(ByVal Value As Object)
            objDatabaseFile.DatabasePW = CStr(Value)
            isChanged = True
        End Set
    End Property

    Public Property DatabaseName() As String
        Get
            Return objDatabaseFile.DatabaseName
        End Get
        Set(ByVal Value As String)
            objDatabaseFile.DatabaseName = Value
            isChanged = True
        End Set
    End Property

    Public Property DatabaseDescription() As String()
        Get
            Return objDatabaseFile.DatabaseDescription
        End Get
        Set(ByVal Value As String())
            objDatabaseFile.DatabaseDescription = Value
            isChanged = True
        End Set
    End Property

    ' Reads the database file, if there is one: its first line holds name, password and
    ' description; a line "F" a folder (location, style, then each field's name and type), each
    ' line "R" after it a record of that folder. The values are joined by strSplit.
    Public Sub New(ByVal strFileName As String)
        FileName = strFileName
        arrField = New Field() {}
        If Not IO.File.Exists(strFileName) Then Return
        Dim arrLine() As String = IO.File.ReadAllLines(strFileName)
        Dim arrValue() As String = Split(arrLine(0), strSplit)
        objDatabaseFile.DatabaseName = arrValue(0)
        objDatabaseFile.DatabasePW = arrValue(1)
        objDatabaseFile.DatabaseDescription = arrValue.Skip(2).ToArray
        For Each strLine As String In arrLine.Skip(1)
            arrValue = Split(strLine, strSplit)
            If arrValue(0) = "F" Then
                AddFolder(arrValue)
            Else
                AddRecord(arrField.Length - 1, arrValue.Skip(1).ToArray)
            End If
        Next
        isChanged = False
    End Sub

    ' Writes a new database from the wizard objFrmNew, with the folders chosen there.
    Public Sub CreateDatabase()
        With objFrmNew
            objDatabaseFile.DatabaseName = .txtDatabaseName.Text
            objDatabaseFile.DatabasePW = .txtPWD1.Text
            objDatabaseFile.DatabaseDescription = .txtDescription.Lines
            If .chkSoftware.Checked Then AddFolder(.chkSoftware.Text, "0", .livSoftware)
            If .chkCreditCards.Checked Then AddFolder(.chkCreditCards.Text, "1", .livCreditCards)
            If .chkCustomizeFolder.Checked Then AddFolder(.txtCusFolderName.Text, CStr(.ImgCboCusIcon.SelectedIndex), .livCustomizeFolder)
        End With
        isChanged = True
        Save()
    End Sub

    ' Adds a folder whose fields are the items of liv (name, and type as enuListViewColumnType).
    ' strLocation is the folder's path in tvFolder.
    Public Sub AddFolder(ByVal strLocation As String, ByVal strStyle As String, ByVal liv As ListView)
        Dim strLine As String = "F" & strSplit & strLocation & strSplit & strStyle
        For cusFieldIndex = 1 To CByte(liv.Items.Count)
            With liv.Items(cusFieldIndex - 1)
                strLine &= strSplit & .Text & strSplit & CByte([Enum].Parse(GetType(enuListViewColumnType), .SubItems(1).Text))
            End With
        Next
        AddFolder(Split(strLine, strSplit))
        isChanged = True
    End Sub

    Private Sub AddFolder(ByVal arrValue() As String)
        Dim objField As Field
        Dim iCount As Integer = (arrValue.Length - 3) \ 2
        ReDim objField.FieldName(iCount - 1), objField.FieldType(iCount - 1), objField.LVItem(0)
        objField.LocationName = New String() {arrValue(1)}
        objField.StyleName = New String() {arrValue(2)}
        objField.LVItem(0).LVItem = New ListViewItem() {}
        For i As Integer = 0 To iCount - 1
            objField.FieldName(i) = arrValue(3 + 2 * i)
            objField.FieldType(i) = CByte(arrValue(4 + 2 * i))
        Next
        ReDim Preserve arrField(arrField.Length)
        arrField(arrField.Length - 1) = objField
    End Sub

    Public ReadOnly Property FolderNames() As String()
        Get
            Return arrField.Select(Function(f) f.LocationName(0)).ToArray
        End Get
    End Property

    Public ReadOnly Property FieldNames(ByVal iFolder As Integer) As String()
        Get
            Return arrField(iFolder).FieldName
        End Get
    End Property

    ' Adds a record to folder iFolder, its values in the order of the folder's fields.
    Public Sub AddRecord(ByVal iFolder As Integer, ByVal arrValue() As String)
        With arrField(iFolder).LVItem(0)
            ReDim Preserve .LVItem(.LVItem.Length)
            .LVItem(.LVItem.Length - 1) = New ListViewItem(arrValue)
        End With
        isChanged = True
    End Sub

    Public Sub ChangeRecord(ByVal objItem As ListViewItem, ByVal arrValue() As String)
        For i As Integer = 0 To arrValue.Length - 1
            objItem.SubItems(i).Text = arrValue(i)
        Next
        isChanged = True
    End Sub

    ' Fills tv with the folders, each node's Tag its folder's index, and selects the folder shown
    ' before, or the first.
    Public Sub FillFolder(ByVal tv As TreeView)
        Dim dicNode As New Dictionary(Of String, TreeNode)
        tv.Nodes.Clear()
        For i As Integer = 0 To arrField.Length - 1
            Dim strLocation As String = arrField(i).LocationName(0)
            Dim iPos As Integer = strLocation.LastIndexOf("\"c)
            Dim objNodes As TreeNodeCollection = tv.Nodes
            If iPos > 0 Then objNodes = dicNode(strLocation.Substring(0, iPos)).Nodes
            dicNode(strLocation) = objNodes.Add(strLocation.Substring(iPos + 1))
            dicNode(strLocation).Tag = i
        Next
        tv.ExpandAll()
        If objTreeNode IsNot Nothing Then
            tv.SelectedNode = dicNode(arrField(CInt(objTreeNode.Tag)).LocationName(0))
        ElseIf tv.Nodes.Count > 0 Then
            tv.SelectedNode = tv.Nodes(0)
        End If
    End Sub

    ' Shows the folder of objNode in liv: its fields as the columns, each column's Tag the field's
    ' type, and its records as the items.
    Public Sub FillRecord(ByVal objNode As TreeNode, ByVal liv As ListView)
        objTreeNode = objNode
        liv.ListViewItemSorter = Nothing
        liv.Items.Clear()
        liv.Columns.Clear()
        If objNode Is Nothing Then Return
        With arrField(CInt(objNode.Tag))
            For i As Integer = 0 To .FieldName.Length - 1
                liv.Columns.Add(.FieldName(i), 100).Tag = CType(.FieldType(i), enuListViewColumnType)
            Next
            liv.Items.AddRange(.LVItem(0).LVItem)
        End With
    End Sub

    ' Writes the database file when it has changed.
    Public Sub Save()
        If Not isChanged Then Return
        Dim arrLine As New List(Of String)
        arrLine.Add(objDatabaseFile.DatabaseName & strSplit & objDatabaseFile.DatabasePW & strSplit & Join(objDatabaseFile.DatabaseDescription, strSplit))
        For Each objField As Field In arrField
            Dim strLine As String = "F" & strSplit & objField.LocationName(0) & strSplit & objField.StyleName(0)
            For i As Integer = 0 To objField.FieldName.Length - 1
                strLine &= strSplit & objField.FieldName(i) & strSplit & objField.FieldType(i)
            Next
            arrLine.Add(strLine)
            For Each objItem As ListViewItem In objField.LVItem(0).LVItem
                arrLine.Add("R" & strSplit & Join(objItem.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(o) o.Text).ToArray, strSplit))
            Next
        Next
        IO.File.WriteAllLines(FileName, arrLine)
        isChanged = False
    End Sub
End Class
