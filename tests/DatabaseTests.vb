Public Class DatabaseTests
    Inherits MainWindowTest

    <Fact>
    Public Sub ListsAndOpensADatabaseOnlyWithItsPassword()
        MakeDatabase("Home", "secret", "F|Mail|0|Account|1|Since|3", "R|me@home|1 Jan 2020", "R|you@home|2 Feb 2021")
        frm.ListDatabases()
        Assert.Equal({"Home"}, frm.tvDatabase.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        OpenDatabase("Home", "wrong")
        Assert.Null(frm.CurrentDatabase)
        OpenDatabase("Home", "secret")
        Assert.NotNull(frm.CurrentDatabase)
        Assert.Equal(1, frm.tvFolder.Nodes.Count)
        Assert.Equal("Mail", frm.tvFolder.SelectedNode.Text)
        Assert.Equal({"me@home", "you@home"}, frm.livRecord.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
    End Sub
End Class
