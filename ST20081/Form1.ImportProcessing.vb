' Imports trades from a mapped file into editable grids, and separately views, filters, saves and
' combines stored transactions. The import path goes from a column-mapping grid into a
' NameValueCollection of field name to grid row index. The SimplyTrackimp importer turns that into
' stock and option lists, and attached_to_grid turns those into the "trans" and "opttrans" tables
' of the shared DataSet tds. The viewing path, Disply_transactions, rebuilds tds from the database
' and binds the same grids and symbol combos. Both paths replace what tds holds, and the
' symbol-combo handlers read tds by table name, so they depend on those tables being present.
Imports ST2008_1.SimplyTrackimp
Imports System.IO
Imports Microsoft.Win32.Registry
Imports System.Transactions
Imports ST2008_1.st_common_functions
Imports ST2008_1.ObjToAdo

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Validates the user's column mapping, stores it in settings, runs the importer and shows the
    ''' result in the grids. It returns True once the import has run and False on collection,
    ''' importer or grid errors. Each missing required field reports an error and leaves through
    ''' Exit Function, which returns the Boolean default False.
    ''' </summary>
    Private Function process_file() As Boolean
        Dim sc As New Collections.Specialized.NameValueCollection
        Dim import_test_count As Integer
        Dim ltrades As List(Of SimplyTrackimp.transactions) = New List(Of SimplyTrackimp.transactions)()
        Dim lopttrades As List(Of SimplyTrackimp.opttrans) = New List(Of SimplyTrackimp.opttrans)()
        Dim selected_map_file As String
        ' Resets tds to empty tables named "opttrans" and "trans" first, so the grids and symbol
        ' handlers find tables even when nothing is imported.
        create_empty_tables()

        Try
            Dim i As Integer
            ' Column 3 of each mapgrid row holds the field name the user picked for that file
            ' column, and the row index is stored as the value. For example, row 2 set to "Price"
            ' gives sc("PRICE") = "2".
            For i = 0 To mapgrid.RowCount - 1
                ' Empty or unset cells compare equal to Nothing here and are skipped, as are rows
                ' marked "Ignore"; that test is case-sensitive and runs before uppercasing.
                If mapgrid.Rows(i).Cells(3).Value <> Nothing Then
                    If mapgrid.Rows(i).Cells(3).Value.ToString() <> "Ignore" Then
                        ' NameValueCollection.Add on an existing key appends instead of replacing,
                        ' so two rows mapped to PRICE at indexes 1 and 4 give sc("PRICE") = "1,4".
                        sc.Add(mapgrid.Rows(i).Cells(3).Value.ToString.ToUpper(), i)
                    End If
                End If
            Next

        Catch ex As Exception
            fill_error("Internal error occured during collection of user mappings")
            Return False
        End Try

        ' A key absent from the collection returns Nothing, so the required fields are checked in
        ' turn and only the first missing one is reported.
        If sc("QUANTITY") = Nothing Then
            fill_error("you must choose stock quantity, Please choose stock quantity")
            Exit Function

        ElseIf sc("PRICE") = Nothing Then
            fill_error("you must choose stock price, Please select quantity from drop down")
            Exit Function
        ElseIf sc("DATE") = Nothing Then
            fill_error("you must choose trade date, Please select trade date from drop down")
            Exit Function
        ElseIf sc("SYMBOL") = Nothing Then
            fill_error("you must choose symbol, Please select symbol from drop down")
            Exit Function

        End If

        ' Without an ACTION column the user must tick actionCheckBox; a fixed action value from
        ' tradeact2008 then takes the place of the column index.
        If sc("ACTION") = Nothing Then
            If Not actionCheckBox.Checked() Then
                fill_error("you must choose symbol, Please select symbol from drop down, If there is no action field in the box then check the box below")
                Exit Function
            Else
                sc("ACTION") = SimplyTrackimp.tradeact2008.HotspotBought
            End If

        ElseIf sc("COMMISION") = Nothing Then
            ' This branch runs only when ACTION was mapped; the first of COMMISION, FEE or AMOUNT
            ' found unmapped gets "-1" as its index.
            sc("COMMISION") = "-1"

        ElseIf sc("FEE") = Nothing Then
            sc("FEE") = "-1"
        ElseIf sc("AMOUNT") = Nothing Then
            sc("AMOUNT") = "-1"

        End If
        ' Joins the indexes in a fixed order: DATE, SYMBOL, QUANTITY, ACTION, PRICE, COMMISION,
        ' FEE, AMOUNT. With those mapped to rows 0 to 7 in that order, the result is
        ' "0,1,2,3,4,5,6,7".
        selected_map_file = sc("DATE") + "," + sc("SYMBOL") + "," + sc("QUANTITY") + "," + sc("ACTION") + "," + sc("PRICE") + "," + sc("COMMISION") + "," + sc("FEE") + "," + sc("AMOUNT")
        ' Persisted to user settings so the mapping survives restarts.
        My.Settings.import_sequence = selected_map_file
        My.Settings.Save()

        Dim sti As New SimplyTrackimp.Importfile()
        ' The importer gets the file, the mapping and the broker type index from btypecombo, and
        ' fills ltrades with stock trades and lopttrades with option trades.
        sti.processfile(filename, sc, btypecombo.SelectedIndex, ltrades, lopttrades)
        If ltrades Is Nothing And lopttrades Is Nothing Then
            fill_error("Problem in processing the trades , Are you sure that the field mapping are correct")
            Return False
        End If


        Dim sc1 As Integer = ltrades.Count()
        import_test_count = lopttrades.Count
        Try
            attached_to_grid(ltrades, lopttrades)
        Catch ex As Exception
            fill_error("Error in processing Online import file  " + ex.Message)
            Return False
        End Try

        ' Reports success when either list holds trades. Zero in both is shown as an error, but
        ' the function still returns True.
        If sc1 > 0 Or import_test_count > 0 Then
            fill_message("your Trades successfully read into simply Track" +
                                       vbCrLf + "Total Stock Trades= " + CStr(sc1) +
                                       vbCrLf + "Total Option Trades = " + CStr(import_test_count) + _
                                       vbCrLf + " you can modify these trades and then click on accept trades. ")
        Else
            fill_error("Zero trades imported, Possible causes " +
                                                   vbCrLf + "1.	There are no Trades in input file, Open this file and make sure you have data in the file " +
                                                   vbCrLf + "2.	you enterd wrong file type. Instead of CSV you enterd Excel " +
                                                   vbCrLf + "3.	Trade mappings are incorrect, make sure you select right column for each row in the map your file windows. ")
        End If


        Return True
    End Function


    ''' <summary>
    ''' Follows the same flow as process_file, for files whose rows pair a buy with its sell. It
    ''' reads from mapgrid2 and requires quantity, buy and sell amounts, buy and sell dates and
    ''' symbol, then passes them to processfile_matched. It saves no mapping to settings and fills
    ''' in no optional-field indexes.
    ''' </summary>
    Private Function process_file_matched() As Boolean
        Dim sc As New Collections.Specialized.NameValueCollection
        Dim import_test_count As Integer
        Dim ltrades As List(Of SimplyTrackimp.transactions) = New List(Of SimplyTrackimp.transactions)()
        Dim lopttrades As List(Of SimplyTrackimp.opttrans) = New List(Of SimplyTrackimp.opttrans)()
        create_empty_tables()

        Try
            Dim i As Integer
            ' Builds the same field-name to row-index map as process_file, including the append
            ' behaviour for duplicate field names.
            For i = 0 To mapgrid2.RowCount - 1
                If mapgrid2.Rows(i).Cells(3).Value <> Nothing Then
                    If mapgrid2.Rows(i).Cells(3).Value.ToString() <> "Ignore" Then
                        sc.Add(mapgrid2.Rows(i).Cells(3).Value.ToString.ToUpper(), i)
                    End If
                End If
            Next

        Catch ex As Exception
            fill_error("Internal error occured during collection of user mappings")
            Return False
        End Try

        ' Stops at the first missing required field; Exit Function returns False.
        If sc("QUANTITY") = Nothing Then
            fill_error("you must choose stock quantity, Please choose stock quantity")
            Exit Function

        ElseIf sc("BUY AMOUNT") = Nothing Then
            fill_error("you must choose  buy amount, Please select  buy amount from drop down")
            Exit Function
        ElseIf sc("SELL AMOUNT") = Nothing Then
            fill_error("you must choose stock price, Please select SELL AMOUNT from drop down")
            Exit Function
        ElseIf sc("BUY DATE") = Nothing Then
            fill_error("you must choose trade date, Please select BUY DATE  from drop down")
            Exit Function
        ElseIf sc("SELL DATE") = Nothing Then
            fill_error("you must choose trade date, Please select SELL DATE from drop down")
            Exit Function
        ElseIf sc("SYMBOL") = Nothing Then
            fill_error("you must choose symbol, Please select SYMBOL from drop down")
            Exit Function

        End If



        Dim sti As New SimplyTrackimp.Importfile()
        sti.processfile_matched(filename, sc, btypecombo.SelectedIndex, ltrades, lopttrades)
        If ltrades Is Nothing And lopttrades Is Nothing Then
            fill_error("Problem in processing the trades , Are you sure that the field mapping are correct")
            Return False
        End If


        Dim sc1 As Integer = ltrades.Count()
        import_test_count = lopttrades.Count
        Try
            attached_to_grid(ltrades, lopttrades)
        Catch ex As Exception
            fill_error("Error in processing Online import file  " + ex.Message)
            Return False
        End Try

        If sc1 > 0 Or import_test_count > 0 Then
            fill_message("your Trades successfully read into simply Track" +
                                       vbCrLf + "Total Stock Trades= " + CStr(sc1) +
                                       vbCrLf + "Total Option Trades = " + CStr(import_test_count) + _
                                       vbCrLf + " you can modify these trades and then click on accept trades. ")
        Else
            fill_error("Zero trades imported, Possible causes " +
                                                   vbCrLf + "1.	There are no Trades in input file, Open this file and make sure you have data in the file " +
                                                   vbCrLf + "2.	you enterd wrong file type. Instead of CSV you enterd Excel " +
                                                   vbCrLf + "3.	Trade mappings are incorrect, make sure you select right column for each row in the map your file windows. ")
        End If


        Return True
    End Function

    ''' <summary>
    ''' Replaces the grid contents with the given lists. Each list becomes a named table in tds,
    ''' gets lot numbers, and is bound through a DataView sorted by Lot_num, plus a symbol list for
    ''' filtering. A list passed as Nothing leaves its grid cleared.
    ''' </summary>
    Public Sub attached_to_grid(ByVal ltrades As List(Of SimplyTrackimp.transactions), ByVal lopttrades As List(Of SimplyTrackimp.opttrans))
        ' Data sources are detached before Rows.Clear, since a data-bound DataGridView does not
        ' allow its rows to be cleared directly.
        transgrid.DataSource() = Nothing
        Optiongrid.DataSource = Nothing
        transgrid.Rows.Clear() ' remove all the rows because we don't want to add trades to existion trades
        ' note this is an intemidate step because the trades can be saved into database
        Optiongrid.Rows.Clear()

        'put prepared ltrades into transaction gridview

        If ltrades IsNot Nothing Then
            Dim dttrans As DataTable = New DataTable()
            ' ConvertToDataTable names the table "trans", which is the name
            ' symcombo_SelectionChangeCommitted later looks up.
            dttrans = stwash.ConvertToDataTable(ltrades, GetType(transactions), "trans")
            Try
                ' A DataSet refuses two tables with the same name, so any earlier "trans" table,
                ' including the empty one from create_empty_tables, is dropped first. The error
                ' raised when none exists is ignored.
                tds.Tables.Remove("trans")
            Catch ex As Exception
            End Try
            ' Lot numbers are assigned before binding. KryptonRadioButton5 decides whether
            ' numbering restarts at 1 or continues from the portfolio's stored maximum.
            validate_imported_trades(dttrans, KryptonRadioButton5.Checked, 1)

            tds.Tables.Add(dttrans)
            Dim dview_trans As DataView = New DataView()
            dview_trans.Table = dttrans
            dview_trans.Sort = "Lot_num"
            ' ToTable with distinct set to True gives one row per symbol, in the view's Lot_num
            ' order of first appearance.
            Dim dtable_trans_sym As DataTable = dview_trans.ToTable("trans_sym", True, "symbol")
            Try
                tds.Tables.Remove("trans_sym")
            Catch ex As Exception
            End Try
            Try
                Dim myrow_trans_sym As DataRow = dtable_trans_sym.NewRow()
                ' The extra "ALL" entry lets symcombo_SelectionChangeCommitted show the unfiltered
                ' table.
                myrow_trans_sym("symbol") = "ALL"
                dtable_trans_sym.Rows.Add(myrow_trans_sym)
                tds.Tables.Add(dtable_trans_sym)
                transgrid.DataSource = dview_trans
                symcombo.DataSource = dtable_trans_sym
                symcombo.DisplayMember = "symbol"
                symcombo.ValueMember = "symbol"
                symcombo.Text = "Select Symbol"
                symcombo.SelectedIndex = 0
                format_transgrid(transgrid)
            Catch ex As Exception
                MessageBox.Show("Error in attaching transactions into grid " + ex.Message)
            End Try

        End If

        ' Repeats the steps for option trades with the table names "opttrans" and "trans_opt_sym",
        ' which symoptcombo_SelectionChangeCommitted reads back.
        If lopttrades IsNot Nothing Then
            Dim dtoptions As DataTable = New DataTable()
            dtoptions = stwash.ConvertToDataTable(lopttrades, GetType(opttrans), "opttrans")
            'put prepared lopttrades into option gridview
            Try
                tds.Tables.Remove("opttrans")
            Catch ex As Exception

            End Try
            validate_imported_trades(dtoptions, KryptonRadioButton5.Checked, 2)
            tds.Tables.Add(dtoptions)
            Dim dview_option As DataView = New DataView()
            dview_option.Table = tds.Tables("opttrans")
            dview_option.Sort = "Lot_num"
            Dim dtable_opt_sym As DataTable = dview_option.ToTable("trans_opt_sym", True, "symbol")
            Try
                tds.Tables.Remove("trans_opt_sym")
            Catch ex As Exception

            End Try

            Dim myrow_opt_sym As DataRow = dtable_opt_sym.NewRow()
            myrow_opt_sym("symbol") = "ALL"
            dtable_opt_sym.Rows.Add(myrow_opt_sym)

            tds.Tables.Add(dtable_opt_sym)
            Optiongrid.DataSource = dview_option
            symoptcombo.DataSource = dtable_opt_sym
            symoptcombo.DisplayMember = "symbol"
            symoptcombo.ValueMember = "symbol"
            symoptcombo.Text = "Select Opt Symbol"
            symoptcombo.SelectedIndex = 0
            format_transgrid(Optiongrid)
        End If


    End Sub

    ''' <summary>
    ''' Empties tds and adds zero-row tables named "opttrans" and "trans", so later lookups by those
    ''' names succeed; any error is swallowed.
    ''' </summary>
    Public Sub create_empty_tables()
        ' Create empty schema if we don't get any trades
        Try
            ' Clearing also drops the symbol-list tables, which are rebuilt when trades are
            ' attached.
            tds.Tables.Clear()
            Dim dt_opt As DataTable = New DataTable()
            ' Add empty schema for opt trades into DB
            Dim list_opt As List(Of opttrans) = New List(Of opttrans)()
            dt_opt = stwash.ConvertToDataTable(list_opt, GetType(opttrans), "opttrans")
            tds.Tables.Add(dt_opt)
            'add empty schema for stock trande into DB
            Dim dt_trade As DataTable = New DataTable()
            Dim list_trade As List(Of transactions) = New List(Of transactions)()
            dt_trade = stwash.ConvertToDataTable(list_opt, GetType(opttrans), "trans")
            tds.Tables.Add(dt_trade)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub mapgrid_DataBindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles mapgrid.DataBindingComplete

        ' Column 2 is resized after each binding so its content fits.
        mapgrid.AutoResizeColumn(2)

    End Sub

    ''' <summary>
    ''' Shows the symbol combo that matches the page: page 1 filters option trades, any other page
    ''' filters stock trades. Page changes before Iam_loaded is set are ignored.
    ''' </summary>
    Private Sub impnav1_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles impnav1.SelectedPageChanged
        If Iam_loaded Then        'Workaround to fix formatting bug of datagrid
            If impnav1.SelectedIndex = 1 Then
                symoptcombo.Visible = True
                symcombo.Visible = False
            Else
                symoptcombo.Visible = False
                symcombo.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes Lot_num in tdate order, so lot numbers follow trade dates. When import_new is False,
    ''' the count starts from the current portfolio's maximum id in Stock_Trans (type 1) or
    ''' Opt_Trans (any other type); when True it starts at 1.
    ''' </summary>
    Public Sub validate_imported_trades(ByRef dt As DataTable, ByVal import_new As Boolean, ByVal type As Integer)
        Dim lot_num As Long = 1
        If import_new = False Then
            If type = 1 Then
                lot_num = sqliteDAL.get_max_trx_id(dbFile, "Stock_Trans", curr_port_index)
            Else
                lot_num = sqliteDAL.get_max_trx_id(dbFile, "Opt_Trans", curr_port_index)
            End If

        Else
            lot_num = 1
        End If
        ' The view sorts on tdate, not Lot_num, so writing Lot_num inside the loop does not
        ' reorder rows under the enumerator.
        Dim dw = New DataView(dt)
        dw.Sort = "tdate"

        For Each dr As DataRowView In dw
            ' Rows whose Qty is not numeric get no lot number and do not advance the counter. With
            ' import_new True and three rows where the middle date has a blank Qty, the earliest
            ' gets 1 and the latest gets 2.
            If IsNumeric(dr("Qty")) Then
                dr("Lot_num") = lot_num
                lot_num = lot_num + 1
            End If
        Next

    End Sub



    ''' <summary>
    ''' Switches the first import step to online download. It moves the shared KryptonPanel2 into
    ''' KryptonPanel1 (Controls.Add reparents a control), then fills in broker and user id from the
    ''' portfolio's stored online info.
    ''' </summary>
    Private Sub KryptonRadioButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonRadioButton2.Click
        impstep1Nav.SelectedIndex = 1
        KryptonPanel1.Controls.Add(KryptonPanel2)

        Dim dt = sqliteDAL.get_online_info(curr_port_index, dbFile)
        Try
            ' Column 1 of the first row is the user id and column 0 is the broker; an empty table
            ' or a null value falls back to the fixed default text.
            KryptonTextBox16.Text = CStr(dt.Rows(0).Item(1))
        Catch ex As Exception
            KryptonTextBox16.Text = "ABC1234"
        End Try
        Try
            onlinebrkComboBox.Text = CStr(dt.Rows(0).Item(0))
        Catch ex As Exception
            onlinebrkComboBox.Text = "Ameritrade"
        End Try
        fill_binfo(onlinebrkComboBox.Text)
        ' trade_order is False for online download and True for file import.
        trade_order = False
        fill_message("Download Trades from online broker:- Select your online broker and then enter your user id and password. Most cases your user id password is same as your trading account.  ALSO NOTE: This option is supported for select brokers and some are limit access to the last 90 days of trade history.")

    End Sub

    ''' <summary>
    ''' Switches to file import, moving KryptonPanel2 back into impGroup1 so the same panel serves
    ''' both modes.
    ''' </summary>
    Private Sub KryptonRadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonRadioButton1.Click
        impstep1Nav.SelectedIndex = 0
        impGroup1.Panel.Controls.Add(KryptonPanel2)
        trade_order = True
        fill_message("File Import:-Enter your file name, select the online brokerage firm name, Also make sure you select the File type. " _
                     + "If your online broker not in the list, then you can select generic import" +
                        " After entering all the information click on ""next"" button on bottom right corner of this page ")
    End Sub

    ''' <summary>
    ''' Unbinds both grids and discards tds; callers must assign a new DataSet before using tds
    ''' again, as Disply_transactions does.
    ''' </summary>
    Public Sub cleanup_the_import()
        Try
            transgrid.DataSource() = Nothing
            Optiongrid.DataSource = Nothing
            If tds IsNot Nothing Then
                tds.Tables.Clear()
                tds = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show("Problem in cleaning up Import process" + ex.Message)
        End Try
    End Sub

    Private Sub CombineSameDayTradesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombineSameDayTradesToolStripMenuItem.Click
        combine_sameday_trades()
    End Sub
    Private Sub btntrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntrans.Click
        show_trans_window()
    End Sub

    ''' <summary>
    ''' Enters transaction view (curr_state 2), selects the first tab and loads every stored trade
    ''' under a wait cursor. Setting tradenav.SelectedIndex here causes no second load, because
    ''' tradenav_Selected only reloads after a click.
    ''' </summary>
    Private Sub show_trans_window()

        curr_state = 2
        Me.Cursor = Cursors.WaitCursor
        tradenav.SelectedIndex = 0
        show_current_windiw(curr_state)
        Disply_transactions("all")
        impnav1.SelectedIndex = 0
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Rebuilds a view of the tds "trans" table filtered to the chosen symbol. Choosing abc sets
    ''' RowFilter to "symbol = 'ABC'", and "ALL" clears the filter.
    ''' </summary>
    Private Sub symcombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles symcombo.SelectionChangeCommitted
        Dim dv_selected As DataView = New DataView()
        If symcombo.Text.ToUpper() = "ALL" Then
            dv_selected.Table() = tds.Tables("trans")
            dv_selected.Sort = "Symbol"
            dv_selected.RowFilter = ""
        Else
            dv_selected.Table() = tds.Tables("trans")
            dv_selected.Sort = "Symbol"
            dv_selected.RowFilter = "symbol = '" + symcombo.Text.ToUpper() + "'"
        End If

        transgrid.DataSource = dv_selected
    End Sub
    ''' <summary>
    ''' Same filtering for the option grid, over the tds "opttrans" table.
    ''' </summary>
    Private Sub symoptcombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles symoptcombo.SelectionChangeCommitted
        Dim dv_selected As DataView = New DataView()
        If symoptcombo.Text.ToUpper() = "ALL" Then
            dv_selected.Table() = tds.Tables("opttrans")
            dv_selected.Sort = "Symbol"
            dv_selected.RowFilter = ""
        Else
            dv_selected.Table() = tds.Tables("opttrans")
            dv_selected.Sort = "Symbol"
            dv_selected.RowFilter = "symbol = '" + symoptcombo.Text.ToUpper() + "'"
        End If

        Optiongrid.DataSource = dv_selected
    End Sub


    Private Sub tradenavp2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tradenavp2.Click
        show_buy_trades()
    End Sub
    ''' <summary>
    ''' Moves the shared KryptonSplitContainer3, which holds the grids, onto the buy page.
    ''' </summary>
    Private Sub show_buy_trades()
        tradenavp2.Controls.Add(KryptonSplitContainer3)

    End Sub
    ''' <summary>
    ''' Records that the user clicked the navigator, so the next Selected event reloads data.
    ''' </summary>
    Private Sub tradenav_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tradenav.Click
        tradenav_Click_flag = True
    End Sub
    ''' <summary>
    ''' Reloads the grids for the selected tab only after a user click, then clears the flag. Index
    ''' 0 shows all trades, 1 buy trades and 2 sell trades.
    ''' </summary>
    Private Sub tradenav_Selected(ByVal sender As Object, ByVal e As ComponentFactory.Krypton.Navigator.KryptonPageEventArgs) Handles tradenav.Selected
        If Not tradenav_Click_flag Then
            Exit Sub
        End If
        Dim nav1 As New ComponentFactory.Krypton.Navigator.KryptonNavigator
        nav1 = sender
        If nav1.SelectedIndex = 0 Then
            Disply_transactions("all")
        ElseIf nav1.SelectedIndex = 1 Then
            Disply_transactions("buy")
        ElseIf nav1.SelectedIndex = 2 Then
            Disply_transactions("sell")
        End If
        tradenav_Click_flag = False

    End Sub
    ''' <summary>
    ''' Reloads the portfolio's stored stock and option trades into a fresh tds and binds them with
    ''' an Action filter: "buy" keeps BOUGHT and COVER, "sell" keeps SOLD and SHORT, and "all" keeps
    ''' everything. The sqliteDAL tables are then looked up by the names "trans" and "opttrans".
    ''' </summary>
    Private Sub Disply_transactions(ByVal type As String)
        ' The data comes in tds.tables names trans & opttrans.
        cleanup_the_import()
        tds = New DataSet
        tradenav.Dock = DockStyle.Fill
        fill_message("These are your transactions; you can edit the trades by simply clicking on any field. Click on last row to add new trade. Select multiple trades and then right click -> delete trade to delete the trades. After working with trades make sure you click on save trades button and then click on process trades button.")

        Dim Xml_file As String
        Xml_file = "Complete path where you saved the XML file"
        Dim dt_trans As DataTable = sqliteDAL.GetTransaction(curr_port_index, dbFile)
        Dim dv As DataView

        Dim dtsym As DataTable
        transgrid.DataSource() = Nothing
        transgrid.Rows.Clear()

        Optiongrid.DataSource = Nothing
        Optiongrid.Rows.Clear()

        tds.Tables.Add(dt_trans)

        dv = New DataView()
        dv.Table() = tds.Tables("trans")
        dv.Sort = "Lot_num"

        Select Case type.ToLower
            Case "all"
                ' Controls.Add moves the single KryptonSplitContainer3 onto the tab page being
                ' shown, so the grids appear on whichever tab is active.
                tradenavp1.Controls.Add(KryptonSplitContainer3)

            Case "buy"
                tradenavp2.Controls.Add(KryptonSplitContainer3)
                dv.RowFilter = "Action = 'BOUGHT' or Action = 'COVER' "

            Case "sell"
                tradenavp3.Controls.Add(KryptonSplitContainer3)
                dv.RowFilter = "Action = 'SOLD' or Action = 'SHORT' "
        End Select

        With transgrid ' if i don't do this the sort function (column header click) changes & updates to cells
            .EditMode = DataGridViewEditMode.EditOnEnter
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        End With

        transgrid.DataSource() = dv
        format_transgrid(transgrid)
        ' The symbol list comes from the filtered view, so on the buy tab only symbols with buy or
        ' cover trades appear, plus "ALL".
        dtsym = dv.ToTable("trans_sym", True, "symbol")
        If tds.Tables.CanRemove(dtsym) Then tds.Tables.Remove(dtsym)

        Dim myrow As DataRow
        myrow = dtsym.NewRow()
        myrow("symbol") = "ALL"
        dtsym.Rows.Add(myrow)
        tds.Tables.Add(dtsym)
        symcombo.DataSource = dtsym
        symcombo.DisplayMember = "symbol"
        symcombo.ValueMember = "symbol"
        symcombo.Text = "Select Symbol"
        symcombo.SelectedIndex = 0

        Dim dt_opt_trans As DataTable = sqliteDAL.GetoptTransaction(curr_port_index, dbFile)
        Optiongrid.DataSource = Nothing
        Optiongrid.Rows.Clear()
        tds.Tables.Add(dt_opt_trans)
        ' option data view
        dv = New DataView()
        dv.Table() = tds.Tables("opttrans")
        dv.Sort = "Lot_num"

        Select Case type.ToLower
            Case "all"

            Case "buy"
                dv.RowFilter = "Action = 'BOUGHT' or Action = 'COVER' "

            Case "sell"
                dv.RowFilter = "Action = 'SOLD' or Action = 'SHORT' "
        End Select
        With Optiongrid ' if i don't do this the sort function (column header click) changes & updates to cells
            .EditMode = DataGridViewEditMode.EditOnEnter
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        End With

        Optiongrid.DataSource() = dv
        format_transgrid(Optiongrid)
        dtsym = dv.ToTable("trans_opt_sym", True, "symbol")
        If tds.Tables.CanRemove(dtsym) Then tds.Tables.Remove(dtsym)
        myrow = dtsym.NewRow()
        myrow("symbol") = "ALL"
        dtsym.Rows.Add(myrow)
        tds.Tables.Add(dtsym)
        symoptcombo.DataSource = dtsym
        symoptcombo.DisplayMember = "symbol"
        symoptcombo.ValueMember = "symbol"
        symoptcombo.Text = "Select Opt Symbol"
        symoptcombo.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Saves the grid edits, then reloads the current tab so the grid shows what is now stored.
    ''' </summary>
    Private Sub btnsavetrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsavetrans.Click
        save_trans(True)
        If tradenav.SelectedIndex = 0 Then
            Disply_transactions("all")
        ElseIf tradenav.SelectedIndex = 1 Then
            Disply_transactions("buy")
        ElseIf tradenav.SelectedIndex = 2 Then
            Disply_transactions("sell")
        End If
        MessageBox.Show("Trades  successfully Saved", "Simply Track Message")
    End Sub

    ''' <summary>
    ''' Commits pending table edits, saves, and asks the database layer to merge same-day trades for
    ''' the portfolio, reloading the current tab on success. It does nothing when the stock table is
    ''' empty. Any exception, including a missing tds or "trans" table, is reported as a save error.
    ''' </summary>
    Private Sub combine_sameday_trades(Optional ByVal updflag As Boolean = True)
        Try
            If tds.Tables("trans").Rows.Count > 0 Then

                tds.Tables("trans").AcceptChanges()
                save_trans(True)
                If Not sqliteDAL.combinesamedaytrans(curr_port_index, dbFile) Then
                    MessageBox.Show("Error occurred during combining same day trades")
                Else

                    If tradenav.SelectedIndex = 0 Then
                        Disply_transactions("all")
                    ElseIf tradenav.SelectedIndex = 1 Then
                        Disply_transactions("buy")
                    ElseIf tradenav.SelectedIndex = 2 Then
                        Disply_transactions("sell")
                    End If
                    MessageBox.Show("Successfully combined same day trades  ")


                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Error in Saving the Stock Trades " + ex.Message)
        End Try


    End Sub



End Class 'Form1
