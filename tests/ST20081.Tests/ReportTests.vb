Imports System.Net
Imports System.Reflection
Imports ST2008_1

''' <summary>
''' The Reports page: each kind of report run from the tree into the Reports window, the licence refusals of the
''' gated ones, and the wash-sale, TXF and TaxAct work behind that check, on trades each test stores and matches.
''' </summary>
<Serializable>
Public Class ReportTests
    Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' Sample trades: IBM bought 1/10/2008 at 100, sold 2/10/2008 at 90 (a loss of 1000, 31 days) and bought again
    ''' 2/20/2008 at 95 (open); MSFT bought 1/3/2006 at 20, sold 6/2/2008 at 30 (+1000, 881 days, long term);
    ''' GE sold short 1/3/2006 at 12, covered 6/2/2008 at 10 (+200, short term as every short).
    ''' </summary>
    <Theory>
    <InlineData("Realized gains and losses", 3, "Gain_or_Loss", -800)>
    <InlineData("Realized gains and losses by symbol", 3, "LT_Gain_or_Loss", 1000)>
    <InlineData("Gains and losses by month no wash", 3, "tot_gl", 200)>
    <InlineData("Realized gains and losses with wash", 5, "Gain_or_Loss", 200)>
    <InlineData("Gains and losses by date range with nowash", 2, "Gain_or_Loss", 200)>
    <InlineData("Short term schedule D-1", 2, "Gain_or_Loss", -800)>
    <InlineData("Long term schedule D-1", 1, "LT_Gain_or_Loss", 1000)>
    <InlineData("1099 Consolidation Report", 4, "Sale_Proceeds", 13200)>
    <InlineData("Securities Marked-to-Market report", 1, "Gain_or_Loss", 200)>
    <InlineData("Unrealized Summary", 1, "Cost_basis", 9500)>
    <InlineData("Unrealized Asof Date", 3, "Cost_basis", 13200)>
    <InlineData("Unrealized with wash", 5, "Wash_Cost_Basis", 22500)>
    Public Sub Run_the_report_opens_the_Reports_window_with_the_rows_computed(ByVal report As String, ByVal rows As Integer, ByVal column As String, ByVal total As Double)
        If ElsewhereWith(Me, {report, rows, column, total}) Then Return
        SampleTrades()
        If report.StartsWith("Securities") Then
            ' Year-end 2008 mark to market of the open IBM lot at 97: 9700 - 9500.
            Dim lot As DataRow = Run(Function() sqliteDAL.GetMatchedTransaction(stcommonf.curr_port_index, stcommonf.dbFile, 0).Select("Action = 'Open Long'").Single())
            Run(Sub() sqliteDAL.adj_mtm_trades(stcommonf.dbFile, stcommonf.curr_port_index, "IBM", lot("Seq_Num"), #12/31/2008#, "Open Long", 0, 95, 97, 2008))
        End If
        Choose(report)
        Run(Sub()
                ' The dates a user picks where the report shows them (from/to, or the as-of date).
                MainForm().DateTimePicker6.Value = #2/15/2008#
                MainForm().DateTimePicker7.Value = #12/31/2008#
            End Sub)
        Dim before As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9/")   ' no quote server: no prices, at once
        Try
            Run(Sub() MainForm().KryptonButton13.PerformClick())
        Finally
            WebRequest.DefaultWebProxy = before
        End Try
        Dim shown As Object() = Run(Function()
                                        Dim window As Reports = Application.OpenForms.OfType(Of Reports)().SingleOrDefault()
                                        If window Is Nothing Then Return {MainForm().helptext.Text}
                                        Dim grid As DataGridView = If(window.reportgrid2.Visible, window.reportgrid2, window.reportgrid)
                                        Dim result As Object() = {window.Text, window.reportgrid.Rows.Count,
                                            grid.Rows.Cast(Of DataGridViewRow)().Sum(Function(r) If(IsDBNull(r.Cells(column).Value), 0, CDbl(r.Cells(column).Value)))}
                                        window.Close()
                                        Return result
                                    End Function)
        Assert.Equal(New Object() {report, rows, total}, shown)
    End Sub

    <Theory>
    <InlineData("Short term schedule D-1 with wash")>
    <InlineData("Generate short term TXF file")>
    <InlineData("Generate short term TXF file with wash")>
    <InlineData("Generate long term TXF file")>
    <InlineData("Generate long term TXF file with wash")>
    <InlineData("TaxAct CSV Format")>
    Public Sub Gated_report_answers_that_it_cannot_run_under_the_trial(ByVal report As String)
        If ElsewhereWith(Me, {report}) Then Return
        NewDataFile()
        Messages.Clear()
        Choose(report)
        Assert.Equal({"You cannot run wash sale report under trial version, Please purchase the product "}, Messages)
        Assert.False(Run(Function() MainForm().taxTextBox.Visible Or MainForm().KryptonTextBox20.Visible))
    End Sub

    ''' <summary>Run on a gated export or report under the expired trial: the expiry message, then nothing built or written.</summary>
    <Theory>
    <InlineData("Generate short term TXF file")>
    <InlineData("TaxAct CSV Format")>
    <InlineData("Short term schedule D-1 with wash")>
    Public Sub Run_on_a_gated_job_under_the_expired_trial_writes_and_builds_nothing(ByVal report As String)
        If ElsewhereWith(Me, {report}) Then Return
        SampleTrades()
        Dim file As String = IO.Path.Combine(IO.Path.GetDirectoryName(stcommonf.dbFile), "gated.txt")
        Choose(report)
        Dim keepOpen As FormClosingEventHandler = Sub(s, e) e.Cancel = True   ' the test host lives in this window
        Run(Sub()
                MainForm().taxTextBox.Text = "2008"
                MainForm().KryptonTextBox20.Text = file
                AddHandler MainForm().FormClosing, keepOpen
                MainForm().KryptonButton13.PerformClick()
                RemoveHandler MainForm().FormClosing, keepOpen
            End Sub)
        Assert.Contains("Sorry, Your Registration Expired , Please contact support@vendor.example, Program reset to Trial version", Messages)
        Assert.False(IO.File.Exists(file))
        Assert.Empty(Run(Function() Application.OpenForms.OfType(Of Reports)().ToList()))
    End Sub

    ''' <summary>Gains and losses by date range with wash, as its handler runs it once past the licence check.</summary>
    <Fact>
    Public Sub Wash_sale_report_behind_the_licence_check_disallows_the_loss_repurchased_within_30_days()
        If Elsewhere(AddressOf Wash_sale_report_behind_the_licence_check_disallows_the_loss_repurchased_within_30_days) Then Return
        SampleTrades()
        Run(Sub()
                Dim k As DataTable = New streports().gen_gl_wash_bydate(Ports(), #1/1/2008#, #12/31/2008#)
                Dim window As New Reports
                window.Loadreport(ReportTable(k, "Wash_matched"), 8, 2007, 0, "1/1/2008", "12/31/2008", "", "", "")
                window.Show()
                Dim shown = window.reportgrid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Symbol").Value & " " & CDbl(r.Cells("Gain_or_Loss").Value)).ToList()
                shown.Insert(0, window.headlbl.Text)
                window.Close()
                Assert.Equal({"Gains and losses by date range with wash   from 1/1/2008 to 12/31/2008", "100 sh. (S) of GE 200", "100 sh. (L) of IBM -1000", "Wash Sale Adj. -IBM-100(L) 1000", "100 sh. (L) of MSFT 0"}, shown)
            End Sub)
    End Sub

    ''' <summary>Generate short term TXF file, as its handler runs it once past the licence check (tax year 2008, box A).</summary>
    <Fact>
    Public Sub TXF_export_behind_the_licence_check_writes_the_short_term_trades_of_the_year()
        If Elsewhere(AddressOf TXF_export_behind_the_licence_check_writes_the_short_term_trades_of_the_year) Then Return
        SampleTrades()
        Dim file As String = IO.Path.Combine(IO.Path.GetDirectoryName(stcommonf.dbFile), "short.txf")
        Run(Sub()
                Dim v8 As DataTable = ReportTable(New streports().gen_gl_nowash_short(Ports(), False, False), "Matched")
                GetType(Form1).GetMethod("fix_short_sales", Hidden).Invoke(MainForm(), {v8, 2008.0})
                Assert.True(New TXF With {.exp_type = 1, .tax_year = "2008", .outfile = file, .trades = v8, .f8949_box = "A"}.write_to_txf_file_nowash())
            End Sub)
        Assert.Equal({"V041", "ASimply Track Realized Gains/Losses", "D" & Format(Today, "MM/dd/yyyy"), "^",
                      "TD", "N321", "C1", "L1", "P100.00 [short] GE", "D06/02/2008", "D01/03/2006", "$1000.00", "$1200.00", "^",
                      "TD", "N321", "C1", "L1", "P100.00 IBM", "D01/10/2008", "D02/10/2008", "$10000.00", "$9000.00", "^"},
                     IO.File.ReadAllLines(file))
    End Sub

    ''' <summary>TaxAct CSV Format, as its handler runs it once past the licence check (tax year 2008).</summary>
    <Fact>
    Public Sub TaxAct_export_behind_the_licence_check_writes_each_sale_with_its_wash_flag_and_term()
        If Elsewhere(AddressOf TaxAct_export_behind_the_licence_check_writes_each_sale_with_its_wash_flag_and_term) Then Return
        SampleTrades()
        Dim file As String = IO.Path.Combine(IO.Path.GetDirectoryName(stcommonf.dbFile), "taxact.csv")
        Run(Sub() Assert.True(New TXF With {.exp_type = 5, .tax_year = "2008", .outfile = file, .trades = New streports().gen_gl_wash(Ports(), False, False)}.write_to_csv_file_wash()))
        Assert.Equal({"Description,Date Sold,Sales,Date Acquired,Cost,Wash Sale,Transaction Type",
                      "100.00(S) GE,01/03/2006,1200.00,06/02/2008,1000.00,,S",
                      "100.00(L) IBM,02/10/2008,9000.00,01/10/2008,10000.00,W,S",
                      "100.00(L) MSFT,06/02/2008,3000.00,01/03/2006,2000.00,,L"}, IO.File.ReadAllLines(file).Skip(1))
    End Sub

    ''' <summary>
    ''' IBM: 100 bought 1/2/2008 at 100, sold 3/3/2008 at 90 (a loss of 1000), and a replacement lot of the given
    ''' shares at 95 bought the given days after (before, if negative) the sale, still held. Within 30 days the
    ''' loss is washed: shares/100 of it moves to the replacement's basis.
    ''' </summary>
    <Theory>
    <InlineData(30, 100, 100, 10500)>
    <InlineData(31, 100, 0, 9500)>
    <InlineData(-30, 100, 100, 10500)>
    <InlineData(-31, 100, 0, 9500)>
    <InlineData(10, 60, 60, 6300)>
    Public Sub Wash_sale_within_30_days_moves_the_loss_to_the_replacement_basis(ByVal days As Integer, ByVal shares As Double, ByVal washed As Double, ByVal basis As Double)
        If ElsewhereWith(Me, {days, shares, washed, basis}) Then Return
        NewDataFile()
        Trade("IBM", 100, #1/2/2008#, "BOUGHT", 100)
        Trade("IBM", 100, #3/3/2008#, "SOLD", 90)
        Trade("IBM", shares, #3/3/2008#.AddDays(days), "BOUGHT", 95)
        Run(Sub() MainForm().match_trades())
        Dim k As DataTable = Run(Function() New streports().gen_gl_wash(Ports(), False, False))
        Assert.Equal(washed, CDbl(k.Select("Action = 'CLOSED LONG' and Symbol not like 'Wash%'").Single()("howmany_washed")))
        Assert.Equal(basis, CDbl(k.Select("Action = 'OPEN LONG'").Single()("Wash_Cost_Basis")))
        Assert.Equal(-1000 + washed * 10, CDbl(k.Compute("sum(Gain_or_Loss)", "Action = 'CLOSED LONG'")))
    End Sub

    ''' <summary>The code's table: short term A 321, B 711, else 712; long term A 323, B 713, else 714; a washed sale A or else 682, B 718.</summary>
    <Theory>
    <InlineData(1, "321 321|711 711|712 712")>
    <InlineData(2, "323|713|714")>
    <InlineData(3, "321 682|711 718|712 682")>
    <InlineData(4, "323|713|714")>
    Public Sub TXF_code_follows_the_8949_box_the_term_and_the_wash_flag(ByVal exptype As Integer, ByVal codes As String)
        If ElsewhereWith(Me, {exptype, codes}) Then Return
        SampleTrades()
        Dim file As String = IO.Path.Combine(IO.Path.GetDirectoryName(stcommonf.dbFile), "codes.txf")
        Dim written As New List(Of String)
        For Each box As String In {"A", "B", "C"}
            Run(Sub()
                    Dim x As New TXF With {.exp_type = exptype, .tax_year = "2008", .outfile = file, .f8949_box = box}
                    Select Case exptype
                        Case 1 : x.trades = ReportTable(New streports().gen_gl_nowash_short(Ports(), False, False), "Matched")
                        Case 2 : x.trades = ReportTable(New streports().gen_gl_nowash_long(Ports(), False, False), "Matched")
                        Case Else : x.trades = New streports().gen_gl_wash(Ports(), False, False)
                    End Select
                    Assert.True(If(exptype < 3, x.write_to_txf_file_nowash(), x.write_to_txf_file_wash()))
                End Sub)
            written.Add(String.Join(" ", IO.File.ReadAllLines(file).Where(Function(l) l.StartsWith("N")).Select(Function(l) l.Substring(1))))
        Next
        Assert.Equal(codes, String.Join("|", written))
    End Sub

    ''' <summary>A long sale held 365 days is short term, 366 days long term, in the plain and the wash reports alike.</summary>
    <Theory>
    <InlineData(365, 200, 0)>
    <InlineData(366, 0, 200)>
    Public Sub Holding_period_over_365_days_puts_the_gain_in_the_long_term_total(ByVal days As Integer, ByVal shortterm As Double, ByVal longterm As Double)
        If ElsewhereWith(Me, {days, shortterm, longterm}) Then Return
        NewDataFile()
        Trade("MSFT", 100, #1/2/2007#, "BOUGHT", 10)
        Trade("MSFT", 100, #1/2/2007#.AddDays(days), "SOLD", 12)
        Run(Sub() MainForm().match_trades())
        For Each k As DataTable In Run(Function() {New streports().gen_gl_nowash(Ports()), New streports().gen_gl_wash(Ports())})
            Assert.Equal({shortterm, longterm}, {CDbl(k.Rows(0)("Gain_or_Loss")), CDbl(k.Rows(0)("LT_Gain_or_Loss"))})
        Next
        Assert.Equal({shortterm / 200, longterm / 200}, Run(Function() {New streports().gen_gl_nowash_short(Ports()).Rows.Count * 1.0, New streports().gen_gl_nowash_long(Ports()).Rows.Count * 1.0}))
    End Sub

    ''' <summary>A short still open after more than 365 days stays in the short-term schedule alone.</summary>
    <Fact>
    Public Sub An_open_short_is_short_term_however_long_it_is_held()
        If Elsewhere(AddressOf An_open_short_is_short_term_however_long_it_is_held) Then Return
        NewDataFile()
        Trade("GE", 100, #1/3/2006#, "SHORT", 12)
        Run(Sub() MainForm().match_trades())
        Assert.Equal({1, 0}, Run(Function() {New streports().gen_gl_nowash_short(Ports()).Rows.Count, New streports().gen_gl_nowash_long(Ports()).Rows.Count}))
    End Sub

    Private Shared Sub SampleTrades()
        NewDataFile()
        Trade("IBM", 100, #1/10/2008#, "BOUGHT", 100)
        Trade("IBM", 100, #2/10/2008#, "SOLD", 90)
        Trade("IBM", 100, #2/20/2008#, "BOUGHT", 95)
        Trade("MSFT", 100, #1/3/2006#, "BOUGHT", 20)
        Trade("MSFT", 100, #6/2/2008#, "SOLD", 30)
        Trade("GE", 100, #1/3/2006#, "SHORT", 12)
        Trade("GE", 100, #6/2/2008#, "COVER", 10)
        Run(Sub() MainForm().match_trades())
    End Sub

    ''' <summary>Stores a stock trade as the trades dialog does.</summary>
    Private Shared Sub Trade(ByVal symbol As String, ByVal shares As Double, ByVal day As Date, ByVal action As String, ByVal price As Double)
        Run(Sub() sqliteDAL.ins1Transaction(stcommonf.curr_port_index, stcommonf.dbFile, sqliteDAL.get_max_trx_id(stcommonf.dbFile, "Stock_Trans", stcommonf.curr_port_index),
                                            symbol, shares, day, action, price, 0, 0))
    End Sub

    Private Shared Function Ports() As List(Of Integer)
        Return New List(Of Integer) From {stcommonf.curr_port_index}
    End Function

    ''' <summary>The handler's make_report_table: the rows copied into the report's table of the data set.</summary>
    Private Shared Function ReportTable(ByVal k As DataTable, ByVal name As String) As DataTable
        Return CType(GetType(Form1).GetMethod("make_report_table", Hidden).Invoke(MainForm(), {k, name}), DataTable)
    End Function

    ''' <summary>Opens the Reports page and clicks the report in its tree.</summary>
    Private Shared Sub Choose(ByVal report As String)
        Run(Sub() MainForm().Leftnav.SelectedIndex = 1)
        Run(Sub()
                Dim node As TreeNode = MainForm().TreeView1.Nodes.Cast(Of TreeNode)().SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)()).Single(Function(n) n.Text = report)
                MainForm().TreeView1.SelectedNode = node
                GetType(TreeView).GetMethod("OnNodeMouseClick", Hidden).Invoke(MainForm().TreeView1, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)})
            End Sub)
    End Sub
End Class
