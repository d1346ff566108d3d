<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test works in a database folder of its own, with the main window open.
Public MustInherit Class MainWindowTest
    Implements IDisposable

    Protected frm As frmMain

    Protected Sub New()
        DatabaseDirectory = Path.Combine(Path.GetTempPath(), "pstest" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(DatabaseDirectory)
        ainfo = New MyclsAssemblyInfo(GetType(frmMain))
        frm = New frmMain
        frm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Close()
        Directory.Delete(DatabaseDirectory, True)
    End Sub

    ' Runs act on the form of type T once a modal loop shows it.
    Protected Shared Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        Dim tmr As New Timer With {.Interval = 20}
        AddHandler tmr.Tick, Sub()
            Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
            If f Is Nothing Then Return
            tmr.Stop()
            act(f)
        End Sub
        tmr.Start()
    End Sub

    ' Writes a database file as README describes it.
    Protected Shared Function MakeDatabase(ByVal strName As String, ByVal strPWD As String, ByVal ParamArray arrLine() As String) As String
        Dim strFile As String = Path.Combine(DatabaseDirectory, strName & ".psd")
        File.WriteAllLines(strFile, {Join({strName, strPWD, "about " & strName}, strSplit)}.Concat(arrLine.Select(Function(l) l.Replace("|", strSplit))))
        Return strFile
    End Function

    Protected Shared Function Names(ByVal objItems As IEnumerable) As String()
        Return objItems.Cast(Of Object).Select(Function(o) CStr(CallByName(o, "Text", CallType.Get))).ToArray
    End Function

    ' Raises an event of ctl as a user's action would, through its protected On method.
    Protected Shared Sub Raise(ByVal ctl As Control, ByVal strMethod As String, ByVal e As EventArgs)
        ctl.GetType.GetMethod(strMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {e})
    End Sub

    Protected Sub OpenDatabase(ByVal strName As String, ByVal strPWD As String)
        frm.tvDatabase.SelectedNode = frm.tvDatabase.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = strName)
        WhenShown(Of frmPWD)(
            Sub(f)
                f.txtPWD.Text = strPWD
                f.btnOK.PerformClick()
                If f.DialogResult <> DialogResult.OK Then f.btnCancel.PerformClick()
            End Sub)
        frm.mnuOpen.PerformClick()
    End Sub
End Class
