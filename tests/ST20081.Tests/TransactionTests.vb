Imports System.Drawing
Imports System.Drawing.Printing
Imports ST2008_1

<Serializable>
Public Class TransactionTests
    <Fact>
    Public Sub Records_a_stock_and_an_option_trade_by_hand_and_shows_them()
        If Elsewhere(AddressOf Records_a_stock_and_an_option_trade_by_hand_and_shows_them) Then Return
        ' The path that NewDataFile returns is read back directly below. Its first portfolio is
        ' the one the record page writes into.
        Dim file As String = NewDataFile()
        ' RecordStock always enters commission 5 and fee 0, and RecordOption enters commission 1
        ' and fee 0. These give the "5 0" and the "1" in the expected strings.
        RecordStock("IBM", "100", "12.5", "03/15/2008")
        RecordOption("2", "3.5", "03/17/2008")
        Dim port As DataRow = sqliteDAL.GetPortnames(file).Rows(0)
        Assert.Equal("Sample Portfolio", port("Name"))
        Dim stock As DataRow = sqliteDAL.GetTransaction(CInt(port("port_id")), file).Rows(0)
        ' Action index 0 is stored as "Bought". Join prints the date as mm/dd/yyyy, so the string
        ' does not depend on the culture.
        Assert.Equal("IBM 100 03/15/2008 Bought 12.5 5 0", Join(stock, "Symbol", "Qty", "Tdate", "Action", "price", "Commision", "Fee"))
        Dim opt As DataRow = sqliteDAL.GetoptTransaction(CInt(port("port_id")), file).Rows(0)
        Assert.Equal("IBM CALL 01/16/2009 120 2 03/17/2008 Bought 3.5 1 100 IBMAX", Join(opt, "Symbol", "option_type", "dtexpire", "strike", "Qty", "Tdate", "Action", "price", "Commision", "multiplier", "usym"))
        Run(Sub() MainForm().SaveToolStripButton.PerformClick())      ' the Record tool button shows the trades
        ' Column 1 holds the symbol in both grids, and row 0 is the one trade of each kind.
        Assert.Equal({"IBM", "IBM"}, Run(Function() {MainForm().transgrid(1, 0).Value, MainForm().Optiongrid(1, 0).Value}))
    End Sub

    <Fact>
    Public Sub Exports_the_stock_and_option_trades_to_csv()
        If Elsewhere(AddressOf Exports_the_stock_and_option_trades_to_csv) Then Return
        Dim file As String = NewDataFile()
        RecordStock("IBM", "100", "12.5", "03/15/2008")
        RecordOption("2", "3.5", "03/17/2008")
        Click(MainForm().btntrans)
        Dim csv As String = IO.Path.Combine(IO.Path.GetDirectoryName(file), "export.csv")
        ' The queued path answers the save dialog that the export opens, and places the csv beside
        ' the data file.
        Files.Enqueue(csv)
        Run(Sub() MainForm().ToolStripMenuItem1.PerformClick())
        Assert.Contains("successfully exported", Messages.Last())
        Dim lines As String() = IO.File.ReadAllLines(csv)
        Assert.Equal("Date,Action,Symbol,Qty,Price,Commision,Sec Fee", lines(0))
        ' Skip(1) drops the date field, because its text depends on the culture. The option row's
        ' date is checked through CDate below.
        Assert.Equal({"Bought", "IBM", "100", "12.5", "5", "0"}, lines(1).Split(","c).Skip(1))
        ' The option is written as underlying, month and year of expiry, strike and type:
        ' 01/16/2009, strike 120 and a call give "IBM Jan09 120 CALL". Its quantity stays 2 and is
        ' not multiplied by the 100 multiplier.
        Assert.Equal({"Bought", "IBM Jan09 120 CALL", "2", "3.5", "1", "0"}, lines(2).Split(","c).Skip(1))
        Assert.Equal(New Date(2008, 3, 17), CDate(lines(2).Split(","c)(0)))
        ' The header plus one line per trade makes three lines.
        Assert.Equal(3, lines.Length)
    End Sub

    <Fact>
    Public Sub Print_previews_the_rows_of_the_transactions_grid()
        If Elsewhere(AddressOf Print_previews_the_rows_of_the_transactions_grid) Then Return
        NewDataFile()
        RecordStock("IBM", "100", "10", "03/15/2008")
        RecordStock("MSFT", "50", "30", "03/16/2008")
        RecordStock("AAPL", "10", "120", "03/17/2008")
        Click(MainForm().btntrans)
        Dim pages As New List(Of Bitmap)
        ' The hook is set before the menu click. It ignores forms that are not print previews, and
        ' it returns once pages holds anything, so only the first preview is drawn.
        OnDialog = Sub(f As Form)
                       Dim preview As PrintPreviewDialog = TryCast(f, PrintPreviewDialog)
                       If preview Is Nothing OrElse pages.Count > 0 Then Return
                       ' the pages as the preview makes them: the document printed through a preview controller
                       Dim pc As New PreviewPrintController
                       ' With a PreviewPrintController, Print draws each page into an image held
                       ' by pc rather than sending it to a printer.
                       preview.Document.PrintController = pc
                       preview.Document.Print()
                       ' Each page image is copied into its own Bitmap before the dialog closes,
                       ' and the pixel count runs on that copy.
                       pages.AddRange(pc.GetPreviewPageInfo().Select(Function(p) New Bitmap(p.Image)))
                       f.Close()
                   End Sub
        Run(Sub() MainForm().PrintToolStripMenuItem.PerformClick())
        ' Three short rows fit on one page.
        Assert.Equal(1, pages.Count)
        ' the table's ruled lines: above and below the header, and below each of the three rows
        Assert.Equal(5, RuledLines(pages(0)))
        ' Because the hook closes the preview, none should be open once the menu click returns.
        Assert.Empty(Run(Function() Application.OpenForms.OfType(Of PrintPreviewDialog)().ToList()))
    End Sub

    <Fact>
    Public Sub Edits_a_trade_adds_one_on_the_new_row_line_and_saves_them()
        If Elsewhere(AddressOf Edits_a_trade_adds_one_on_the_new_row_line_and_saves_them) Then Return
        NewDataFile()
        RecordStock("IBM", "100", "10", "03/15/2008")
        RecordStock("MSFT", "50", "30", "03/16/2008")
        Click(MainForm().btntrans)
        Run(Sub()
                Dim g As DataGridView = MainForm().transgrid
                ' Column 5 is the price: row 0's price becomes 10.25.
                TypeIn(g, 5, 0, "10.25")
                ' the new-row line: it starts as a copy of the row above (DefaultValuesNeeded)
                TypeIn(g, 1, 2, "aapl")
                ' Only the quantity, action and price are typed, so the date stays the 03/16/2008
                ' copied from the row above, as the third expected row shows.
                TypeIn(g, 2, 2, "7")
                TypeIn(g, 4, 2, "Sold")
                TypeIn(g, 5, 2, "99.5")
                ' Moving the current cell back to row 0 ends the edit on the new-row line, so that
                ' row exists before Save is clicked.
                g.CurrentCell = g(1, 0)
                MainForm().btnsavetrans.PerformClick()
            End Sub)
        Dim rows As DataRowCollection = sqliteDAL.GetTransaction(curr_port_index, dbFile).Rows
        ' Lot numbers follow the row order. Actions come back upper-case even though "Sold" was
        ' typed.
        Assert.Equal({"1 IBM 100 03/15/2008 BOUGHT 10.25", "2 MSFT 50 03/16/2008 BOUGHT 30", "3 AAPL 7 03/16/2008 SOLD 99.5"},
                     rows.Cast(Of DataRow)().Select(Function(r) Join(r, "Lot_num", "Symbol", "Qty", "Tdate", "Action", "price")))
        ' Three trades plus the empty new-row line make four grid rows.
        Assert.Equal(4, Run(Function() MainForm().transgrid.Rows.Count))
    End Sub

    <Fact>
    Public Sub Combine_same_day_trades_sums_the_quantities_at_their_average_price()
        If Elsewhere(AddressOf Combine_same_day_trades_sums_the_quantities_at_their_average_price) Then Return
        NewDataFile()
        RecordStock("IBM", "100", "10", "03/15/2008")
        RecordStock("IBM", "300", "12", "03/15/2008")
        ' Action index 1 makes this a same-day sale. The next trade has the same symbol but falls
        ' on another day.
        RecordStock("IBM", "50", "11", "03/15/2008", 1)
        RecordStock("IBM", "20", "13", "03/16/2008")
        Click(MainForm().btntrans)
        Run(Sub() MainForm().CombineSameDayTradesToolStripMenuItem.PerformClick())
        ' The expected text includes the two trailing spaces of the message.
        Assert.Equal("Successfully combined same day trades  ", Messages.Last())
        Dim rows As DataRowCollection = sqliteDAL.GetTransaction(curr_port_index, dbFile).Rows
        ' bought 100 at 10 and 300 at 12 the same day: 400 at (1000 + 3600) / 400, their commissions summed
        Assert.Equal({"IBM 20 03/16/2008 BOUGHT 13 5", "IBM 400 03/15/2008 BOUGHT 11.5 10", "IBM 50 03/15/2008 SOLD 11 5"},
                     rows.Cast(Of DataRow)().Select(Function(r) Join(r, "Symbol", "Qty", "Tdate", "Action", "price", "Commision")).OrderBy(Function(t) t, StringComparer.Ordinal))
        ' Three stored trades plus the new-row line make four rows.
        Assert.Equal(4, Run(Function() MainForm().transgrid.Rows.Count))
    End Sub

    <Fact>
    Public Sub Copies_pastes_cuts_and_selects_rows_of_the_grid()
        If Elsewhere(AddressOf Copies_pastes_cuts_and_selects_rows_of_the_grid) Then Return
        NewDataFile()
        RecordStock("IBM", "100", "10", "03/15/2008")
        RecordStock("MSFT", "50", "30", "03/16/2008")
        RecordStock("AAPL", "10", "120", "03/17/2008")
        Click(MainForm().btntrans)
        ' The Clipboard class needs a single-threaded apartment thread, so every copy, paste and
        ' cut runs inside one Run call on the window's thread.
        Dim copied As String = Run(Function()
                                       Dim f As Form1 = MainForm()
                                       f.transgrid.CurrentCell = f.transgrid(0, 1)
                                       f.ToolStripMenuItem6.PerformClick()
                                       Dim text As String = Clipboard.GetText()
                                       ' pasted over the first row from its first cell, up to the first field that is no number (the commission, as money)
                                       f.transgrid.CurrentCell = f.transgrid(0, 0)
                                       f.PasteToolStripMenuItem.PerformClick()
                                       ' Cutting from row 2 takes the AAPL trade onto the
                                       ' clipboard and out of the grid.
                                       f.transgrid.CurrentCell = f.transgrid(0, 2)
                                       f.CutToolStripMenuItem.PerformClick()
                                       text &= "|" & Clipboard.GetText()
                                       f.SelectAllToolStripMenuItem.PerformClick()
                                       f.CopyToolStripMenuItem.PerformClick()
                                       f.btnsavetrans.PerformClick()
                                       Return text & "|" & Clipboard.GetText()
                                   End Function)
        ' The copied row is tab-separated, with the date as yyyy-MM-dd. [^\t]* lets a currency
        ' sign come before the commission, which is written as money: 5 followed by a point and
        ' zeros.
        Assert.Matches("^1\tMSFT\t50\t2008-03-16\tBought\t30\t[^\t]*5\.0+\t", copied)
        Assert.Matches("^2\tAAPL\t10\t", copied.Split("|"c)(1))
        Assert.Equal(3, copied.Split("|"c)(2).Trim().Split(ChrW(10)).Length)
        Dim rows As DataRowCollection = sqliteDAL.GetTransaction(curr_port_index, dbFile).Rows
        ' The paste made the IBM row a copy of MSFT and the cut removed AAPL, so both saved trades
        ' read MSFT.
        Assert.Equal({"MSFT 50 03/16/2008 BOUGHT 30 5", "MSFT 50 03/16/2008 BOUGHT 30 5"},
                     rows.Cast(Of DataRow)().Select(Function(r) Join(r, "Symbol", "Qty", "Tdate", "Action", "price", "Commision")))
    End Sub

    <Fact>
    Public Sub Deleting_the_last_trade_saves_no_empty_trade()
        If Elsewhere(AddressOf Deleting_the_last_trade_saves_no_empty_trade) Then Return
        NewDataFile()
        RecordStock("IBM", "100", "10", "03/15/2008")
        RecordStock("MSFT", "50", "30", "03/16/2008")
        Click(MainForm().btntrans)
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.transgrid.CurrentCell = f.transgrid(1, 1)
                ' The delete removes the MSFT row under the current cell and leaves the current
                ' cell on the new-row line.
                f.ToolStripMenuItem9.PerformClick()
                ' the current cell is now on the new-row line; clicking Save Trades takes the focus from the grid
                f.btnsavetrans.Focus()
                f.btnsavetrans.PerformClick()
            End Sub)
        Dim rows As DataRowCollection = sqliteDAL.GetTransaction(curr_port_index, dbFile).Rows
        ' Only IBM is stored. The empty new-row line is not saved as a trade.
        Assert.Equal({"IBM 100 BOUGHT 10"}, rows.Cast(Of DataRow)().Select(Function(r) Join(r, "Symbol", "Qty", "Action", "price")))
    End Sub

    <Fact>
    Public Sub Move_up_puts_a_trade_before_the_one_above_it_in_the_saved_order()
        If Elsewhere(AddressOf Move_up_puts_a_trade_before_the_one_above_it_in_the_saved_order) Then Return
        NewDataFile()
        RecordStock("IBM", "100", "10", "03/15/2008")
        RecordStock("IBM", "300", "12", "03/15/2008")
        RecordStock("MSFT", "50", "30", "03/16/2008")
        Click(MainForm().btntrans)
        Run(Sub()
                MainForm().transgrid.CurrentCell = MainForm().transgrid(0, 1)
                ' Row 1, the 300-share buy, is moved above the 100-share buy of the same day.
                MainForm().MoveTradesToolStripMenuItem.PerformClick()
                MainForm().btnsavetrans.PerformClick()
            End Sub)
        ' same-day lots are numbered in the rows' order: the 300 shares now come first, each trade whole
        Dim rows As DataRowCollection = sqliteDAL.GetTransaction(curr_port_index, dbFile).Rows
        ' Sorting the joined text makes the check independent of the order the rows are read in.
        Assert.Equal({"1 IBM 300 12", "2 IBM 100 10", "3 MSFT 50 30"}, rows.Cast(Of DataRow)().Select(Function(r) Join(r, "Lot_num", "Symbol", "Qty", "price")).OrderBy(Function(t) t))
    End Sub

    <Theory>
    <InlineData(1, "", "Symbol must not be empty")>
    <InlineData(3, "13/45/2008", "Date value must be Valid.")>
    <InlineData(5, "ten", Nothing)>
    Public Sub The_grid_refuses_an_empty_symbol_a_bad_date_and_a_price_that_is_no_number(ByVal col As Integer, ByVal text As String, ByVal message As String)
        ' ElsewhereWith is given the theory's arguments as well as the test itself.
        If ElsewhereWith(Me, {col, text, message}) Then Return
        NewDataFile()
        RecordStock("IBM", "100", "10", "03/15/2008")
        Click(MainForm().btntrans)
        Dim before As Integer = Messages.Count
        Dim kept As String = Run(Function()
                                     Dim g As DataGridView = MainForm().transgrid
                                     TypeIn(g, col, 0, text)
                                     ' Moving the current cell away ends the edit and validates
                                     ' the typed text. CancelEdit then throws away any text the
                                     ' grid still holds in edit.
                                     g.CurrentCell = g(2, 0)
                                     g.CancelEdit()
                                     ' The check reads the bound DataRow, so it sees the value
                                     ' that would be stored rather than what the cell displays.
                                     Return Join(CType(g.Rows(0).DataBoundItem, DataRowView).Row, "Symbol", "Tdate", "price")
                                 End Function)
        Assert.Equal("IBM 03/15/2008 10", kept)
        ' Distinct allows a refusal to be shown more than once. The price case expects no message,
        ' so the expected array is empty.
        Assert.Equal(If(message Is Nothing, {}, {message}), Messages.Skip(before).Distinct())
    End Sub

    <Theory>
    <InlineData("", "100", "10", "03/15/2008", "Invalid Symbol,may be blank , Please try again ")>
    <InlineData("IBM", "0", "10", "03/15/2008", "Invalid Quantity,Can't be zero")>
    <InlineData("IBM", "-5", "10", "03/15/2008", "Invalid Quantity,Can't be zero")>
    <InlineData("IBM", "100", "ten", "03/15/2008", "Invalid Price, Try again, Must be numeric")>
    <InlineData("IBM", "100", "10", "02/30/2008", "Invalid Date , Try again !")>
    Public Sub The_record_page_refuses_a_trade_with_a_bad_field(ByVal sym As String, ByVal qty As String, ByVal price As String, ByVal tdate As String, ByVal message As String)
        If ElsewhereWith(Me, {sym, qty, price, tdate, message}) Then Return
        NewDataFile()
        RecordStock(sym, qty, price, tdate)
        ' A negative quantity gets the same message as zero, and February 30 is refused as no
        ' date.
        Assert.Equal(message, Messages.Last())
        ' A refused trade leaves the portfolio with no transactions.
        Assert.Equal(0, sqliteDAL.GetTransaction(curr_port_index, dbFile).Rows.Count)
    End Sub

    <Fact>
    Public Sub The_record_page_prices_a_trade_by_its_total_proceeds()
        If Elsewhere(AddressOf The_record_page_prices_a_trade_by_its_total_proceeds) Then Return
        NewDataFile()
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.ToolStripMenuItem5.PerformClick()
                f.KryptonTextBox26.Text = "IBM"
                f.KryptonComboBox6.SelectedIndex = 1
                f.KryptonTextBox27.Text = "200"
                f.KryptonTextBox29.Text = "03/15/2008"
                ' This radio button switches the page from a per-share price to total proceeds,
                ' typed into KryptonTextBox33.
                f.KryptonRadioButton8.Checked = True
                f.KryptonTextBox33.Text = "2500"
                f.KryptonButton33.PerformClick()
                ' The other pricing choice is selected again after the save.
                f.KryptonRadioButton7.Checked = True
            End Sub)
        ' the price is the proceeds over the shares; no commission or fee is taken from the boxes
        Assert.Equal("IBM 200 Sold 12.5 0 0", Join(sqliteDAL.GetTransaction(curr_port_index, dbFile).Rows(0), "Symbol", "Qty", "Action", "price", "Commision", "Fee"))
    End Sub

    ''' <summary>The runs of rows of a page image that are dark across (nearly) the table's whole width.</summary>
    Private Shared Function RuledLines(ByVal page As Bitmap) As Integer
        ' dark(y) counts the pixels in row y whose brightness is below 0.5.
        Dim dark(page.Height - 1) As Integer
        For y As Integer = 0 To page.Height - 1
            For x As Integer = 0 To page.Width - 1
                If page.GetPixel(x, y).GetBrightness() < 0.5 Then dark(y) += 1
            Next
        Next
        Dim widest As Integer = dark.Max()
        Dim runs As Integer = 0
        For y As Integer = 0 To page.Height - 1
            ' A run starts at a row with at least 90% of the darkest row's count when the row
            ' above falls short, so a line several pixels thick counts once. With counts 500, 500,
            ' 10, 480 the threshold is 450, which gives runs at rows 0 and 3, so 2. On a blank
            ' page the widest count is 0 and every row qualifies, so the result is 1.
            If dark(y) >= widest * 0.9 AndAlso (y = 0 OrElse dark(y - 1) < widest * 0.9) Then runs += 1
        Next
        Return runs
    End Function

    ''' <summary>Types a text into a cell of the grid as a user does: the cell is made current (edited on entry) and given the text.</summary>
    Private Shared Sub TypeIn(ByVal g As DataGridView, ByVal col As Integer, ByVal row As Integer, ByVal text As String)
        ' Making a cell current opens its editor only when the grid edits on entry. Otherwise
        ' EditingControl is Nothing and the next line throws.
        g.CurrentCell = g(col, row)
        g.EditingControl.Text = text
    End Sub

    ''' <summary>Records a stock trade on the record page (Trades > Record) as a user fills it in.</summary>
    Private Shared Sub RecordStock(ByVal sym As String, ByVal qty As String, ByVal price As String, ByVal tdate As String, Optional ByVal action As Integer = 0)
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.ToolStripMenuItem5.PerformClick()
                f.KryptonTextBox26.Text = sym
                ' Index 0 leaves the action as a buy; Combine passes 1 to record a sale.
                f.KryptonComboBox6.SelectedIndex = action
                f.KryptonTextBox27.Text = qty
                f.KryptonTextBox28.Text = price
                ' Commission and fee are fixed at 5 and 0 for every stock trade these tests enter.
                f.KryptonTextBox31.Text = "5"
                f.KryptonTextBox32.Text = "0"
                f.KryptonTextBox29.Text = tdate
                f.KryptonButton33.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Records an IBM Jan 2009 120 call on the record page's option form.</summary>
    Private Shared Sub RecordOption(ByVal qty As String, ByVal price As String, ByVal tdate As String)
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.ToolStripMenuItem5.PerformClick()
                ' Index 1 switches the record page to its option form, whose boxes are filled
                ' below before KryptonButton30 saves the trade.
                f.KryptonComboBox1.SelectedIndex = 1
                f.KryptonTextBox39.Text = "IBM"
                f.KryptonTextBox43.Text = "IBMAX"
                f.KryptonTextBox38.Text = qty
                f.KryptonTextBox42.Text = "120"
                f.KryptonTextBox40.Text = "100"
                f.KryptonTextBox37.Text = price
                f.KryptonTextBox35.Text = "1"
                f.KryptonTextBox34.Text = "0"
                f.KryptonTextBox36.Text = tdate
                f.KryptonTextBox41.Text = "01/16/2009"
                f.KryptonButton30.PerformClick()
            End Sub)
    End Sub

    ''' <summary>The fields of a stored row, dates as mm/dd/yyyy, joined by spaces.</summary>
    Private Shared Function Join(ByVal row As DataRow, ByVal ParamArray names As String()) As String
        ' Date fields are formatted as MM/dd/yyyy, so the expected strings do not depend on the
        ' culture. Other fields go through Convert.ToString, which turns a DBNull into an empty
        ' string.
        Return String.Join(" ", names.Select(Function(n) If(TypeOf row(n) Is Date, CDate(row(n)).ToString("MM/dd/yyyy"), Convert.ToString(row(n)))))
    End Function

    ''' <summary>Clicks a control that has no PerformClick (a check button), on the window's thread.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' OnClick is protected, so reflection is used to raise Click as a user's click would. It
        ' goes through Run like every other touch of the window.
        Run(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty}))
    End Sub
End Class
