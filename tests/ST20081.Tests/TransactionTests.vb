Imports System.Drawing
Imports System.Drawing.Printing
Imports ST2008_1

<Serializable>
Public Class TransactionTests
    <Fact>
    Public Sub Records_a_stock_and_an_option_trade_by_hand_and_shows_them()
        If Elsewhere(AddressOf Records_a_stock_and_an_option_trade_by_hand_and_shows_them) Then Return
        Dim file As String = NewDataFile()
        RecordStock("IBM", "100", "12.5", "03/15/2008")
        RecordOption("2", "3.5", "03/17/2008")
        Dim port As DataRow = sqliteDAL.GetPortnames(file).Rows(0)
        Assert.Equal("Sample Portfolio", port("Name"))
        Dim stock As DataRow = sqliteDAL.GetTransaction(CInt(port("port_id")), file).Rows(0)
        Assert.Equal("IBM 100 03/15/2008 Bought 12.5 5 0", Join(stock, "Symbol", "Qty", "Tdate", "Action", "price", "Commision", "Fee"))
        Dim opt As DataRow = sqliteDAL.GetoptTransaction(CInt(port("port_id")), file).Rows(0)
        Assert.Equal("IBM CALL 01/16/2009 120 2 03/17/2008 Bought 3.5 1 100 IBMAX", Join(opt, "Symbol", "option_type", "dtexpire", "strike", "Qty", "Tdate", "Action", "price", "Commision", "multiplier", "usym"))
        Click(MainForm().btntrans)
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
        Files.Enqueue(csv)
        Run(Sub() MainForm().ToolStripMenuItem1.PerformClick())
        Assert.Contains("successfully exported", Messages.Last())
        Dim lines As String() = IO.File.ReadAllLines(csv)
        Assert.Equal("Date,Action,Symbol,Qty,Price,Commision,Sec Fee", lines(0))
        Assert.Equal({"Bought", "IBM", "100", "12.5", "5", "0"}, lines(1).Split(","c).Skip(1))
        Assert.Equal({"Bought", "IBM Jan09 120 CALL", "2", "3.5", "1", "0"}, lines(2).Split(","c).Skip(1))
        Assert.Equal(New Date(2008, 3, 17), CDate(lines(2).Split(","c)(0)))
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
        OnDialog = Sub(f As Form)
                       Dim preview As PrintPreviewDialog = TryCast(f, PrintPreviewDialog)
                       If preview Is Nothing OrElse pages.Count > 0 Then Return
                       ' the pages as the preview makes them: the document printed through a preview controller
                       Dim pc As New PreviewPrintController
                       preview.Document.PrintController = pc
                       preview.Document.Print()
                       pages.AddRange(pc.GetPreviewPageInfo().Select(Function(p) New Bitmap(p.Image)))
                       f.Close()
                   End Sub
        Run(Sub() MainForm().PrintToolStripMenuItem.PerformClick())
        Assert.Equal(1, pages.Count)
        ' the table's ruled lines: above and below the header, and below each of the three rows
        Assert.Equal(5, RuledLines(pages(0)))
        Assert.Empty(Run(Function() Application.OpenForms.OfType(Of PrintPreviewDialog)().ToList()))
    End Sub

    ''' <summary>The runs of rows of a page image that are dark across (nearly) the table's whole width.</summary>
    Private Shared Function RuledLines(ByVal page As Bitmap) As Integer
        Dim dark(page.Height - 1) As Integer
        For y As Integer = 0 To page.Height - 1
            For x As Integer = 0 To page.Width - 1
                If page.GetPixel(x, y).GetBrightness() < 0.5 Then dark(y) += 1
            Next
        Next
        Dim widest As Integer = dark.Max()
        Dim runs As Integer = 0
        For y As Integer = 0 To page.Height - 1
            If dark(y) >= widest * 0.9 AndAlso (y = 0 OrElse dark(y - 1) < widest * 0.9) Then runs += 1
        Next
        Return runs
    End Function

    ''' <summary>Records a stock trade on the record page (Trades > Record) as a user fills it in.</summary>
    Private Shared Sub RecordStock(ByVal sym As String, ByVal qty As String, ByVal price As String, ByVal tdate As String, Optional ByVal action As Integer = 0)
        Run(Sub()
                Dim f As Form1 = MainForm()
                f.ToolStripMenuItem5.PerformClick()
                f.KryptonTextBox26.Text = sym
                f.KryptonComboBox6.SelectedIndex = action
                f.KryptonTextBox27.Text = qty
                f.KryptonTextBox28.Text = price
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
        Return String.Join(" ", names.Select(Function(n) If(TypeOf row(n) Is Date, CDate(row(n)).ToString("MM/dd/yyyy"), Convert.ToString(row(n)))))
    End Function

    ''' <summary>Clicks a control that has no PerformClick (a check button), on the window's thread.</summary>
    Private Shared Sub Click(ByVal c As Control)
        Run(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty}))
    End Sub
End Class
