' Computes wash-sale adjustments for matched trades loaded from a SQLite table and returns them as
' a report DataTable, one symbol at a time. dowash loads the rows for the requested portfolios and
' option flags and deletes the stored wash_out rows for those portfolios. For each distinct symbol
' it copies the rows into a list of stwash objects (save_washinput), pairs loss-making closed
' trades with same-side trades within 30 days (check_wash_sales and check_for_wash_sale), then
' writes report rows (merge_into_washout). Each stwash instance holds one trade's mutable matching
' state, which the matching passes change in place. Every pairing becomes a row in a per-symbol
' table, with wash_sid naming the loss source and wash_adj_sid the trade that absorbs it, and the
' lookup helpers read those rows back from either side.
Imports System.Collections.Generic
Imports System.Reflection

Imports ComponentFactory
Imports System.Windows.Forms
''' <summary>
''' Each instance is one trade's matching state; the shared routines below build lists of these
''' instances per symbol and update them while pairing losses.
''' </summary>
Public Class stwash


    ''' <summary>
    ''' The rest of the class reads this result by column position, so the select order is fixed: 0
    ''' symbol, 1 shares, 2 purchase price, 3 acquired, 4 sold, 5 cost basis, 6 proceeds, 7 gain or
    ''' loss, 8 action, 9 Is_Option, 10 buy_lot, 11 sell_lot, 12 port_id, 13 option_type, 14 rowid,
    ''' 15 days held, 16 Is_Option again, 17 option_type again, 18 dtexpire, 19 strike, 20
    ''' is_expired, 21 seq_num. Symbols are trimmed, upper-cased and stripped of single quotes,
    ''' which keeps the quoted DataView filters built later well-formed.
    ''' </summary>
    Protected query_gl_no_wash As String = "select trim(   replace(upper(symbol),'''','')  ) as 'symbol', " & _
