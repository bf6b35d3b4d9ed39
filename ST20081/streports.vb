''' <summary>
''' Builds trade reports as DataTables from the SQLite file in stcommonf.dbFile. Each report turns a
''' list of portfolio ids into a quoted SQL list and substitutes it for the PORTS placeholder in a
''' copy of one of the query template fields. Some reports also put a stock/option filter in place
''' of OPTION. The SQL is then passed to a sqliteDAL method. Short- and long-term splits and date
''' ranges are cut afterwards from the no-wash or wash tables with DataView filters, and wash
''' results come from stwash.dowash. Most data-layer exceptions become a Nothing result.
''' </summary>
Public Class streports

    ''' <summary>
    ''' Builds temp table mytmp from closed trades plus open shorts, so it goes through
    ''' sqliteDAL.gl_no_wash rather than runquery. days_held counts an open position up to today,
    ''' starting from Date_Sold for an open short and from Date_Aquired otherwise. A closed long
    ''' counts sale minus purchase, and any other row counts purchase minus sale, since a short is
    ''' sold first. A Closed Long bought on day 10 and sold on day 70 of one year gives 60. OPTION
    ''' is filled with quoted is_option values.
    ''' </summary>
    Private query_gl_no_wash As String = "create temp table  mytmp as " & _
                      "select upper(symbol) as 'symbol',shares,date_aquired,date_sold," & _
                     "sale_proceeds,cost_basis,Gain_or_Loss, b.NAME as Port_name, " & _
                     "case when Action = 'Open Short' or Action = 'Open Long' then " & _
                       "round(julianday ( 'now')- julianday(case when Action = 'Open " & _
                        "Short' then Date_Sold else Date_Aquired end) ) when Action = " & _
                      "'Closed Long'  then julianday ( Date_Sold ) - julianday ( " & _
                         "Date_Aquired ) else julianday ( Date_Aquired ) - julianday (Date_Sold ) end " & _
                          "as 'days_held' ,Action,is_expired,is_option  from " & _
            " matched a, portfolio b " & _
                       "where a.port_id = b.port_id  and a.port_id in( PORTS ) and ( action like 'Closed%' " & _
                   "or action like 'Open Short%' ) and is_option in ( OPTION ) order by 1,3"

    ''' <summary>
    ''' Same mytmp layout as query_gl_no_wash, but it keeps only closed trades with mtmflag = 1,
    ''' includes stock and options alike, and has no OPTION placeholder.
    ''' </summary>
    Private query_gl_no_wash_mtm481 As String = "create temp table  mytmp as " & _
                     "select upper(symbol) as 'symbol',shares,date_aquired,date_sold," & _
                    "sale_proceeds,cost_basis,Gain_or_Loss, b.NAME as Port_name, " & _
                    "case when Action = 'Open Short' or Action = 'Open Long' then " & _
                      "round(julianday ( 'now')- julianday(case when Action = 'Open " & _
                       "Short' then Date_Sold else Date_Aquired end) ) when Action = " & _
                     "'Closed Long'  then julianday ( Date_Sold ) - julianday ( " & _
                        "Date_Aquired ) else julianday ( Date_Aquired ) - julianday (Date_Sold ) end " & _
                         "as 'days_held' ,Action,is_expired,is_option  from " & _
           " matched a, portfolio b " & _
                      "where a.port_id = b.port_id and action like 'Closed%' and mtmflag = 1 and a.port_id in( PORTS ) order by 1,3"

    ''' <summary>
    ''' Has no Action filter, so open positions are included alongside closed ones, and the column
    ''' list drops is_expired.
    ''' </summary>
    Private query_1099 As String = "create temp table  mytmp as " & _
                     "select upper(symbol) as 'symbol',shares,date_aquired,date_sold," & _
                    "sale_proceeds,cost_basis,Gain_or_Loss, b.NAME as Port_name, " & _
                    "case when Action = 'Open Short' or Action = 'Open Long' then " & _
                      "round(julianday ( 'now')- julianday(case when Action = 'Open " & _
                       "Short' then Date_Sold else Date_Aquired end) ) when Action = " & _
                     "'Closed Long'  then julianday ( Date_Sold ) - julianday ( " & _
                        "Date_Aquired ) else julianday ( Date_Aquired ) - julianday (Date_Sold ) end " & _
                         "as 'days_held' ,Action,is_option  from " & _
           " matched a, portfolio b " & _
                      "where a.port_id = b.port_id  and a.port_id in( PORTS ) order by 1,3"


    ''' <summary>
    ''' Detail rows of closed trades with a yyyymm Month_name taken from date_sold, sorted by that
    ''' month (column 9) and then by symbol.
    ''' </summary>
    Private query_gl_month As String = "select upper(symbol),shares,date_aquired,date_sold,sale_proceeds," & _
                    "cost_basis,Gain_or_Loss, b.NAME as Port_name ," & _
                    "strftime('%Y%m',date_sold) as Month_name" & _
                    " from " & _
                        "matched a, portfolio b " & _
                    " where a.port_id = b.port_id and action like 'Closed%' and a.port_id in( PORTS )" & _
                    " order by 9,1 "

    ''' <summary>
    ''' One summary row per yyyymm sale month of closed trades. Each row gives the trade count, the
    ''' winning and losing counts, the long and short counts taken from the Action prefix, and the
    ''' total gain or loss. A zero gain counts as neither a win nor a loss.
    ''' </summary>
    Private query_sum_month As String = " select strftime('%Y%m',date_sold) as month_id, " & _
             " count(*) as tot_trades, " & _
             " sum(case when Gain_or_Loss > 0 then '1' else '0' end ) as num_wins , " & _
            " sum(case when Gain_or_Loss < 0 then '1' else '0' end ) as num_losses , " & _
            " sum(case when action like 'Closed L%' then '1' else '0' end ) as long_trades , " & _
              " sum(case when action like 'Closed S%' then '1' else '0' end) as short_trades , " & _
              " sum(Gain_or_Loss) as tot_gl, " & _
            " (sum(case when Gain_or_Loss > 0 then '1' else '0' end ) / count(*) ) as per_win " & _
             " from matched a, portfolio b " & _
             " where a.port_id = b.port_id and action like 'Closed%' " & _
              " and a.port_id in( PORTS ) " & _
               " group by 1 " & _
              " order by 1,3 "
    ''' <summary>
    ''' Returns stock and option rows together, ordered by symbol and then acquisition date. It
    ''' passes -1.0 where the other no-wash reports pass 0.0.
    ''' </summary>
    Public Function gen_gl_nowash_bysym(ByVal ports As List(Of Int32)) As DataTable
        Dim i As Integer
        Dim temp As String
        Dim dt1 As DataTable = Nothing

        ' For ports {3, 7} the loop yields '3','7',' and removing the last two characters leaves
        ' '3','7'. An empty list leaves a single quote, so Remove(-1) throws outside the Try.
        ' Callers must pass at least one id.
        temp = "'"
        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)
        ' Replace works on a local copy, so the field keeps its placeholders for later calls.
        Dim query As String = query_gl_no_wash.Replace("PORTS", temp)
        temp = "'0','1'"
        query = query.Replace("OPTION", temp)
        Try
            dt1 = sqliteDAL.gl_no_wash(stcommonf.dbFile, query, -1.0)
        Catch ex As Exception
            Return Nothing
        End Try
        Return dt1

    End Function
    ''' <summary>
    ''' Refreshes quotes for every listed portfolio, then reads trades for stcommonf.curr_port_index
    ''' alone, so the ports list affects only the quote refresh. Without bydate it returns open
    ''' trades, and is_detailed 0 passes True to get_open_trades. With bydate it returns trades as
    ''' of enddate formatted yyyy-MM-dd. The default enddate matters only to the quote call.
    ''' </summary>
    Public Function Unrealized_Summary(ByVal ports As List(Of Int32), ByVal is_detailed As Integer, Optional ByVal bydate As Boolean = False, Optional ByVal enddate As Date = #1/1/2010#) As DataTable
        Dim i As Integer
        Dim temp As String
        Dim dt1 As DataTable = Nothing

        temp = "'"
        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)
        ' Runs outside any Try, so a failed quote update propagates to the caller instead of
        ' returning Nothing.
        sqliteDAL.update_stock_quotes_fromyahoo(stcommonf.dbFile, temp, bydate, enddate)
        If bydate = False Then
            Try
                If is_detailed = 0 Then
                    dt1 = sqliteDAL.get_open_trades(stcommonf.dbFile, stcommonf.curr_port_index, True, 0)
                Else
                    dt1 = sqliteDAL.get_open_trades(stcommonf.dbFile, stcommonf.curr_port_index, False, 0)
                End If

            Catch ex As Exception
                Return Nothing
            End Try

        Else
            Try
                dt1 = sqliteDAL.get_all_trades_asof(stcommonf.dbFile, stcommonf.curr_port_index, enddate.ToString("yyyy-MM-dd"))
            Catch ex As Exception
                Return Nothing
            End Try

        End If
        Return dt1
    End Function

    ''' <summary>
    ''' Core no-wash table that the short, long and bydate variants filter again in memory. Any
    ''' column or Action name changed in query_gl_no_wash must still match their DataView filters.
    ''' </summary>
    Public Function gen_gl_nowash(ByVal ports As List(Of Int32), Optional ByVal inc_stoc As Boolean = False, Optional ByVal inc_opt As Boolean = False) As DataTable
        Dim i As Integer
        Dim temp As String
        Dim temp_opt As String
        Dim dt1 As DataTable = Nothing

        temp = "'"
        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)
        Dim query As String = query_gl_no_wash.Replace("PORTS", temp)
        ' inc_stoc takes precedence. When True it limits rows to is_option 0 even if inc_opt is
        ' also True. inc_opt alone limits rows to 1, and when neither is set both are kept.
        temp_opt = "'"
        If inc_stoc Then
            temp_opt = "'0'"
        ElseIf inc_opt Then
            temp_opt = "'1'"
        Else
            temp_opt = "'0','1'"
        End If
        temp = temp.Remove(temp.Length - 2)
        query = query.Replace("PORTS", temp)



        query = query.Replace("OPTION", temp_opt)
        Try
            dt1 = sqliteDAL.gl_no_wash(stcommonf.dbFile, query, 0.0)
        Catch ex As Exception
            Return Nothing
        End Try
        Return dt1

    End Function
    ''' <summary>
    ''' Mark-to-market closed trades only. The template has no OPTION placeholder, so no option
    ''' filter is substituted.
    ''' </summary>
    Public Function gen_gl_nowash_mtm481(ByVal ports As List(Of Int32)) As DataTable
        Dim i As Integer
        Dim temp As String
        Dim dt1 As DataTable = Nothing
        temp = "'"
        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)
        Dim query As String = query_gl_no_wash_mtm481.Replace("PORTS", temp)
        Try
            dt1 = sqliteDAL.gl_no_wash(stcommonf.dbFile, query, 0.0)
        Catch ex As Exception
            Return Nothing
        End Try
        Return dt1

    End Function
    Public Function gen_gl_nowash_short(ByVal ports As List(Of Int32), Optional ByVal inc_stoc As Boolean = False, Optional ByVal inc_opt As Boolean = False) As DataTable
        Dim temp As String
        Dim dt1 As DataTable = Nothing
        Dim dv1 As DataView

        temp = "'"
        dt1 = gen_gl_nowash(ports, inc_stoc, inc_opt)
        If dt1 Is Nothing Then
            Return Nothing
        End If
        ' A Closed Long counts as short-term up to and including 365 days held; at 366 it goes to
        ' gen_gl_nowash_long. Closed Short and Open Short rows land here whatever their holding
        ' period. The query never returns Open Long, so these two filters split Closed Long rows
        ' at 365 days and keep all short rows on this side.
        dv1 = New DataView(dt1, "(Action = 'Closed Long' and days_held <= 365) or Action = 'Closed Short' or  Action = 'Open Short' ", "", DataViewRowState.CurrentRows)
        Return dv1.ToTable("schd_wash_short", False)

    End Function
    Public Function gen_gl_nowash_long(ByVal ports As List(Of Int32), Optional ByVal inc_stoc As Boolean = False, Optional ByVal inc_opt As Boolean = False) As DataTable
        Dim temp As String
        Dim dt1 As DataTable = Nothing
        Dim dv1 As DataView

        temp = "'"
        dt1 = gen_gl_nowash(ports, inc_stoc, inc_opt)
        If dt1 Is Nothing Then
            Return Nothing
        End If
        ' Mirrors the short-term filter: only rows held more than 365 days, excluding both short
        ' actions.
        dv1 = New DataView(dt1, "days_held > 365 and Action <> 'Closed Short' and Action <> 'Open Short'", "", DataViewRowState.CurrentRows)
        Return dv1.ToTable("schd_wash_long", False)

    End Function
    Public Function gen_gl_monthly(ByVal ports As List(Of Int32)) As DataTable
        Dim i As Integer
        Dim temp As String
        Dim dt1 As DataTable = Nothing

        temp = "'"
        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)
        Dim query As String = query_gl_month.Replace("PORTS", temp)
        Try
            ' Uses the plain runquery path because this template is a SELECT rather than a
            ' temp-table build.
            dt1 = sqliteDAL.runquery(stcommonf.dbFile, query)
        Catch ex As Exception
            Return Nothing
        End Try
        Return dt1

    End Function
    ''' <summary>
    ''' Summary counterpart of gen_gl_monthly, run through the same runquery path.
    ''' </summary>
    Public Function gen_sum_monthly(ByVal ports As List(Of Int32)) As DataTable
        Dim i As Integer
        Dim temp As String
        Dim dt1 As DataTable = Nothing

        temp = "'"
        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)
        Dim query As String = query_sum_month.Replace("PORTS", temp)
        Try
            dt1 = sqliteDAL.runquery(stcommonf.dbFile, query)
        Catch ex As Exception
            Return Nothing
        End Try
        Return dt1

    End Function
    ''' <summary>
    ''' Hands the wash-sale matching to stwash.dowash with the ports both as a list and as the
    ''' quoted string built here. It applies the same stock/option choice as gen_gl_nowash.
    ''' </summary>
    Public Function gen_gl_wash(ByVal ports As List(Of Int32), Optional ByVal inc_stoc As Boolean = False, Optional ByVal inc_opt As Boolean = False) As DataTable
        Dim i As Integer
        Dim temp As String
        Dim temp_opt As String
        Dim wash As stwash
        Dim dt1 As DataTable = Nothing

        temp = "'"
        wash = New stwash
        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)
        temp_opt = "'"
        If inc_stoc Then
            temp_opt = "'0'"
        ElseIf inc_opt Then
            temp_opt = "'1'"
        Else
            temp_opt = "'0','1'"
        End If
        Try
            dt1 = wash.dowash(ports, stcommonf.dbFile, temp, temp_opt)
        Catch ex As Exception
            Return Nothing
        End Try
        Return dt1
    End Function
    Public Function gen_gl_nowash_bydate(ByVal ports As List(Of Int32), ByVal sdate As Date, ByVal edate As Date) As DataTable
        Dim temp As String
        Dim int_where_long As String
        Dim int_where_short As String
        Dim dt1 As DataTable = Nothing
        Dim dt2 As DataTable = Nothing
        Dim temp_dt2 As DataTable = Nothing
        Dim dv As DataView
        Dim dt3 As DataTable

        ' Builds unpadded month/day/year literals for the DataView # syntax, which reads dates in
        ' invariant US order. Day 5 of month 3 becomes 3/5/ followed by the year.
        int_where_long = sdate.Month & "/" & sdate.Day & "/" & sdate.Year
        int_where_short = edate.Month & "/" & edate.Day & "/" & edate.Year
        temp = "'"

        ' Always includes stock and option rows, since the optional flags stay False.
        dt2 = gen_gl_nowash(ports)
        If dt2 Is Nothing Then
            Return Nothing
        End If
        dv = New DataView
        dv.Table = dt2
        ' Closed Long rows are picked by sale date and Closed Short rows by purchase date, because
        ' the purchase is the trade that closes a short. Both bounds are inclusive, and Open Short
        ' rows are dropped.
        dv.RowFilter = "( Action = 'Closed Long' and  ( Date_Sold >= #" & int_where_long & _
                                               "# and Date_Sold <= #" & int_where_short & "# ) ) or ( Action = 'Closed Short' " & _
                                               "and  ( Date_Aquired >= #" & int_where_long & "# and Date_Aquired <= #" & int_where_short & "# ) ) "
        dt3 = dv.ToTable("wash_bydate", False)
        Return dt3


    End Function
    Public Function gen_gl_wash_bydate(ByVal ports As List(Of Int32), ByVal sdate As Date, ByVal edate As Date) As DataTable
        Dim i As Integer
        Dim temp As String
        Dim wash As stwash
        Dim dt1 As DataTable = Nothing
        Dim temp_dt1 As DataTable = Nothing
        Dim dv As DataView
        Dim dt2 As DataTable

        temp = "'"
        wash = New stwash
        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)
        Try
            ' Wash matching covers stock and options, and the same date rules as
            ' gen_gl_nowash_bydate apply. Here the dates are zero-padded in the invariant culture,
            ' and rows are sorted by Seq_num, a column the dowash table must carry.
            temp_dt1 = wash.dowash(ports, stcommonf.dbFile, temp, "'0','1'")
            ' When dowash returns Nothing, the method returns Nothing as well, since temp_dt1 is
            ' returned unchanged.
            If Not temp_dt1 Is Nothing Then
                dv = New DataView(temp_dt1, _
                                               "( Action = 'Closed Long' and  ( Date_Sold >= #" & sdate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & _
                                               "# and Date_Sold <= #" & edate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# ) ) or ( Action = 'Closed Short' " & _
                                               "and  ( Date_Aquired >= #" & sdate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and Date_Aquired <= #" & edate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# ) ) ", "Seq_num", DataViewRowState.CurrentRows)
                dt2 = dv.ToTable("wash_bydate", False)
                temp_dt1 = dt2
            End If

        Catch ex As Exception
            Return Nothing
        End Try
        Return temp_dt1
    End Function
    Public Function gen_gl_quarter(ByVal ports As List(Of Int32)) As DataTable
        Dim i As Integer
        Dim temp As String
        Dim dt1 As DataTable = Nothing

        temp = "'"
        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)
        ' This runs the monthly detail query and shares the query_gl_month template with
        ' gen_gl_monthly.
        Dim query As String = query_gl_month.Replace("PORTS", temp)
        Try
            dt1 = sqliteDAL.runquery(stcommonf.dbFile, query)
        Catch ex As Exception
            Return Nothing
        End Try
        Return dt1

    End Function
    Public Function gen_gl_1099(ByVal ports As List(Of Int32)) As DataTable
        Dim i As Integer
        Dim temp As String
        Dim dt1 As DataTable = Nothing

        temp = "'"
        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)
        Dim query As String = query_1099.Replace("PORTS", temp)
        Try
            ' Runs through sqliteDAL.gl_no_wash_1099 rather than gl_no_wash, taking stock and
            ' option rows with no OPTION filter.
            dt1 = sqliteDAL.gl_no_wash_1099(stcommonf.dbFile, query)
        Catch ex As Exception
            Return Nothing
        End Try
        Return dt1

    End Function
    ''' <summary>
    ''' Performs only the quote refresh step of Unrealized_Summary, with the same port list and date
    ''' arguments. It has no Try, so it either returns True or throws.
    ''' </summary>
    Public Function update_stock_quotes(ByVal ports As List(Of Int32), ByVal is_detailed As Integer, Optional ByVal bydate As Boolean = False, Optional ByVal enddate As Date = #1/1/2010#) As Boolean
        Dim i As Integer
        Dim temp As String
        Dim dt1 As DataTable = Nothing

        temp = "'"

        For i = 0 To ports.Count - 1
            temp = temp & ports(i) & "','"
        Next
        temp = temp.Remove(temp.Length - 2)

        sqliteDAL.update_stock_quotes_fromyahoo(stcommonf.dbFile, temp, bydate, enddate)

        Return True
    End Function
End Class
