' Adds or edits one field of a field list, with the name in the item's Text and the type name in
' SubItem 1. The list belongs to frmNew or to frmNewFolder, whichever shared reference is set, and
' frmNew wins if both are set. EditFieldList handles the opener's buttons: it opens frmField
' modally to add or edit, and it deletes or moves items on the list itself.
Partial Class frmField
    Public Shared objFrmNew As frmNew
    Public Shared objFrmNewFolder As frmNewFolder
    ' The field to change, or Nothing for a new one.
    Private objItem As ListViewItem

    ' The list of fields of the form that opened frmField.
    Private Shared ReadOnly Property FieldList() As ListView
        Get
            If objFrmNew IsNot Nothing Then Return objFrmNew.VisibleLIV
            Return objFrmNewFolder.livField
        End Get
    End Property

    ' Runs a field button of the opener on FieldList: 0 add, 1 edit, 2 delete, 3 up, 4 down.
    Friend Shared Sub EditFieldList(ByVal iCommand As Integer)
        Dim liv As ListView = FieldList
        ' Only the first selected item is used; with nothing selected, every command except add
        ' returns.
        Dim objSelected As ListViewItem = liv.SelectedItems.Cast(Of ListViewItem).FirstOrDefault
        If iCommand > 0 AndAlso objSelected Is Nothing Then Return
        Select Case iCommand
            Case 0, 1
                Dim frm As New frmField
                If iCommand = 1 Then frm.objItem = objSelected
                frm.ShowDialog()
            Case 2
                objSelected.Remove()
            Case Else
                ' Up subtracts one and down adds one, so moving item 0 up gives -1 and the next
                ' line leaves the list unchanged; the same holds for moving the last item down.
                Dim iIndex As Integer = objSelected.Index + If(iCommand = 3, -1, 1)
                If iIndex < 0 OrElse iIndex >= liv.Items.Count Then Return
                ' The item is removed and then reinserted at the new index, which moves it one
                ' place while keeping it selected.
                objSelected.Remove()
                liv.Items.Insert(iIndex, objSelected).Selected = True
        End Select
    End Sub

    Private Sub frmField_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' New fields default to the first type; for an edit, the item's own type text replaces it
        ' below.
        cboFieldType.SelectedIndex = 0
        If objItem Is Nothing Then Return
        txtFieldName.Text = objItem.Text
        cboFieldType.Text = objItem.SubItems(1).Text
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If txtFieldName.Text.Trim = "" Then
            Call New ValidPWDAndName().ShowMessage(txtFieldName, "Please enter a field name.")
            Return
        End If
        ' A new item gets two empty columns so that SubItems(1) exists. It is added only on a
        ' valid OK, so cancelling leaves the list unchanged.
        If objItem Is Nothing Then objItem = FieldList.Items.Add(New ListViewItem(New String() {"", ""}))
        objItem.Text = txtFieldName.Text
        ' The type is stored as display text, and EditDatabase.AddFolder parses it back with
        ' Enum.Parse on enuListViewColumnType, so the combo's texts must be names of that enum.
        objItem.SubItems(1).Text = cboFieldType.Text
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
