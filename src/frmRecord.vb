''' <summary>
''' Adds a record to, or changes a record of, the main form's current database. The combo box lists
''' the folders, and changing it rebuilds one label and text box per field of that folder. OK reads
''' the text boxes in order, adds or changes the record, then saves. The folder can be chosen only
''' for a new record.
''' </summary>
Public Class frmRecord
    ''' <summary>
    ''' Shared, so every frmRecord instance uses one main-form reference.
    ''' </summary>
    Public Shared objFrmMain As frmMain
    ' The record to change, or Nothing for a new one.
    Friend objItem As ListViewItem

    Private Sub frmRecord_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        imgCboRecord.Items.AddRange(objFrmMain.CurrentDatabase.FolderNames)
        ' The tree node's Tag is used as the folder index, and without a selected node the first
        ' folder is used. Setting SelectedIndex fires SelectedIndexChanged, which builds the
        ' fields.
        imgCboRecord.SelectedIndex = If(objFrmMain.tvFolder.SelectedNode Is Nothing, 0, objFrmMain.tvFolder.SelectedNode.Tag)
        imgCboRecord.Enabled = objItem Is Nothing
    End Sub

    ' Shows a labelled text box for each field of the folder, with the record's values.
    Private Sub imgCboRecord_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles imgCboRecord.SelectedIndexChanged
        Dim arrFieldName() As String = objFrmMain.CurrentDatabase.FieldNames(imgCboRecord.SelectedIndex)
        Panel1.Controls.Clear()
        For i As Integer = 0 To arrFieldName.Length - 1
            Dim lbl As New Label
            ' Rows are 28 pixels apart. For example, field 2 gets its label at y 64 and its text
            ' box at y 61.
            lbl.SetBounds(5, 8 + i * 28, 110, 20)
            lbl.Text = arrFieldName(i) & ":"
            Dim txt As New TextBox
            txt.SetBounds(120, 5 + i * 28, 170, 20)
            ' Subitem i is read as the value of field i, so the record's columns must follow the
            ' folder's field order.
            If objItem IsNot Nothing Then txt.Text = objItem.SubItems(i).Text
            Panel1.Controls.AddRange(New Control() {lbl, txt})
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' Panel1 holds only the pairs added above, so the text boxes come out in field order.
        Dim arrValue() As String = Panel1.Controls.OfType(Of TextBox).Select(Function(t) t.Text).ToArray
        If objItem Is Nothing Then
            objFrmMain.CurrentDatabase.AddRecord(imgCboRecord.SelectedIndex, arrValue)
        Else
            objFrmMain.CurrentDatabase.ChangeRecord(objItem, arrValue)
        End If
        objFrmMain.CurrentDatabase.Save()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnPWDGenerator_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPWDGenerator.Click
        Dim frm As New frmPWDGenerator
        frm.ShowDialog(Me)
    End Sub
End Class
