''' <summary>
''' Checks the tools around a database: the comparison rules used for sorting, column-click sorting
''' of the record list, the password generator and its copy to the clipboard, export to CSV and to
''' the Excel stub's text format, the page count when printing, and the About box's assembly
''' attributes. Dialog tests queue their actions with WhenShown before clicking the menu item that
''' opens the dialog. The print test drives PrintRecords directly through a preview controller.
''' </summary>
Public Class ToolTests
    Inherits MainWindowTest

    <Fact>
    Public Sub CompareRules()
        Dim nResult As Integer
        ' Each case holds two strings, whether to compare them as whole text, and the expected
        ' result: "131" and "14" give -1 as text, since '3' sorts before '4', but 1 by value; "B"
        ' after "a" shows that case is ignored.
        For Each arrCase() As Object In {({"13", "131", True, -1}), ({"131", "14", True, -1}), ({"131", "14", False, 1}), ({"a9", "a10", False, -1}), ({"B", "a", False, 1})}
            Microsoft.VisualBasic.Compare.CompareStringArray({arrCase(0), arrCase(1)}, arrCase(2), nResult, CompareMethod.Text, Nothing)
            Assert.Equal(arrCase(3), nResult)
        Next
        ' Binary compares character codes, so "B" (66) sorts before "a" (97), the opposite of the
        ' Text case above.
        Microsoft.VisualBasic.Compare.CompareStringArray({"B", "a"}, True, nResult, CompareMethod.Binary, Nothing)
        Assert.Equal(-1, nResult)
        ' An empty string is no number, so it sorts before -5.
        Microsoft.VisualBasic.Compare.CompareNumericStringArray({"", "-5"}, CompareMethod.Binary, nResult)
        Assert.Equal(-1, nResult)
        Microsoft.VisualBasic.Compare.CompareDateStringArray({"3 Mar 2020", "no date"}, nResult)
        Assert.Equal(1, nResult)
    End Sub

    <Fact>
    Public Sub ColumnClickSortsByTheFieldsTypeAndTurnsRound()
        MakeDatabase("Home", "pw", "F|Mix|0|Name|1|Count|2|Day|3", "R|b|10|10 Jan 2020", "R|a|9|2 Jan 2020", "R|c|100|1 Feb 2019")
        frm.ListDatabases()
        OpenDatabase("Home", "pw")
        ' Column 2 is Day: by date the order is c (2019), a, b, whereas as text "1 Feb" and "10
        ' Jan" would both sort before "2 Jan". Column 1 is Count: 9, 10, 100 give a b c, where
        ' text would give b c a. A second click on the same column reverses the order.
        For Each objCase In {(2, "c a b"), (1, "a b c"), (1, "c b a")}
            ' The header click is raised through the protected OnColumnClick, since ListView gives
            ' no public way to click a column.
            Raise(frm.livRecord, "OnColumnClick", New ColumnClickEventArgs(objCase.Item1))
            Assert.Equal(objCase.Item2, Join(Names(frm.livRecord.Items)))
        Next
    End Sub

    <Fact>
    Public Sub GeneratorMakesPasswordsOfTheChosenSetsAndCopiesOne()
        WhenShown(Of frmPWDGenerator)(
            Sub(f)
                f.chkUCAZ.Checked = False
                f.chkLCAZ.Checked = False
                f.chkSymbols.Checked = False
                f.numLen.Value = 12
                f.nudCount.Value = 3
                f.cmdGenerate.PerformClick()
                ' With only the digit set checked, every password must be exactly 12 digits.
                Assert.All(Names(f.tvPWD.Nodes), Sub(p) Assert.Matches("^[0-9]{12}$", p))
                Assert.Equal(3, f.tvPWD.Nodes.Count)
                f.cmCopy.PerformClick()
                Assert.Equal(f.tvPWD.SelectedNode.Text, Clipboard.GetText)
                ' With every set unchecked, the test only checks that generating still leaves 3
                ' nodes.
                f.chk09.Checked = False
                f.cmdGenerate.PerformClick()
                Assert.Equal(3, f.tvPWD.Nodes.Count)
                f.cmdExit.PerformClick()
            End Sub)
        frm.mnuPWDGenerator.PerformClick()
    End Sub

    <Fact>
    Public Sub ExportWritesCsvAndExcelFiles()
        ' "a,1" holds a comma, to check that the CSV quoting keeps it in one cell.
        MakeDatabase("Home", "pw", "F|Mail|0|Account|1|Since|3|PIN|2", "R|a,1|1 Jan 2020|1", "R|b|2 Jan 2020|2", "R|c|3 Jan 2020|3")
        frm.ListDatabases()
        OpenDatabase("Home", "pw")
        frm.livRecord.Items(1).Selected = True
        Dim strFile As String = Path.Combine(DatabaseDirectory, "out")
        For Each blnExcel As Boolean In {False, True}
            WhenShown(Of frmExpToFile)(
                Sub(f)
                    ' Appending the Boolean gives the file names "outFalse" and "outTrue", one for
                    ' each pass.
                    f.txtFileName.Text = strFile & blnExcel
                    f.rbExcel.Checked = blnExcel
                    ' The first pass writes every record as CSV with no password; the second
                    ' writes only the selected record, "b", through Excel with password "x".
                    f.rbSelRecord.Checked = blnExcel
                    f.chkPWD.Checked = blnExcel
                    f.txtPWD1.Text = "x"
                    f.txtPWD2.Text = "x"
                    f.btnOK.PerformClick()
                End Sub)
            frm.mnuExport.PerformClick()
        Next
        Assert.Equal({"""Account"",""Since"",""PIN""", """a,1"",""1 Jan 2020"",""1""", """b"",""2 Jan 2020"",""2""", """c"",""3 Jan 2020"",""3"""}, File.ReadAllLines(strFile & False))
        ' The Excel stub writes its password line first, then one tab-separated line for each row.
        Assert.Equal({"Password" & vbTab & "x", Join({"Account", "Since", "PIN"}, vbTab), Join({"b", "2 Jan 2020", "2"}, vbTab)}, File.ReadAllLines(strFile & True))
    End Sub

    <Fact>
    Public Sub PrintFillsAsManyPagesAsTheRecordsNeed()
        Dim objPrintRecords As New PrintRecords
        objPrintRecords.GetFolderName = "Mail"
        objPrintRecords.GetRecordTitle = {"Account", "Since"}
        objPrintRecords.PrintPageNum = True
        ' Three records fit on one page, while 25 need a second page.
        For Each iRecords As Integer In {3, 25}
            objPrintRecords.GetRecords = Enumerable.Range(1, iRecords).Select(Function(i) {"me" & i, "1 Jan 2020"}).ToArray
            ' A new preview controller on each pass keeps the page count from adding up; each
            ' printed page becomes one preview page instead of going to a printer.
            Dim objController As New Drawing.Printing.PreviewPrintController
            objPrintRecords.pdoc.PrintController = objController
            objPrintRecords.pdoc.Print()
            Assert.Equal(If(iRecords = 3, 1, 2), objController.GetPreviewPageInfo.Length)
        Next
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblysAttributes()
        ' ainfo is built in MainWindowTest's constructor from frmMain's assembly, whose BuyNowLink
        ' attribute carries this link.
        Assert.Equal("http://localhost/buynow", ainfo.BuyNowLink)
        WhenShown(Of frmAbout)(
            Sub(f)
                Assert.Equal({"PasswordStorage", "Version 1.0.0.0", "Copyright (c) 2026 PasswordStorage developers", "PasswordStorage developers", "Not registered"}, {f.Label1.Text, f.lblVersion.Text, f.Label2.Text, f.lblCompany.Text, f.lblRegister.Text})
                Assert.StartsWith("Keeps passwords", f.lblDescription.Text)
                f.btnOK.PerformClick()
            End Sub)
        frm.mnuAbout.PerformClick()
    End Sub
End Class
