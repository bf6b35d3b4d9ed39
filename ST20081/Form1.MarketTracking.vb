' Drives the form's market-tracking views: it refreshes quotes through sqliteDAL, binds open or
' all trades to grids, adds a one-row totals grid under each, and shows four market index lines
' with up or down images. Data flows from the SQLite-backed DAL into DataTables bound to
' DataGridViews, and the totals come from DataTable.Compute. The view buttons set
' KryptonCheckSet2.CheckedIndex and tracknav.selectedindex before loading, and btnrefresh reads
' CheckedIndex to decide which view to reload. That check-set index is the state the handlers
' share. Smaller helpers copy or rewrite trade tables for reports and tax years, and further
' handlers pick an output path and register a license key.
Imports System


Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    ''' <summary>
    ''' Empties the DataSet11 table named dsname and refills it with the values of every porttable
    ''' row. It returns that same DataSet11 table object, so every caller sees and shares the
    ''' refreshed contents.
    ''' </summary>
    Private Function make_report_table(ByVal porttable As DataTable, ByVal dsname As String) As DataTable

        Dim rTable As DataTable = DataSet11.Tables.Item(dsname)

        Dim drow1 As DataRow
        Dim row1 As DataRow

        ' Clearing first keeps repeated calls from piling up rows from earlier reports.
        rTable.Rows.Clear()

        For Each drow1 In porttable.Rows

            row1 = rTable.NewRow
            row1 = drow1

            ' Adding the ItemArray copies the values by position into a new row of rTable. A row
            ' owned by porttable could not be added to a second table directly, and the two tables
            ' must list their columns in the same order.
            rTable.Rows.Add(row1.ItemArray)

        Next

        Return rTable
    End Function
    ''' <summary>
    ''' Changes rows in place, and only rows whose column 8 reads Open Long or Open Short in any
    ''' letter case. For each, it stores the current price of the symbol in column 15 into column
    ''' 16. It then sets column 3 to price times column 2 and column 7 to that product minus column
    ''' 12. Example: price 10, column 2 = 100 and column 12 = 900 give column 3 = 1000 and column 7
    ''' = 100.
    ''' </summary>
    Private Sub update_with_current_price(ByRef porttable As DataTable)
        Dim drow1 As DataRow
        For Each drow1 In porttable.Rows

            If (drow1(8).ToString.ToUpper = "OPEN LONG" Or drow1(8).ToString.ToUpper = "OPEN SHORT") Then
                drow1(16) = sqliteDAL.get_curr_price(stcommonf.dbFile, drow1(15))
                ' If the arithmetic fails, for example on a DBNull price, both derived columns
                ' become 0 and the loop goes on to the next row.
                Try
                    drow1(7) = (drow1(16) * drow1(2)) - drow1(12)
                    drow1(3) = (drow1(16) * drow1(2))
                Catch ex As Exception
                    drow1(3) = 0
                    drow1(7) = 0
                End Try
            End If
        Next

    End Sub
    ''' <summary>
    ''' Rewrites, in place, short rows that were closed after the tax year but opened within or
    ''' before it, so they read as still open in that year. A row qualifies when column 11 ends in
    ''' SHORT and column 13 does not start with Wash Sale Adj. Column 11 must hold at least five
    ''' characters, or Substring throws.
    ''' </summary>
    Private Sub fix_short_sales(ByRef dt As DataTable, ByVal tyear As Double)
        For Each drow As DataRow In dt.Rows
            If (drow(11).Substring(drow(11).Length - 5, 5).ToString.ToUpper = "SHORT") And Not (Mid(drow(13), 1, 13) = "Wash Sale Adj") Then


                Dim firstDate As Date
                Dim secondDate As Date
                firstDate = drow(2)
                secondDate = drow(3)

                ' Example with tyear 2009: a column 2 date in 2010 and a column 3 date in 2009
                ' qualify. Two dates both in 2009, or both in 2010, leave the row unchanged.
                If (firstDate.Year > tyear) And (secondDate.Year <= tyear) Then
                    ' Marks the row open: column 13 gets -OPEN appended, column 11 becomes Open
                    ' Short, column 10 takes the tax year, column 5 takes column 4, column 2 takes
                    ' column 3, and column 6 is zeroed.
                    drow(13) = drow(13) & "-OPEN" : drow(11) = "Open Short" : drow(10) = tyear : drow(5) = drow(4) : drow(2) = drow(3) : drow(6) = 0
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Only lets the user choose an output path and puts it into KryptonTextBox20. No file is
    ''' created here.
    ''' </summary>
    Private Sub KryptonButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton15.Click
        Dim dlg1 As New SaveFileDialog
        dlg1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        dlg1.Filter = "Simply Track files|*.*"
        ' The suggested name is tax_ followed by today's month, day and four-digit year joined by
        ' underscores.
        Dim adate As String = Format(Today, "MM_dd_yyyy")
        dlg1.FileName = "tax_" & adate
        dlg1.DefaultExt = "*.*"
        dlg1.Title = "Create Simply Track TXF file"

        If dlg1.ShowDialog = Windows.Forms.DialogResult.OK Then
            KryptonTextBox20.Text = dlg1.FileName
        End If
    End Sub


    ''' <summary>
    ''' Splits the portfolio names in combodt between two list boxes. The row whose port_id equals
    ''' curr_port_index goes to rightlist and all others go to leftlist.
    ''' </summary>
    Private Sub pop_port_listbox(ByVal leftlist As ListBox, ByVal rightlist As ListBox)

        leftlist.Items.Clear()
        rightlist.Items.Clear()

        ' Any exception is swallowed, so the lists may be left partly filled.
        Try
            Dim row As DataRow
            For Each row In combodt.Rows
                If (row("port_id") <> stcommonf.curr_port_index) Then
                    leftlist.Items.Add(row("NAME"))
                Else
                    rightlist.Items.Add(row("NAME"))
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Loads the current holdings view. It can first refresh quotes from the network, then fetches
    ''' open trades using the detailed flag and the show_neg setting. It binds the result to
    ''' currGridView, styles it, and writes the summed totals into currGridView_totals.
    ''' </summary>
    Public Sub update_current_holdings(ByVal from_net As Boolean, ByVal detailed As Boolean)
        Dim dt As DataTable
        Dim negchoice As Integer
        negchoice = My.Settings.show_neg

        If from_net = True Then
            sqliteDAL.update_stock_quotes_fromyahoo(stcommonf.dbFile, stcommonf.curr_port_index, False, #1/1/2010#)
        End If
        If detailed = False Then

            dt = sqliteDAL.get_open_trades(stcommonf.dbFile, stcommonf.curr_port_index, False, negchoice)
        Else

            dt = sqliteDAL.get_open_trades(stcommonf.dbFile, stcommonf.curr_port_index, True, negchoice)
        End If

        ' A Nothing result shows an error and leaves both grids as they were.
        If dt Is Nothing Then
            fill_error("Error in updating current quotes from yahoo")
            Exit Sub
        End If


        currGridView.DataSource = dt

        Dim cstyle As DataGridViewCellStyle

        ' The grid's own DefaultCellStyle object is changed, so the edits take effect on the grid.
        ' Setting the local to Nothing only drops the reference.
        cstyle = currGridView.DefaultCellStyle
        cstyle.ForeColor = Color.Blue
        cstyle.Format = "F2"
        cstyle.Alignment = DataGridViewContentAlignment.TopRight
        cstyle = Nothing

        ' Overrides the right alignment for the Symbol column only.
        currGridView.Columns("Symbol").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        currGridView.ClearSelection()

        Dim marketval, costbasis, netgl As Double
        ' Compute sums each column across every row. If it throws, for example because a column
        ' name does not match or every value is null, all three totals fall back to 0.
        If dt.Rows.Count > 0 Then
            Try
                costbasis = dt.Compute("Sum([Cost Basis])", "")
                marketval = dt.Compute("Sum([Marker Value])", "")
                netgl = dt.Compute("Sum([Net G/L])", "")
            Catch ex As Exception
                costbasis = 0.0
                marketval = 0.0
                netgl = 0.0
            End Try
        Else
            costbasis = 0.0
            marketval = 0.0
            netgl = 0.0
        End If

        Dim cstyle1 As DataGridViewCellStyle

        cstyle1 = currGridView_totals.DefaultCellStyle
        cstyle1.Font = New Font("Tahoma", 8, FontStyle.Regular)
        cstyle1.ForeColor = Color.Blue
        cstyle1.Format = "F2"
        cstyle1.SelectionForeColor = Color.LightBlue
        cstyle1.SelectionBackColor = Color.White
        cstyle1.Alignment = DataGridViewContentAlignment.TopRight
        cstyle1 = Nothing

        ' The totals grid is unbound and sized here to one row and twelve columns. Cell 1 holds
        ' the label and cells 5, 6 and 7 hold cost basis, market value and net gain or loss.
        currGridView_totals.RowCount = 1
        currGridView_totals.ColumnCount = 12


        currGridView_totals.Rows(0).Cells(1).Value = "Totals"
        currGridView_totals.Rows(0).Cells(5).Value = costbasis
        currGridView_totals.Rows(0).Cells(6).Value = marketval

        currGridView_totals.Rows(0).Cells(7).Value = netgl
        ' Net gain or loss shows red below zero and green at zero or above.
        If netgl < 0.0 Then
            currGridView_totals.Rows(0).Cells(7).Style.ForeColor = Color.Red
        Else
            currGridView_totals.Rows(0).Cells(7).Style.ForeColor = Color.Green
        End If

        currGridView_totals.Refresh()
    End Sub
    Public Sub adjust_container()
    End Sub
    ''' <summary>
    ''' Follows the same steps as update_current_holdings, but uses all trades for the portfolio,
    ''' allGridView, and an eleven-column allGridView_tot.
    ''' </summary>
    Public Sub update_all_holdings(ByVal from_net As Boolean, ByVal detailed As Boolean)

        Dim dt As DataTable

        If from_net = True Then
            sqliteDAL.update_stock_quotes_fromyahoo(stcommonf.dbFile, stcommonf.curr_port_index, False, #1/1/2010#)
        End If

        If detailed = False Then
            dt = sqliteDAL.get_all_trades(stcommonf.dbFile, stcommonf.curr_port_index)
        Else
            dt = sqliteDAL.get_all_trades(stcommonf.dbFile, stcommonf.curr_port_index)
        End If

        If dt Is Nothing Then
            fill_error("Error in updating current quotes from yahoo")
            Exit Sub
        End If

        allGridView.DataSource = dt

        Dim cstyle As DataGridViewCellStyle
        cstyle = allGridView.DefaultCellStyle
        cstyle.Font = New Font("Tahoma", 8, FontStyle.Regular)
        cstyle.ForeColor = Color.Blue
        cstyle.Format = "F2"

        cstyle.Alignment = DataGridViewContentAlignment.TopRight
        cstyle = Nothing

        allGridView.ClearSelection()
        Dim marketval, costbasis, netgl As Double
        ' The row count is taken from the grid after binding, not from dt.
        If allGridView.Rows.Count > 0 Then
            Try
                costbasis = dt.Compute("Sum([Cost Basis])", "")
                marketval = dt.Compute("Sum([Marker Value])", "")
                netgl = dt.Compute("Sum([Net G/L])", "")
            Catch ex As Exception
                costbasis = 0.0
                marketval = 0.0
                netgl = 0.0
            End Try
        Else
            costbasis = 0.0
            marketval = 0.0
            netgl = 0.0
        End If
        Dim cstyle1 As DataGridViewCellStyle

        cstyle1 = allGridView_tot.DefaultCellStyle
        cstyle1.Font = New Font("Tahoma", 8, FontStyle.Regular)
        cstyle1.ForeColor = Color.Blue
        cstyle1.Format = "F2"
        cstyle1.SelectionForeColor = Color.LightBlue
        cstyle1.SelectionBackColor = Color.White
        cstyle1.Alignment = DataGridViewContentAlignment.TopRight
        cstyle1 = Nothing

        allGridView_tot.RowCount = 1
        allGridView_tot.ColumnCount = 11


        allGridView_tot.Rows(0).Cells(1).Value = "Totals"
        allGridView_tot.Rows(0).Cells(5).Value = costbasis
        allGridView_tot.Rows(0).Cells(6).Value = marketval
        allGridView_tot.Rows(0).Cells(7).Value = netgl

        If netgl < 0.0 Then
            allGridView_tot.Rows(0).Cells(7).Style.ForeColor = Color.Red
        Else
            allGridView_tot.Rows(0).Cells(7).Style.ForeColor = Color.Green
        End If

        allGridView_tot.Refresh()

    End Sub


    ''' <summary>
    ''' Fills the two-row marketgrid with four index lines read from the local database. It fetches
    ''' from the network when asked, or when no index data is stored yet.
    ''' </summary>
    Public Sub update_market_index(ByVal from_net As Boolean)
        Try


            ' Counts the stored rows for the four index symbols. A count of zero forces a network
            ' fetch even when from_net is False, so the first display has data.
            Dim mycount As Long = sqliteDAL.get_tab_count(stcommonf.dbFile, "select count(*) from Market_data where symbol in( '^DJI','^IXIC','^GSPC','^TYX') ")
            If from_net = False And mycount = 0 Then
                from_net = True
            End If


            If from_net = True Then

                ' A failed fetch is reported but does not stop the method, so any previously
                ' stored data is still shown.
                If (sqliteDAL.update_market_index_fromyahoo(stcommonf.dbFile) = False) Then
                    fill_error("Error in updating market quotes from yahoo")
                End If
            End If
            Dim dt As DataTable
            dt = sqliteDAL.get_index_data(stcommonf.dbFile)

            If dt Is Nothing Then
                fill_error("Error in updating market quotes from yahoo")
                Exit Sub
            End If

            ' The grid has two rows. Columns 0 and 2 hold text and columns 1 and 3 hold images,
            ' giving four index slots.
            marketgrid.RowCount = 2
            marketgrid.ColumnHeadersVisible = False
            marketgrid.ClearSelection()

            Dim claimstr1, claimstr2, claimstr3, claimstr4 As String
            ' Each line reads columns 0, 1 and 2 of one dt row, followed by column 3 in
            ' parentheses. The code needs at least four rows, and fewer raises an exception that
            ' the outer Catch reports.
            claimstr1 = dt.Rows(0)(0) & " " & dt.Rows(0)(1) & "  " & dt.Rows(0)(2) & " (" & dt.Rows(0)(3) & ")"
            claimstr2 = dt.Rows(1)(0) & " " & dt.Rows(1)(1) & "  " & dt.Rows(1)(2) & " (" & dt.Rows(1)(3) & ")"
            claimstr3 = dt.Rows(2)(0) & " " & dt.Rows(2)(1) & "  " & dt.Rows(2)(2) & " (" & dt.Rows(2)(3) & ")"
            claimstr4 = dt.Rows(3)(0) & " " & dt.Rows(3)(1) & "  " & dt.Rows(3)(2) & " (" & dt.Rows(3)(3) & ")"


            marketgrid.Rows(0).Cells(0).Value = claimstr1
            marketgrid.Rows(0).Cells(2).Value = claimstr2


            marketgrid.Rows(1).Cells(0).Value = claimstr3
            ' These images are set ahead of time. The sign checks below overwrite them.
            marketgrid.Rows(1).Cells(1).Value = ImageList1.Images(8)

            marketgrid.Rows(1).Cells(2).Value = claimstr4
            marketgrid.Rows(1).Cells(3).Value = ImageList1.Images(8)

            ' A negative column 2 turns the text red and uses image 8. Zero or above turns it
            ' green and uses image 9. The same rule repeats for all four slots.
            If dt.Rows(0)(2) < 0 Then
                marketgrid.Rows(0).Cells(0).Style.ForeColor = Color.Red
                marketgrid.Rows(0).Cells(1).Value = ImageList1.Images(8)
            Else
                marketgrid.Rows(0).Cells(0).Style.ForeColor = Color.Green
                marketgrid.Rows(0).Cells(1).Value = ImageList1.Images(9)

            End If
            If dt.Rows(1)(2) < 0 Then
                marketgrid.Rows(0).Cells(2).Style.ForeColor = Color.Red
                marketgrid.Rows(0).Cells(3).Value = ImageList1.Images(8)
            Else
                marketgrid.Rows(0).Cells(2).Style.ForeColor = Color.Green
                marketgrid.Rows(0).Cells(3).Value = ImageList1.Images(9)

            End If
            If dt.Rows(2)(2) < 0 Then
                marketgrid.Rows(1).Cells(0).Style.ForeColor = Color.Red
                marketgrid.Rows(1).Cells(1).Value = ImageList1.Images(8)
            Else
                marketgrid.Rows(1).Cells(0).Style.ForeColor = Color.Green
                marketgrid.Rows(1).Cells(1).Value = ImageList1.Images(9)

            End If
            If dt.Rows(3)(2) < 0 Then
                marketgrid.Rows(1).Cells(2).Style.ForeColor = Color.Red
                marketgrid.Rows(1).Cells(3).Value = ImageList1.Images(8)
            Else
                marketgrid.Rows(1).Cells(2).Style.ForeColor = Color.Green
                marketgrid.Rows(1).Cells(3).Value = ImageList1.Images(9)

            End If

            marketgrid.Refresh()
        Catch ex As Exception
            fill_error("Error occured during refresh .. continue")
        End Try

    End Sub
    ''' <summary>
    ''' Always refreshes the index grid, then reloads the view chosen by CheckedIndex. Index 3 loads
    ''' detailed current holdings and index 2 loads all trades. Any other index, including 1, loads
    ''' summary current holdings.
    ''' </summary>
    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        Me.Cursor = Cursors.WaitCursor
        update_market_index(True)
        If (KryptonCheckSet2.CheckedIndex = 3) Then
            update_current_holdings(True, True)
        ElseIf (KryptonCheckSet2.CheckedIndex = 2) Then
            update_all_holdings(True, True)
        Else
            update_current_holdings(True, False)
        End If

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Each view button sets CheckedIndex before loading, so that a later refresh reloads the same
    ''' view. Buttons 1 and 4 both show tracknav page 0 and differ only in the detailed flag.
    ''' </summary>
    Private Sub KryptonCheckButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonCheckButton1.Click
        Me.Cursor = Cursors.WaitCursor
        KryptonCheckSet2.CheckedIndex = 0
        update_current_holdings(True, False)
        tracknav.selectedindex = 0
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Switches to page 1 without loading any data.
    ''' </summary>
    Private Sub KryptonCheckButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonCheckButton2.Click
        KryptonCheckSet2.CheckedIndex = 1
        tracknav.selectedindex = 1

    End Sub
    Private Sub KryptonCheckButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonCheckButton3.Click
        Me.Cursor = Cursors.WaitCursor
        KryptonCheckSet2.CheckedIndex = 2
        update_all_holdings(True, True)
        tracknav.selectedindex = 2
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub KryptonCheckButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonCheckButton4.Click
        Me.Cursor = Cursors.WaitCursor
        KryptonCheckSet2.CheckedIndex = 3

        update_current_holdings(True, True)
        tracknav.selectedindex = 0
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Acts only when curr_state is 6. Net G/L and Net G/L% cells turn red when negative and dark
    ''' green otherwise, Date Aquired uses the short date format, and every cell gets a copy
    ''' tooltip.
    ''' </summary>
    Private Sub currGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles currGridView.CellFormatting
        Try
            If curr_state = 6 Then

                If currGridView.Columns(e.ColumnIndex).Name.Equals("Net G/L") Then

                    If Not e.Value Is Nothing Then
                        Try
                            ' A value that CDbl cannot convert throws, the exception is ignored,
                            ' and the cell keeps its default colour.
                            If CDbl(e.Value) < 0 Then
                                e.CellStyle.ForeColor = Color.Red
                            Else
                                e.CellStyle.ForeColor = Color.DarkGreen
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
                If currGridView.Columns(e.ColumnIndex).Name.Equals("Net G/L%") Then

                    If Not e.Value Is Nothing Then
                        Try
                            If CDbl(e.Value) < 0 Then
                                e.CellStyle.ForeColor = Color.Red
                            Else
                                e.CellStyle.ForeColor = Color.DarkGreen
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
                If currGridView.Columns(e.ColumnIndex).Name.Equals("Date Aquired") Then
                    e.CellStyle.Format = "d"
                End If
                currGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = _
                            "Select the rows and hit Ctrl+C to copy the rows and paste it into Excel"
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the same formatting rules as currGridView_CellFormatting to the all-trades grid.
    ''' </summary>
    Private Sub allGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles allGridView.CellFormatting
        Try
            If curr_state = 6 Then

                If allGridView.Columns(e.ColumnIndex).Name.Equals("Net G/L") Then

                    If Not e.Value Is Nothing Then
                        Try
                            If CDbl(e.Value) < 0 Then
                                e.CellStyle.ForeColor = Color.Red
                            Else
                                e.CellStyle.ForeColor = Color.DarkGreen
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
                If allGridView.Columns(e.ColumnIndex).Name.Equals("Net G/L%") Then

                    If Not e.Value Is Nothing Then
                        Try
                            If CDbl(e.Value) < 0 Then
                                e.CellStyle.ForeColor = Color.Red
                            Else
                                e.CellStyle.ForeColor = Color.DarkGreen
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
                If allGridView.Columns(e.ColumnIndex).Name.Equals("Date Aquired") Then
                    e.CellStyle.Format = "d"
                End If
                allGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = _
                            "Select the rows and hit Ctrl+C to copy the rows and paste it into Excel"
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Checks the key in KryptonTextBox24 through OneWay.ApplySerial. On success it saves the key
    ''' and the name from KryptonTextBox23 both to My.Settings and to the License and Name keys
    ''' through Stregisty. Either way the result panel replaces the entry panel.
    ''' </summary>
    Private Sub KryptonButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton20.Click
        Dim OneWay As OneWayX.OneWay
        OneWay = New OneWayX.OneWayClass
        Dim regresult As Boolean


        regresult = OneWay.ApplySerial("ONEWAY_PRODUCT_PASSWORD", KryptonTextBox24.Text)

        If regresult = True Then

            My.Settings.License = KryptonTextBox24.Text
            My.Settings.myname = KryptonTextBox23.Text
            Dim regobj As SimplyTrack.Stregisty
            regobj = New SimplyTrack.Stregisty
            ' Creates the keys before writing them. The message tells the user to restart before
            ' the new key takes effect.
            regobj.reg_create_datakey("License")
            regobj.reg_create_datakey("Name")

            regobj.reg_set_datakey("License", KryptonTextBox24.Text)
            regobj.reg_set_datakey("Name", KryptonTextBox23.Text)
            KryptonLabel53.Text = "Thank you for registering Simply Track " & vbCrLf & _
                                   "You can contact support@simplytrack.example for any  further questions." & vbCrLf & _
                                   "YOU MUST restart Simply Track to use new license key ...  "

        Else
            KryptonLabel53.StateCommon.ShortText.Color1 = Color.Red
            KryptonLabel53.Text = "Error in applying license key  for Simply Track 3.0" & vbCrLf & _
                                   "Please make sure you copy and paste the license key from Email" & vbCrLf & _
                                   "Please make sure you Download most recent version of software specified in Email" & vbCrLf & _
                                    "You can contact support@simplytrack.example for any further questions  "

        End If
        KryptonGroup5.Visible = True
        KryptonGroup4.Visible = False

    End Sub

    ''' <summary>
    ''' Returns from the result panel to the key entry panel.
    ''' </summary>
    Private Sub KryptonButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton21.Click
        KryptonGroup4.Visible = True
        KryptonGroup5.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the registration page through show_current_windiw(-2) and pre-fills the boxes from the
    ''' stored License and Name keys. A license value equal to BAD is not copied into the text box.
    ''' </summary>
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IndexToolStripMenuItem.Click
        show_current_windiw(-2)
        Dim regobj As SimplyTrack.Stregisty
        regobj = New SimplyTrack.Stregisty
        Dim tempstr As String
        Dim tempstr1 As String
        tempstr = regobj.reg_get_datakey("License")

        If tempstr <> "BAD" Then


            KryptonTextBox24.Text = tempstr

        End If
        tempstr1 = regobj.reg_get_datakey("Name")

        If tempstr <> "BAD" Then


            KryptonTextBox23.Text = tempstr1
        End If
        KryptonGroup4.Visible = True
        KryptonGroup5.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the import window.
    ''' </summary>
    Private Sub KryptonButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton22.Click
        show_import_window()

    End Sub

    ''' <summary>
    ''' Shows Form2 modelessly, so this form stays usable.
    ''' </summary>
    Private Sub SetPasswordToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SetPasswordToolStripMenuItem.Click
        Form2.Show()
    End Sub
End Class
