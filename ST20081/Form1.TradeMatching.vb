' Runs the trade-matching stage of the form: it deletes selected rows from the stock or option
' entry grids, checks and pre-fills new option rows, and computes or reloads matched trades.
' match_trades picks a LIFO, FIFO or cost-based matcher from the combo box text and feeds it stock
' and option transactions from sqliteDAL. It keeps the resulting tables in the shared DataSet pds,
' saves them with save_matched and shows them through display_match_trades. read_matched skips
' matching and loads the matches saved earlier. display_match_trades splits each table into closed
' trades, shown with totals, and open positions, rebuilt as lists for the unmatched grids.
' curr_state picks the option-grid layout, and btnmatch and pButton set it to 3 before showing the
' match view.
Imports System.Text
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    ''' <summary>
    ''' Deletes the selected rows from the grid on the current impnav1 tab: index 0 is the stock
    ''' grid transgrid and index 1 the option grid Optiongrid. Rows are first copied into a list and
    ''' only then removed, because removing while indexing SelectedRows would shrink that collection
    ''' under the loop and shift the indexes.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        If impnav1.SelectedIndex = 0 Then


            Dim rtot = transgrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            Dim rows As New List(Of DataGridViewRow)()

            Try
                If rtot > 0 Then
                    Dim sb As New Text.StringBuilder()
                    For i As Integer = 0 To rtot - 1
                        Dim dvr = transgrid.SelectedRows(i)
                        ' The uncommitted new-row placeholder cannot be removed, so it is left out
                        ' of the list.
                        If Not dvr.IsNewRow Then
                            rows.Add(dvr)
                        End If
                    Next

                    For Each dvr In rows
                        transgrid.Rows.Remove(dvr)
                    Next
                End If

            Catch ex As Exception

            End Try
        End If

        If impnav1.SelectedIndex = 1 Then


            ' Same two-pass collect-then-remove as the stock branch, applied to the option grid.
            Dim rtot = Optiongrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            Dim rows As New List(Of DataGridViewRow)()

            Try
                If rtot > 0 Then
                    Dim sb As New Text.StringBuilder()
                    For i As Integer = 0 To rtot - 1
                        Dim dvr = Optiongrid.SelectedRows(i)
                        If Not dvr.IsNewRow Then
                            rows.Add(dvr)
                        End If
                    Next

                    For Each dvr In rows
                        Optiongrid.Rows.Remove(dvr)
                    Next
                End If

            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Only the Symbol column is checked. An empty value marks the row with error text and cancels
    ''' the edit, which keeps the user in the cell until a symbol is typed. A null FormattedValue is
    ''' let through unchecked.
    ''' </summary>
    Private Sub Optiongrid_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles Optiongrid.CellValidating
        If Optiongrid.Columns(e.ColumnIndex).Name = "Symbol" Then
            If e.FormattedValue IsNot Nothing Then
                If String.IsNullOrEmpty(e.FormattedValue.ToString) Then
                    Optiongrid.Rows(e.RowIndex).ErrorText = "Symbol must not be empty"
                    MessageBox.Show("Symbol must not be empty", "Simply track", MessageBoxButtons.RetryCancel)
                    e.Cancel = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills a new option row from the last committed row, which sits at index Rows.Count - 2
    ''' because the new-row placeholder is always last. For example, with 3 rows the values come
    ''' from row 1. With fewer than two rows there is no committed row to copy, so the method
    ''' returns without setting anything.
    ''' </summary>
    Private Sub Optiongrid_DefaultValuesNeeded1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles Optiongrid.DefaultValuesNeeded
        Dim olistcount As Integer = Optiongrid.Rows.Count
        If olistcount < 2 Then
            Exit Sub
        End If
        Dim dgvr As DataGridViewRow = e.Row

        ' The two states use different column orders. In state 2 the lot number is in column 0 and
        ' the symbol in column 1, while in state 1 they are in columns 5 and 7, so the positional
        ' indexes below must match the layout of each state.
        If curr_state = 2 Then
            dgvr.Cells("Type").Value = 1
            dgvr.Cells("Port_id").Value = curr_port_index
            ' The next lot number is the previous one plus one, so a last lot of 7 gives 8. The
            ' fee always starts at 0, while the other fields repeat the previous row.
            dgvr.Cells("Lot_num").Value = Optiongrid.Item(0, Optiongrid.Rows.Count - 2).Value + 1
            dgvr.Cells("Symbol").Value = Optiongrid.Item(1, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("Tdate").Value = Optiongrid.Item(6, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("Qty").Value = Optiongrid.Item(5, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("Option_type").Value = Optiongrid.Item(2, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("dtexpire").Value = Optiongrid.Item(3, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("strike").Value = Optiongrid.Item(4, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("Fee").Value = 0
        ElseIf curr_state = 1 Then
            dgvr.Cells("Type").Value = 1
            dgvr.Cells("Port_id").Value = curr_port_index
            dgvr.Cells("Option_type").Value = Optiongrid.Item(0, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("dtexpire").Value = Optiongrid.Item(1, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("strike").Value = Optiongrid.Item(2, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("multiplier").Value = Optiongrid.Item(3, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("Lot_num").Value = Optiongrid.Item(5, Optiongrid.Rows.Count - 2).Value + 1
            dgvr.Cells("Symbol").Value = Optiongrid.Item(7, Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("Tdate").Value = Optiongrid.Item(6, Optiongrid.Rows.Count - 2).Value
            ' Qty and Commision are read by column name here, while the other fields use
            ' positions.
            dgvr.Cells("Qty").Value = Optiongrid.Item("Qty", Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("Commision").Value = Optiongrid.Item("Commision", Optiongrid.Rows.Count - 2).Value
            dgvr.Cells("Fee").Value = 0
        End If
        dgvr = Nothing
    End Sub

    ''' <summary>
    ''' Hides bookkeeping columns after each binding. is_option is hidden only in state 1, and
    ''' mapped and mapleft only in state 2. If a named column is absent, the exception ends the Try,
    ''' so any hide calls after it do not run.
    ''' </summary>
    Private Sub Optiongrid_DataBindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles Optiongrid.DataBindingComplete
        Try
            Optiongrid.Columns("Type").Visible = False
            Optiongrid.Columns("Port_id").Visible = False
            Optiongrid.Columns("Name").Visible = False
            Optiongrid.Columns("multiplier").Visible = False
            If curr_state = 1 Then
                Optiongrid.Columns("is_option").Visible = False
            End If

            If curr_state = 2 Then
                Optiongrid.Columns("mapped").Visible = False
                Optiongrid.Columns("mapleft").Visible = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the saved matches without re-running the matcher. State 3 is the match view, and the
    ''' wait cursor covers the database read.
    ''' </summary>
    Private Sub btnmatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmatch.Click
        curr_state = 3
        KryptonPanel3.Visible = False
        KryptonButton10.Visible = False
        Cursor = Cursors.WaitCursor
        read_matched()


        show_current_windiw(curr_state)
        Matchnav.SelectedIndex = 0
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' From any other state, a click saves the transactions and switches to the match view with the
    ''' first tabs selected. Only when the view is already in state 3 does it save the match tables
    ''' held in pds and move Leftnav to index 1.
    ''' </summary>
    Private Sub pButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pButton.Click
        If curr_state <> 3 Then

            save_trans(True)
            curr_state = 3
            show_current_windiw(curr_state)
            Cursor = Cursors.WaitCursor
            Matchnav.SelectedIndex = 0
            KryptonCheckSet1.CheckedIndex = 0
            Cursor = Cursors.Default
            Return
        End If
        Try
            Dim myTable As DataTable = pds.Tables("trans_match")
            Dim myoptTable As DataTable = pds.Tables("options_match")
            ' Returns only when both tables are missing. If one exists, save_matched still runs.
            If myTable Is Nothing And myoptTable Is Nothing Then Exit Sub
            save_matched(myTable, myoptTable)
            Leftnav.SelectedIndex = 1
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Replaces pds with a new DataSet, so every earlier table, including expired option trades and
    ''' the grid views, is dropped. The last argument to GetMatchedTransaction is 0 for stock
    ''' matches and 1 for option matches.
    ''' </summary>
    Sub read_matched()
        Try
            pds = New DataSet
            symcombo.DataSource = Nothing
            symcombo.Items.Clear()
            Dim myTable As DataTable = sqliteDAL.GetMatchedTransaction(curr_port_index, dbFile, 0)
            Dim myoptTable As DataTable = sqliteDAL.GetMatchedTransaction(curr_port_index, dbFile, 1)
            If myTable Is Nothing And myoptTable Is Nothing Then Exit Sub
            ' pds was just recreated, so these names are normally absent. Remove then throws, and
            ' the empty Catch lets the code go on to the Add calls.
            Try
                pds.Tables.Remove("trans_match")
                pds.Tables.Remove("options_match")
            Catch ex As Exception

            End Try

            pds.Tables.Add(myTable)
            pds.Tables.Add(myoptTable)
            display_match_trades(myTable, myoptTable)
        Catch ex As Exception
            MessageBox.Show("Error in reading matched trades " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the matches from scratch. It clears the import state, resets both DataSets and
    ''' the expired-options flag, and reloads the portfolio's transactions.
    ''' </summary>
    Sub match_trades()
        isthere_expired_opt = False
        cleanup_the_import()
        tds = New DataSet
        pds = New DataSet
        symcombo.DataSource = Nothing
        symcombo.Items.Clear()
        Dim mytransold = sqliteDAL.GetTransaction(curr_port_index, dbFile)
        Dim mystratg As ST2008_1.SimplyTrackimp.SThelper = New ST2008_1.SimplyTrackimp.SThelper
        ' A trade_order setting of 0 becomes True, and any other value becomes False. The result
        ' is passed unchanged to every matcher call.
        If My.Settings.trade_order = 0 Then
            trade_order = True
        Else
            trade_order = False
        End If
        Dim myTable As DataTable
        Dim myoptTable As DataTable
        ' The matcher is chosen by the exact combo text. "LIFO" and "FIFO" reuse the plain
        ' queries, and any other text uses the cost-based matcher with the _cost queries. The
        ' third argument is 0 for stocks and 1 for options. KryptonCheckBox1 affects only the
        ' stock run, and options always get False.
        If KryptonComboBox2.Text = "LIFO" Then
            myTable = mystratg.Matchtrades_lifo(mytransold, "trans_match", 0, trade_order, KryptonCheckBox1.Checked)
            Dim myoptold = sqliteDAL.GetoptTransaction(curr_port_index, dbFile)
            myoptTable = mystratg.Matchtrades_lifo(myoptold, "options_match", 1, trade_order, False)
        ElseIf KryptonComboBox2.Text = "FIFO" Then
            myTable = mystratg.Matchtrades(mytransold, "trans_match", 0, trade_order, KryptonCheckBox1.Checked)
            Dim myoptold = sqliteDAL.GetoptTransaction(curr_port_index, dbFile)
            myoptTable = mystratg.Matchtrades(myoptold, "options_match", 1, trade_order, False)
        Else
            mytransold = sqliteDAL.GetTransaction_cost(curr_port_index, dbFile)
            myTable = mystratg.Matchtrades_hcost(mytransold, "trans_match", 0, trade_order, KryptonCheckBox1.Checked)
            Dim myoptold = sqliteDAL.GetoptTransaction_cost(curr_port_index, dbFile)
            myoptTable = mystratg.Matchtrades_hcost(myoptold, "options_match", 1, trade_order, False)
        End If
        ' Stops only when both matcher results are Nothing.
        If myTable Is Nothing And myoptTable Is Nothing Then Exit Sub
        ' All three Removes share one Try, so the first missing name ends it and leaves the later
        ' names in place.
        Try
            pds.Tables.Remove("trans_match")
            pds.Tables.Remove("options_match")
            pds.Tables.Remove("exptrades")

        Catch ex As Exception

        End Try
        ' If an Add fails, for example on a Nothing table, fill_error reports it and execution
        ' still goes on to save and display.
        Try
            pds.Tables.Add(myTable)
            pds.Tables.Add(myoptTable)

        Catch ex As Exception
            fill_error("Error occurred during trade matching , Possible causes : check stock splits box but no internet, no values in some of the data fields such as no value in price column, check your transactions")
        End Try
        ' Expired options come from the same matcher instance. Their table is added to pds and
        ' shown in its own grid before the main results are saved.
        If mystratg.get_found_expired Then
            isthere_expired_opt = True
            Dim myexptrade As DataTable
            myexptrade = mystratg.get_exp_opt_trades
            pds.Tables.Add(myexptrade)
            display_expired_trades(myexptrade)
        End If
        ' The matches are saved before they are displayed, so the saved data does not depend on
        ' the display succeeding.
        save_matched(myTable, myoptTable)
        display_match_trades(myTable, myoptTable)
    End Sub
    ''' <summary>
    ''' Keeps only Closed Long and Closed Short rows, ordered by Seq_num, and copies the nine listed
    ''' columns into a new table. The False argument keeps duplicate rows.
    ''' </summary>
    Sub display_expired_trades(ByVal expiredopts As DataTable)
        Dim mytypes() As String = {"Seq_num", "Symbol", "Shares", "Date Aquired", "Date Sold", "Sale Proceeds", "Cost Basis", "Gain or Loss", "Action"}
        Dim myview As DataView = New DataView(expiredopts, "Action = 'Closed Long' or Action = 'Closed Short'", "Seq_num", DataViewRowState.CurrentRows)
        Dim myexp_trans As DataTable = myview.ToTable("port_view", False, mytypes)

        optexpiregrid.DataSource = myexp_trans
        format_matched_grids(optexpiregrid)
    End Sub
    ''' <summary>
    ''' The stock table is copied so the caller's table is not changed. The option rows are merged
    ''' into the copy, and any option-only columns are added to its schema. AcceptChanges marks
    ''' every row unchanged before the combined table goes to insmatched.
    ''' </summary>
    Sub save_matched(ByVal portfolio As DataTable, ByVal optportfolio As DataTable)
        Try

            Dim myTable As DataTable = portfolio.Copy()
            myTable.Merge(optportfolio, False, MissingSchemaAction.Add)
            myTable.AcceptChanges()
            sqliteDAL.insmatched(curr_port_index, dbFile, myTable, True)
        Catch ex As Exception
            MessageBox.Show("save_matched: Error in saving " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Fills every match grid from the stock and option results. Closed trades go to matchgrid,
    ''' optmatchgrid and the combined matchgridall, each with a totals grid, and open trades go to
    ''' umstockgrid and umoptgrid.
    ''' </summary>
    Sub display_match_trades(ByVal portfolio As DataTable, ByVal optportfolio As DataTable)
        matchgrid.DataSource = Nothing
        umstockgrid.DataSource = Nothing
        matchgrid.Rows.Clear()
        umstockgrid.Rows.Clear()
        Dim myTable As DataTable
        Dim myopentrades As DataTable
        Dim myopenopttrades As DataTable

        Dim mycolgrid As DataTable
        Dim myoptgrid As DataTable
        Try
            ' Closed rows sorted by Seq_num are taken as matched trades. Open rows are handled
            ' further down.
            Dim srcView2 As DataView = New DataView(portfolio, "Action = 'Closed Long' or Action = 'Closed Short'", "Seq_num", DataViewRowState.CurrentRows)

            myoptgrid = srcView2.ToTable("port_view", False)

            matchgrid.DataSource = myoptgrid
            Dim srcView3 As DataView = New DataView(optportfolio, "Action = 'Closed Long' or Action = 'Closed Short'", "Seq_num", DataViewRowState.CurrentRows)

            myTable = srcView3.ToTable("optport_view", False)

            optmatchgrid.DataSource = myTable
            ' The combined table is a copy of the stock closed trades with the option closed
            ' trades merged in, so the stock view itself stays unchanged.
            mycolgrid = myoptgrid.Copy()
            mycolgrid.Merge(myTable, False, MissingSchemaAction.Add)
            matchgridall.DataSource = mycolgrid
        Catch ex As Exception
            MessageBox.Show("Error in Displaying matched trades")
            ' On any failure the method returns before pds, the open-trade grids or the totals are
            ' touched.
            Exit Sub
        End Try
        ' The previous view tables are removed first because pds cannot hold two tables with the
        ' same name.
        Try
            pds.Tables.Remove("port_view")
            pds.Tables.Remove("optport_view")
        Catch ex As Exception

        End Try
        pds.Tables.Add(myoptgrid)
        pds.Tables.Add(myTable)

        ' Open longs come from the buy side of each row: Buy Lot, Date Aquired, Purchase Price and
        ' Bbroker Cost.
        Dim srcView10 As DataView = New DataView(portfolio, "Action = 'Open Long'", "Buy Lot", DataViewRowState.CurrentRows)

        Dim openstock_lst As New List(Of SimplyTrackimp.transactions)
        For Each rowView As DataRowView In srcView10
            Dim tempstock As SimplyTrackimp.transactions = New SimplyTrackimp.transactions
            tempstock.port_id = curr_port_index
            tempstock.Lot_num = rowView("Buy Lot")
            tempstock.Symbol = rowView("Symbol")
            tempstock.Tdate = rowView("Date Aquired")
            tempstock.Action = rowView("Action")
            tempstock.Qty = rowView("Shares")
            tempstock.Price = rowView("Purchase Price")
            tempstock.Commision = rowView("Bbroker Cost")
            tempstock.Fee = rowView("Fee")
            openstock_lst.Add(tempstock)
        Next

        ' Open shorts take the sell-side columns instead: Sell Lot, Date Sold, Sold Price and
        ' Sbroker Cost. They are appended after all longs in the same list.
        Dim srcView11 As DataView = New DataView(portfolio, "Action = 'Open Short'", "Buy Lot", DataViewRowState.CurrentRows)

        For Each rowView As DataRowView In srcView11
            Dim tempstock As SimplyTrackimp.transactions = New SimplyTrackimp.transactions
            tempstock.port_id = curr_port_index
            tempstock.Lot_num = rowView("Sell Lot")
            tempstock.Symbol = rowView("Symbol")
            tempstock.Tdate = rowView("Date Sold")
            tempstock.Action = rowView("Action")
            tempstock.Qty = rowView("Shares")
            tempstock.Price = rowView("Sold Price")
            tempstock.Commision = rowView("Sbroker Cost")
            tempstock.Fee = rowView("Fee")
            openstock_lst.Add(tempstock)
        Next
        ' The list of open positions becomes a table named open_trades for the unmatched stock
        ' grid.
        myopentrades = stwash.ConvertToDataTable(openstock_lst, GetType(SimplyTrackimp.transactions), "open_trades")
        umstockgrid.DataSource = myopentrades

        ' Option rows copy the same fields as stock rows, plus expiry date, option type and
        ' strike.
        Dim srcView As DataView = New DataView(optportfolio, "Action = 'Open Long'", "Buy Lot", DataViewRowState.CurrentRows)

        Dim myoptlst As New List(Of SimplyTrackimp.opttrans)
        For Each rowView As DataRowView In srcView
            Dim tempopt As SimplyTrackimp.opttrans = New SimplyTrackimp.opttrans

            tempopt.port_id = curr_port_index
            tempopt.Lot_num = rowView("Buy Lot")
            tempopt.dtexpire = rowView("dtexpire")
            tempopt.option_type = rowView("option_type")
            tempopt.strike = rowView("strike")
            tempopt.Symbol = rowView("Symbol")
            tempopt.Tdate = rowView("Date Aquired")
            tempopt.Action = rowView("Action")
            tempopt.Qty = rowView("Shares")
            tempopt.Price = rowView("Purchase Price")
            tempopt.Commision = rowView("Bbroker Cost")
            tempopt.Fee = rowView("Fee")
            myoptlst.Add(tempopt)
        Next
        Dim srcView1 As DataView = New DataView(optportfolio, "Action = 'Open Short'", "Buy Lot", DataViewRowState.CurrentRows)
        For Each rowView As DataRowView In srcView1
            Dim tempopt As SimplyTrackimp.opttrans = New SimplyTrackimp.opttrans

            tempopt.port_id = curr_port_index
            tempopt.dtexpire = rowView("dtexpire")
            tempopt.option_type = rowView("option_type")
            tempopt.strike = rowView("strike")
            tempopt.Lot_num = rowView("Sell Lot")
            tempopt.Symbol = rowView("Symbol")
            tempopt.Tdate = rowView("Date Sold")
            tempopt.Action = rowView("Action")
            tempopt.Qty = rowView("Shares")
            tempopt.Price = rowView("Sold Price")
            tempopt.Commision = rowView("Sbroker Cost")
            tempopt.Fee = rowView("Fee")
            myoptlst.Add(tempopt)
        Next

        ' Builds the open option table the same way, with longs first and then shorts.
        myopenopttrades = stwash.ConvertToDataTable(myoptlst, GetType(SimplyTrackimp.opttrans), "open_opt_trades")
        umoptgrid.DataSource = myopenopttrades
        format_matched_grids(matchgrid)
        format_matched_grids(optmatchgrid)
        format_matched_grids(matchgridall)

        ' Each totals grid is built from the same closed-trade table that feeds the matched grid
        ' above it.
        make_tot_grid_formatched(myoptgrid, totgrid, "tot_table")
        make_tot_grid_formatched(myTable, opttotgrid, "opt_tot_table")
        make_tot_grid_formatched(mycolgrid, totgridall, "all_tot_table")
        ' The first nine column widths are copied so each totals column lines up under its matched
        ' column. Each of the six grids needs at least nine columns.
        For ll As Integer = 0 To 8
            totgridall.Columns(ll).Width = matchgridall.Columns(ll).Width
            totgrid.Columns(ll).Width = matchgrid.Columns(ll).Width
            opttotgrid.Columns(ll).Width = optmatchgrid.Columns(ll).Width
        Next

        matchgrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        matchgrid.Refresh()
        optmatchgrid.Refresh()
        format_unmatched_grids(umstockgrid)
        format_unmatched_grids(umoptgrid)

        ' The three split containers are set to 700 and locked, fixing the layout of the match
        ' panes.
        KryptonSplitContainer4.SplitterDistance = 700
        KryptonSplitContainer4.IsSplitterFixed = True
        KryptonSplitContainer7.SplitterDistance = 700
        KryptonSplitContainer7.IsSplitterFixed = True
        KryptonSplitContainer8.SplitterDistance = 700
        KryptonSplitContainer8.IsSplitterFixed = True

        ' One is subtracted from each grid's row count, treating the last row as the new-row
        ' placeholder, so a grid with 11 rows reports 10 trades.
        KryptonLabel39.Text = "There are " & matchgrid.Rows.Count - 1 & " matched trades in stock transaction and " & optmatchgrid.Rows.Count - 1 & " matched trades in option transaction. There are " & umstockgrid.Rows.Count - 1 & " unmatched/open stock trades " & vbCrLf & " and " & umoptgrid.Rows.Count - 1 & " unmatched/open option  trades. "

    End Sub
End Class
