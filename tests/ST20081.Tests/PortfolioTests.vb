Imports ST2008_1

<Serializable>
Public Class PortfolioTests
    ''' <summary>The next input boxes get these texts typed in, in order, and OK pressed; returns those not yet typed.</summary>
    Friend Shared Function TypeInto(ByVal ParamArray texts As String()) As Queue(Of String)
        ' The handler below shares this queue, so each dialog takes the next text and the caller
        ' can see what is left.
        Dim answers As New Queue(Of String)(texts)
        ' Assigning OnDialog replaces any earlier handler, so only the texts from the latest call
        ' are typed.
        OnDialog = Sub(f)
                       Dim box As TextBox = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                       ' A dialog without a text box, or one shown after the texts run out, is
                       ' left alone and not closed with OK.
                       If box Is Nothing OrElse answers.Count = 0 Then Return
                       box.Text = answers.Dequeue()
                       f.DialogResult = DialogResult.OK
                   End Sub
        Return answers
    End Function

    ''' <summary>Tools > New Portfolio: the name and cash typed in, then Create portfolio.</summary>
    Private Shared Sub CreatePortfolio(ByVal name As String)
        ' 1000 is the starting cash entered.
        Run(Sub()
                MainForm().CustomizeToolStripMenuItem.PerformClick()
                MainForm().KryptonTextBox3.Text = name
                MainForm().KryptonTextBox4.Text = "1000"
                MainForm().KryptonButton5.PerformClick()
            End Sub)
    End Sub

    Private Shared Function Names() As List(Of String)
        Return sqliteDAL.GetPortnames(stcommonf.dbFile).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("NAME"))).ToList()
    End Function

    Private Shared Function Symbols(ByVal port As Integer) As List(Of String)
        Return sqliteDAL.GetTransaction(port, stcommonf.dbFile).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Symbol"))).ToList()
    End Function

    Private Shared Sub Trade(ByVal port As Integer, ByVal sym As String)
        ' Every trade here is lot 1: 100 shares bought on 1/5/2010 at 20 with commission 1. Only
        ' the portfolio and the symbol vary.
        sqliteDAL.ins1Transaction(port, stcommonf.dbFile, 1, sym, 100, #1/5/2010#, "BUY", 20, 1, 0)
    End Sub

    <Fact>
    Public Sub New_Portfolio_adds_it_and_makes_it_current()
        If Elsewhere(AddressOf New_Portfolio_adds_it_and_makes_it_current) Then Return
        NewDataFile()
        CreatePortfolio("Broker A")
        Assert.Contains("Successfully created", Messages.Last())
        ' A new data file holds Sample Portfolio at index 0, so the new portfolio becomes index 1.
        Assert.Equal({"Sample Portfolio", "Broker A"}, Names())
        Assert.Equal(1, stcommonf.curr_port_index)
        Assert.Equal("Broker A", Run(Function() MainForm().PortCombo.Text))
        Assert.Equal("Broker A", Run(Function() MainForm().ToolStripLabel2.Text))
    End Sub

    <Fact>
    Public Sub Make_a_Copy_copies_the_portfolio_with_its_trades_and_switches_to_it()
        If Elsewhere(AddressOf Make_a_Copy_copies_the_portfolio_with_its_trades_and_switches_to_it) Then Return
        NewDataFile()
        Trade(0, "MSFT")
        ' The queued name answers the dialog that Make a Copy opens.
        TypeInto("Copy A")
        Run(Sub() MainForm().MakeACopyToolStripMenuItem.PerformClick())
        Assert.Contains("successfully copied", Messages.Last())
        Assert.Equal({"Sample Portfolio", "Copy A"}, Names())
        Assert.Equal(1, stcommonf.curr_port_index)
        Assert.Equal("MSFT", sqliteDAL.GetTransaction(1, stcommonf.dbFile).Rows(0)("Symbol"))
        ' The source portfolio keeps its single trade.
        Assert.Equal(1, sqliteDAL.GetTransaction(0, stcommonf.dbFile).Rows.Count)
    End Sub

    <Fact>
    Public Sub Rename_Portfolio_renames_the_current_one()
        If Elsewhere(AddressOf Rename_Portfolio_renames_the_current_one) Then Return
        NewDataFile()
        TypeInto("Broker B")
        Run(Sub() MainForm().RenamePortfolioToolStripMenuItem.PerformClick())
        Assert.Contains("successfully renamed", Messages.Last())
        Assert.Equal({"Broker B"}, Names())
        Assert.Equal("Broker B", Run(Function() MainForm().ToolStripLabel2.Text))
    End Sub

    <Fact>
    Public Sub Delete_Portfolio_removes_the_current_one_with_its_trades_and_picks_another()
        If Elsewhere(AddressOf Delete_Portfolio_removes_the_current_one_with_its_trades_and_picks_another) Then Return
        NewDataFile()
        CreatePortfolio("Broker A")
        Trade(1, "IBM")
        ' Yes answers the delete confirmation that OptionsToolStripMenuItem raises.
        Answers.Enqueue(DialogResult.Yes)
        Run(Sub() MainForm().OptionsToolStripMenuItem.PerformClick())
        Assert.Contains("Successfully Deleted", Messages.Last())
        Assert.Equal({"Sample Portfolio"}, Names())
        ' The portfolio's trades go with it, and the current index falls back to 0.
        Assert.Equal(0, sqliteDAL.GetTransaction(1, stcommonf.dbFile).Rows.Count)
        Assert.Equal(0, stcommonf.curr_port_index)
        Assert.Equal("Sample Portfolio", Run(Function() MainForm().ToolStripLabel2.Text))
    End Sub

    <Fact>
    Public Sub Choosing_a_portfolio_in_the_list_makes_it_current()
        If Elsewhere(AddressOf Choosing_a_portfolio_in_the_list_makes_it_current) Then Return
        NewDataFile()
        CreatePortfolio("Broker A")
        Run(Sub()
                MainForm().PortCombo.SelectedIndex = 0
                ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the
                ' protected handler is invoked by reflection, as a user's pick would.
                GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MainForm().PortCombo, {EventArgs.Empty})
            End Sub)
        Assert.Equal(0, stcommonf.curr_port_index)
        Assert.Equal("Sample Portfolio", stcommonf.curr_port_name)
        Assert.Equal("Sample Portfolio", Run(Function() MainForm().ToolStripLabel2.Text))
    End Sub

    <Fact>
    Public Sub Deleting_the_last_portfolio_makes_a_sample_portfolio()
        If Elsewhere(AddressOf Deleting_the_last_portfolio_makes_a_sample_portfolio) Then Return
        NewDataFile()
        Trade(0, "MSFT")
        Answers.Enqueue(DialogResult.Yes)
        Run(Sub() MainForm().OptionsToolStripMenuItem.PerformClick())
        ' Deleting the only portfolio leaves a fresh Sample Portfolio without trades.
        Assert.Contains(Messages, Function(m) m.Contains("All Portfolios deleted"))
        Assert.Equal({"Sample Portfolio"}, Names())
        Assert.Equal(0, sqliteDAL.GetTransaction(0, stcommonf.dbFile).Rows.Count)
    End Sub

    ''' <summary>Taking the name of another portfolio, after Yes to overwrite it, replaces that one: its trades go, the others' stay.</summary>
    <Theory>
    <InlineData("new")>
    <InlineData("copy")>
    <InlineData("rename")>
    Public Sub Overwriting_a_portfolio_by_name_removes_only_that_ones_trades(ByVal how As String)
        ' Overwrite takes no parameters, so the theory's value is kept in args for it to read.
        args = {how}
        If Elsewhere(AddressOf Overwrite) Then Return
    End Sub

    Private args As Object()

    Private Sub Overwrite()
        Dim how As String = CStr(args(0))
        NewDataFile()
        ' Portfolios 0, 1 and 2 hold MSFT, IBM and CSCO respectively.
        CreatePortfolio("Broker A")
        CreatePortfolio("Broker B")
        Trade(0, "MSFT")
        Trade(1, "IBM")
        Trade(2, "CSCO")
        ' Yes confirms the overwrite. Copy and rename take the typed name, while new is given the
        ' name directly.
        Answers.Enqueue(DialogResult.Yes)
        TypeInto("Broker A")
        Select Case how
            Case "new" : CreatePortfolio("Broker A")
            Case "copy" : Run(Sub() MainForm().MakeACopyToolStripMenuItem.PerformClick())
            Case "rename" : Run(Sub() MainForm().RenamePortfolioToolStripMenuItem.PerformClick())
        End Select
        Assert.Contains(Messages, Function(m) m.Contains("Already Exists"))
        ' Exactly one portfolio named Broker A remains.
        Assert.Equal(1, Names().Where(Function(n) n = "Broker A").Count())
        Assert.Equal({"MSFT"}, Symbols(0))
        Assert.Equal({"CSCO"}, Symbols(2))
        ' IBM, the old Broker A's trade, is gone, while the other portfolios keep theirs.
        Assert.DoesNotContain("IBM", Symbols(1))
    End Sub
End Class
