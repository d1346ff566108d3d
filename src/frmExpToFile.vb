' Exports the records of frmMain to a CSV file or to an Excel workbook. The first row is the
' header from GetRecordTitle. The rows after it come from GetRecords, either for the selected
' records or for all of them. The Excel path drives Excel through late-bound automation started by
' CreateObject.
Partial Class frmExpToFile
    Public Shared objFrmMain As frmMain
    Private xlApp As Excel.Application
    Private rowIndex As Byte
    Private colCount As Byte

    Private Sub frmExpToFile_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Exporting only the selected records can be chosen only while livRecord has a selection.
        rbSelRecord.Enabled = objFrmMain.livRecord.SelectedItems.Count > 0
    End Sub

    ' A password is offered for Excel only.
    Private Sub rbExcel_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbExcel.CheckedChanged, chkPWD.CheckedChanged
        chkPWD.Enabled = rbExcel.Checked
        grpPWD.Enabled = rbExcel.Checked AndAlso chkPWD.Checked
    End Sub

    ' Writes a row of field names, then a row per record, as CSV or as an Excel workbook.
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Dim objValid As New ValidPWDAndName(txtPWD1, txtPWD2)
        If txtFileName.Text.Trim = "" Then
            objValid.ShowMessage(txtFileName, "Please enter a file name.")
            Return
        End If
        ' grpPWD is enabled only when Excel is chosen and chkPWD is checked, so the password is
        ' validated only in that case.
        If grpPWD.Enabled AndAlso Not objValid.IsValidPWD Then Return
        Dim arrRow As New List(Of String()) From {objFrmMain.GetRecordTitle}
        arrRow.AddRange(objFrmMain.GetRecords(rbSelRecord.Checked))
        If rbCSV.Checked Then
            ' Each value is quoted and its inner quotes are doubled, so a"b becomes "a""b"; commas
            ' and quotes then stay inside one cell.
            IO.File.WriteAllLines(txtFileName.Text, arrRow.Select(Function(r) Join(r.Select(Function(v) """" & v.Replace("""", """""") & """").ToArray, ",")))
        Else
            xlApp = CreateObject("Excel.Application")
            xlApp.Workbooks.Add()
            colCount = arrRow(0).Length
            ' Excel cells are 1-based, so cell (r, c) takes arrRow(r-1)(c-1), and row 1 holds the
            ' header.
            For rowIndex = 1 To arrRow.Count
                For iCol As Integer = 1 To colCount
                    xlApp.Cells(rowIndex, iCol) = arrRow(rowIndex - 1)(iCol - 1)
                Next
            Next
            ' An empty password saves the workbook without one.
            xlApp.ActiveWorkbook.SaveAs(txtFileName.Text, Password:=If(grpPWD.Enabled, txtPWD1.Text, ""))
            xlApp.Quit()
        End If
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
