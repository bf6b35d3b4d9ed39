Imports ST2008_1

<Serializable>
Public Class MainWindowTests
    <Fact>
    Public Sub Starts_with_its_menus_report_tree_and_a_trial_licence()
        If Elsewhere(AddressOf Starts_with_its_menus_report_tree_and_a_trial_licence) Then Return
        Dim menus As List(Of String) = Run(Function() MainForm().MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text.Replace("&", "")).ToList())
        Assert.Equal({"File", "Edit", "Tools", "Trades", "Help"}, menus)
        Dim reports As Integer = Run(Function() MainForm().TreeView1.Nodes.Cast(Of TreeNode)().Sum(Function(n) n.Nodes.Count))
        Assert.Equal(30, reports)
        Assert.Equal("Trial Version", Run(Function() MainForm().ToolStripLabel3.Text))
        Assert.Equal("Sample Portfolio", Run(Function() MainForm().ToolStripLabel2.Text))
    End Sub
End Class
