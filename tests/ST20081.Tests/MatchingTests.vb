Imports ST2008_1

<Serializable>
Public Class MatchingTests
    ''' <summary>
    ''' Stores one stock trade directly in the current portfolio of the data file, without going
    ''' through the trades dialog. The caller supplies the lot number, so each test numbers its own
    ''' lots, and the commission defaults to 0.
    ''' </summary>
    Private Shared Sub Stock(ByVal lot As Long, ByVal sym As String, ByVal qty As Double, ByVal tdate As Date, ByVal action As String, ByVal price As Double, Optional ByVal commission As Double = 0)
        sqliteDAL.ins1Transaction(stcommonf.curr_port_index, stcommonf.dbFile, lot, sym, qty, tdate, action, price, commission, 0)
    End Sub

    ''' <summary>
    ''' Every option trade here is on IBM with a commission of 1 and strike 150, the strike that the
    ''' sale row checks below. Two contracts at 1.5 come to a matched cost of 2 × 1.5 × 100 + 1 =
    ''' 301.
    ''' </summary>
    Private Shared Sub Opt(ByVal lot As Long, ByVal qty As Double, ByVal tdate As Date, ByVal action As String, ByVal price As Double, ByVal type As String, ByVal expiry As Date)
        sqliteDAL.ins1optTransaction(stcommonf.curr_port_index, stcommonf.dbFile, lot, "IBM", qty, tdate, action, price, 1, 0, type, expiry, 150, 1, 100, "IBM")
    End Sub

    ''' <summary>Matched Trades on the left bar, then Process Trades with the method and split box chosen.</summary>
    Private Shared Sub Match(Optional ByVal method As String = "FIFO", Optional ByVal splits As Boolean = False)
        Run(Sub()
                Dim f As Form1 = MainForm()
                ' OnClick is protected on Control, so reflection calls it to raise btnmatch's
                ' Click. The Matched Trades page is opened this way before the method combo and
                ' split box are set and KryptonButton9 runs the matching.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.btnmatch, {EventArgs.Empty})
                f.KryptonComboBox2.Text = method
                f.KryptonCheckBox1.Checked = splits
                f.KryptonButton9.PerformClick()
            End Sub)
    End Sub

    ''' <summary>The matched rows the data file holds, by Seq_Num: action, shares, cost, proceeds, and a closed row's dates.</summary>
    Private Shared Function Held(ByVal isOpt As Integer) As String
        ' isOpt 0 reads the stock matches and 1 reads the option matches.
        Dim t As DataTable = sqliteDAL.GetMatchedTransaction(stcommonf.curr_port_index, stcommonf.dbFile, isOpt)
        ' Sorting by Seq_Num gives the string a fixed order, and money is rounded to cents. Only
        ' Closed rows get their dates, acquired then sold, so an open row reads "Open
        ' Long:40:802:0". For a short, the acquired date is the cover date.
        Return String.Join(" ", t.Select("", "Seq_Num").Select(Function(r) String.Join(":", r("Action"), r("Shares"), Math.Round(CDbl(r("Cost Basis")), 2), Math.Round(CDbl(r("Sale Proceeds")), 2)) &
            If(r("Action").ToString().StartsWith("Closed"), CDate(r("Date Aquired")).ToString(":yyyy-MM-dd") & CDate(r("Date Sold")).ToString(":yyyy-MM-dd"), "")))
    End Function

    Private Shared Function Lots() As String
        ' Lists each stored stock trade as lot:quantity:commission in the table's own order, so
        ' deletions and added sales can be checked against the raw trades.
        Return String.Join(" ", sqliteDAL.GetTransaction(stcommonf.curr_port_index, stcommonf.dbFile).Rows.Cast(Of DataRow)().Select(Function(r) r("Lot_num") & ":" & r("Qty") & ":" & r("Commision")))
    End Function

    <Fact>
    Public Sub Process_Trades_shows_the_matched_and_the_open_positions()
        ' When Elsewhere returns True the body is skipped; every test opens the same way.
        If Elsewhere(AddressOf Process_Trades_shows_the_matched_and_the_open_positions) Then Return
        NewDataFile()
        ' 100 shares bought at 20 plus 5 commission cost 2005, and 60 sold at 25 less 3 bring
        ' 1497. The sale closes 60/100 of the lot at a cost of 1203 and leaves 40 open at 802; the
        ' gain is 1497 − 1203 = 294.
        Stock(1, "IBM", 100, #1/5/2011#, "BOUGHT", 20, 5)
        Stock(2, "IBM", 60, #2/5/2011#, "SOLD", 25, 3)
        Match()
        Assert.Equal("Closed Long:60:1203:1497:2011-01-05:2011-02-05 Open Long:40:802:0", Held(0))
        ' After KryptonButton10, Matchnav stands on page 2, the matched grid. Page 3, set next,
        ' holds the open stock rows.
        Run(Sub() MainForm().KryptonButton10.PerformClick())
        Assert.Equal(2, Run(Function() MainForm().Matchnav.SelectedIndex))
        Assert.Equal(294D, Run(Function() MainForm().matchgridall.Rows(0).Cells("Gain or Loss").Value))
        Run(Sub() MainForm().Matchnav.SelectedIndex = 3)
        Assert.Equal(40.0, Run(Function() MainForm().umstockgrid.Rows(0).Cells("Qty").Value))
        ' The summary counts the one closed stock row and the one open lot.
        Assert.StartsWith("There are 1 matched trades in stock transaction and 0 matched trades in option transaction. There are 1 unmatched/open stock trades", Run(Function() MainForm().KryptonLabel39.Text))
    End Sub

    <Fact>
    Public Sub Deleting_a_matched_row_and_an_open_row_takes_their_shares_off_the_trades()
        If Elsewhere(AddressOf Deleting_a_matched_row_and_an_open_row_takes_their_shares_off_the_trades) Then Return
        NewDataFile()
        Stock(1, "IBM", 100, #1/5/2011#, "BOUGHT", 20, 5)
        Stock(2, "IBM", 60, #2/5/2011#, "SOLD", 25, 3)
        Match()
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.KryptonButton10.PerformClick()
                f.matchnav1.SelectedIndex = 1
                ' Deleting the closed 60-share row takes its shares off both trades. Lot 2
                ' disappears, and lot 1 keeps 40 shares with its commission scaled to 5 × 40/100 =
                ' 2.
                f.matchgrid.Rows(0).Selected = True
                f.ToolStripMenuItem2.PerformClick()
            End Sub)
        Assert.Equal("1:40:2", Lots())
        Assert.Equal("Open Long:40:802:0", Held(0))
        Run(Sub()
                Dim f As Form1 = MainForm()
                ' Page 3 with Matchnav2 tab 0 shows the open stock rows. The page is set in its
                ' own Run call before the next call selects a row in it.
                f.Matchnav.SelectedIndex = 3
                f.Matchnav2.SelectedIndex = 0
            End Sub)
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.umstockgrid.Rows(0).Selected = True
                ' Deleting the open row removes what was left of lot 1, so neither trades nor
                ' matches remain.
                f.DeleteAllToolStripMenuItem.PerformClick()
            End Sub)
        Assert.Equal("", Lots())
        Assert.Equal("", Held(0))
    End Sub

    <Fact>
    Public Sub Short_sales_turn_long_one_by_one_or_when_made_the_same_day()
        If Elsewhere(AddressOf Short_sales_turn_long_one_by_one_or_when_made_the_same_day) Then Return
        NewDataFile()
        ' IBM is shorted at 25 and covered a month later at 20. MSFT is shorted and covered on the
        ' same day, so only the MSFT pair is same-day.
        Stock(1, "IBM", 100, #1/5/2011#, "SHORT", 25)
        Stock(2, "IBM", 100, #2/5/2011#, "COVER", 20)
        Stock(3, "MSFT", 10, #2/7/2011#, "SHORT", 30)
        Stock(4, "MSFT", 10, #2/7/2011#, "COVER", 28)
        Match()
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.KryptonButton10.PerformClick()
                f.matchnav1.SelectedIndex = 1
                f.matchgrid.Rows(0).Selected = True
                ' The first click flips the first matched row from Closed Short to Closed Long.
                ' The second click, with that row still selected, flips it back, as the Held check
                ' shows.
                f.ConvertShortToLongOrShortToLongToolStripMenuItem.PerformClick()
            End Sub)
        Assert.Equal("Closed Long", Run(Function() MainForm().matchgrid.Rows(0).Cells("Action").Value))
        Run(Sub() MainForm().ConvertShortToLongOrShortToLongToolStripMenuItem.PerformClick())
        ' A short's cost is the cover, 100 × 20 = 2000, and its proceeds are the sale, 2500.
        Assert.Equal("Closed Short:100:2000:2500:2011-02-05:2011-01-05 Closed Short:10:280:300:2011-02-07:2011-02-07", Held(0))
        Run(Sub()
                MainForm().ShortSalesToolStripMenuItem.PerformClick()
                ' The same-day conversion turns only the MSFT row long, because IBM's short and
                ' cover are a month apart.
                MainForm().KryptonButton36.PerformClick()
            End Sub)
        Assert.Equal("Closed Short:100:2000:2500:2011-02-05:2011-01-05 Closed Long:10:280:300:2011-02-07:2011-02-07", Held(0))
        Assert.StartsWith("Convert same day Short Sales to Long is successful", Run(Function() MainForm().helptext.Text))
    End Sub

    <Fact>
    Public Sub Close_The_Trade_closes_an_open_stock_lot_and_records_its_sale_under_its_own_lot()
        If Elsewhere(AddressOf Close_The_Trade_closes_an_open_stock_lot_and_records_its_sale_under_its_own_lot) Then Return
        NewDataFile()
        Stock(1, "IBM", 100, #1/5/2011#, "BOUGHT", 20, 5)
        Stock(2, "IBM", 60, #2/5/2011#, "SOLD", 25, 3)
        Match()
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.Matchnav.SelectedIndex = 3
                f.Matchnav2.SelectedIndex = 0
            End Sub)
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.umstockgrid.Rows(0).Selected = True
                ' Close This Trade opens the trades dialog, filled from the selected open row.
                f.CloseThisTradeToolStripMenuItem.PerformClick()
            End Sub)
        Run(Sub()
                Dim d As trades = CType(Application.OpenForms("trades"), trades)
                ' The dialog carries the open 40 shares at the buy price of 20, with their share
                ' of the commission, 5 × 40/100 = 2.
                Assert.Equal("IBM 40 Closed Long 20 2", String.Join(" ", d.symtxt.Text, d.sharestxt.Text, d.actionCombo.Text, d.bprisetxt.Text, d.bcommtxt.Text))
                d.sprisetxt.Text = "30"
                d.sdate.Value = #6/1/2011#
                ' A sale at 30 on 6/1 brings 40 × 30 = 1200 against the 802 cost. It is stored as
                ' a new lot 3 of 40 shares without commission.
                d.KryptonButton34.PerformClick()
            End Sub)
        Assert.Equal("Closed Long:60:1203:1497:2011-01-05:2011-02-05 Closed Long:40:802:1200:2011-01-05:2011-06-01", Held(0))
        Assert.Equal("1:100:5 2:60:3 3:40:0", Lots())
        Assert.Contains("Stock/MF Trade successfully Closed ", Messages)
        ' The closed row carries the closing trade's lot: Delete Selected takes its shares off lots 1 and 3.
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.KryptonButton10.PerformClick()
                f.matchnav1.SelectedIndex = 1
                f.matchgrid.ClearSelection()
                ' ClearSelection comes first so that only the 40-share closed row is selected and
                ' deleted.
                f.matchgrid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CDbl(r.Cells("Shares").Value) = 40).Selected = True
                f.ToolStripMenuItem2.PerformClick()
            End Sub)
        ' Deleting that row puts lot 1 back to 60 shares with commission 3 and removes lot 3; lot
        ' 2 stays untouched.
        Assert.Equal("1:60:3 2:60:3", Lots())
    End Sub

    <Fact>
    Public Sub Close_The_Trade_closes_an_open_option_and_records_its_sale()
        If Elsewhere(AddressOf Close_The_Trade_closes_an_open_option_and_records_its_sale) Then Return
        NewDataFile()
        ' Two calls are bought at 1.5; the 2039 expiry keeps them open instead of expiring.
        Opt(1, 2, #1/5/2011#, "BOUGHT", 1.5, "CALL", #3/18/2039#)
        Match()
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.Matchnav.SelectedIndex = 3
                ' Tab 1 of Matchnav2 shows the open option rows.
                f.Matchnav2.SelectedIndex = 1
            End Sub)
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.umoptgrid.Rows(0).Selected = True
                f.CloseThisTradeToolStripMenuItem.PerformClick()
            End Sub)
        Run(Sub()
                Dim d As tradesopt = CType(Application.OpenForms("tradesopt"), tradesopt)
                d.sprisetxt.Text = "2.5"
                d.sdate.Value = #6/1/2011#
                ' The sale at 2.5 brings 2 × 2.5 × 100 = 500 against the 301 cost.
                d.KryptonButton34.PerformClick()
            End Sub)
        Assert.Equal("Closed Long:2:301:500:2011-01-05:2011-06-01", Held(1))
        ' The sale is stored as lot 2, with the open row's type, strike and expiry copied onto it.
        Dim sale As DataRow = sqliteDAL.GetoptTransaction(stcommonf.curr_port_index, stcommonf.dbFile).Select("Lot_num = 2")(0)
        Assert.Equal("Sold 2 2.5 CALL 150 2039-03-18", String.Join(" ", sale("Action"), sale("Qty"), sale("price"), sale("option_type"), sale("strike"), CDate(sale("dtexpire")).ToString("yyyy-MM-dd")))
    End Sub

    <Fact>
    Public Sub Close_The_Trade_covers_a_short_option_with_the_buy_side_costs()
        If Elsewhere(AddressOf Close_The_Trade_covers_a_short_option_with_the_buy_side_costs) Then Return
        NewDataFile()
        ' For an open short, the dialog's buy side is the part the test fills in.
        Opt(1, 2, #1/5/2011#, "SHORT", 1.5, "CALL", #3/18/2039#)
        Match()
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.Matchnav.SelectedIndex = 3
                f.Matchnav2.SelectedIndex = 1
            End Sub)
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.umoptgrid.Rows(0).Selected = True
                f.CloseThisTradeToolStripMenuItem.PerformClick()
            End Sub)
        Run(Sub()
                Dim d As tradesopt = CType(Application.OpenForms("tradesopt"), tradesopt)
                d.bprisetxt.Text = "1"
                d.bcommtxt.Text = "2"
                d.bfeetxt.Text = "0.5"
                d.bdate.Value = #6/1/2011#
                ' The buy price, commission and fee typed here must reappear on the cover row
                ' saved as lot 2.
                d.KryptonButton34.PerformClick()
            End Sub)
        Dim cover As DataRow = sqliteDAL.GetoptTransaction(stcommonf.curr_port_index, stcommonf.dbFile).Select("Lot_num = 2")(0)
        Assert.Equal("Cover 2 1 2 0.5", String.Join(" ", cover("Action"), cover("Qty"), cover("price"), cover("Commision"), cover("Fee")))
    End Sub

    ''' <summary>IBM sold short 1/5/2011 and covered 2/5/2011, an IBM put sold and bought back on 1/5/2011: both matched rows Closed Short, Seq_Num 1.</summary>
    Private Shared Sub ShortStockAndOption()
        NewDataFile()
        Stock(1, "IBM", 100, #1/5/2011#, "SHORT", 25)
        Stock(2, "IBM", 100, #2/5/2011#, "COVER", 20)
        Opt(1, 2, #1/5/2011#, "SHORT", 1.5, "PUT", #3/18/2039#)
        Opt(2, 2, #1/5/2011#, "COVER", 1, "PUT", #3/18/2039#)
        Match()
        ' Both callers start from the page that KryptonButton10 leads to.
        Run(Sub() MainForm().KryptonButton10.PerformClick())
    End Sub

    <Fact>
    Public Sub Same_day_conversion_of_an_option_short_leaves_the_stock_row_of_the_same_number()
        If Elsewhere(AddressOf Same_day_conversion_of_an_option_short_leaves_the_stock_row_of_the_same_number) Then Return
        ShortStockAndOption()
        Run(Sub()
                MainForm().ShortSalesToolStripMenuItem.PerformClick()
                MainForm().KryptonButton36.PerformClick()
            End Sub)
        ' Only the option pair was made on one day, so only it turns long. The stock row, which
        ' also carries Seq_Num 1, stays short.
        Assert.Equal("Closed Short:100:2000:2500:2011-02-05:2011-01-05", Held(0))
        Assert.StartsWith("Closed Long:2:", Held(1))
    End Sub

    <Fact>
    Public Sub Converting_a_stock_row_leaves_the_option_row_of_the_same_number()
        If Elsewhere(AddressOf Converting_a_stock_row_leaves_the_option_row_of_the_same_number) Then Return
        ShortStockAndOption()
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.matchnav1.SelectedIndex = 1
                f.matchgrid.Rows(0).Selected = True
                ' Converting the stock row by its Seq_Num must leave the option row with the same
                ' number unchanged.
                f.ConvertShortToLongOrShortToLongToolStripMenuItem.PerformClick()
            End Sub)
        Assert.StartsWith("Closed Long:100:", Held(0))
        Assert.StartsWith("Closed Short:2:", Held(1))
    End Sub

    ''' <summary>Matches the stock and the expired option, then Option Exercise/Assign with the rows shown, the stock quantity typed.</summary>
    Private Shared Sub Exercise(ByVal shares As String)
        ' The option expired on 3/18/2011, so KryptonButton16 passes the expiry page, as in the
        ' expiry test below, before Exercise/Assign is opened.
        Match()
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.KryptonButton10.PerformClick()
                f.KryptonButton16.PerformClick()
                f.OptionExerciseAssignToolStripMenuItem.PerformClick()
                ' The typed quantity decides how much premium moves: 150 of the 200 shares moves
                ' 150/200 of it.
                f.KryptonTextBox47.Text = shares
                f.KryptonButton40.PerformClick()
            End Sub)
    End Sub

    Private Shared Function Gains(ByVal isOpt As Integer) As String
        ' Rows(0) is enough because each case here leaves one stock match and one option match.
        Dim r As DataRow = sqliteDAL.GetMatchedTransaction(stcommonf.curr_port_index, stcommonf.dbFile, isOpt).Rows(0)
        Return String.Join(":", r("Cost Basis"), r("Sale Proceeds"), r("Gain or Loss"))
    End Function

    ' Short puts take the premium off the shares' cost, short calls add it to their proceeds; fewer shares
    ' than the contracts cover move that part of it.
    <Theory>
    <InlineData("SHORT", "PUT", "200", "0:0:0", "29701:32000:2299")>
    <InlineData("SHORT", "CALL", "200", "0:0:0", "30000:32299:2299")>
    <InlineData("BOUGHT", "CALL", "150", "75.25:0:-75.25", "30225.75:32000:1774.25")>
    <InlineData("BOUGHT", "PUT", "200", "0:0:0", "30000:31699:1699")>
    Public Sub Exercise_or_assignment_moves_the_premium_to_the_stock_trade(ByVal action As String, ByVal type As String, ByVal shares As String, ByVal optionAfter As String, ByVal stockAfter As String)
        ' The theory's arguments are passed along with Me.
        If ElsewhereWith(Me, {action, type, shares, optionAfter, stockAfter}) Then Return
        NewDataFile()
        ' The stock costs 200 × 150 = 30000 and sells for 32000, and the premium is 301 bought or
        ' 299 sold. A short put cuts the cost to 29701, a short call lifts the proceeds to 32299,
        ' and a bought put cuts them to 31699. A bought call with 150 shares moves 225.75 to the
        ' cost and leaves 75.25 as the option's loss.
        Stock(1, "IBM", 200, #3/18/2011#, "BOUGHT", 150)
        Stock(2, "IBM", 200, #4/5/2011#, "SOLD", 160)
        Opt(1, 2, #1/5/2011#, action, 1.5, type, #3/18/2011#)
        Exercise(shares)
        Assert.Equal(optionAfter, Gains(1))
        Assert.Equal(stockAfter, Gains(0))
        ' The assignstock grid must show the same adjusted cost as the stored row.
        Assert.Equal(CDbl(stockAfter.Split(":"c)(0)), CDbl(Run(Function() MainForm().assignstock.Rows(0).Cells("Cost Basis").Value)))
        ' KryptonButton41 leads to the overview text checked next.
        Run(Sub() MainForm().KryptonButton41.PerformClick())
        Assert.StartsWith("Option Exercise and Assignment", Run(Function() MainForm().OverviewRichTextBox.Text))
    End Sub

    ' Three buys of 100 (at 10, at 30 with 10 commission, at 20) and one sale of 150 at 25 with 6 commission.
    <Theory>
    <InlineData("FIFO", "Closed Long:100:1000:2496:2011-01-03:2011-02-01 Closed Long:50:1505:1248:2011-01-04:2011-02-01 Open Long:50:1505:0 Open Long:100:2000:0")>
    <InlineData("LIFO", "Closed Long:100:2000:2496:2011-01-05:2011-02-01 Closed Long:50:1505:1248:2011-01-04:2011-02-01 Open Long:50:1505:0 Open Long:100:1000:0")>
    <InlineData("Highest cost", "Closed Long:100:3010:2496:2011-01-04:2011-02-01 Closed Long:50:1000:1248:2011-01-05:2011-02-01 Open Long:50:1000:0 Open Long:100:1000:0")>
    Public Sub A_sale_takes_the_lots_in_the_order_of_the_method_and_splits_the_last(ByVal method As String, ByVal expected As String)
        If ElsewhereWith(Me, {method, expected}) Then Return
        NewDataFile()
        ' The lots cost 1000, 3010 and 2000. The sale brings 3750 − 6 = 3744, split 2496 and 1248
        ' for 100 and 50 shares. Highest cost takes lot 2, then half of lot 3 (1000). Rows print
        ' in Seq_Num order, not in the order taken.
        Stock(1, "IBM", 100, #1/3/2011#, "BOUGHT", 10)
        Stock(2, "IBM", 100, #1/4/2011#, "BOUGHT", 30, 10)
        Stock(3, "IBM", 100, #1/5/2011#, "BOUGHT", 20)
        Stock(4, "IBM", 150, #2/1/2011#, "SOLD", 25, 6)
        Match(method)
        Assert.Equal(expected, Held(0))
    End Sub

    ' 100 sold at 50 on 1/3, 60 bought back at 40 on 2/1. LIFO lets a sale close only a buy made before it.
    <Theory>
    <InlineData("FIFO", "SHORT", "COVER", "Closed Short:60:2400:3000:2011-02-01:2011-01-03 Open Short:40:0:2000")>
    <InlineData("LIFO", "SHORT", "COVER", "Closed Short:60:2400:3000:2011-02-01:2011-01-03 Open Short:40:0:2000")>
    <InlineData("Highest cost", "SHORT", "COVER", "Closed Short:60:2400:3000:2011-02-01:2011-01-03 Open Short:40:0:2000")>
    <InlineData("FIFO", "SOLD", "BOUGHT", "Closed Short:60:2400:3000:2011-02-01:2011-01-03 Open Short:40:0:2000")>
    <InlineData("LIFO", "SOLD", "BOUGHT", "Open Short:100:0:5000 Open Long:60:2400:0")>
    Public Sub A_sale_before_the_purchase_is_a_short_sale(ByVal method As String, ByVal sale As String, ByVal purchase As String, ByVal expected As String)
        If ElsewhereWith(Me, {method, sale, purchase, expected}) Then Return
        NewDataFile()
        ' The sale brings 5000. Covering 60 shares at 40 costs 2400 and uses 3000 of the proceeds,
        ' leaving 40 short with 2000. Under LIFO a plain SOLD has no earlier buy to close, so both
        ' trades stay open.
        Stock(1, "IBM", 100, #1/3/2011#, sale, 50)
        Stock(2, "IBM", 60, #2/1/2011#, purchase, 40)
        Match(method)
        Assert.Equal(expected, Held(0))
    End Sub

    ' Two contracts at 1.5 with 1 commission, made on 1/5/2011: a bought one expired closes at no proceeds on
    ' its expiry, a sold one is bought back at nothing then; one not expired stays open.
    <Theory>
    <InlineData("FIFO", "BOUGHT", "CALL", "2011-03-18", "Closed Long:2:301:0:2011-01-05:2011-03-18")>
    <InlineData("FIFO", "SHORT", "PUT", "2011-03-18", "Closed Short:2:0:299:2011-03-18:2011-01-05")>
    <InlineData("LIFO", "BOUGHT", "CALL", "2011-03-18", "Closed Long:2:301:0:2011-01-05:2011-03-18")>
    <InlineData("LIFO", "SHORT", "PUT", "2011-03-18", "Closed Short:2:0:299:2011-03-18:2011-01-05")>
    <InlineData("FIFO", "BOUGHT", "CALL", "2039-03-18", "Open Long:2:301:0")>
    Public Sub An_option_left_open_past_its_expiry_closes_at_nothing_on_that_day(ByVal method As String, ByVal action As String, ByVal type As String, ByVal expiry As String, ByVal expected As String)
        If ElsewhereWith(Me, {method, action, type, expiry, expected}) Then Return
        NewDataFile()
        ' A bought pair costs 301, and a short pair brings 300 − 1 = 299.
        Opt(1, 2, #1/5/2011#, action, 1.5, type, CDate(expiry))
        Match(method)
        Run(Sub() MainForm().KryptonButton10.PerformClick())
        ' An expired option shows the expiry page with its gain or loss, then Expire and Accept the matched options.
        Dim expired As Boolean = CDate(expiry) < Today
        Assert.Equal(If(expired, 1, 2), Run(Function() MainForm().Matchnav.SelectedIndex))
        If expired Then
            ' The expiry grid's gain is proceeds minus cost from the expected string, for example
            ' 0 − 301 = −301.
            Assert.Equal(CDbl(expected.Split(":"c)(3)) - CDbl(expected.Split(":"c)(2)), CDbl(Run(Function() MainForm().optexpiregrid.Rows(0).Cells("Gain or Loss").Value)))
            Run(Sub() MainForm().KryptonButton16.PerformClick())
            Assert.Equal(2, Run(Function() MainForm().Matchnav.SelectedIndex))
            Assert.Equal(1, Run(Function() MainForm().optmatchgrid.Rows.Count - 1))
        End If
        Assert.Equal(expected, Held(1))
    End Sub

    ' Two calls of one underlying bought, expiring in March (at 1.5) and in April (at 3), then the March one sold at 2:
    ' the sale closes the contract it sells, not the newest buy.
    <Fact>
    Public Sub LIFO_closes_an_option_only_with_the_same_contract()
        If Elsewhere(AddressOf LIFO_closes_an_option_only_with_the_same_contract) Then Return
        NewDataFile()
        ' The buys cost 301 and 601. The March sale brings 2 × 2 × 100 − 1 = 399 and closes the
        ' March buy, leaving the April one open at 601.
        Opt(1, 2, #1/3/2011#, "BOUGHT", 1.5, "CALL", #3/15/2041#)
        Opt(2, 2, #1/4/2011#, "BOUGHT", 3, "CALL", #4/19/2041#)
        Opt(3, 2, #2/1/2011#, "SOLD", 2, "CALL", #3/15/2041#)
        Match("LIFO")
        Assert.Equal("Closed Long:2:301:399:2011-01-03:2011-02-01 Open Long:2:601:0", Held(1))
        ' Both matched rows keep the underlying's symbol, IBM.
        Assert.Equal({"IBM"}, sqliteDAL.GetMatchedTransaction(stcommonf.curr_port_index, stcommonf.dbFile, 1).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Symbol"))).Distinct())
    End Sub

    ' 100 bought at 50 on 1/3/2011 and sold on 6/1/2011: a split between them multiplies the shares and divides
    ' the price; one after the sale only the lot still open; none without the split box checked.
    <Theory>
    <InlineData("FIFO", "2011-03-01", 2, 200, 30, True, "Closed Long:200:5000:6000:2011-01-03:2011-06-01")>
    <InlineData("LIFO", "2011-03-01", 2, 200, 30, True, "Closed Long:200:5000:6000:2011-01-03:2011-06-01")>
    <InlineData("FIFO", "2011-03-01", 3, 300, 20, True, "Closed Long:300:5000:6000:2011-01-03:2011-06-01")>
    <InlineData("FIFO", "2011-07-01", 2, 50, 60, True, "Closed Long:50:2500:3000:2011-01-03:2011-06-01 Open Long:100:2500:0")>
    <InlineData("FIFO", "2011-03-01", 2, 200, 30, False, "Closed Long:100:5000:3000:2011-01-03:2011-06-01 Open Short:100:0:3000")>
    Public Sub A_split_before_the_sale_scales_the_lot_it_sells(ByVal method As String, ByVal splitDate As String, ByVal ratio As Integer, ByVal sold As Double, ByVal price As Double, ByVal splits As Boolean, ByVal expected As String)
        If ElsewhereWith(Me, {method, splitDate, ratio, sold, price, splits, expected}) Then Return
        NewDataFile()
        ' The lot costs 5000. A 2:1 split on 3/1 makes it 200 shares at 25, so selling 200 at 30
        ' (6000) closes it whole. A 7/1 split leaves the 50 sold at 60 closing half (2500), and
        ' the open 50 become 100. Without splits, half of 6000 closes the 100 held and the rest
        ' stays short.
        Stock(1, "IBM", 100, #1/3/2011#, "BOUGHT", 50)
        Stock(2, "IBM", sold, #6/1/2011#, "SOLD", price)
        ' The split is stored as r1:r2 = ratio:1, with ratio also set.
        Dim split As New SimplyTrack.cDownloadYahooData.split With {.symbol = "IBM", .splitdate = CDate(splitDate), .r1 = ratio, .r2 = 1, .ratio = ratio}
        sqliteDAL.save_split_info(stcommonf.dbFile, stcommonf.curr_port_index, New List(Of SimplyTrack.cDownloadYahooData.split) From {split})
        ' The splits value sets the split box used during matching.
        Match(method, splits)
        Assert.Equal(expected, Held(0))
    End Sub
End Class
