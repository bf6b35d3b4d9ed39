Imports System.IO
Imports System.IO.Compression
Imports ST2008_1

<Serializable>
Public Class ImportTests
    ''' <summary>Writes the lines to a new file in a folder of its own; returns its path.</summary>
    Private Shared Function TempFile(ByVal name As String, ByVal ParamArray lines As String()) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "st20081-" & Guid.NewGuid().ToString("N"), name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        If lines.Length > 0 Then IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>
    ''' Writes a small .xlsx workbook (a zip of XML parts) of one sheet with the rows given: a Date
    ''' becomes a date cell, a Double a number, anything else text.
    ''' </summary>
    Private Shared Function Xlsx(ByVal ParamArray rows As Object()()) As String
        Dim file As String = TempFile("trades.xlsx")
        Dim ns As String = "xmlns=""http://schemas.openxmlformats.org/"
        Dim rel As String = "<Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/"
        Dim cells = rows.Select(Function(r) "<row>" & String.Concat(r.Select(Function(v) If(TypeOf v Is Date, "<c s=""1""><v>" & CDate(v).ToOADate() & "</v></c>",
            If(TypeOf v Is Double, "<c><v>" & CDbl(v).ToString(Globalization.CultureInfo.InvariantCulture) & "</v></c>", "<c t=""inlineStr""><is><t>" & CStr(v) & "</t></is></c>")))) & "</row>")
        Dim parts As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types " & ns & "package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/></Types>"},
            {"_rels/.rels", "<Relationships " & ns & "package/2006/relationships"">" & rel & "officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook " & ns & "spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Trades"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships " & ns & "package/2006/relationships"">" & rel & "worksheet"" Target=""worksheets/sheet1.xml""/>" & rel.Replace("rId1", "rId2") & "styles"" Target=""styles.xml""/></Relationships>"},
            {"xl/styles.xml", "<styleSheet " & ns & "spreadsheetml/2006/main""><cellXfs><xf numFmtId=""0""/><xf numFmtId=""14"" applyNumberFormat=""1""/></cellXfs></styleSheet>"},
            {"xl/worksheets/sheet1.xml", "<worksheet " & ns & "spreadsheetml/2006/main""><sheetData>" & String.Concat(cells) & "</sheetData></worksheet>"}}
        Using zip As New ZipArchive(IO.File.Create(file), ZipArchiveMode.Create)
            For Each part In parts
                Using w As New StreamWriter(zip.CreateEntry(part.Key).Open())
                    w.Write(part.Value)
                End Using
            Next
        End Using
        Return file
    End Function

    ''' <summary>A user's click on a control (the check buttons of the left bar have no PerformClick).</summary>
    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Import page, step 1: the file type, the broker layout and the file, then Next.</summary>
    Private Shared Sub ImportStep1(ByVal ftype As Integer, ByVal btype As Integer, ByVal file As String)
        Run(Sub()
                Dim f As Form1 = MainForm()
                Click(f.btmimport)
                f.ftypecombo.SelectedIndex = ftype
                f.btypecombo.SelectedIndex = btype
                f.KryptonTextBox2.Text = file
                f.btnnext.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Chooses each row's field in the mapping grid's last column, as a user does.</summary>
    Private Shared Sub Map(ByVal grid As DataGridView, ByVal ParamArray fields As String())
        Run(Sub()
                For i As Integer = 0 To fields.Length - 1
                    grid.Rows(i).Cells(3).Value = fields(i)
                Next
            End Sub)
    End Sub

    ''' <summary>The rows a grid shows, without its new row.</summary>
    Private Shared Function GridRows(ByVal grid As DataGridView) As Integer
        Return Run(Function() grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
    End Function

    Private Shared Function StockRows() As DataRow()
        Return sqliteDAL.GetTransaction(stcommonf.curr_port_index, stcommonf.dbFile).Select("", "Lot_num")
    End Function

    <Fact>
    Public Sub Imports_a_csv_file_through_the_mapping_wizard()
        If Elsewhere(AddressOf Imports_a_csv_file_through_the_mapping_wizard) Then Return
        NewDataFile()
        Dim csv As String = TempFile("trades.csv", "Date,Symbol,Quantity,Action,Price,Commission", "01/15/2020,IBM,100,Buy,120.50,7.95",
            "03/02/2020,""IBM"",100,Sell,""1,130.25"",7.95", "", "03/05/2020,MSFT,50,Buy,160,5", "03/06/2020,MSFT,many,Buy,160,5", "13/45/2020,MSFT,50,Sell,170,5")
        ImportStep1(1, 6, csv)     ' CSV file, Generic Import
        Assert.Equal({"03/02/2020", "IBM", "100", "Sell", "1130.25", "7.95"}, Run(Function() MainForm().mapgrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()))
        Map(MainForm().mapgrid, "Date", "Symbol", "Quantity", "Action", "Price", "Commision")
        Run(Sub() MainForm().btnnext.PerformClick())
        Assert.Equal(3, GridRows(MainForm().transgrid))
        Run(Sub() MainForm().btnnext.PerformClick())    ' Accept
        Dim rows As DataRow() = StockRows()
        Assert.Equal({"BOUGHT", "SOLD", "BOUGHT"}, rows.Select(Function(r) CStr(r("Action"))).ToArray())
        Assert.Equal(1130.25, CDbl(rows(1)("Price")))
        Assert.Equal(7.95, CDbl(rows(1)("Commision")))
        Assert.Equal(3, GridRows(MainForm().transgrid))
    End Sub

    <Fact>
    Public Sub Imports_an_excel_workbook_through_the_mapping_wizard()
        If Elsewhere(AddressOf Imports_an_excel_workbook_through_the_mapping_wizard) Then Return
        NewDataFile()
        Dim xl As String = Xlsx({"Trade Date", "Symbol", "Qty", "Action", "Price", "Comm"}, {#1/15/2020#, "AAPL", 10.0, "Buy", 310.5, 4.95},
            {#2/10/2020#, "AAPL", 10.0, "Sell", 320.25, 4.95}, {#2/11/2020#, "MSFT", 5.0, "Buy", 180.0, 1.0})
        ImportStep1(0, 6, xl)     ' Excel file, Generic Import
        Assert.Equal({"02/10/2020", "AAPL", "10", "Sell", "320.25", "4.95"}, Run(Function() MainForm().mapgrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()))
        Map(MainForm().mapgrid, "Date", "Symbol", "Quantity", "Action", "Price", "Commision")
        Run(Sub() MainForm().btnnext.PerformClick())
        Run(Sub() MainForm().btnnext.PerformClick())    ' Accept
        Dim rows As DataRow() = StockRows()
        Assert.Equal({"AAPL", "AAPL", "MSFT"}, rows.Select(Function(r) CStr(r("Symbol"))).ToArray())
        Assert.Equal(#2/10/2020#, CDate(rows(1)("Tdate")))
        Assert.Equal(320.25, CDbl(rows(1)("Price")))
    End Sub
End Class
