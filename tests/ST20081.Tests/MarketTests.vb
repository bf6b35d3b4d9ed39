Imports System.IO
Imports System.Net
Imports ST2008_1

''' <summary>
''' The market data jobs (tracking, year-end MTM, corporate actions) against stubs/QuoteServer, started on
''' 127.0.0.1 with a data file of the test's own; the program's requests reach it as through http_proxy.
''' </summary>
<Serializable>
Public Class MarketTests
    ''' <summary>
    ''' A price line is kind, symbol, date, open, high, low, close, volume and name, and a split
    ''' line is kind, symbol, date and ratio. Each index has two days, so its change is its 12-31
    ''' close against its 12-30 close. IBM's latest close is 26, on 2025-01-02.
    ''' </summary>
    Const Prices As String =
        "price,^IXIC,2024-12-30,300,310,290,305,1000,NASDAQ Composite" & vbLf &
        "price,^IXIC,2024-12-31,305,315,295,310,1000,NASDAQ Composite" & vbLf &
        "price,^GSPC,2024-12-30,400,410,390,400,1000,S&P 500" & vbLf &
        "price,^GSPC,2024-12-31,400,415,395,395,1000,S&P 500" & vbLf &
        "price,^TYX,2024-12-30,4,4.1,3.9,4,0,30-Year Bond" & vbLf &
        "price,^TYX,2024-12-31,4.1,4.3,4,4.2,0,30-Year Bond" & vbLf &
        "price,^DWC,2024-12-30,245,255,240,250,1000,Wilshire 5000" & vbLf &
        "price,^DWC,2024-12-31,205,215,195,200,1000,Wilshire 5000" & vbLf &
        "price,IBM,2024-12-30,21,23,20,22,5000,Intl Business Machines" & vbLf &
        "price,IBM,2024-12-31,22,26,21,25,5000,Intl Business Machines" & vbLf &
        "price,IBM,2025-01-02,25,27,24,26,5000,Intl Business Machines" & vbLf &
        "split,IBM,2024-06-10,2:1" & vbLf

    ''' <summary>
    ''' The strip and the holdings grid are read after the server has stopped, so they show what the
    ''' refresh kept, not a live fetch.
    ''' </summary>
    <Fact>
    Public Sub Tracking_shows_the_indexes_and_the_holdings_quoted_by_the_server()
        If Elsewhere(AddressOf Tracking_shows_the_indexes_and_the_holdings_quoted_by_the_server) Then Return
        NewDataFile()
        Trade("IBM", 100, "06/03/2024", "Bought", 20)
        Using QuoteServer(Prices)
            Run(Sub() MainForm().ToolStripButton3.PerformClick())
            ' The refresh runs inside the Using block, the only span in which the program's
            ' requests find the stub.
            Run(Sub() MainForm().btnrefresh.PerformClick())
            ' Back to the trades and to Tracking again: the stored quotes of both are shown.
            Run(Sub() MainForm().Leftnav.SelectedIndex = 0)
            Run(Sub() MainForm().ToolStripButton3.PerformClick())
        End Using
        Dim strip As String() = Run(Function() MainForm().marketgrid.Rows.Cast(Of DataGridViewRow)().SelectMany(
            Function(r) {r.Cells(0).Value, r.Cells(2).Value}).Select(Function(v) CStr(v)).ToArray())
        ' Cells 0 and 2 of each row hold one index each. Worked from Prices: NASDAQ 310 - 305 = 5
        ' and 5 / 305 = 1.64%. S&P 395 - 400 = -5, or -1.25%. The bond 4.2 - 4 = 0.2, or 5%.
        ' Wilshire 200 - 250 = -50, or -20%.
        Assert.Equal({"NASDAQ Composite 310  5 (1.64)", "S&P 500 395  -5 (-1.25)", "30-Year Bond 4.2  0.2 (5)", "Wilshire 5000 200  -50 (-20)"}, strip)
        Dim holding As DataRow = Run(Function() CType(MainForm().currGridView.DataSource, DataTable).Rows(0))
        Assert.Equal("IBM", holding("Symbol"))
        Assert.Equal(26.0, CDbl(holding("Current price")))
        ' 100 shares at the 2025-01-02 close of 26 give 2600; the column name is used as the table
        ' spells it.
        Assert.Equal(2600.0, CDbl(holding("Marker Value")))
    End Sub

    <Fact>
    Public Sub CDownloadYahooData_reads_quotes_a_year_end_close_and_splits_from_the_server()
        If Elsewhere(AddressOf CDownloadYahooData_reads_quotes_a_year_end_close_and_splits_from_the_server) Then Return
        Dim yd As New SimplyTrack.cDownloadYahooData
        Using QuoteServer(Prices)
            ' %5E is the URL-encoded ^, so IBM and ^IXIC are requested in one call and come back
            ' as rows 0 and 1.
            Dim quotes As DataTable = yd.GetIndexData("IBM+%5EIXIC")
            ' "24 - 27" is the low and high of IBM's 2025-01-02 line. "20 - 27" matches the lowest
            ' low and highest high over all three IBM lines.
            Assert.Equal({"Intl Business Machines", "IBM", "0", "0", "1/2/2025", "0", "24 - 27", "20 - 27", "26", "5000", "25", "25"},
                         quotes.Rows(0).ItemArray.Take(12).Select(Function(v) CStr(v)))
            Assert.Equal("^IXIC", quotes.Rows(1)(1))
            ' IBM's close on 2024-12-31, the last day of 2024 in Prices, is 25.
            Assert.Equal(25.0, yd.get_mtm_info_from_yahoo("IBM", #12/31/2024#).YTD_Price)
            Dim split As SimplyTrack.cDownloadYahooData.split = yd.get_split_info_from_yahoo("IBM").Single()
            ' The "2:1" of the split line comes back as r1 = 2 and r2 = 1.
            Assert.Equal({2, 1}, {split.r1, split.r2})
            Assert.Equal(#6/10/2024#, split.splitdate)
        End Using
    End Sub

    ''' <summary>A long open at the year end is sold, a short bought back, at the year's last close.</summary>
    <Theory>
    <InlineData("Bought", 20.0, "Closed Long")>
    <InlineData("Sell Short", 30.0, "Closed Short")>
    Public Sub Year_end_MTM_closes_an_open_lot_at_the_servers_last_close_of_the_year(ByVal action As String, ByVal price As Double, ByVal closed As String)
        ' Year_end_MTM takes no parameters so it can be handed to Elsewhere like the other tests,
        ' and the theory's values reach it through this field.
        mtm = {action, CStr(price), closed}
        Year_end_MTM()
    End Sub

    Private mtm As String()

    Private Sub Year_end_MTM()
        If Elsewhere(AddressOf Year_end_MTM) Then Return
        Dim action As String = mtm(0), price As Double = CDbl(mtm(1)), closed As String = mtm(2)
        NewDataFile()
        ' The commission of 5 is charged once, so it appears in the gain below.
        Trade("IBM", 100, "06/03/2024", action, price, 5)
        Using QuoteServer(Prices)
            Run(Sub()
                    MainForm().MTMReportingToolStripMenuItem.PerformClick()
                    MainForm().mtmyeartxt.Text = "2024"
                    MainForm().KryptonButton39.PerformClick()
                    MainForm().KryptonButton37.PerformClick()
                    MainForm().KryptonButton38.PerformClick()
                End Sub)
        End Using
        ' Only the last message is checked, so the adjustment notice must be the final one raised
        ' by these clicks.
        Assert.Contains("adjusted with MTM prices", Messages.Last())
        Dim lot As DataRow = sqliteDAL.GetMatchedTransaction(stcommonf.curr_port_index, stcommonf.dbFile, 0).Rows(0)
        Assert.Equal(closed, lot("Action"))
        ' The year-end close of 25 fills the missing side of the lot: the purchase price of a
        ' short, the sold price of a long.
        Assert.Equal(25.0, CDbl(lot(If(action = "Sell Short", "Purchase Price", "Sold Price"))))
        ' Long: 100 × (25 - 20) - 5 = 495. Short: 100 × (30 - 25) - 5 = 495. Both rows expect the
        ' same figure, compared to 6 decimals.
        Assert.Equal(495.0, CDbl(lot("Gain or Loss")), 6)
    End Sub

    ''' <summary>The older holdings queries value a short by its opening sale: open, or covered after the as-of date.</summary>
    <Fact>
    Public Sub The_older_holdings_queries_value_a_short_by_its_opening_sale()
        If Elsewhere(AddressOf The_older_holdings_queries_value_a_short_by_its_opening_sale) Then Return
        NewDataFile()
        Trade("IBM", 100, "06/03/2024", "Sell Short", 30)
        Using QuoteServer(Prices)
            ' Quotes are stored while the stub runs, giving IBM a current price of 26 for the
            ' queries below, which run after it has stopped.
            Run(Sub() sqliteDAL.update_stock_quotes_fromyahoo(stcommonf.dbFile, stcommonf.curr_port_index))
        End Using
        Dim lots = Function(t As DataTable) String.Join(" ", t.Rows.Cast(Of DataRow)().Select(
            Function(r) String.Join(":", r("Action"), r("Aquired price"), r("Date Aquired"), r("Cost Basis"), r("Net G/L"), Math.Round(CDbl(r("Net G/L%")), 2))))
        ' sold at 30 and quoted at 26: 3000 - 2600 = 400, or 13.33%
        Assert.Equal("Open Short:30:06/03/2024:3000:400:13.33", lots(Run(Function() sqliteDAL.get_all_trades_old(stcommonf.dbFile, stcommonf.curr_port_index))))
        ' The cover at 26 matches the short, yet the as-of query still reports cost 3000 and gain
        ' 400 from the opening sale at 30.
        Trade("IBM", 100, "01/02/2025", "Cover Short", 26)
        Assert.Equal("Closed Short:30:06/03/2024:3000:400:13.33", lots(Run(Function() sqliteDAL.get_all_trades_asof_old(stcommonf.dbFile, stcommonf.curr_port_index, #12/31/2024#))))
    End Sub

    <Fact>
    Public Sub Corporate_actions_list_a_symbols_splits_and_save_them()
        If Elsewhere(AddressOf Corporate_actions_list_a_symbols_splits_and_save_them) Then Return
        NewDataFile()
        Trade("IBM", 100, "06/03/2024", "Bought", 20)
        ' Two extra splits are served: an older IBM split and one for MSFT, a symbol with no
        ' trades.
        Using QuoteServer(Prices & "split,IBM,2001-05-02,1:10" & vbLf & "split,MSFT,2003-02-18,2:1" & vbLf)
            Run(Sub()
                    ' btntrans is a check button, so it is clicked through ClickOn.
                    ClickOn(MainForm().btntrans)
                    MainForm().CorporateActionsToolStripMenuItem.PerformClick()
                    MainForm().KryptonButton18.PerformClick()
                    MainForm().KryptonButton19.PerformClick()
                End Sub)
        End Using
        Dim saved As DataTable = sqliteDAL.get_split_info(stcommonf.dbFile, stcommonf.curr_port_index)
        ' ratio is r1 / r2, so 2:1 gives 2 and 1:10 gives 0.1. Only IBM's two splits are expected,
        ' in this order; MSFT's is not saved.
        Assert.Equal({"IBM 2024-06-10 2:1 2", "IBM 2001-05-02 1:10 0.1"}, saved.Rows.Cast(Of DataRow)().Select(
            Function(r) r("Symbol") & " " & CDate(r("splitdate")).ToString("yyyy-MM-dd") & " " & r("r1") & ":" & r("r2") & " " & r("ratio")))
    End Sub

    <Fact>
    Public Sub A_name_change_renames_the_symbols_trades_from_its_date()
        If Elsewhere(AddressOf A_name_change_renames_the_symbols_trades_from_its_date) Then Return
        NewDataFile()
        ' The first trade predates the name change of 08/01/2024 and the second follows it.
        Trade("IBM", 100, "01/02/2024", "Bought", 20)
        Trade("IBM", 50, "09/03/2024", "Bought", 22)
        Run(Sub()
                MainForm().CorporateActionsToolStripMenuItem.PerformClick()
                MainForm().KryptonNavigator3.SelectedIndex = 1
                ' The grid row holds the change date, the old symbol and the new one.
                MainForm().namechangeDataGrid.Rows.Add("08/01/2024", "IBM", "IBMX")
                MainForm().KryptonButton26.PerformClick()
            End Sub)
        Assert.Contains("successfully applied", Messages.Last())
        Dim trades As DataTable = sqliteDAL.GetTransaction(stcommonf.curr_port_index, stcommonf.dbFile)
        ' Ordered by trade date, the earlier trade keeps IBM and only the later one becomes IBMX.
        Assert.Equal({"IBM 100", "IBMX 50"}, trades.Rows.Cast(Of DataRow)().OrderBy(Function(r) r("Tdate")).Select(Function(r) r("Symbol") & " " & r("Qty")))
    End Sub

    ''' <summary>Records a stock trade (Trades > Record), then on to the transactions and to matching them (FIFO), as a user does.</summary>
    Private Shared Sub Trade(ByVal symbol As String, ByVal qty As Double, ByVal tdate As String, ByVal action As String, ByVal price As Double, Optional ByVal commission As Double = 0)
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.ToolStripMenuItem5.PerformClick()
                f.KryptonTextBox26.Text = symbol
                ' The action is chosen by its item text; text that is not among the items gives
                ' IndexOf -1 and leaves nothing selected.
                f.KryptonComboBox6.SelectedIndex = f.KryptonComboBox6.Items.IndexOf(action)
                f.KryptonTextBox27.Text = CStr(qty)
                f.KryptonTextBox28.Text = CStr(price)
                f.KryptonTextBox31.Text = CStr(commission)
                f.KryptonTextBox32.Text = "0"
                f.KryptonTextBox29.Text = tdate
                f.KryptonButton33.PerformClick()
                ClickOn(f.btntrans)
                f.pButton.PerformClick()
                ' The matching method is set by its text before the match button is pressed.
                f.KryptonComboBox2.Text = "FIFO"
                f.KryptonButton9.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Clicks a check button (it has no PerformClick).</summary>
    Private Shared Sub ClickOn(ByVal button As Control)
        ' OnClick is protected in Control, so it is reached by reflection with NonPublic and
        ' Instance; it raises Click as a real click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Starts stubs/QuoteServer with the data on a free port of 127.0.0.1 and sends the program's requests to
    ''' it as its proxy; disposing stops it and restores the proxy.
    ''' </summary>
    Private Shared Function QuoteServer(ByVal data As String) As IDisposable
        ' A new GUID in the name gives each server its own data file in the temp folder.
        Dim file As String = Path.Combine(Path.GetTempPath(), "st20081-quotes-" & Guid.NewGuid().ToString("N") & ".txt")
        IO.File.WriteAllText(file, data)
        ' Binding port 0 lets the system pick a free port; the probe is stopped at once so the
        ' server can bind that port.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QuoteServer.exe")
        ' The server runs under mono with the data file and port as arguments, both paths quoted
        ' for spaces. Standard output is redirected so it can be read below.
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & file & """ " & port) With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        ' Blocks until the server writes its first line, so the proxy is switched only after that
        ' line.
        server.StandardOutput.ReadLine()
        ' The current default proxy is captured before it is replaced, so Dispose can put it back.
        Dim stopper As New Stopper(server, WebRequest.DefaultWebProxy, file)
        ' Requests that use the default proxy now go to the stub as their proxy, with the full URL
        ' of each request.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port & "/")
        Return stopper
    End Function

    ''' <summary>
    ''' Undoes QuoteServer: restores the proxy, ends the server and removes its data file.
    ''' </summary>
    Private Class Stopper
        Implements IDisposable
        Private ReadOnly server As Process, before As IWebProxy, file As String
        Public Sub New(ByVal server As Process, ByVal before As IWebProxy, ByVal file As String)
            Me.server = server : Me.before = before : Me.file = file
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            ' The proxy is restored first, so no request made after disposal targets the port
            ' being shut down.
            WebRequest.DefaultWebProxy = before
            server.Kill()
            ' Waiting for exit before the delete means the file is no longer held by the server
            ' process.
            server.WaitForExit()
            IO.File.Delete(file)
        End Sub
    End Class
End Class
