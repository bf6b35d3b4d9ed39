Imports System.IO
Imports ST2008_1

<Serializable>
Public Class ImportTests
    ''' <summary>Writes the lines to a new file in a folder of its own; returns its path.</summary>
    Private Shared Function TempFile(ByVal name As String, ByVal ParamArray lines As String()) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "st20081-" & Guid.NewGuid().ToString("N"), name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllLines(file, lines)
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
End Class
