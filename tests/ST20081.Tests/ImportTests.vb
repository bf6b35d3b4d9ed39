Imports System.IO
Imports System.IO.Compression
Imports ST2008_1

<Serializable>
Public Class ImportTests
    ''' <summary>Writes the lines to a new file in a folder of its own; returns its path.</summary>
    Private Shared Function TempFile(ByVal name As String, ByVal ParamArray lines As String()) As String
        ' Each call gets its own folder named by a new GUID, so files with the same name from
        ' different tests never collide.
        Dim file As String = Path.Combine(Path.GetTempPath(), "st20081-" & Guid.NewGuid().ToString("N"), name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        ' With no lines, only the folder is made and the path comes back without a file. Xlsx
        ' relies on this so that it can create the file itself.
        If lines.Length > 0 Then IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>
    ''' Writes a small .xlsx workbook (a zip of XML parts) of one sheet with the rows given: a Date
    ''' becomes a date cell, a Double a number, anything else text.
    ''' </summary>
    Private Shared Function Xlsx(ByVal ParamArray rows As Object()()) As String
        ' No lines are passed, so the ZipArchive below is what creates the file.
        Dim file As String = TempFile("trades.xlsx")
        ' ns and rel are prefixes. Each use completes them with the part-specific tail of the
        ' namespace or relationship type.
        Dim ns As String = "xmlns=""http://schemas.openxmlformats.org/"
        Dim rel As String = "<Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/"
        ' A Date is written as its OLE Automation serial with style 1, the second cellXfs entry,
        ' whose numFmtId 14 shows it as a date. A Double uses the invariant culture, so the
        ' decimal mark is a point. Any other value becomes an inline string.
        Dim cells = rows.Select(Function(r) "<row>" & String.Concat(r.Select(Function(v) If(TypeOf v Is Date, "<c s=""1""><v>" & CDate(v).ToOADate() & "</v></c>",
            If(TypeOf v Is Double, "<c><v>" & CDbl(v).ToString(Globalization.CultureInfo.InvariantCulture) & "</v></c>", "<c t=""inlineStr""><is><t>" & CStr(v) & "</t></is></c>")))) & "</row>")
        ' The parts form the chain a reader follows: the content types, the package relationship
        ' to the workbook, the workbook's sheet as rId1, and its relationships to the sheet and,
        ' as rId2, to the styles.
        Dim parts As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types " & ns & "package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/></Types>"},
            {"_rels/.rels", "<Relationships " & ns & "package/2006/relationships"">" & rel & "officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook " & ns & "spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Trades"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships " & ns & "package/2006/relationships"">" & rel & "worksheet"" Target=""worksheets/sheet1.xml""/>" & rel.Replace("rId1", "rId2") & "styles"" Target=""styles.xml""/></Relationships>"},
            {"xl/styles.xml", "<styleSheet " & ns & "spreadsheetml/2006/main""><cellXfs><xf numFmtId=""0""/><xf numFmtId=""14"" applyNumberFormat=""1""/></cellXfs></styleSheet>"},
            {"xl/worksheets/sheet1.xml", "<worksheet " & ns & "spreadsheetml/2006/main""><sheetData>" & String.Concat(cells) & "</sheetData></worksheet>"}}
        ' Disposing the archive writes the zip directory, so the file is complete only after End
        ' Using.
        Using zip As New ZipArchive(IO.File.Create(file), ZipArchiveMode.Create)
            For Each part In parts
                Using w As New StreamWriter(zip.CreateEntry(part.Key).Open())
                    w.Write(part.Value)
                End Using
            Next
        End Using
        Return file
    End Function

    ''' <summary>What a user's action raises: Click (the check buttons of the left bar have no PerformClick), SelectionChangeCommitted ...</summary>
    Private Shared Sub UserEvent(ByVal c As Control, Optional ByVal name As String = "Click")
        ' GetMethod looks for a non-public instance method named "On" plus the event name, so
        ' "SelectionChangeCommitted" calls OnSelectionChangeCommitted. If the control has no such
        ' method, GetMethod returns Nothing and Invoke fails.
        c.GetType().GetMethod("On" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Import page, step 1: the file type, the broker layout, the file through Open (or typed), then Next.</summary>
    Private Shared Sub ImportStep1(ByVal ftype As Integer, ByVal btype As Integer, ByVal file As String, Optional ByVal typed As Boolean = False)
        ' The path is queued first, because the Open button takes the next queued path.
        Files.Enqueue(file)
        Run(Sub()
                Dim f As Form1 = MainForm()
                ' btmimport is a left-bar check button, which has no PerformClick, so its Click is
                ' raised directly.
                UserEvent(f.btmimport)
                ' The calls in this class use file types 0 Excel, 1 CSV, 3 OFX/QFX and 5 TXF, and
                ' layouts 6 Generic Import and 14 Matched Trades.
                f.ftypecombo.SelectedIndex = ftype
                f.btypecombo.SelectedIndex = btype
                If IO.File.Exists(file) AndAlso Not typed Then f.KryptonButton7.PerformClick() Else f.KryptonTextBox2.Text = file    ' typed when asked, and as Open takes no missing file
                ' Next either reads the file and moves on, or stays on page 0 with the reason in
                ' helptext.
                f.btnnext.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Chooses each row's field in the mapping grid's last column, as a user does.</summary>
    Private Shared Sub Map(ByVal grid As DataGridView, ByVal ParamArray fields As String())
        Run(Sub()
                For i As Integer = 0 To fields.Length - 1
                    ' Row i of the grid stands for the file's i-th column, and cell 3 holds the
                    ' chosen field. Passing more names than there are rows throws.
                    grid.Rows(i).Cells(3).Value = fields(i)
                Next
            End Sub)
    End Sub

    ''' <summary>The rows a grid shows, without its new row.</summary>
    Private Shared Function GridRows(ByVal grid As DataGridView) As Integer
        ' The rows are counted on the form's thread. The new row is the empty entry that a grid
        ' allowing additions shows at its end.
        Return Run(Function() grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
    End Function

    Private Shared Function StockRows() As DataRow()
        ' An empty filter keeps every row, and the sort puts them in lot order, so the indexes
        ' follow import order.
        Return sqliteDAL.GetTransaction(stcommonf.curr_port_index, stcommonf.dbFile).Select("", "Lot_num")
    End Function

    <Fact>
    Public Sub Imports_a_csv_file_through_the_mapping_wizard()
        If Elsewhere(AddressOf Imports_a_csv_file_through_the_mapping_wizard) Then Return
        NewDataFile()
        ' Besides two IBM lines and one good MSFT line, the file holds a blank line, a non-numeric
        ' quantity and an impossible date.
        Dim csv As String = TempFile("trades.csv", "Date,Symbol,Quantity,Action,Price,Commission", "01/15/2020,IBM,100,Buy,120.50,7.95",
            "03/02/2020,""IBM"",100,Sell,""1,130.25"",7.95", "", "03/05/2020,MSFT,50,Buy,160,5", "03/06/2020,MSFT,many,Buy,160,5", "13/45/2020,MSFT,50,Sell,170,5")
        ImportStep1(1, 6, csv)     ' CSV file, Generic Import
        ' Column 0 shows the IBM sell line field by field, with its quotes removed and the
        ' thousands separator of "1,130.25" dropped.
        Assert.Equal({"03/02/2020", "IBM", "100", "Sell", "1130.25", "7.95"}, Run(Function() MainForm().mapgrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()))
        ' "Commision" is the field name exactly as the program spells it.
        Map(MainForm().mapgrid, "Date", "Symbol", "Quantity", "Action", "Price", "Commision")
        Run(Sub() MainForm().btnnext.PerformClick())
        ' Only the 3 valid trades reach the review page; the blank, "many" and 13/45 lines are
        ' dropped.
        Assert.Equal(3, GridRows(MainForm().transgrid))
        Run(Sub() MainForm().btnnext.PerformClick())    ' Accept
        Dim rows As DataRow() = StockRows()
        ' Buy and Sell are stored as BOUGHT and SOLD, in lot order.
        Assert.Equal({"BOUGHT", "SOLD", "BOUGHT"}, rows.Select(Function(r) CStr(r("Action"))).ToArray())
        Assert.Equal(1130.25, CDbl(rows(1)("Price")))
        Assert.Equal(7.95, CDbl(rows(1)("Commision")))
        ' After Accept the grid still shows the three stored trades.
        Assert.Equal(3, GridRows(MainForm().transgrid))
    End Sub

    <Fact>
    Public Sub Imports_an_excel_workbook_through_the_mapping_wizard()
        If Elsewhere(AddressOf Imports_an_excel_workbook_through_the_mapping_wizard) Then Return
        NewDataFile()
        ' Dates become date cells and 10.0 becomes a number cell, so the reader meets typed values
        ' rather than text.
        Dim xl As String = Xlsx({"Trade Date", "Symbol", "Qty", "Action", "Price", "Comm"}, {#1/15/2020#, "AAPL", 10.0, "Buy", 310.5, 4.95},
            {#2/10/2020#, "AAPL", 10.0, "Sell", 320.25, 4.95}, {#2/11/2020#, "MSFT", 5.0, "Buy", 180.0, 1.0})
        ImportStep1(0, 6, xl)     ' Excel file, Generic Import
        ' Column 1 shows the Feb 10 row, with the date cell as MM/dd/yyyy and 10.0 as "10".
        Assert.Equal({"02/10/2020", "AAPL", "10", "Sell", "320.25", "4.95"}, Run(Function() MainForm().mapgrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()))
        Map(MainForm().mapgrid, "Date", "Symbol", "Quantity", "Action", "Price", "Commision")
        Run(Sub() MainForm().btnnext.PerformClick())
        Run(Sub() MainForm().btnnext.PerformClick())    ' Accept
        Dim rows As DataRow() = StockRows()
        Assert.Equal({"AAPL", "AAPL", "MSFT"}, rows.Select(Function(r) CStr(r("Symbol"))).ToArray())
        ' The date cell comes back as the same date.
        Assert.Equal(#2/10/2020#, CDate(rows(1)("Tdate")))
        Assert.Equal(320.25, CDbl(rows(1)("Price")))
    End Sub

    <Fact>
    Public Sub Imports_a_matched_trades_file()
        If Elsewhere(AddressOf Imports_a_matched_trades_file) Then Return
        NewDataFile()
        ' XYZ was sold on 02/01/2020, before it was bought on 05/05/2020, which makes it a short
        ' position.
        Dim csv As String = TempFile("matched.csv", "Symbol,Shares,Bought,Sold,Cost,Proceeds",
            "IBM,100,01/15/2019,03/02/2020,12050,13025", "XYZ,50,05/05/2020,02/01/2020,5000,4000")
        ImportStep1(1, 14, csv)     ' CSV file, Matched Trades
        ' In this grid, row 0 is the file's first column, and the columns run header first, then
        ' each record.
        Assert.Equal({"Symbol", "IBM", "XYZ"}, Run(Function() Enumerable.Range(0, 3).Select(Function(c) CStr(MainForm().mapgrid2.Rows(0).Cells(c).Value)).ToArray()))
        Map(MainForm().mapgrid2, "Symbol", "Quantity", "Buy Date", "Sell date", "Buy Amount", "Sell Amount")
        Run(Sub() MainForm().btnnext.PerformClick())
        ' Each matched line gives a buy and a sell, so the 2 lines show 4 rows.
        Assert.Equal(4, GridRows(MainForm().transgrid))
        Run(Sub() MainForm().btnnext.PerformClick())    ' Accept
        ' The short position is stored as sold first, then bought.
        Assert.Equal({"BOUGHT", "SOLD", "SOLD", "BOUGHT"}, StockRows().Select(Function(r) CStr(r("Action"))).ToArray())
        Dim matched As DataRow() = sqliteDAL.GetMatchedTransaction(stcommonf.curr_port_index, stcommonf.dbFile, 0).Select("", "Seq_Num")
        Assert.Equal({"Closed Long", "Closed Short"}, matched.Select(Function(r) CStr(r("Action"))).ToArray())
        ' Gain is proceeds minus cost: IBM gives 13025 − 12050 = 975 and XYZ gives 4000 − 5000 =
        ' −1000.
        Assert.Equal({975.0, -1000.0}, matched.Select(Function(r) CDbl(r("Gain or Loss"))).ToArray())
    End Sub

    <Fact>
    Public Sub Imports_a_matched_trades_files_option_line_at_per_share_prices()
        If Elsewhere(AddressOf Imports_a_matched_trades_files_option_line_at_per_share_prices) Then Return
        NewDataFile()
        ' The line holds an option symbol, 2 contracts, a total cost of 1230 and total proceeds of
        ' 610.
        ImportStep1(1, 14, TempFile("matched.csv", "Symbol,Contracts,Bought,Sold,Cost,Proceeds", "SPY DEC23 450 PUT,2,10/02/2023,11/01/2023,1230.00,610.00"))
        Map(MainForm().mapgrid2, "Symbol", "Quantity", "Buy Date", "Sell date", "Buy Amount", "Sell Amount")
        Run(Sub() MainForm().btnnext.PerformClick())
        Run(Sub() MainForm().btnnext.PerformClick())    ' Accept
        Dim opts As DataRow() = sqliteDAL.GetoptTransaction(stcommonf.curr_port_index, stcommonf.dbFile).Select("", "Lot_num")
        ' Prices come out per share: 1230 over 2 contracts is 615, a hundredth of which is 6.15,
        ' and 610 gives 3.05 the same way. The commission is 0.
        Assert.Equal({"BOUGHT 6.15 0", "SOLD 3.05 0"}, opts.Select(Function(r) r("Action") & " " & r("Price") & " " & r("Commision")).ToArray())
    End Sub

    ''' <summary>An investment statement as a broker's OFX 1 (SGML) file holds it, one tag a line; trades are inserted into its list.</summary>
    Private Shared Function Ofx(ByVal ParamArray trades As String()) As String
        ' The SECLIST after the trades links id 459200101 to ticker IBM, and the option id to a
        ' 130 CALL expiring 20200320 with 100 shares a contract. Trades name their securities only
        ' by these ids.
        Return TempFile("stmt.qfx", "OFXHEADER:100", "DATA:OFXSGML", "VERSION:102", "", "<OFX>", "<INVSTMTMSGSRSV1><INVSTMTTRNRS><INVSTMTRS><INVTRANLIST>",
            String.Join(vbCrLf, trades), "</INVTRANLIST></INVSTMTRS></INVSTMTTRNRS></INVSTMTMSGSRSV1><SECLISTMSGSRSV1><SECLIST>",
            "<STOCKINFO><SECINFO><SECID><UNIQUEID>459200101", "<UNIQUEIDTYPE>CUSIP", "</SECID><SECNAME>IBM CORP", "<TICKER>IBM", "</SECINFO></STOCKINFO>",
            "<OPTINFO><SECINFO><SECID><UNIQUEID>IBM200320C130", "<UNIQUEIDTYPE>OTHER", "</SECID><SECNAME>IBM MAR 20 2020 130 CALL", "<TICKER>IBM", "</SECINFO>",
            "<OPTTYPE>CALL", "<STRIKEPRICE>130.00", "<DTEXPIRE>20200320", "<SHPERCTRCT>100", "</OPTINFO>", "</SECLIST></SECLISTMSGSRSV1></OFX>")
    End Function

    <Fact>
    Public Sub Imports_an_ofx_file_of_stock_and_option_trades()
        If Elsewhere(AddressOf Imports_an_ofx_file_of_stock_and_option_trades) Then Return
        NewDataFile()
        ' The file holds one stock buy with commission 7.95, and one option sell-to-open of −2
        ' units with fees of 0.04.
        Dim file As String = Ofx("<BUYSTOCK><INVBUY><INVTRAN><FITID>1<DTTRADE>20200115093000.000[-5:EST]</INVTRAN><SECID><UNIQUEID>459200101<UNIQUEIDTYPE>CUSIP</SECID>" &
            "<UNITS>100<UNITPRICE>120.5<COMMISSION>7.95<TOTAL>-12057.95</INVBUY><BUYTYPE>BUY</BUYSTOCK>",
            "<SELLOPT><INVSELL><INVTRAN><FITID>2<DTTRADE>20200302100000</INVTRAN><SECID><UNIQUEID>IBM200320C130<UNIQUEIDTYPE>OTHER</SECID>" &
            "<UNITS>-2<UNITPRICE>1.5<COMMISSION>1.30<FEES>0.04<TOTAL>298.66</INVSELL><OPTSELLTYPE>SELLTOOPEN<SHPERCTRCT>100</SELLOPT>")
        ' typed is True, so the path goes into the text box instead of through Open.
        ImportStep1(3, 6, file, True)     ' OFX/QFX file
        Assert.Equal("OFX file import is success", Run(Function() MainForm().helptext.Text))
        Assert.Equal("Accept", Run(Function() MainForm().btnnext.Text))
        ' One stock trade and one option trade are expected.
        Assert.Equal(1, GridRows(MainForm().transgrid))
        Assert.Equal(1, GridRows(MainForm().Optiongrid))
        Run(Sub() MainForm().btnnext.PerformClick())    ' Accept
        Dim stock As DataRow = StockRows().Single()
        Assert.Equal({"IBM", "BOUGHT", "100", "120.5", "7.95"}, {stock("Symbol"), stock("Action"), stock("Qty"), stock("Price"), stock("Commision")}.Select(Function(v) CStr(v)).ToArray())
        Dim opt As DataRow = sqliteDAL.GetoptTransaction(stcommonf.curr_port_index, stcommonf.dbFile).Rows.Cast(Of DataRow)().Single()
        ' The negative units give SHORT with a quantity of 2. The type and strike come from the
        ' option's SECLIST entry, and the fee comes from FEES.
        Assert.Equal({"IBM", "SHORT", "2", "CALL", "130", "0.04"}, {opt("Symbol"), opt("Action"), opt("Qty"), opt("option_type"), opt("strike"), opt("Fee")}.Select(Function(v) CStr(v)).ToArray())
        ' The expiry is the DTEXPIRE of that SECLIST entry.
        Assert.Equal(#3/20/2020#, CDate(opt("dtexpire")))
    End Sub

    <Fact>
    Public Sub A_second_import_not_overwriting_saves_the_lots_its_review_page_shows_after_the_stored_ones()
        If Elsewhere(AddressOf A_second_import_not_overwriting_saves_the_lots_its_review_page_shows_after_the_stored_ones) Then Return
        NewDataFile()
        ' Each row is listed as its symbol and lot number, for example "IBM0".
        Dim lots = Function(v As DataView) String.Join(" ", v.Cast(Of DataRowView)().Select(Function(r) r("Symbol") & r("Lot_num")))
        Dim shown As New List(Of String)
        ' The same pair of trades is imported twice, on consecutive days.
        For Each day As String In {"20200115100000", "20200116100000"}
            ImportStep1(3, 6, Ofx("<BUYSTOCK><INVBUY><INVTRAN><FITID>1<DTTRADE>" & day & "</INVTRAN><SECID><UNIQUEID>459200101<UNIQUEIDTYPE>CUSIP</SECID><UNITS>100<UNITPRICE>120<COMMISSION>1<TOTAL>-12001</INVBUY><BUYTYPE>BUY</BUYSTOCK>",
                "<SELLOPT><INVSELL><INVTRAN><FITID>2<DTTRADE>" & day & "</INVTRAN><SECID><UNIQUEID>IBM200320C130<UNIQUEIDTYPE>OTHER</SECID><UNITS>-2<UNITPRICE>1.5<COMMISSION>1<TOTAL>299</INVSELL><OPTSELLTYPE>SELLTOOPEN<SHPERCTRCT>100</SELLOPT>"))
            ' This records the review grids of the current import, before Accept.
            shown.Add(Run(Function() lots(MainForm().transgrid.DataSource) & "/" & lots(MainForm().Optiongrid.DataSource)))
            ' Accept is clicked with the overwrite choice left untouched.
            Run(Sub() MainForm().btnnext.PerformClick())    ' Accept, overwrite left at No
        Next
        ' Each review numbers its lots after those already stored: lot 0 on the first import and
        ' lot 1 on the second.
        Assert.Equal({"IBM0/IBM0", "IBM1/IBM1"}, shown)
        ' The lots of both imports are kept, for stocks and options alike.
        Assert.Equal("IBM0 IBM1/IBM0 IBM1", lots(sqliteDAL.GetTransaction(stcommonf.curr_port_index, stcommonf.dbFile).DefaultView) & "/" & lots(sqliteDAL.GetoptTransaction(stcommonf.curr_port_index, stcommonf.dbFile).DefaultView))
    End Sub

    <Fact>
    Public Sub Imports_a_txf_file_as_matched_trades()
        If Elsewhere(AddressOf Imports_a_txf_file_as_matched_trades) Then Return
        NewDataFile()
        ' There are two TXF records: 100 IBM with dates and amounts, and 10 XYZ with DVARIOUS as
        ' the acquired date.
        Dim txf As String = TempFile("tax.txf", "V042", "AMy tax program", "D01/15/2021", "^", "TD", "N321", "C1", "L1", "P100 IBM", "D01/15/2019", "D03/02/2020",
            "$12050.00", "$13,025.00", "^", "TD", "N323", "C1", "L1", "P10 XYZ", "DVARIOUS", "D06/01/2020", "$900", "$1000", "^")
        ImportStep1(5, 6, txf, True)      ' TXF file
        Assert.Equal("TXF file import is success", Run(Function() MainForm().helptext.Text))
        Assert.Equal("Accept", Run(Function() MainForm().btnnext.Text))
        ' Each of the 2 records becomes a buy and a sell.
        Assert.Equal(4, GridRows(MainForm().transgrid))
        Run(Sub() MainForm().btnnext.PerformClick())    ' Accept
        Assert.Equal({"BOUGHT", "SOLD", "BOUGHT", "SOLD"}, StockRows().Select(Function(r) CStr(r("Action"))).ToArray())
        Dim matched As DataRow() = sqliteDAL.GetMatchedTransaction(stcommonf.curr_port_index, stcommonf.dbFile, 0).Select("", "Seq_Num")
        Assert.Equal({"IBM", "XYZ"}, matched.Select(Function(r) CStr(r("Symbol"))).ToArray())
        ' 13,025 − 12050 = 975, where the comma is a thousands separator, and 1000 − 900 = 100.
        Assert.Equal({975.0, 100.0}, matched.Select(Function(r) CDbl(r("Gain or Loss"))).ToArray())
        ' With VARIOUS, the acquired date is taken from the sale date, 06/01/2020.
        Assert.Equal(#6/1/2020#, CDate(matched(1)("Date Aquired")))
    End Sub

    ''' <summary>Starts the stand-in broker OFX server (stubs/OfxServer, built beside the tests) on a free port of 127.0.0.1.</summary>
    Private Shared Function StartOfxServer(ByVal data As String, ByRef url As String) As Process
        ' Port 0 lets the system pick a free port. The listener is stopped at once so the server
        ' can bind that number.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OfxServer.exe")
        ' mono runs the server with the data file and the port. Its output is redirected so that
        ' its first line can be awaited.
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & data & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' ReadLine blocks until the first line appears, so no request is sent before the server
        ' listens.
        server.StandardOutput.ReadLine()    ' it says so once it listens
        url = "http://127.0.0.1:" & port & "/"
        Return server
    End Function

    <Fact>
    Public Sub Downloads_trades_from_the_brokers_ofx_server()
        If Elsewhere(AddressOf Downloads_trades_from_the_brokers_ofx_server) Then Return
        NewDataFile()
        Dim url As String = Nothing
        ' The data holds a login with two accounts and five trades: one before the date window,
        ' one on the second account, an IBM buy and sell, and an option sell-to-open.
        Dim server As Process = StartOfxServer(TempFile("ofxdata.txt", "user,jdoe,secret,ACC-1,ACC-2", "trade,ACC-1,20191225,BUY,OLD,1,1,0",
            "trade,ACC-1,20200115,BUY,IBM,100,120.5,7.95", "trade,ACC-2,20200116,BUY,MSFT,5,160,1", "trade,ACC-1,20200302,SELL,IBM,100,130.25,7.95",
            "trade,ACC-1,20200303,SELLTOOPEN,IBM,2,1.5,1.3,CALL,130,20200320"), url)
        Try
            Run(Sub()
                    Dim f As Form1 = MainForm()
                    UserEvent(f.btmimport)
                    f.KryptonRadioButton2.PerformClick()    ' Download trades
                    ' The broker is chosen by its exact name and then committed as a user would,
                    ' so the form loads that broker's details into binfo.
                    f.onlinebrkComboBox.SelectedIndex = f.onlinebrkComboBox.FindStringExact("Schwab")
                    UserEvent(f.onlinebrkComboBox, "SelectionChangeCommitted")
                    ' The broker's address, as the program reads it, points at the stand-in.
                    Dim binfo As Reflection.FieldInfo = GetType(Form1).GetField("binfo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    Dim broker As OFX.Broker_info_type = binfo.GetValue(f)
                    ' Burl is pointed at the local server, and the changed value is written back
                    ' into the form's field.
                    broker.Burl = url
                    binfo.SetValue(f, broker)
                    f.KryptonTextBox16.Text = "jdoe"
                    ' A wrong password is sent first, to see the refusal.
                    f.KryptonTextBox17.Text = "wrong"
                    f.btnnext.PerformClick()
                End Sub)
            Assert.Equal("Invalid user ID or password Error code:15500", Run(Function() MainForm().helptext.Text))
            ' After the refusal the wizard stays on page 0.
            Assert.Equal(0, Run(Function() MainForm().Impnav.SelectedIndex))
            Run(Sub()
                    MainForm().KryptonTextBox17.Text = "secret"
                    MainForm().btnnext.PerformClick()
                End Sub)
            ' The account list comes from the server's data, and the first account is selected.
            Assert.Equal({"ACC-1", "ACC-2"}, Run(Function() MainForm().onlineacctComboBox.Items.Cast(Of String)().ToArray()))
            Assert.Equal("ACC-1", Run(Function() MainForm().onlineacctComboBox.Text))
            Run(Sub()
                    MainForm().DateTimePicker1.Value = #1/1/2020#
                    MainForm().DateTimePicker2.Value = #12/31/2020#
                    ' The 2020 window leaves out the 2019 trade, and ACC-2's MSFT trade is not in
                    ' the chosen account.
                    MainForm().btnnext.PerformClick()
                End Sub)
            ' Only the two IBM stock trades appear here; the option goes to the option grid.
            Assert.Equal(2, GridRows(MainForm().transgrid))
            Run(Sub() MainForm().btnnext.PerformClick())    ' Accept
        Finally
            ' The server is killed in Finally so it does not outlive a failed test.
            server.Kill()
        End Try
        Assert.Equal({"IBM BOUGHT 100", "IBM SOLD 100"}, StockRows().Select(Function(r) r("Symbol") & " " & r("Action") & " " & r("Qty")).ToArray())
        Dim opt As DataRow = sqliteDAL.GetoptTransaction(stcommonf.curr_port_index, stcommonf.dbFile).Rows.Cast(Of DataRow)().Single()
        Assert.Equal("IBM SHORT 2 CALL 130", opt("Symbol") & " " & opt("Action") & " " & opt("Qty") & " " & opt("option_type") & " " & opt("strike"))
    End Sub

    ''' <summary>Stocks and options, OFX 1 (SGML) and OFX 2 (XML) tags, time zones, missing fees, other currencies, dates out of range.</summary>
    <Theory>
    <InlineData("<BUYSTOCK><INVBUY><INVTRAN><FITID>1<DTTRADE>20200115093000.000[-5:EST]</INVTRAN><SECID><UNIQUEID>459200101</SECID><UNITS>100<UNITPRICE>120.5</INVBUY><BUYTYPE>BUY</BUYSTOCK>",
        "IBM BOUGHT 100 120.5 0 0 2020-01-15 09:30")>
    <InlineData("<SELLSTOCK><INVSELL><INVTRAN><FITID>2</FITID><DTTRADE>20200302160000</DTTRADE></INVTRAN><SECID><UNIQUEID>459200101</UNIQUEID></SECID><UNITS>-100</UNITS>" &
        "<UNITPRICE>130.25</UNITPRICE><COMMISSION>7.95</COMMISSION><FEES>0.12</FEES></INVSELL><SELLTYPE>SELLSHORT</SELLTYPE></SELLSTOCK>", "IBM SHORT 100 130.25 7.95 0.12 2020-03-02 16:00")>
    <InlineData("<BUYSTOCK><INVBUY><INVTRAN><DTTRADE>20200115000000</INVTRAN><SECID><UNIQUEID>459200101</SECID><UNITS>10<UNITPRICE>10<COMMISSION>2<CURRENCY><CURRATE>1.5<CURSYM>EUR</CURRENCY></INVBUY><BUYTYPE>BUY</BUYSTOCK>",
        "IBM BOUGHT 10 15 3 0 2020-01-15 00:00")>
    <InlineData("<BUYSTOCK><INVBUY><INVTRAN><DTTRADE>19991231235959[-8:PST]</INVTRAN><SECID><UNIQUEID>459200101</SECID><UNITS>10<UNITPRICE>10</INVBUY><BUYTYPE>BUY</BUYSTOCK>", "")>
    <InlineData("<SELLOPT><INVSELL><INVTRAN><DTTRADE>20200303100000.000[+1:CET]</INVTRAN><SECID><UNIQUEID>IBM200320C130</SECID><UNITS>-2<UNITPRICE>1.5<FEES>0.04</INVSELL><OPTSELLTYPE>SELLTOOPEN</SELLOPT>",
        "IBM SHORT 2 1.5 0 0.04 2020-03-03 10:00 CALL 130 2020-03-20")>
    <InlineData("<BUYOPT><INVBUY><INVTRAN><DTTRADE>20200310100000</INVTRAN><SECID><UNIQUEID>IBM200320C130</SECID><UNITS>2<UNITPRICE>0.5<COMMISSION>1.30</INVBUY><OPTBUYTYPE>BUYTOCLOSE</BUYOPT>",
        "IBM COVER 2 0.5 1.3 0 2020-03-10 10:00 CALL 130 2020-03-20")>
    <InlineData("<BUYSTOCK><INVBUY><INVTRAN><DTTRADE>20200114100000</INVTRAN><SECID><UNIQUEID>000000000</SECID><UNITS>5<UNITPRICE>8</INVBUY><BUYTYPE>BUY</BUYSTOCK>" &
        "<BUYSTOCK><INVBUY><INVTRAN><DTTRADE>20200115100000</INVTRAN><SECID><UNIQUEID>459200101</SECID><UNITS>10<UNITPRICE>10</INVBUY><BUYTYPE>BUY</BUYSTOCK>", " BOUGHT 5 8 0 0 2020-01-14 10:00 | IBM BOUGHT 10 10 0 0 2020-01-15 10:00")>
    <InlineData("<SELLOPT><INVSELL><INVTRAN><DTTRADE>20200302100000</INVTRAN><SECID><UNIQUEID>XYZ</SECID><UNITS>-1<UNITPRICE>2</INVSELL><OPTSELLTYPE>SELLTOOPEN</SELLOPT>" &
        "<SELLOPT><INVSELL><INVTRAN><DTTRADE>20200303100000</INVTRAN><SECID><UNIQUEID>IBM200320C130</SECID><UNITS>-2<UNITPRICE>1.5</INVSELL><OPTSELLTYPE>SELLTOOPEN</SELLOPT>", " SHORT 1 2 0 0 2020-03-02 10:00  0 0001-01-01 | IBM SHORT 2 1.5 0 0 2020-03-03 10:00 CALL 130 2020-03-20")>
    Public Sub An_ofx_trade_is_read_whatever_its_form(ByVal trade As String, ByVal expected As String)
        ' ElsewhereWith also receives the case's arguments, and the body runs only when it returns
        ' False.
        If ElsewhereWith(Me, {trade, expected}) Then Return
        ' The OFX text is read directly, without the wizard.
        Dim stmt As New OFXIMP With {.OFXFILE = Ofx(trade)}
        stmt.load_buffer()
        ' Both readers get the window 2000-01-01 to 2020-12-31, and each trade becomes one line of
        ' its fields.
        Dim read As IEnumerable(Of String) = Run(Function() stmt.process_ofx_file_stock(#1/1/2000#, #12/31/2020#).Select(Function(t) String.Join(" ", t.Symbol, t.Action, t.Qty, t.Price, t.Commision, t.Fee, t.Tdate.ToString("yyyy-MM-dd HH:mm"))).Concat(
            stmt.process_ofx_file_options(#1/1/2000#, #12/31/2020#).Select(Function(t) String.Join(" ", t.Symbol, t.Action, t.Qty, t.Price, t.Commision, t.Fee, t.Tdate.ToString("yyyy-MM-dd HH:mm"), t.option_type, t.strike, t.dtexpire.ToString("yyyy-MM-dd")))).ToList())
        ' The time is kept as written whatever its zone: 09:30 stays 09:30 under [-5:EST], and
        ' 19991231235959 stays outside the window even though it is in 2000 in UTC. CURRATE 1.5
        ' turns price 10 and commission 2 into 15 and 3. An unknown security id leaves an empty
        ' symbol, and for an option also an empty type, strike 0 and expiry 0001-01-01.
        Assert.Equal(expected, String.Join(" | ", read))
        ' None of these cases may raise a message.
        Assert.Empty(Messages)
    End Sub

    ''' <summary>One line of a broker's CSV (or QIF) file, read with the mapping Date, Symbol, Quantity, Action, Price, Commission.</summary>
    <Theory>
    <InlineData("01/15/2020,IBM,100,Buy,""1,130.25"",7.95", "IBM BOUGHT 100 1130.25 7.95")>
    <InlineData("""01/15/2020"",""IBM"",""(100)"",""Sell"",""120"",""(1.00)""", "IBM SOLD 100 120 1")>
    <InlineData("01/15/2020,ibm ,100,YOU SOLD SHORT,120,1", "IBM SHORT 100 120 1")>
    <InlineData("01/15/2020,XYZ JUL08 45 CALL,2,Buy,1.5,1", "XYZ BOUGHT 2 1.5 1 CALL 45")>
    <InlineData("", "")>
    <InlineData("Date,Symbol,Quantity,Action,Price,Commission", "")>
    <InlineData("13/45/2020,IBM,100,Buy,120,1", "")>
    <InlineData("01/15/2020,IBM,many,Buy,120,1", "")>
    <InlineData("01/15/2020,IBM,100,Buy,n/a,1", "")>
    <InlineData("01/15/2020,IBM,100,Dividend,120,1", "")>
    <InlineData("01/15/2020,,100,Buy,120,1", "")>
    Public Sub A_csv_line_is_read_or_skipped(ByVal line As String, ByVal expected As String)
        If ElsewhereWith(Me, {line, expected}) Then Return
        ' The mapped fields sit in columns 0 to 5, and −1 means the file has no such column.
        Dim map As New Specialized.NameValueCollection From {{"DATE", "0"}, {"SYMBOL", "1"}, {"QUANTITY", "2"}, {"ACTION", "3"}, {"PRICE", "4"}, {"COMMISION", "5"}, {"FEE", "-1"}, {"AMOUNT", "-1"}}
        ' The line alone forms the file, so the empty case reads an empty file.
        Dim file As String = TempFile("line.csv", line)
        ' 6 is the Generic Import layout, as in ImportStep1.
        Dim read As List(Of SimplyTrackimp.opttrans) = Run(Function() New SimplyTrackimp.Importfile().convert_file_to_transaction(file, map, 6))
        ' Parenthesised numbers read as positive, and the symbol is trimmed and upper-cased. "YOU
        ' SOLD SHORT" gives SHORT, and "XYZ JUL08 45 CALL" gives an XYZ call with strike 45. A
        ' header, a bad date, a non-numeric quantity or price, a Dividend action or an empty
        ' symbol gives no trade.
        Assert.Equal(expected, String.Join(" | ", read.Select(Function(t) String.Join(" ", t.Symbol, t.Action, t.Qty, t.Price, t.Commision) & If(t.is_option, " " & t.option_type & " " & t.strike, ""))))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Step 1 stops, with the reason, on a file that is not there or is not what its type says.</summary>
    <Theory>
    <InlineData(1, Nothing, "The file", "")>
    <InlineData(0, "PK" & ChrW(3) & ChrW(4) & "not a workbook", "Error in converting file to Simply Track Format", "Error occured during excel file open")>
    <InlineData(5, "V042" & vbLf & "N321" & vbLf & "P100 IBM", "No Stock Trades or Option in the File ", "Error in reading TXF file ")>
    <InlineData(3, "Date,Symbol,Quantity" & vbLf & "01/15/2020,IBM,100", "No Stock Trades or Option in the File ", "Error in processing OFX file ")>
    <InlineData(0, "Date,Symbol,Quantity" & vbLf & "01/15/2020,IBM,100", "Error in converting file to Simply Track Format", "Error occured during excel file open")>
    Public Sub Import_step_1_stops_on_a_file_that_is_not_one(ByVal ftype As Integer, ByVal content As String, ByVal help As String, ByVal message As String)
        If ElsewhereWith(Me, {ftype, content, help, message}) Then Return
        NewDataFile()
        ' When content is Nothing, a path that does not exist is used.
        ImportStep1(ftype, 6, If(content Is Nothing, "/nowhere/trades.csv", TempFile("bad.file", content)))
        GC.Collect()                ' an OleDb object, had one been made, would end the process here under Mono
        GC.WaitForPendingFinalizers()
        Assert.StartsWith(help, Run(Function() MainForm().helptext.Text))
        ' Messages(1) is the second message of the test. The missing-file case checks helptext
        ' only.
        If message <> "" Then Assert.StartsWith(message, Messages(1))
        ' Step 1 must not advance.
        Assert.Equal(0, Run(Function() MainForm().Impnav.SelectedIndex))
    End Sub

    ''' <summary>The mapping must name quantity, price, date, symbol and an action, or the box that takes the action from the quantity's sign.</summary>
    <Theory>
    <InlineData("Date,Symbol,Ignore,Price,Ignore", False, "you must choose stock quantity")>
    <InlineData("Date,Symbol,Quantity,Price,Ignore", False, "you must choose symbol, Please select symbol from drop down, If there is no action field")>
    <InlineData("Date,Symbol,Quantity,Price,Ignore", True, "BOUGHT SOLD BOUGHT")>
    Public Sub The_mapping_must_name_the_fields_a_trade_needs(ByVal fields As String, ByVal noActionBox As Boolean, ByVal expected As String)
        If ElsewhereWith(Me, {fields, noActionBox, expected}) Then Return
        NewDataFile()
        ' The quantities are signed, and the file has no action column.
        ImportStep1(1, 6, TempFile("signed.csv", "Date,Symbol,Quantity,Price,Memo", "01/15/2020,IBM,100,120,a", "03/02/2020,IBM,-100,130,b", "03/05/2020,MSFT,50,160,c"))
        Map(MainForm().mapgrid, fields.Split(","c))
        Run(Sub()
                ' With the box checked, the sign of the quantity gives the action, so −100 becomes
                ' SOLD.
                MainForm().actionCheckBox.Checked = noActionBox
                MainForm().btnnext.PerformClick()
            End Sub)
        If noActionBox Then
            Assert.Equal(expected, String.Join(" ", CType(Run(Function() MainForm().transgrid.DataSource), DataView).Cast(Of DataRowView)().Select(Function(r) r("Action"))))
        Else
            Assert.StartsWith(expected, Run(Function() MainForm().helptext.Text))
            ' On a refused mapping the wizard stays on the mapping page, index 1.
            Assert.Equal(1, Run(Function() MainForm().Impnav.SelectedIndex))
        End If
    End Sub
End Class