"shares, Purchase_Price, date_aquired, date_sold, " & _
" cost_basis," & _
"  sale_proceeds, Gain_or_Loss,trim(upper(Action)) as 'Action' ,Is_Option,buy_lot,sell_lot,port_id," & _
"option_type,rowid ,case when Action = 'Open Short' or Action = 'Open Long' then round(julianday ( 'now')- julianday(case when Action = 'Open Short' then Date_Sold else Date_Aquired end)" & _
" ) when Action = 'Closed Long'  then julianday ( Date_Sold ) - julianday ( Date_Aquired ) else julianday" & _
" ( Date_Aquired ) - julianday (Date_Sold ) end as 'days_heald' , Is_Option, option_type ," & _
"dtexpire , strike,is_expired ,seq_num" & _
" from matched where [port_id] in( PORTS ) " & _
"and [is_option] in ( OPTION ) " & _
" order by Is_Option ,date_sold, seq_num"
    ''' <summary>
    ''' Removes stored pairings where either the source portfolio (sport_id) or the destination
    ''' portfolio (dport_id) is among those being recomputed, so wash_out keeps no earlier pairing
    ''' that touches them.
    ''' </summary>
    Protected query_delete_wash As String = _
        "delete from wash_out where  [sport_id] in( PORTS ) or [dport_id] in( PORTS ) "
    ''' <summary>
    ''' Set by dowash to the database path it was given.
    ''' </summary>
    Protected mydbfile As String


    ''' <summary>
    ''' Holds the matched rowid (query column 14), the key that links pairing rows back to their
    ''' source and destination trades.
    ''' </summary>
    Private _wash_sid As Integer
    Private _wash_symbol As String
    ''' <summary>
    ''' Original quantity in shares; option rows are stored as contracts times 100, so 2 contracts
    ''' become 200.
    ''' </summary>
    Private _wash_qty As Double
    Private _wash_price As Double
    Private _wash_Pdate As Date
    Private _wash_sdate As Date
    Private _wash_cost As Double
    ''' <summary>
    ''' Starts equal to the cost basis and rises by each loss this trade absorbs from another trade.
    ''' </summary>
    Private _wash_adj_cost As Double
    ''' <summary>
    ''' Quantity still free to absorb other trades' losses; each pairing consumes it, and at 0 the
    ''' trade is no longer a candidate.
    ''' </summary>
    Private _wash_adj_qty As Double
    ''' <summary>
    ''' Holds the sale proceeds (query column 6), not a per-share price.
    ''' </summary>
    Private _wash_sprice As Double
    ''' <summary>
    ''' False while this trade still has loss to push onto other trades; set first from the sign of
    ''' Gain_or_Loss and later by the matching passes.
    ''' </summary>
    Private _wash_mapped As Boolean
    ''' <summary>
    ''' Quantity of this trade's own loss not yet pushed onto another trade; starts at the full
    ''' quantity and drops to 0 once fully matched.
    ''' </summary>
    Private _wash_map_left_for_me_qty As Double
    ''' <summary>
    ''' Gain (positive) or loss (negative) used to size wash amounts; starts as proceeds minus cost
    ''' and changes by every loss absorbed.
    ''' </summary>
    Private _wash_map_left_price As Double
    Private _wash_trx_type As String
    ''' <summary>
    ''' Number of rounds in which this trade stayed unmapped; check_wash_sales uses it in its stop
    ''' rule.
    ''' </summary>
    Private _wash_loop_cnt As Integer
    ''' <summary>
    ''' 1 for options and 0 for stock; an option source may only pair with option candidates.
    ''' </summary>
    Private _opt_type As Integer
    ''' <summary>
    ''' Put/call text from the database, or "S" when that column is null.
    ''' </summary>
    Private _option_type As String
    Private _name As String

    ''' <summary>
    ''' Buy lot and sell lot ids; two trades that share either lot and have the same option flag are
    ''' never paired.
    ''' </summary>
    Private _btrx_id As Long
    Private _strx_id As Long
    Private _port_id As Short
    ''' <summary>
    ''' Set when this trade absorbs a loss during a forward scan; such a trade then skips every
    ''' candidate in its own backward scan.
    ''' </summary>
    Private _am_i_washed As Boolean
    ''' <summary>
    ''' Days held as computed by the query (column 15).
    ''' </summary>
    Private _Days_Held As Double
    ''' <summary>
    ''' Copied into pairing rows and read back as the shift flag; save_washinput starts it at 0.
    ''' </summary>
    Private _Wash_shifted As Integer

    ''' <summary>
    ''' Plain accessors over the fields above; the matching code reads and writes trade state only
    ''' through these properties.
    ''' </summary>
    Public Property wash_sid() As Integer
        Get
            Return _wash_sid
        End Get
        Set(ByVal value As Integer)
            _wash_sid = value
        End Set
    End Property

    Public Property option_type() As String
        Get
            Return _option_type
        End Get
        Set(ByVal value As String)
            _option_type = value
        End Set
    End Property

    Public Property wash_symbol() As String
        Get
            Return _wash_symbol
        End Get
        Set(ByVal value As String)
            _wash_symbol = value
        End Set
    End Property

    Public Property wash_qty() As Double
        Get
            Return _wash_qty
        End Get
        Set(ByVal value As Double)
            _wash_qty = value
        End Set
    End Property

    Public Property wash_price() As Double
        Get
            Return _wash_price
        End Get
        Set(ByVal value As Double)
            _wash_price = value
        End Set
    End Property

    Public Property wash_Pdate() As Date
        Get
            Return _wash_Pdate
        End Get
        Set(ByVal value As Date)
            _wash_Pdate = value
        End Set
    End Property

    Public Property wash_sdate() As Date
        Get
            Return _wash_sdate
        End Get
        Set(ByVal value As Date)
            _wash_sdate = value
        End Set
    End Property

    Public Property wash_cost() As Double
        Get
            Return _wash_cost
        End Get
        Set(ByVal value As Double)
            _wash_cost = value
        End Set
    End Property

    Public Property wash_adj_cost() As Double
        Get
            Return _wash_adj_cost
        End Get
        Set(ByVal value As Double)
            _wash_adj_cost = value
        End Set
    End Property

    Public Property wash_adj_qty() As Double
        Get
            Return _wash_adj_qty
        End Get
        Set(ByVal value As Double)
            _wash_adj_qty = value
        End Set
    End Property

    Public Property wash_sprice() As Double
        Get
            Return _wash_sprice
        End Get
        Set(ByVal value As Double)
            _wash_sprice = value
        End Set
    End Property

    Public Property wash_mapped() As Boolean
        Get
            Return _wash_mapped
        End Get
        Set(ByVal value As Boolean)
            _wash_mapped = value
        End Set
    End Property

    Public Property wash_map_left_for_me_qty() As Double
        Get
            Return _wash_map_left_for_me_qty
        End Get
        Set(ByVal value As Double)
            _wash_map_left_for_me_qty = value
        End Set
    End Property

    Public Property wash_map_left_price() As Double
        Get
            Return _wash_map_left_price
        End Get
        Set(ByVal value As Double)
            _wash_map_left_price = value
        End Set
    End Property

    Public Property wash_trx_type() As String
        Get
            Return _wash_trx_type
        End Get
        Set(ByVal value As String)
            _wash_trx_type = value
        End Set
    End Property

    Public Property wash_loop_cnt() As Integer
        Get
            Return _wash_loop_cnt
        End Get
        Set(ByVal value As Integer)
            _wash_loop_cnt = value
        End Set
    End Property

    Public Property opt_type() As Integer
        Get
            Return _opt_type
        End Get
        Set(ByVal value As Integer)
            _opt_type = value
        End Set
    End Property

    Public Property name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    Public Property btrx_id() As Long
        Get
            Return _btrx_id
        End Get
        Set(ByVal value As Long)
            _btrx_id = value
        End Set
    End Property

    Public Property strx_id() As Long
        Get
            Return _strx_id
        End Get
        Set(ByVal value As Long)
            _strx_id = value
        End Set
    End Property

    Public Property port_id() As Short
        Get
            Return _port_id
        End Get
        Set(ByVal value As Short)
            _port_id = value
        End Set
    End Property

    Public Property am_i_washed() As Boolean
        Get
            Return _am_i_washed
        End Get
        Set(ByVal value As Boolean)
            _am_i_washed = value
        End Set
    End Property

    Public Property Days_Held() As Double
        Get
            Return _Days_Held
        End Get
        Set(ByVal value As Double)
            _Days_Held = value
        End Set
    End Property

    Public Property Wash_shifted() As Integer
        Get
            Return _Wash_shifted
        End Get
        Set(ByVal value As Integer)
            _Wash_shifted = value
        End Set
    End Property

    ''''''''''''''''''''''''''''''''''''''
    ' Wash information
    '''''''''''''''''''''''''''''''''''''
    Public Class wash_adjusted_info
        ''' <summary>
        ''' Result of get_wash_adj_amounts for one trade as a destination: the cost basis after
        ''' absorbed losses, whether any were absorbed, the tax year and month taken from the
        ''' pairing row, and its shift flag.
        ''' </summary>
        Public wash_sid As Long
        Public cost_basis As Double
        Public is_washed As Boolean
        Public wash_from_year As String
        Public wash_from_month As String
        Public wash_shifted As Integer
    End Class


    ''' <summary>
    ''' Typed row shape whose fields share names with most of the report columns defined in
    ''' build_wash_ddl.
    ''' </summary>
    Public Class wash_matched
        Public Seq_Num As Long
        Public Symbol As String
        Public Shares As Double
        Public Cost_Basis As Double
        Public Sale_Proceeds As Double
        Public Date_Aquired As DateTime
        Public Date_Sold As DateTime
        Public Gain_or_Loss As Double
        Public Action As String
        Public Is_Option As Short
        Public is_wash As Short
        Public is_washed As Short
        Public Wash_Cost_Basis As Double
        Public Wash_year As String
        Public wash_tax_year As String
        Public real_sym As String
        Public LT_Gain_or_Loss As Double
        Public Wash_month As String
        Public Wash_tax_month As String
        Public Port_name As String
        Public days_held As Integer
        Public howmany_washed As Double
        Public is_expired As Integer
        Public wash_shift As Integer
    End Class
    ''' <summary>
    ''' Runs the whole computation for the portfolio ids in tempports and returns the report table,
    ''' or Nothing if loading or the setup steps throw. tempports and tmpopt are pasted verbatim
    ''' into the query text, so they must already be valid SQL lists; the default for tmpopt keeps
    ''' both stock and option rows.
    ''' </summary>
    Public Function dowash(ByVal ports As List(Of Integer), ByVal dbfile As String, ByVal tempports As String, Optional ByVal tmpopt As String = "'0','1'") As DataTable

        ' Columns are added by build_wash_ddl; rows arrive symbol by symbol from
        ' merge_into_washout.
        Dim all_wash_output As New DataTable("all_wash_output")
        stcommonf.reset_debug()
        mydbfile = dbfile
        ' The placeholders are replaced in local copies, so the fields keep them for later calls.
        ' tempports is pasted in as a comma-separated id list.
        Dim query As String = query_gl_no_wash.Replace("PORTS", tempports)
        Dim delete_query As String = query_delete_wash.Replace("PORTS", tempports)
        ' OPTION is matched against is_option, so tmpopt decides whether stock rows, option rows
        ' or both are loaded.
        query = query.Replace("OPTION", tmpopt)

        Try

            ' Rows come back ordered by Is_Option, date_sold, seq_num, so within one symbol the
            ' lower Is_Option rows come first; save_washinput keeps this order, which defines what
            ' forward and backward mean in check_for_wash_sale.
            Dim matched_dt As DataTable = sqliteDAL.runquery(dbfile, query)

            ' The stored pairings are deleted before any matching begins, so they are already gone
            ' if a later step fails.
            sqliteDAL.rundml(dbfile, delete_query)

            Dim data_vw As New DataView
            data_vw.Table = matched_dt

            ''''''''''''''''''''''''''''''''''''''''''''''''
            ' Assume that these transaction are processed and sorted by dtsold in matched table 
            ' Sort the view with the sqlexpect symbol first ,  since the transaction are sorted then the buy/sell 
            ' transaction date order will be maintained 
            '''''''''''''''''''''''''''''''''''''''''''''''
            data_vw.Sort = "symbol"
            ' Distinct symbols (ToTable with distinct set to True) drive the outer loop, one
            ' progress step per symbol.
            Dim sym_only As DataTable = data_vw.ToTable("wash_sym", True, "symbol")

            Try
                ' Progress bar failures are swallowed so that the form cannot stop the
                ' computation.
                stcommonf.set_ProgressBarMaximum(sym_only.Rows.Count, Form1.ProgressBar2)
            Catch ex As Exception
            End Try


            ' Adds the report columns before any rows are merged, because merge_into_washout and
            ' add_wash_records write by column name and index.
            build_wash_ddl(all_wash_output)



            Dim tmpview As DataView
            Dim tmpdt As DataTable
            Dim r As DataRow

            For Each r In sym_only.Rows
                ' For each symbol , Create an input list ( wash class array list ) and save the data into the array list  
                Dim wash_input As List(Of stwash) = save_washinput(matched_dt, r.Item(0))
                ' The same symbol's rows for output, ordered by date_sold only; the match list
                ' follows the query order instead, but the merge links them by rowid, so the two
                ' orders need not agree. The filter quotes the symbol and relies on the query
                ' having removed single quotes.
                tmpview = New DataView(matched_dt, "symbol = '" & r.Item(0) & "'", "date_sold", DataViewRowState.CurrentRows)
                tmpdt = tmpview.ToTable("symtmp", False)
                Try
                    ' Matching runs on the stwash list; the returned table holds one row per
                    ' pairing for this symbol.
                    Dim reswash As DataTable = check_wash_sales(wash_input)
                    Form1.ToolStripStatusLabel2.Text = " Performing wash sale for " & r.Item(0) & " ..."
                    ' Lets the status text repaint while the loop keeps the UI thread busy.
                    Application.DoEvents()

                    merge_into_washout(tmpdt, all_wash_output, reswash)



                Catch ex As Exception
                    ' A failure for one symbol is reported and the loop moves on; rows already
                    ' added for it and for earlier symbols stay in the output.
                    Form1.fill_error("Error occured during wash processing for symbol " & r.Item(0) & " , Continue to run ....")
                End Try


                Try
                    stcommonf.move_progressbar(Form1.ProgressBar2)
                Catch ex As Exception
                End Try

            Next

        Catch ex As Exception
            MessageBox.Show("Error occured during wash sale generation " & ex.Message)

            ' Callers get Nothing here rather than a partial table.
            Return Nothing
        End Try


        ' Restores the progress bar and status text after every symbol has been processed.
        Form1.ProgressBar2.Visible = False
        Form1.ToolStripStatusLabel2.Text = "Portfolio Tracking"

        Return all_wash_output
    End Function
    ''' <summary>
    ''' Writes one report row per trade of a symbol and, right after it, the adjustment rows
    ''' produced by that trade as a loss source. tmptable is read by query column position.
    ''' tmpwashout is searched by wash_sid for the source side (is_wash, shares and amount washed)
    ''' and by wash_adj_sid for the destination side (adjusted cost basis, tax period and shift
    ''' flag).
    ''' </summary>
    Private Sub merge_into_washout(ByVal tmptable As DataTable, ByRef mywashout As DataTable, ByVal tmpwashout As DataTable)
        Dim sprefix As String
        Dim row As DataRow
        Dim wash_row As DataRow
        Dim webinfo As wash_adjusted_info
        ' set mywashout 
        ' add rows found in washput 
        For Each row In tmptable.Rows
            wash_row = mywashout.NewRow()
            ' Unique seq_num
            If row(8).Substring(row(8).Length - 5, 5) = "SHORT" Then
                sprefix = row.Item(1) & " (S) of "
            Else
                sprefix = row.Item(1) & " (L) of "
            End If
            ' Seq_Num holds the rowid (column 14), the same key that pairing rows store as
            ' wash_sid and wash_adj_sid.
            wash_row.Item("Seq_Num") = row(14)
            ' Option labels use expiry (18), option type (17) and strike (19); for example 2
            ' contracts of XYZ expiring March 2024, type CALL, strike 50, long, give "2 contr. (L)
            ' of XYZ Mar24 CALL 50".
            If row.Item(16) = 1 Then
                ' Option
                If row(8).Substring(row(8).Length - 5, 5) = "SHORT" Then
                    sprefix = row.Item(1) & " contr. (S) of "
                    wash_row.Item("Symbol") = sprefix & row.Item(0) & " " & Format(row.Item(18), "MMM") & Format(row.Item(18), "yy") & " " & row.Item(17) & " " & row.Item(19)
                Else
                    sprefix = row.Item(1) & " contr. (L) of "
                    wash_row.Item("Symbol") = sprefix & row.Item(0) & " " & Format(row.Item(18), "MMM") & Format(row.Item(18), "yy") & " " & row.Item(17) & " " & row.Item(19)
                End If
            Else
                ' Stock labels carry only the share count and symbol, e.g. "100 sh. (S) of XYZ"
                ' for a short.
                If row(8).Substring(row(8).Length - 5, 5) = "SHORT" Then
                    sprefix = row.Item(1) & " sh. (S) of "
                    wash_row.Item("Symbol") = sprefix & row.Item(0)
                Else
                    sprefix = row.Item(1) & " sh. (L) of "
                    wash_row.Item("Symbol") = sprefix & row.Item(0)
                End If

            End If
            ' Wash_sym repeats the display label.
            wash_row.Item("Wash_sym") = wash_row.Item("Symbol")

            wash_row.Item("Shares") = row(1)
            wash_row.Item("Cost_Basis") = row(5)
            wash_row.Item("Sale_Proceeds") = row(6)
            wash_row.Item("Date_Aquired") = row(3)
            wash_row.Item("Date_Sold") = row(4)
            wash_row.Item("Action") = row.Item(8).ToString.Trim
            If row(9) = 1 Then
                wash_row.Item("Is_Option") = 1
            Else
                wash_row.Item("Is_Option") = 0
            End If
            ' is_wash marks a trade whose loss was pushed onto at least one other trade in the
            ' same portfolio.
            If is_wash_records(row, tmpwashout) Then
                wash_row.Item("is_wash") = 1
            Else
                wash_row.Item("is_wash") = 0
            End If
            webinfo = New wash_adjusted_info
            ' Cost basis plus every loss this trade absorbed as a destination; e.g. cost 2000 with
            ' one pairing amount of -500 gives 2500.
            webinfo = get_wash_adj_amounts(row, tmpwashout)

            wash_row.Item("Wash_Cost_Basis") = webinfo.cost_basis
            wash_row.Item("Wash_shifted") = webinfo.wash_shifted

            ' Report year is the closing year: the acquired date for a closed short and the sold
            ' date for a closed long; open trades get next calendar year and the current month.
            ' Months are written as year plus two-digit month, e.g. "202403".
            If row(8).ToString.Trim.ToUpper = "CLOSED SHORT" Then
                wash_row.Item("Wash_year") = Year(row(3))
                wash_row.Item("Wash_month") = Year(row(3)) & (Format(row(3), "MM"))
            ElseIf row(8).ToString.Trim.ToUpper = "CLOSED LONG" Then
                wash_row.Item("Wash_year") = Year(row(4))
                wash_row.Item("Wash_month") = Year(row(4)) & (Format(row(4), "MM"))
            Else
                wash_row.Item("Wash_year") = Year(Today()) + 1
                wash_row.Item("Wash_month") = Year(Today()) & (Format(Today(), "MM"))
            End If
            ' A trade that absorbed a loss reports the tax period stored on the pairing row,
            ' written as abbreviated month plus year such as "Mar2024"; any other trade reuses its
            ' own report period.
            If webinfo.is_washed = True Then
                wash_row.Item("is_washed") = 1
                wash_row.Item("wash_tax_year") = webinfo.wash_from_year
                wash_row.Item("Wash_tax_month") = webinfo.wash_from_month
            Else
                wash_row.Item("is_washed") = 0
                wash_row.Item("wash_tax_year") = wash_row.Item("Wash_year")
                wash_row.Item("Wash_tax_month") = wash_row.Item("Wash_month")
            End If
            wash_row.Item("real_sym") = row(0)
            ' Column 15 counts days to today for open trades (from the short sale for an open
            ' short, else from the buy), buy to sale for a closed long, and sale to buy otherwise.
            ' Over 365 days on a non-short trade sends the adjusted result to the long-term
            ' column; e.g. proceeds 3000 less adjusted basis 2500 gives LT 500 and short-term 0.
            If row(15) > 365 And row(8).Substring(row(8).Length - 5, 5) <> "SHORT" Then
                wash_row.Item("Gain_or_Loss") = 0
                wash_row.Item("LT_Gain_or_Loss") = wash_row.Item("Sale_Proceeds") - wash_row.Item("Wash_Cost_Basis")
            Else
                wash_row.Item("Gain_or_Loss") = wash_row.Item("Sale_Proceeds") - wash_row.Item("Wash_Cost_Basis")
                wash_row.Item("LT_Gain_or_Loss") = 0
            End If

            ' An open short has no realized result, so both columns are cleared after the split
            ' above.
            If row(8).ToString.Trim.ToUpper = "OPEN SHORT" Then
                ' Set this to zero 
                wash_row.Item("Gain_or_Loss") = 0
                wash_row.Item("LT_Gain_or_Loss") = 0
            End If
            ' A shift flag from the pairing row moves a nonzero short-term result into the
            ' long-term column.
            If wash_row.Item("Wash_shifted") = 1 AndAlso wash_row.Item("Gain_or_Loss") <> 0 Then
                ' if shiftesd then 

                wash_row.Item("LT_Gain_or_Loss") = wash_row.Item("Gain_or_Loss")
                wash_row.Item("Gain_or_Loss") = 0
            End If
            ' Port_name receives the port_id value from column 12.
            wash_row.Item("Port_name") = row(12)
            wash_row.Item("days_held") = row(15)

            ' Shares of this trade's loss pushed onto other trades (in contracts for options) and
            ' the positive total of those wash amounts.
            wash_row.Item("howmany_washed") = get_washed_shares(row, tmpwashout)
            wash_row.Item("Wash_adj_amount") = get_washed_amount(row, tmpwashout)


            ' Taken from column 20 of the query.
            wash_row.Item("is_expired") = row(20)

            mywashout.Rows.Add(wash_row)
            ' Adjustment rows are added directly after their source trade row, so each one follows
            ' the trade it belongs to.
            add_wash_records(mywashout, row, tmpwashout)
        Next
    End Sub
    ''' <summary>
    ''' Builds the matching list for one symbol by scanning every loaded row and keeping those whose
    ''' trimmed upper-case symbol equals sym, in query order. Each stwash starts with its full
    ''' quantity both left to wash and free to absorb, an adjusted cost equal to its cost basis, and
    ''' mapped set only when the trade has no loss.
    ''' </summary>
    Private Function save_washinput(ByVal tmptable As DataTable, ByVal sym As String) As List(Of stwash)
        Dim wash_input As New List(Of stwash)
        Dim wash_rec As stwash
        Dim seq_no As Integer ' seq # of transaction is for given symbol 
        Dim r As DataRow
        seq_no = 0
        For Each r In tmptable.Rows
            If r.Item(0).ToString.ToUpper.Trim = sym.ToUpper.Trim Then
                wash_rec = New stwash
                seq_no = seq_no + 1
                ' wash_sid is the rowid, which lets pairing rows be matched back to query rows
                ' during the merge.
                wash_rec.wash_sid = r.Item(14)
                wash_rec.wash_symbol = r.Item(0)
                If r.Item(16) = 1 Then

                    ' Options are counted in shares, 100 per contract, so quantities compare
                    ' across stock and option trades; add_wash_records and get_washed_shares
                    ' divide by 100 again.
                    wash_rec.wash_qty = r.Item(1) * 100
                    wash_rec.wash_adj_qty = r.Item(1) * 100
                    wash_rec.wash_map_left_for_me_qty = r.Item(1) * 100
                Else
                    wash_rec.wash_qty = r.Item(1)
                    wash_rec.wash_adj_qty = r.Item(1)
                    wash_rec.wash_map_left_for_me_qty = r.Item(1)
                End If

                wash_rec.wash_price = r.Item(2)
                wash_rec.wash_Pdate = r.Item(3)
                wash_rec.wash_sdate = r.Item(4)
                wash_rec.wash_cost = r.Item(5)
                wash_rec.wash_adj_cost = r.Item(5)
                wash_rec.wash_sprice = r.Item(6)
                ' A negative Gain_or_Loss leaves the trade unmapped, making it a loss source to
                ' match; zero or a gain marks it mapped from the start.
                If r.Item(7) < 0 Then
                    wash_rec.wash_mapped = False
                Else
                    wash_rec.wash_mapped = True
                End If

                ' save left before for map left price 
                wash_rec.wash_map_left_price = wash_rec.wash_sprice - wash_rec.wash_adj_cost
                wash_rec.wash_trx_type = r.Item(8)
                wash_rec.wash_loop_cnt = 0
                If r.Item(9) = 1 Then
                    wash_rec.opt_type = 1
                Else
                    wash_rec.opt_type = 0
                End If

                wash_rec.name = r.Item(0)
                ' Lot ids from columns 10 and 11 feed the same-lot exclusion in
                ' check_for_wash_sale.
                wash_rec.btrx_id = r.Item(10)
                wash_rec.strx_id = r.Item(11)
                wash_rec.port_id = CShort(r.Item(12))
                ' A null option type becomes "S", so the property always holds a string that the
                ' put/call tests can upper-case.
                If (r.Item(13) Is DBNull.Value) Then
                    wash_rec.option_type = "S"
                Else
                    wash_rec.option_type = r.Item(13)
                End If
                wash_rec.Days_Held = r.Item(15)
                wash_rec.Wash_shifted = 0

                wash_input.Add(wash_rec)
            End If
        Next
        Return wash_input
    End Function
    ''' <summary>
    ''' Repeats matching rounds over one symbol's list until the stop rule clears thereIsMore or the
    ''' round cap is hit. Pairing rows from every round collect in one table, which is returned.
    ''' </summary>
    Private Function check_wash_sales(ByVal washinput As List(Of stwash))
        ''''''''''''''''''''''''''''''''''''''''' '''''''''''''''''''''''''''''
        ' go thru recrd by record 
        ' match the record in both directions  for CLOSED short  ,   match the record backward 
        ' if not mapped  within both direction in 30 days , check for missing amount ( resuling from loop ) the match the 
        ' missing amount again 
        ' stop once all is matched 
        '''''''''''''''''''''''''''''''''''''''''' '''''''''''''''''''''''''''
        Dim thereIsMore As Boolean = True
        Dim i As Long
        i = 0


        Dim tmp_wash_output As New DataTable("tmp_wash_output")
        ' Adds the pairing columns that check_for_wash_sale writes by name.
        build_washout_ddl(tmp_wash_output)


        While thereIsMore

            i = i + 1
            ' At the 100th round a message is shown and the loop ends, keeping the pairings
            ' already found.
            If i = 100 Then
                MessageBox.Show("Too Many Iterations..! " & vbCrLf & "Error Occurred  During Wash Sale Generation...Please Report This Error to Simply Track Team at http://www.support-desk.example")
                Exit While
            End If
            ' cur_idx tracks the list position of thisone, which check_for_wash_sale uses to scan
            ' forward and backward.
            Dim cur_idx As Long = 0
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Pass 1
            ' Try to match as many transaction as we can in the first round
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim thisone As stwash
            Dim updthis As stwash
            ' Only unmapped closed trades (action starting with "C") act as loss sources; open
            ' trades can only absorb. check_for_wash_sale changes element properties and never the
            ' list itself, so this For Each enumeration stays valid.
            For Each thisone In washinput
                If thisone.wash_mapped = False And thisone.wash_trx_type.Substring(0, 1) = "C" Then
                    check_for_wash_sale(washinput, cur_idx, tmp_wash_output)
                End If
                cur_idx = cur_idx + 1
            Next

            ' Every unmapped trade raises its round counter and asks for another round, but any
            ' trade whose counter has reached 2 clears the request; since the flag is rewritten
            ' per element, the last such trade in list order decides the outcome.
            thereIsMore = False
            For Each updthis In washinput
                If updthis.wash_mapped = False Then
                    updthis.wash_loop_cnt = updthis.wash_loop_cnt + 1
                    thereIsMore = True
                End If
                If (updthis.wash_loop_cnt >= 2) Then
                    thereIsMore = False
                End If
            Next
        End While

        Return tmp_wash_output
    End Function
    ''' <summary>
    ''' Pushes the unmatched loss of the trade at cur_idx onto other trades, first those later in
    ''' the list, then earlier ones, nearest first. Each pairing adds a tmpwashout row and moves
    ''' quantity and loss: the source's left quantity falls, the destination's free quantity falls
    ''' and its adjusted cost rises. A full match returns at once, so the backward scan runs only
    ''' when the forward scan leaves quantity unmatched.
    ''' </summary>
    Public Sub check_for_wash_sale(ByVal wash_input As List(Of stwash), ByVal cur_idx As Integer, ByRef tmpwashout As DataTable)
        ''''''''''''''''''''''''''''''''''''''''''''''
        ''  Initialize values 
        ''''''''''''''''''''''''''''''''''''''''''''''

        Dim time_span As TimeSpan
        Dim wash_record As DataRow
        ' Candidates must have their own quantity left and free quantity, share the source's long
        ' or short side, and, when the source is an option, be an option of the same put/call
        ' kind; a stock source may pair with options. The gap is candidate buy date minus source
        ' sale date for long candidates, or candidate sale date minus source buy date otherwise,
        ' and must lie within 30 days either way; e.g. sold 1 Mar and rebought 20 Mar gives 19.
        Dim marr As List(Of stwash) = wash_input

        '''''''''''''''''''''''''''''''''''''''''''''''''''
        'Cycle 1: Check for wash sell forward 
        ''''''''''''''''''''''''''''''''''''''''''''''''''
        For i As Integer = cur_idx + 1 To marr.Count - 1
            '-------------------------------------------------------------------------------
            'I) before
            ' compare symbols 
            ' Check if not same transaction ids 
            ' Check if the trans type on both current and compared row are different  (LONG, SHORT) or (SHORT ,LONG)
            ' Check if current row has option flag on and compared row is option then check the option type (PUT,CALL) , (CALL, PUT) 
            '-------------------------------------------------------------------------------
            If (marr(i).wash_map_left_for_me_qty > 0 And marr(i).wash_adj_qty > 0) And _
                                                       Not (marr(cur_idx).wash_trx_type.Substring(marr(cur_idx).wash_trx_type.Length - 4, 4) = "LONG" And marr(i).wash_trx_type.Substring(marr(i).wash_trx_type.Length - 5, 5) = "SHORT") And _
                                                       Not (marr(cur_idx).wash_trx_type.Substring(marr(cur_idx).wash_trx_type.Length - 5, 5) = "SHORT" And marr(i).wash_trx_type.Substring(marr(i).wash_trx_type.Length - 4, 4) = "LONG") And _
                                                       Not (marr(cur_idx).opt_type = 1 And marr(i).opt_type = 0) And _
                                                       Not (marr(cur_idx).opt_type = 1 And marr(cur_idx).option_type.ToUpper.Trim = "CALL" And marr(i).option_type.ToUpper.Trim = "PUT") And _
                                                       Not (marr(cur_idx).opt_type = 1 And marr(cur_idx).option_type.ToUpper.Trim = "PUT" And marr(i).option_type.ToUpper.Trim = "CALL") Then


                'At this point both current and compared row are same symbol with different trans type and (option/stock)  (put/call) type are the same for options 

                ' from now on i will be considered teh buy record and  cur_idx will be consiered the sell record 
                If marr(i).wash_trx_type = "CLOSED LONG" Or marr(i).wash_trx_type = "OPEN LONG" Then
                    ' Check if the sell_date current transaction greater than the buy date of compared -30 days 
                    time_span = marr(i).wash_Pdate - marr(cur_idx).wash_sdate ' these two need to be within 30 days
                Else    ' Closed Short  or open short 
                    ' Check if the sell_date current transaction greater than the buy date of compared -30 days 
                    time_span = marr(i).wash_sdate - marr(cur_idx).wash_Pdate ' these two need to be within 30 days
                End If

                ' At this moment, we know they have the same symbol (trans type on both sides are different) and they are within 30 days     
                If time_span.TotalDays >= -30 And time_span.TotalDays <= 30 Then
                    ' Trades from the same buy lot or sell lot with the same option flag are not
                    ' paired, so other pieces of one position never wash each other.
                    If marr(i).wash_trx_type = "CLOSED LONG" Or marr(i).wash_trx_type = "OPEN LONG" Then

                        If (marr(cur_idx).btrx_id = marr(i).btrx_id Or marr(cur_idx).strx_id = marr(i).strx_id) And marr(cur_idx).opt_type = marr(i).opt_type Then
                            Continue For
                        End If

                    Else
                        If (marr(cur_idx).strx_id = marr(i).strx_id Or marr(cur_idx).btrx_id = marr(i).btrx_id) And marr(cur_idx).opt_type = marr(i).opt_type Then
                            Continue For
                        End If
                    End If

                    ' In the new row, wash_sid is the loss source and wash_adj_sid the absorbing
                    ' trade; sport_id and dport_id hold their portfolios.
                    wash_record = tmpwashout.NewRow
                    wash_record("wash_sid") = marr(cur_idx).wash_sid
                    wash_record("wash_symbol") = marr(cur_idx).wash_symbol

                    ' For a short source the adjustment date is the candidate's sale date and the
                    ' tax period follows the source's buy-to-close date; for a long source they
                    ' are the candidate's buy date and the source's sale date. The month is an
                    ' abbreviated month name plus year, e.g. "Mar2024".
                    If marr(cur_idx).wash_trx_type.Substring(marr(cur_idx).wash_trx_type.Length - 5) = "SHORT" Then
                        wash_record("wash_adj_date") = marr(i).wash_sdate
                        wash_record("wash_tax_year") = Year(marr(cur_idx).wash_Pdate)

                        wash_record("wash_tax_month") = (Format(marr(cur_idx).wash_Pdate, "MMM") & Year(marr(cur_idx).wash_Pdate))
                    Else
                        wash_record("wash_adj_date") = marr(i).wash_Pdate
                        wash_record("wash_tax_year") = Year(marr(cur_idx).wash_sdate)


                        wash_record("wash_tax_month") = (Format(marr(cur_idx).wash_sdate, "MMM") & Year(marr(cur_idx).wash_sdate))
                    End If

                    wash_record("wash_adj_sid") = marr(i).wash_sid

                    wash_record("sport_id") = marr(cur_idx).port_id
                    wash_record("dport_id") = marr(i).port_id
                    ' Pairings created here are never marked as shifted.
                    wash_record("Wash_shifted") = 0

                    ' Full match: the rest of the source fits into the candidate. The amount is
                    ' the source's loss scaled by remaining over original quantity; e.g. 100 of
                    ' 100 shares with a loss of -500 gives -500, raising a 2000 candidate basis to
                    ' 2500 and cutting its free quantity from 150 to 50.
                    If marr(cur_idx).wash_map_left_for_me_qty <= marr(i).wash_adj_qty Then

                        wash_record("wash_adj_amount") = (marr(cur_idx).wash_map_left_for_me_qty / marr(cur_idx).wash_qty) * marr(cur_idx).wash_map_left_price
                        wash_record("wash_adj_nshares") = marr(cur_idx).wash_map_left_for_me_qty
                        marr(i).wash_map_left_price = marr(i).wash_map_left_price + wash_record("wash_adj_amount")
                        ' If the absorbed loss pushes the candidate's own result below zero, it
                        ' becomes unmapped and, if closed, acts as a source in the next round.
                        If marr(i).wash_map_left_price < 0 Then
                            marr(i).wash_mapped = False
                        End If
                        marr(i).wash_adj_cost = marr(i).wash_adj_cost + (wash_record("wash_adj_amount") * -1)

                        marr(i).wash_adj_qty = marr(i).wash_adj_qty - marr(cur_idx).wash_map_left_for_me_qty
                        marr(cur_idx).wash_map_left_for_me_qty = 0
                        marr(cur_idx).wash_mapped = True

                        marr(i).am_i_washed = True
                        tmpwashout.Rows.Add(wash_record)
                        ' Returning here also skips the backward scan for this source.
                        Return
                    Else
                        ' Partial match: only the candidate's free quantity is used; e.g. 40 free
                        ' against 100 remaining with a loss of -500 gives -200, leaving 60 for
                        ' further candidates. The source's loss amount is not reduced, so each
                        ' slice stays proportional to the original quantity.
                        If marr(cur_idx).wash_map_left_for_me_qty > marr(i).wash_adj_qty Then
                            wash_record("wash_adj_amount") = (marr(i).wash_adj_qty / marr(cur_idx).wash_qty) * marr(cur_idx).wash_map_left_price
                            wash_record("wash_adj_nshares") = marr(i).wash_adj_qty
                            marr(cur_idx).wash_map_left_for_me_qty = marr(cur_idx).wash_map_left_for_me_qty - marr(i).wash_adj_qty
                            marr(cur_idx).wash_mapped = False
                            marr(i).wash_map_left_price = marr(i).wash_map_left_price + wash_record("wash_adj_amount")
                            If marr(i).wash_map_left_price < 0 Then
                                marr(i).wash_mapped = False
                            End If
                            marr(i).wash_adj_cost = marr(i).wash_adj_cost + (wash_record("wash_adj_amount") * -1)
                            marr(i).wash_adj_qty = 0
                            ' Marks the candidate as having absorbed a loss, which stops its own
                            ' backward scan later.
                            marr(i).am_i_washed = True

                            tmpwashout.Rows.Add(wash_record)

                        End If
                    End If
                End If
            End If
        Next
        '''''''''''''''''''''''''''''''''''''''''''''''''''
        'Cycle 2: Check for wash sell backward 
        ''''''''''''''''''''''''''''''''''''''''''''''''''
        For i As Integer = cur_idx - 1 To 0 Step -1
            ' Same candidate tests as the forward scan, applied to earlier trades from the nearest
            ' one back to the first.
            If (marr(i).wash_map_left_for_me_qty > 0 And marr(i).wash_adj_qty > 0) And _
                                                       Not (marr(cur_idx).wash_trx_type.Substring(marr(cur_idx).wash_trx_type.Length - 4, 4) = "LONG" And marr(i).wash_trx_type.Substring(marr(i).wash_trx_type.Length - 5, 5) = "SHORT") And _
                                                       Not (marr(cur_idx).wash_trx_type.Substring(marr(cur_idx).wash_trx_type.Length - 5, 5) = "SHORT" And marr(i).wash_trx_type.Substring(marr(i).wash_trx_type.Length - 4, 4) = "LONG") And _
                                                        Not (marr(cur_idx).opt_type = 1 And marr(i).opt_type = 0) And _
                                                        Not (marr(cur_idx).opt_type = 1 And marr(cur_idx).option_type.ToUpper.Trim = "CALL" And marr(i).option_type.ToUpper.Trim = "PUT") And _
                                                        Not (marr(cur_idx).opt_type = 1 And marr(cur_idx).option_type.ToUpper.Trim = "PUT" And marr(i).option_type.ToUpper.Trim = "CALL") Then

                'At this point both current and compared row are same symbol with different trans type and (option/stock)   are the same for options 
                ' from now on i will be considered teh sell record and cur_idx will be the buy record 
                If marr(cur_idx).am_i_washed = True Then Continue For

                ' Reached only when the source has not absorbed a loss in a forward scan; the gap
                ' uses the same formulas and 30-day window as the forward scan.
                If marr(i).wash_trx_type = "CLOSED LONG" Or marr(i).wash_trx_type = "OPEN LONG" Then
                    ' Check if the buying date the compared transaction is less than the sell date of the current transaction -30 days 
                    time_span = marr(i).wash_Pdate - marr(cur_idx).wash_sdate ' these two need to be within 30 days

                Else ' if the compered trans type is short then 
                    ' Check if the selling date of the transaction is less than sell date of the current transaction -30 days 
                    time_span = marr(i).wash_sdate - marr(cur_idx).wash_Pdate ' these two need to be within 30 days

                End If
                ' At this point, we know that the transaction are within 30 days
                If time_span.TotalDays >= -30 And time_span.TotalDays <= 30 Then

                    If marr(i).wash_trx_type = "CLOSED LONG" Or marr(i).wash_trx_type = "OPEN LONG" Then
                        ' since compared transaction is long then each transaction must have different transaction and strike id
                        If (marr(cur_idx).btrx_id = marr(i).btrx_id Or marr(cur_idx).strx_id = marr(i).strx_id) And marr(cur_idx).opt_type = marr(i).opt_type Then
                            Continue For
                        End If
                    Else
                        ' if te compared transaction is short then each transaction has to be of different strike id
                        If (marr(cur_idx).strx_id = marr(i).strx_id Or marr(cur_idx).btrx_id = marr(i).btrx_id) And marr(cur_idx).opt_type = marr(i).opt_type Then
                            Continue For
                        End If
                    End If


                    ' Row layout and dates are built exactly as in the forward scan.
                    wash_record = tmpwashout.NewRow
                    wash_record("wash_sid") = marr(cur_idx).wash_sid
                    wash_record("wash_symbol") = marr(cur_idx).wash_symbol

                    If marr(cur_idx).wash_trx_type.Substring(marr(cur_idx).wash_trx_type.Length - 5) = "SHORT" Then
                        wash_record("wash_adj_date") = marr(i).wash_sdate
                        wash_record("wash_tax_year") = Year(marr(cur_idx).wash_Pdate)

                        wash_record("wash_tax_month") = (Format(marr(cur_idx).wash_Pdate, "MMM") & Year(marr(cur_idx).wash_Pdate))
                    Else
                        wash_record("wash_adj_date") = marr(i).wash_Pdate
                        wash_record("wash_tax_year") = Year(marr(cur_idx).wash_sdate)
                        wash_record("wash_tax_month") = (Format(marr(cur_idx).wash_sdate, "MMM") & Year(marr(cur_idx).wash_sdate))
                    End If

                    wash_record("wash_adj_sid") = marr(i).wash_sid

                    wash_record("sport_id") = marr(cur_idx).port_id
                    wash_record("dport_id") = marr(i).port_id
                    wash_record("Wash_shifted") = 0
                    ' Same full-match arithmetic as the forward scan, except that the backward
                    ' scan never marks the destination with am_i_washed.
                    If marr(cur_idx).wash_map_left_for_me_qty <= marr(i).wash_adj_qty Then
                        wash_record("wash_adj_amount") = (marr(cur_idx).wash_map_left_for_me_qty / marr(cur_idx).wash_qty) * marr(cur_idx).wash_map_left_price
                        wash_record("wash_adj_nshares") = marr(cur_idx).wash_map_left_for_me_qty
                        marr(i).wash_map_left_price = marr(i).wash_map_left_price + wash_record("wash_adj_amount")
                        If marr(i).wash_map_left_price < 0 Then
                            marr(i).wash_mapped = False
                        End If
                        marr(i).wash_adj_cost = marr(i).wash_adj_cost + (wash_record("wash_adj_amount") * -1)


                        marr(i).wash_adj_qty = marr(i).wash_adj_qty - marr(cur_idx).wash_map_left_for_me_qty
                        marr(cur_idx).wash_map_left_for_me_qty = 0
                        marr(cur_idx).wash_mapped = True
                        tmpwashout.Rows.Add(wash_record)
                        ' A fully matched source stops scanning here.
                        Return
                    Else
                        ' Partial match with the same proportional amount as the forward scan; the
                        ' source stays unmapped, so it is retried in later rounds.
                        If marr(cur_idx).wash_map_left_for_me_qty > marr(i).wash_adj_qty Then
                            wash_record("wash_adj_amount") = (marr(i).wash_adj_qty / marr(cur_idx).wash_qty) * marr(cur_idx).wash_map_left_price
                            wash_record("wash_adj_nshares") = marr(i).wash_adj_qty
                            marr(cur_idx).wash_map_left_for_me_qty = marr(cur_idx).wash_map_left_for_me_qty - marr(i).wash_adj_qty
                            marr(cur_idx).wash_mapped = False
                            marr(i).wash_map_left_price = marr(i).wash_map_left_price + wash_record("wash_adj_amount")
                            If marr(i).wash_map_left_price < 0 Then
                                marr(i).wash_mapped = False
                            End If
                            marr(i).wash_adj_cost = marr(i).wash_adj_cost + (wash_record("wash_adj_amount") * -1)
                            marr(i).wash_adj_qty = 0
                            tmpwashout.Rows.Add(wash_record)

                        End If
                    End If

                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Defines the report columns in a fixed order; add_wash_records fills rows by index (0
    ''' Seq_Num, 1 Symbol, 7 Gain_or_Loss, 13 Wash_year, 16 LT_Gain_or_Loss, 22 is_expired and so
    ''' on), so inserting or reordering entries here shifts those writes.
    ''' </summary>
    Public Sub build_wash_ddl(ByRef tab As DataTable)


        Dim myCol As DataColumn
        Dim i As Integer

        Dim mystr(,) As String = {{"System.Decimal", "Seq_Num"},
                                {"System.String", "Symbol"},
                                {"System.Decimal", "Shares"},
                                {"System.Decimal", "Cost_Basis"},
                                {"System.Decimal", "Sale_Proceeds"},
                                {"System.DateTime", "Date_Aquired"},
                                {"System.DateTime", "Date_Sold"},
                                {"System.Decimal", "Gain_or_Loss"},
                                {"System.String", "Action"},
                                {"System.Int32", "Is_Option"},
                                {"System.Int32", "is_wash"},
                                {"System.Int32", "is_washed"},
                                {"System.Decimal", "Wash_Cost_Basis"},
                                {"System.String", "Wash_year"},
                                {"System.String", "wash_tax_year"},
                                {"System.String", "real_sym"},
                                {"System.Decimal", "LT_Gain_or_Loss"},
                                {"System.String", "Wash_month"},
                                {"System.String", "Wash_tax_month"},
                                {"System.String", "Port_name"},
                                {"System.Int32", "days_held"},
                                {"System.Decimal", "howmany_washed"},
                                {"System.Int32", "is_expired"},
                                {"System.String", "Wash_sym"},
                                {"System.Int32", "Wash_shifted"},
                                {"System.Decimal", "Wash_adj_amount"}}

        ' UBound with no dimension argument gives the last index of the first dimension, so the
        ' loop visits each name and type pair once; Type.GetType resolves these core type names.
        For i = 0 To UBound(mystr)
            myCol = New DataColumn(mystr(i, 1))
            myCol.DataType = System.Type.GetType(mystr(i, 0))
            tab.Columns.Add(myCol)
        Next
    End Sub

    ''' <summary>
    ''' Defines the per-symbol pairing table filled by check_for_wash_sale; each row is one slice of
    ''' a loss moved from trade wash_sid to trade wash_adj_sid, with its share count, amount
    ''' (negative for a loss), adjustment date, portfolios and tax period.
    ''' </summary>
    Public Sub build_washout_ddl(ByRef tab As DataTable)


        Dim myCol As DataColumn
        Dim i As Integer

        Dim mystr(,) As String = {{"System.Int32", "wash_sid"},
                                {"System.String", "wash_symbol"},
                                {"System.Decimal", "wash_adj_nshares"},
                                {"System.DateTime", "wash_adj_date"},
                                {"System.DateTime", "wash_date"},
                                {"System.Int32", "wash_adj_sid"},
                                {"System.Decimal", "wash_adj_amount"},
                                {"System.Int32", "sport_id"},
                                {"System.Int32", "dport_id"},
                                {"System.Int32", "wash_tax_year"},
                                {"System.String", "wash_tax_month"},
                                {"System.Int32", "Wash_shifted"}}

        For i = 0 To UBound(mystr)
            myCol = New DataColumn(mystr(i, 1))
            myCol.DataType = System.Type.GetType(mystr(i, 0))
            tab.Columns.Add(myCol)
        Next
    End Sub

    ''' <summary>
    ''' Appends one adjustment row for each pairing in which cur_row is the loss source, matched on
    ''' rowid, source portfolio and symbol. The row negates the washed amount in the gain columns,
    ''' so the loss removed from the source shows as its own line; e.g. an amount of -500 gives a
    ''' gain of 500 and a Wash_Cost_Basis of -500.
    ''' </summary>
    Private Sub add_wash_records(ByRef mywashout As DataTable, ByVal cur_row As DataRow, ByVal tmpwashout As DataTable)

        If tmpwashout.Rows.Count = 0 Then Return
        ' The view narrows by rowid; the loop then re-checks the rowid and also requires the same
        ' source portfolio and symbol.
        Dim myview As New DataView(tmpwashout, "wash_sid = '" & cur_row(14) & "'", "wash_symbol", DataViewRowState.CurrentRows)
        If myview.Count = 0 Then Return

        Dim wash_record As DataRow
        Dim vrow As DataRowView

        ' set mywashout 
        For Each vrow In myview

            If cur_row(14) = vrow("wash_sid") And cur_row(12) = vrow("sport_id") And cur_row.Item(0).ToUpper.Trim = vrow("wash_symbol").ToUpper.Trim Then

                wash_record = mywashout.NewRow()
                wash_record.Item(0) = vrow("wash_sid")
                ' Pairing quantities are in shares, so option rows are divided back into
                ' contracts; the label below still shows the share count.
                If cur_row(16) = 1 Then
                    ' option 
                    wash_record.Item(2) = vrow("wash_adj_nshares") / 100
                Else
                    wash_record.Item(2) = vrow("wash_adj_nshares")
                End If
                wash_record.Item("Wash_shifted") = vrow("Wash_shifted")
                wash_record.Item(3) = vrow("wash_adj_amount")
                ' An adjustment row has no proceeds of its own; its acquired date is the
                ' adjustment date and its sold date is the source's sale date.
                wash_record.Item(4) = DBNull.Value
                wash_record.Item(5) = vrow("wash_adj_date")
                wash_record.Item(6) = cur_row(4)

                wash_record.Item(8) = cur_row(8)
                If cur_row(9) = True Then
                    wash_record.Item(9) = 1
                Else
                    wash_record.Item(9) = 0
                End If

                wash_record.Item(10) = 1
                wash_record.Item(11) = 0
                wash_record.Item(12) = vrow("wash_adj_amount")
                ' Report year and month follow the same rules as the source trade's own row in
                ' merge_into_washout.
                If cur_row(8).ToString.Trim = "CLOSED SHORT" Then
                    wash_record.Item(13) = Year(cur_row(3))


                    wash_record.Item(17) = Year(cur_row(3)) & (Format(cur_row(3), "MM"))
                ElseIf cur_row(8).ToString.Trim = "CLOSED LONG" Then
                    wash_record.Item(13) = Year(cur_row(4))
                    wash_record.Item(17) = Year(cur_row(4)) & (Format(cur_row(4), "MM"))
                Else
                    wash_record.Item(13) = Year(Today()) + 1
                    wash_record.Item(17) = Year(Today()) & (Format(Today(), "MM"))
                End If


                ' Tax year and month come from the pairing row, i.e. the source's closing period.
                wash_record.Item(14) = vrow("wash_tax_year")
                wash_record.Item(18) = vrow("wash_tax_month")
                wash_record.Item(19) = cur_row(12)


                wash_record.Item(20) = cur_row(15)

                wash_record.Item(15) = cur_row(0)

                ' Label example: a long source with 100 washed shares of XYZ gives "Wash Sale Adj.
                ' -XYZ-100(L)".
                If cur_row(8).Substring(cur_row(8).Length - 5, 5) = "SHORT" Then
                    wash_record.Item(1) = "Wash Sale Adj. -" & vrow("wash_symbol").ToString.ToUpper.Trim & "-" & _
                       vrow("wash_adj_nshares") & "(S)"
                Else
                    wash_record.Item(1) = "Wash Sale Adj. -" & vrow("wash_symbol").ToString.ToUpper.Trim & "-" & _
                       vrow("wash_adj_nshares") & "(L)"


                End If
                wash_record.Item("Wash_sym") = wash_record.Item(1)

                ' Uses the same long-term rule as the main row: a non-short trade held over 365
                ' days.
                If cur_row(8).Substring(cur_row(8).Length - 5, 5) <> "SHORT" And cur_row(15) > 365 Then

                    wash_record.Item(7) = 0
                    wash_record.Item(16) = vrow("wash_adj_amount") * -1
                Else

                    wash_record.Item(16) = 0
                    wash_record.Item(7) = vrow("wash_adj_amount") * -1
                End If

                ' Washed-share count and expiry flag are zero on adjustment rows.
                wash_record.Item(21) = 0
                wash_record.Item(22) = 0
                mywashout.Rows.Add(wash_record)
            End If


        Next
    End Sub
    ''' <summary>
    ''' True when cur_row is the loss source of any pairing in the same portfolio and symbol; the
    ''' early Return Nothing converts to False for a Boolean.
    ''' </summary>
    Private Function is_wash_records(ByVal cur_row As DataRow, ByVal tmpwashout As DataTable) As Boolean
        If tmpwashout.Rows.Count = 0 Then Return Nothing
        Dim myview As New DataView(tmpwashout, "wash_sid = '" & cur_row(14) & "'", "wash_symbol", DataViewRowState.CurrentRows)
        If myview.Count = 0 Then Return Nothing

        Dim vrow As DataRowView


        For Each vrow In myview
            If cur_row(14) = vrow("wash_sid") And cur_row(12) = vrow("sport_id") And cur_row.Item(0).ToUpper.Trim = vrow("wash_symbol").ToUpper.Trim Then

                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Total shares taken from cur_row's loss across its pairings, converted to contracts for
    ''' options; e.g. option slices of 40 and 60 shares give 1. The early Return Nothing converts to
    ''' 0.
    ''' </summary>
    Private Function get_washed_shares(ByVal cur_row As DataRow, ByVal tmpwashout As DataTable) As Double
        If tmpwashout.Rows.Count = 0 Then Return Nothing
        Dim myview As New DataView(tmpwashout, "wash_sid = '" & cur_row(14) & "'", "wash_symbol", DataViewRowState.CurrentRows)
        If myview.Count = 0 Then Return Nothing

        Dim tot_amount As Double = 0
        Dim vrow As DataRowView

        For Each vrow In myview
            If cur_row(14) = vrow("wash_sid") And cur_row(12) = vrow("sport_id") And cur_row.Item(0).ToUpper.Trim = vrow("wash_symbol").ToUpper.Trim Then

                tot_amount = tot_amount + vrow("wash_adj_nshares")
            End If
        Next

        If cur_row(16) = 1 Then
            tot_amount = tot_amount / 100
        End If
        Return tot_amount
    End Function

    ''' <summary>
    ''' Positive total of the wash amounts where cur_row is the source; slices of -200 and -300 give
    ''' 500, and no pairings give 0.
    ''' </summary>
    Private Function get_washed_amount(ByVal cur_row As DataRow, ByVal tmpwashout As DataTable) As Double
        Dim tot_amount As Double = 0
        If tmpwashout.Rows.Count = 0 Then Return tot_amount
        Dim myview As New DataView(tmpwashout, "wash_sid = '" & cur_row(14) & "'", "wash_symbol", DataViewRowState.CurrentRows)
        If myview.Count = 0 Then Return tot_amount


        Dim vrow As DataRowView

        For Each vrow In myview
            If cur_row(14) = vrow("wash_sid") And cur_row(12) = vrow("sport_id") And cur_row.Item(0).ToUpper.Trim = vrow("wash_symbol").ToUpper.Trim Then
                tot_amount = tot_amount + (-1 * vrow("wash_adj_amount"))
            End If
        Next

        Return tot_amount
    End Function

    ''' <summary>
    ''' Destination side: starts from the cost basis (column 5) and the trade's own sale year, then
    ''' subtracts every wash amount where cur_row is wash_adj_sid with the same destination
    ''' portfolio and symbol. Any such pairing sets is_washed and replaces the tax year, month and
    ''' shift flag; with several, the last one visited wins.
    ''' </summary>
    Private Function get_wash_adj_amounts(ByVal cur_row As DataRow, ByVal tmpwashout As DataTable) As wash_adjusted_info

        Dim tot_amount As Double
        Dim myview As DataView
        Dim vrow As DataRowView
        Dim record As New wash_adjusted_info

        tot_amount = cur_row(5)

        ' Default month is the year followed by the unpadded month number, e.g. 20243 for March
        ' 2024.
        record.wash_from_month = Year(cur_row(4)) & Month(cur_row(4))
        record.wash_from_year = Year(cur_row(4))
        record.cost_basis = tot_amount
        record.is_washed = False
        record.wash_shifted = 0

        If tmpwashout.Rows.Count = 0 Then Return record
        myview = New DataView(tmpwashout, "wash_adj_sid = '" & cur_row(14) & "'", "wash_symbol", DataViewRowState.CurrentRows)
        If myview.Count = 0 Then Return record

        For Each vrow In myview
            If cur_row(14) = vrow("wash_adj_sid") And cur_row(12) = vrow("dport_id") And cur_row.Item(0).ToUpper.Trim = vrow("wash_symbol").ToUpper.Trim Then
                ' Wash amounts are negative for losses, so subtracting them raises the basis; -500
                ' on a basis of 2000 gives 2500.
                tot_amount = tot_amount + ((-1) * vrow("wash_adj_amount"))
                record.wash_from_year = vrow("wash_tax_year")
                record.wash_from_month = vrow("wash_tax_month")
                record.wash_shifted = CInt(vrow("Wash_shifted"))
                record.is_washed = True
            End If
        Next

        record.cost_basis = tot_amount
        Return record
    End Function

    ''''''''''''''''''''
    ' Convert list into a datatable  
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' Convert List(Of T) to a DataTable.
    ''' </summary>
    Friend Shared Function ConvertToDataTable(ByVal list As IList, ByVal aType As Type, ByVal mytab As String) As DataTable
        ' Creates one column per public property of aType, named and typed after it, and one row
        ' per list item. The same props array supplies both the columns and the values, so each
        ' value lands in its own column in whatever order GetProperties returns them.
        Try
            Dim table As New DataTable(mytab)
            table.CaseSensitive = False
            ' Get all the properties.
            Dim props As System.Reflection.PropertyInfo() = aType.GetProperties()
            Dim pro As PropertyInfo

            ' Fill the DataTable columns with the Properties.
            For Each pro In props
                ' Create the DataColumn.
                table.Columns.Add(New DataColumn(pro.Name, pro.PropertyType))
            Next

            ' Fill a DataTable with the values of all properties in the list for every 
            ' value in the list.
            Dim values As Object()
            Dim val As Object
            Dim mycnt As Integer
            ' Every item must expose the properties of aType, because GetValue is called on each
            ' item with those PropertyInfo objects.
            For Each val In list
                ' Count the size of the properties.
                ' Each value has the same properties so it is
                ' enough to count them just once.
                values = New Object(props.Length - 1) {}
                mycnt = 0

                ' Add the value of every property to the values array.
                values(props.Length - 1) = New Object

                ' values is filled in props order, so its slot index matches the column index; the
                ' placeholder in the last slot is overwritten here.
                For Each pro In props
                    values(mycnt) = pro.GetValue(val, Nothing)
                    mycnt = mycnt + 1
                Next
                table.Rows.Add(values)
            Next

            Return table
        Catch ex As Exception
            Throw ex
        End Try

    End Function
End Class
