''' <summary>
''' Prints records from the main form through a PrintRecords object created on load. Preview and
''' Print first fill that object with the main form's folder name, records and title and with the
''' page-number check box, then give its pdoc to a dialog. Page Setup edits the same pdoc without
''' refilling it. objFrmMain must be set before this form loads.
''' </summary>
Public Class frmPrint

    ''' <summary>
    ''' Shared, so every frmPrint instance uses one main-form reference.
    ''' </summary>
    Public Shared objFrmMain As frmMain
    Dim objPrintRecords As PrintRecords

    Private Sub frmPrint_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        objPrintRecords = New PrintRecords
        ' Printing only the selected records is offered only when the main list has a selection.
        rbSelRecord.Enabled = objFrmMain.livRecord.SelectedItems.Count > 0
    End Sub

    ' Hands the records of the current folder, or the selected ones, to objPrintRecords.
    Private Sub FillPrintRecords()
        objPrintRecords.GetFolderName = objFrmMain.tvFolder.SelectedNode.Text
        objPrintRecords.GetRecords = objFrmMain.GetRecords(rbSelRecord.Checked)
        objPrintRecords.GetRecordTitle = objFrmMain.GetRecordTitle
        objPrintRecords.PrintPageNum = chkPrintPageNum.Checked
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPageSetup.Click
        Dim dlg As New PageSetupDialog
        dlg.Document = objPrintRecords.pdoc
        dlg.ShowDialog(Me)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreview.Click
        FillPrintRecords()
        Dim dlg As New PrintPreviewDialog
        dlg.Document = objPrintRecords.pdoc
        dlg.ShowDialog(Me)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        FillPrintRecords()
        Dim dlg As New PrintDialog
        dlg.Document = objPrintRecords.pdoc
        ' Printing starts only on OK, using the pdoc as the dialog left it.
        If dlg.ShowDialog(Me) = DialogResult.OK Then objPrintRecords.pdoc.Print()
    End Sub

End Class
