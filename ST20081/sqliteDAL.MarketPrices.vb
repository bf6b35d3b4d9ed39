' Keeps the Market_data quote table filled from an online download, and reads portfolio views that
' join those quotes to the matched trades table. update_stock_quotes_fromyahoo collects the
' symbols held in one or more portfolios and passes them to update_market_data_fromyahoo, which
' deletes those symbols' rows and inserts fresh ones. The read methods then take close prices from
' Market_data, matching symbols after trimming and upper-casing both sides. Every method opens its
' own SQLite connection to the file named by dbname with pooling off, so each call has its own
' temp schema and transaction. Read failures come back as Nothing or 0 rather than as exceptions.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.Common
Imports System.Data.SQLite
Imports System.Transactions
Partial Public Class sqliteDAL

    ''' <summary>
    ''' Builds a "+"-joined symbol list from the matched trades of the given portfolios, then
    ''' refreshes those quotes. port_id is spliced into an IN list, so it may hold several ids such
    ''' as "1,3". Option rows get ".X" appended, so MSFT becomes "MSFT.X". Returns False when the
    ''' query fails, and otherwise whatever the refresh returns.
    ''' </summary>
    Public Shared Function update_stock_quotes_fromyahoo(ByVal dbname As String, ByVal port_id As String, Optional ByVal bydate As Boolean = False, Optional ByVal enddate As Date = #1/1/2010#) As Boolean
        Dim dt As DataTable
        Dim mysymbols As String = ""
        Dim strSQLstring As String = ""
        ' Without a date, only rows whose Action starts with Open are picked. With bydate, a row
        ' counts when the lot was held on enddate: an open long bought on or before it, a closed
        ' long bought on or before it and sold on or after it, and the mirror cases for shorts,
        ' where the sale date comes first. AS_OF_RECORD is part of the distinct list, but the
        ' where clause keeps only the value 1, so duplicate symbols still collapse.
        If Not bydate Then
            strSQLstring = "select distinct case when is_option = 1 then symbol || '.X' else symbol end as 'symbol'   from matched where port_id in ( " & port_id & " ) and Action like 'Open%' "
        Else
            strSQLstring = "select distinct case when is_option = 1 then symbol || '.X' else symbol end as 'symbol' , case when (( Action = 'Open Long'  and Date_aquired <= '" & enddate.ToString("yyyy-MM-dd") & "') or ( Action = 'Closed Long'  and '" & enddate.ToString("yyyy-MM-dd") & "' between Date_aquired and Date_Sold ) or ( Action = 'Open Short'  and Date_Sold <= '" & enddate.ToString("yyyy-MM-dd") & "') or ( Action = 'Closed Short'  and '" & enddate.ToString("yyyy-MM-dd") & "' between Date_Sold and Date_aquired ))  then 1 else 0 end as 'AS_OF_RECORD'  from matched where AS_OF_RECORD = 1 and port_id in ( " & port_id & " ) "
        End If
        ' A Nothing result is the only failure path here. An empty table still goes on, with an
        ' empty symbol list.
        dt = runquery(dbname, strSQLstring)
        If dt Is Nothing Then Return False
        For Each dr As DataRow In dt.Rows
            ' Rows IBM and MSFT.X give "IBM+MSFT.X+", with a trailing plus.
            mysymbols = mysymbols & dr("symbol") & "+"
        Next
        Return sqliteDAL.update_market_data_fromyahoo(dbname, mysymbols, bydate, enddate)
    End Function
    ''' <summary>
    ''' Replaces the Market_data rows of tickers with a fresh download. Returns False when the
    ''' download returns nothing or either database step fails.
    ''' </summary>
    Public Shared Function update_market_data_fromyahoo(ByVal dbname As String, ByVal tickers As String, Optional ByVal bydate As Boolean = False, Optional ByVal enddate As Date = #1/1/2010#) As Boolean
        Dim mycmd As DbCommand
        Dim myConnection As New SQLiteConnection()
        Dim u As New SimplyTrack.cDownloadYahooData()
        Dim ddd As DataTable = u.GetIndexData(tickers)
        If ddd Is Nothing Then Return False
        ' make_filter turns the same ticker string into the quoted list that the delete searches.
        Dim fdf As String = make_filter(tickers)
        Try
            myConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myConnection.Open()
            ' The delete commits on its own connection before the insert transaction begins, so an
            ' error during the inserts leaves these symbols without quotes. It is reached only after
            ' the download returned a table, so a failed download keeps the old quotes. Only the
            ' symbols of fdf ('IBM','^DJI') go, so index and holdings quotes stay side by side.
            Dim q As String = "Delete from [Market_data] where instr(?, '''' || [symbol] || '''') > 0"
            mycmd = myConnection.CreateCommand
            mycmd.CommandText = q
            Dim fparam As DbParameter = mycmd.CreateParameter
            ' instr looks for the symbol wrapped in single quotes. With fdf "'IBM','^DJI'" the row
            ' IBM matches, but a row IB does not, because "'IB'" is not in the text.
            fparam.Value = fdf
            mycmd.Parameters.Add(fparam)
            mycmd.ExecuteNonQuery()
            myConnection.Close()
        Catch ex As Exception
            myConnection.Close()
            MessageBox.Show("unsuccessful in deleting Index quotes from Market_data table " & ex.Message)
            Return False
        End Try
        Try
            myConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myConnection.Open()
            Dim trx As DbTransaction
            ' All inserts run inside one SQLite transaction on this connection. When any step
            ' throws, the connection is closed without Commit, so none of the new rows are kept.
            trx = myConnection.BeginTransaction()
            mycmd = myConnection.CreateCommand
            ' Placeholders are positional: the k-th parameter added below fills the k-th column
            ' listed here. The Add order must therefore stay symbol, name, Ask, Bid, Rdate, Rtime,
            ' Drange, yrange, close, volume, open, pclose, dividend, eps, pe, mcap, avg_volume.
            mycmd.CommandText = "INSERT INTO [Market_data]( [symbol],[name],[Ask]" & _
                                      " ,[Bid]" & _
                                      " ,[Rdate]" & _
                                      " ,[Rtime]" & _
                                      ",[Drange]" & _
                                    " ,[yrange]" & _
                                      ",[close]  " & _
                                      ",[volume]" & _
                                      " ,[open]  " & _
                                      ",[pclose]  " & _
                                        ",[dividend]" & _
                                        " ,[eps]  " & _
                                        ",[pe]" & _
                                        " ,[mcap]  " & _
                                        ",[avg_volume]  " & _
                                       ") VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            Dim param As DbParameter
            Dim param0 As DbParameter
            Dim param1 As DbParameter
            Dim param2 As DbParameter
            Dim param3 As DbParameter
            Dim param4 As DbParameter
            Dim param5 As DbParameter
            Dim param6 As DbParameter
            Dim param7 As DbParameter
            Dim param8 As DbParameter
            Dim param9 As DbParameter
            Dim param10 As DbParameter
            Dim param11 As DbParameter
            Dim param12 As DbParameter
            Dim param13 As DbParameter
            Dim param14 As DbParameter
            Dim param15 As DbParameter


            ' One set of parameters is made once and reused for every row; only the Values change
            ' inside the loop.
            param = mycmd.CreateParameter
            param0 = mycmd.CreateParameter
            param1 = mycmd.CreateParameter
            param2 = mycmd.CreateParameter
            param3 = mycmd.CreateParameter
            param4 = mycmd.CreateParameter
            param5 = mycmd.CreateParameter
            param6 = mycmd.CreateParameter
            param7 = mycmd.CreateParameter
            param8 = mycmd.CreateParameter
            param9 = mycmd.CreateParameter
            param10 = mycmd.CreateParameter
            param11 = mycmd.CreateParameter
            param12 = mycmd.CreateParameter
            param13 = mycmd.CreateParameter
            param14 = mycmd.CreateParameter
            param15 = mycmd.CreateParameter


            mycmd.Parameters.Add(param)
            mycmd.Parameters.Add(param0)
            mycmd.Parameters.Add(param1)
            mycmd.Parameters.Add(param2)
            mycmd.Parameters.Add(param3)
            mycmd.Parameters.Add(param4)
            mycmd.Parameters.Add(param5)
            mycmd.Parameters.Add(param6)
            mycmd.Parameters.Add(param7)
            mycmd.Parameters.Add(param8)
            mycmd.Parameters.Add(param9)
            mycmd.Parameters.Add(param10)
            mycmd.Parameters.Add(param11)
            mycmd.Parameters.Add(param12)
            mycmd.Parameters.Add(param13)
            mycmd.Parameters.Add(param14)
            mycmd.Parameters.Add(param15)

            ' Rows with fewer than four fields are skipped. In the downloaded table, column 0
            ' holds the name and column 1 the symbol, the reverse of the insert order. The
            ' remaining columns line up from Ask at column 2 to avg_volume at column 16.
            For Each dr As DataRow In ddd.Rows
                If dr.ItemArray.Length >= 4 Then
                    Dim mys As String
                    Try
                        ' Strips the ".X" option marker so the stored symbol is the plain ticker:
                        ' "MSFT.X" becomes "MSFT". The length test keeps Substring in range, and a
                        ' symbol of two characters or fewer is stored as it is.
                        If dr(1).ToString().Trim.Length > 2 Then
                            If dr(1).ToString.Trim.Substring(dr(1).ToString.Trim.Length - 2).ToUpper = ".X" Then
                                mys = dr(1).ToString.Replace(".X", "")
                            Else
                                mys = dr(1)
                            End If
                        Else

                            mys = dr(1)
                        End If
                    Catch ex As Exception
                        ' Any error in the check falls back to the raw column value and is logged
                        ' through Form1.fill_error; the load does not stop.
                        Form1.fill_error("Error in getting quotes")
                        mys = dr(1)
                    End Try

                    param.Value = mys
                    param0.Value = dr(0)
                    param1.Value = dr(2)
                    param2.Value = dr(3)
                    ' Rdate and Rtime are both converted with CDate. If either conversion fails,
                    ' both are set to Today, so the row is still inserted.
                    Try
                        param3.Value = CDate(dr(4))
                        param4.Value = CDate(dr(5))
                    Catch ex As Exception
                        param3.Value = Today
                        param4.Value = Today
                    End Try
                    param5.Value = dr(6)
                    param6.Value = dr(7)
                    ' In the as-of mode, close holds the price that get_mtm_info_from_yahoo
                    ' returns for mys on enddate, not the downloaded close. When that lookup
                    ' returns Nothing, close is stored as 0. The lookup uses the symbol with ".X"
                    ' already removed and creates a new downloader for each row. Every read method
                    ' below that uses Market_data.close then shows these as-of values.
                    If bydate = False Then
                        param7.Value = dr(8)
                    Else
                        Dim u4 As New SimplyTrack.cDownloadYahooData
                        Dim mypriceinfo As SimplyTrack.cDownloadYahooData.MTM_prices
                        mypriceinfo = u4.get_mtm_info_from_yahoo(mys, enddate)
                        If Not mypriceinfo Is Nothing Then
                            param7.Value = mypriceinfo.YTD_Price
                        Else
                            param7.Value = 0
                        End If
                    End If
                    param8.Value = dr(9)
                    param9.Value = dr(10)
                    param10.Value = dr(11)
                    param11.Value = dr(12)
                    param12.Value = dr(13)
                    param13.Value = dr(14)
                    param14.Value = dr(15)
                    param15.Value = dr(16)

                    mycmd.ExecuteNonQuery()


                End If
            Next
            ' Commit runs only after every row is in, so reaching Return True means the delete and
            ' all inserts succeeded.
            trx.Commit()
            myConnection.Close()
        Catch ex As Exception
            myConnection.Close()
            ' A failed insert is logged through fill_error, while a failed delete shows a message
            ' box.
            Form1.fill_error("update_market_data_fromyahoo " & ex.Message)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Reads four fixed index symbols from Market_data with their daily change. change is close
    ''' minus pclose rounded to 2 places, and pchange is that change as a percent of pclose: close
    ''' 105 and pclose 100 give 5 and 5.00. A close of 0 or less gives pchange 0. There is no ORDER
    ''' BY, so the row order is not fixed. Returns a table named index_data, or Nothing after
    ''' showing a message.
    ''' </summary>
    Public Shared Function get_index_data(ByVal dbname As String) As DataTable
        Dim dt As DataTable
        Try
            Dim u As String = "select name,close,round(close-pclose,2) as 'change' ,round(case when close > 0 then ((close-pclose)/pclose ) * 100 else 0 end,2) as 'pchange' from Market_data where symbol in( '^DWC','^IXIC','^GSPC','^TYX')"
            Dim myConnection As New SQLiteConnection()
            myConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myConnection.Open()
            Dim mycmd As DbCommand = myConnection.CreateCommand
            mycmd.CommandText = u
            mycmd.Connection = myConnection

            ' The SQLite provider factory supplies the adapter, and Fill runs the select on the
            ' connection already opened above.
            Dim mydbFactory As DbProviderFactory = _
                  DbProviderFactories.GetFactory("System.Data.SQLite")

            Dim newDataAdapter As DbDataAdapter = _
                     mydbFactory.CreateDataAdapter()
            newDataAdapter.SelectCommand = mycmd
            Dim newDataSet As New DataSet()
            dt = New DataTable("index_data")
            newDataAdapter.Fill(dt)
            get_index_data = dt
        Catch ex As Exception
            ' MessageBox.Show(text, caption) puts ex.Message in the title bar, not in the body.
            MessageBox.Show(" Error in reading market index table ...", ex.Message)
            get_index_data = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Runs a query supplied by the caller and returns the first column of its first row as Int64,
    ''' for count-style queries such as "select count(*) from matched". Any exception returns 0, for
    ''' example reading a row when the query returned none. So 0 can mean either a real count of
    ''' zero or an error.
    ''' </summary>
    Public Shared Function get_tab_count(ByVal dbname As String, ByVal queryString As String) As Long
        Dim myConnection As New SQLiteConnection()
        Try
            myConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myConnection.Open()
            Dim mycmd As DbCommand = myConnection.CreateCommand
            mycmd.CommandText = queryString
            mycmd.Prepare()

            Dim tot As Long
            Dim reader As DbDataReader = mycmd.ExecuteReader()
            reader.Read()
            tot = reader.GetInt64(0)
            reader.Close()
            myConnection.Close()

            get_tab_count = tot
        Catch ex As Exception
            myConnection.Close()
            get_tab_count = 0
        End Try
    End Function
    ''' <summary>
    ''' Returns Market_data.close for sym, matched after trimming and upper-casing both sides, so "
    ''' ibm " finds IBM. If several rows match, the first one read is used. When there is no row, or
    ''' on any error, it returns 0, which callers cannot tell from a real zero price.
    ''' </summary>
    Public Shared Function get_curr_price(ByVal dbname As String, ByVal sym As String) As Double
        Dim myConnection As New SQLiteConnection()
        Try
            myConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myConnection.Open()
            Dim u As String = "select close from [Market_data] where upper(trim(symbol)) =  ?"
            Dim mycmd As DbCommand = myConnection.CreateCommand
            mycmd.CommandText = u
            Dim symParam As DbParameter = mycmd.CreateParameter
            symParam.Value = sym.ToUpper.Trim
            mycmd.Parameters.Add(symParam)
            mycmd.Prepare()

            Dim tot As Double
            Dim reader As DbDataReader = mycmd.ExecuteReader()
            reader.Read()
            ' reader(0) is converted to Double. A null close throws here and so also yields 0.
            tot = reader(0)
            reader.Close()
            myConnection.Close()

            get_curr_price = tot
        Catch ex As Exception
            myConnection.Close()
            get_curr_price = 0
        End Try
    End Function
    ''' <summary>
    ''' Builds the open-positions view of one portfolio. A temp table, mytemp, first holds one row
    ''' per open lot with its current close, market value and days held. One of four selects then
    ''' reads it. The temp table exists only on this new connection, so the name does not clash with
    ''' earlier calls. Returns a table named open_data, or Nothing after showing a message.
    ''' </summary>
    Public Shared Function get_open_trades(ByVal dbname As String, ByVal port_id As Integer, ByVal detailed As Boolean, ByVal show_neg As Integer) As DataTable
        Dim dt As DataTable
        Try
            'create temp table here
            Dim u As String = "create temp table mytemp as select a.symbol as 'Symbol' , shares , case when Action = 'Open Short' then Sold_price else Purchase_price end as 'Buy price', strftime('%m/%d/%Y', case when Action = 'Open Short' then Date_Sold else Date_Aquired end ) as 'Date Aquired', case when b.close is null  then 0  else b.close end as 'Current price', case when Action = 'Open Short' then Sale_Proceeds       else Cost_Basis end  as 'Cost Basis', case when b.close is null  then 0  else b.close * ( case when is_option = 1 then shares * 100 else shares end ) end as 'Marker Value', round(julianday ( 'now')- julianday(case when Action = 'Open Short' then Date_Sold else Date_Aquired end) ) as 'days heald', Action , case when is_option = 1 then 'Option' else 'Stock' end as 'Type' from matched a  left outer join  Market_data b on upper(trim(a.symbol)) = upper(trim(b.symbol)) where   a.Action like 'Open%'  and a.port_id in ( " & port_id & " ) "
            Dim myConnection As New SQLiteConnection()
            myConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myConnection.Open()
            Dim mycmd As DbCommand = myConnection.CreateCommand
            mycmd.CommandText = u
            mycmd.ExecuteNonQuery()
            ' show_neg 0 keeps short figures positive; any other value makes Shares, Cost Basis
            ' and Market Value negative for Open Short rows. detailed False returns one row per
            ' lot. detailed True returns one row per symbol, with sums, the max date text, the
            ' highest current price and the average days held.
            If show_neg = 0 Then
                If detailed = False Then
                    ' Net G/L is market value minus cost for longs, and the reverse for shorts. A
                    ' short opened for 5000 and now worth 4500 shows 500, and 10 for Net G/L%. Buy
                    ' price is recomputed as cost per unit, with 100 units per option contract, so
                    ' a cost of 600 on 2 contracts gives 3.
                    u = "select Symbol,  shares, ([Cost Basis])/(case when Type = 'Option' then ( shares ) * 100 else ( shares ) end ) as 'Buy price' ,[Date Aquired],[Current price],[Cost Basis],[Marker Value],  ( case when Action = 'Open Short' then  ( [Marker Value] - [Cost Basis] )  * (-1) else  ( [Marker Value] - [Cost Basis] )  end ) as 'Net G/L',  (( case when Action = 'Open Short' then  ( [Marker Value] - [Cost Basis] ) * (-1)  else  ( [Marker Value] - [Cost Basis] )  end ) /  ( case when Action = 'Open Short' then  ( [Cost Basis] )   else  ( [Cost Basis] )  end )  * 100  )  as 'Net G/L%', [days heald],[Action],Type from mytemp order by 1"
                Else
                    u = "select Symbol,sum( shares ) as 'Shares' ,  sum([Cost Basis])/(case when Type = 'Option' then sum( shares ) * 100 else sum( shares ) end ) as 'Buy price',max([Date Aquired]) as 'Date Aquired', max([Current price]) as 'Current price',sum([Cost Basis]) as 'Cost Basis' ,sum([Marker Value]) as 'Marker Value',sum(case when Action = 'Open Short' then ([Marker Value]-[Cost Basis]) * (-1) else ([Marker Value]-[Cost Basis]) end ) as 'Net G/L',sum(case when Action = 'Open Short' then ([Marker Value]-[Cost Basis]) * (-1) else ([Marker Value]-[Cost Basis]) end )/sum([Cost Basis]) * 100 as 'Net G/L%', avg([days heald]) 'Days heald',max([Action]) as 'Action' , max(Type) as 'Type' from mytemp group by 1 order by 1"
                End If
            Else
                If detailed = False Then
                    ' The G/L columns read the un-negated mytemp values, so their sign follows the
                    ' profit rule and not the negated display columns.
                    u = "select Symbol, case when Action = 'Open Short' then shares * -1 else shares end as 'Shares' , ([Cost Basis])/(case when Type = 'Option' then ( shares ) * 100 else ( shares ) end ) as 'Buy price',[Date Aquired],[Current price], case when Action = 'Open Short' then [Cost Basis] * -1  else [Cost Basis] end as 'Cost Basis' ,  case when Action = 'Open Short' then [Marker Value] * -1 else [Marker Value] end as 'Marker Value' ,  ( case when Action = 'Open Short' then  ( [Marker Value] - [Cost Basis] )  * (-1) else  ( [Marker Value] - [Cost Basis] )  end ) as 'Net G/L',  (( case when Action = 'Open Short' then  ( [Marker Value] - [Cost Basis] ) * (-1)  else  ( [Marker Value] - [Cost Basis] )  end ) /  ( case when Action = 'Open Short' then  ( [Cost Basis] )   else  ( [Cost Basis] )  end )  * 100  )  as 'Net G/L%', [days heald],[Action],Type from mytemp order by 1"
                Else
                    ' The grouped Buy price divides total cost by total units, which gives the
                    ' average cost per unit across a symbol's lots.
                    u = "select Symbol,sum(case when Action = 'Open Short' then shares * -1 else shares end ) as 'Shares' ,  sum([Cost Basis])/(case when Type = 'Option' then sum( shares ) * 100 else sum( shares ) end ) as 'Buy price',max([Date Aquired]) as 'Date Aquired', max([Current price]) as 'Current price',sum(case when Action = 'Open Short' then [Cost Basis] * -1  else [Cost Basis] end) as 'Cost Basis' , sum(case when Action = 'Open Short' then [Marker Value] * -1 else [Marker Value] end ) as 'Marker Value',sum(case when Action = 'Open Short' then ([Marker Value]-[Cost Basis]) * (-1) else ([Marker Value]-[Cost Basis]) end ) as 'Net G/L',sum(case when Action = 'Open Short' then ([Marker Value]-[Cost Basis]) * (-1) else ([Marker Value]-[Cost Basis]) end )/sum([Cost Basis]) * 100 as 'Net G/L%', avg([days heald]) 'Days heald',max([Action]) as 'Action' , max(Type) as 'Type' from mytemp group by 1 order by 1"
                End If
            End If

            ' The select is executed once here and again by Fill below; only the Fill result is
            ' returned.
            mycmd = myConnection.CreateCommand
            mycmd.CommandText = u
            mycmd.ExecuteNonQuery()

            mycmd.Connection = myConnection

            Dim mydbFactory As DbProviderFactory = _
                  DbProviderFactories.GetFactory("System.Data.SQLite")

            Dim newDataAdapter As DbDataAdapter = _
                     mydbFactory.CreateDataAdapter()
            newDataAdapter.SelectCommand = mycmd
            Dim newDataSet As New DataSet()
            dt = New DataTable("open_data")
            newDataAdapter.Fill(dt)
            get_open_trades = dt
        Catch ex As Exception
            MessageBox.Show(" Error in (get_open_trades) reading current portfolio data from table ...", ex.Message)
            get_open_trades = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reports the lots of one portfolio that were held on asofdte, open or closed, priced with the
    ''' close currently stored in Market_data. That close is an as-of price only when Market_data
    ''' was last refreshed with bydate for the same date. Any Action ending in Short counts as a
    ''' short lot, which covers both open and closed shorts. Returns all_data, or Nothing after a
    ''' message.
    ''' </summary>
    Public Shared Function get_all_trades_asof_old(ByVal dbname As String, ByVal port_id As Integer, ByVal asofdte As Date) As DataTable
        Dim dt As DataTable
        Dim mydbFactory As DbProviderFactory
        Dim newDataAdapter As DbDataAdapter
        Dim mycmd As DbCommand
        Dim myConnection As SQLiteConnection
        Dim newDataSet As DataSet
        Dim u As String
        Try
            'create temp table here
            u = "create temp table mytemp as select a.symbol as 'Symbol' , shares, case when Action like '%Short' then Sold_price else Purchase_price end as 'Aquired price', strftime('%m/%d/%Y', case when Action like '%Short' then Date_Sold else Date_Aquired end ) as 'Date Aquired', case when b.close is null  then 0  else b.close end as 'Current price', case when Action like '%Short' then ( Sold_price * ( case when is_option = 1 then shares * 100 else shares end ) )      else (Purchase_price * ( case when is_option = 1 then shares * 100 else shares end )) end  as 'Cost Basis', case when b.close is null  then '0'  else b.close * ( case when is_option = 1 then shares * 100 else shares end ) end as 'Marker Value', ( case when b.close is null  then '0'  else b.close * case when is_option = 1 then shares * 100 else shares end end - case when Action like '%Short' then ( Sold_price * case when is_option = 1 then shares * 100 else shares end)      else (Purchase_price * case when is_option = 1 then shares * 100 else shares end) end ) * case when Action like '%Short' then -1 else 1 end as 'Net Gains/Losses' , ( ( case when b.close is null  then '0'  else b.close * shares end - case when Action like '%Short' then ( Sold_price * Shares )else (Purchase_price * Shares) end ) / case when Action like '%Short' then ( Sold_price * Shares ) else (Purchase_price * Shares) end  ) * 100 * case when Action like '%Short' then -1 else 1 end as 'Net Gains/Losses%' , round(julianday ( 'now')- julianday(case when Action like '%Short' then Date_Sold else Date_Aquired end) ) as 'days heald', Action ,case when is_option = 1 then 'Option' else 'Stock' end as 'Type' , case when (( Action = 'Open Long'  and Date_aquired <= '" & asofdte.ToString("yyyy-MM-dd") & "') or ( Action = 'Closed Long'  and '" & asofdte.ToString("yyyy-MM-dd") & "' between Date_aquired and Date_Sold ) or ( Action = 'Open Short'  and Date_Sold <= '" & asofdte.ToString("yyyy-MM-dd") & "') or ( Action = 'Closed Short'  and '" & asofdte.ToString("yyyy-MM-dd") & "' between Date_Sold and Date_aquired )) then 1 else 0 end as 'AS_OF_RECORD'  from matched a  left outer join  Market_data b  on upper(trim(a.symbol)) = upper(trim(b.symbol))  where   AS_OF_RECORD = 1  and a.port_id = " & port_id
            myConnection = New SQLiteConnection()
            myConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myConnection.Open()
            mycmd = myConnection.CreateCommand
            mycmd.CommandText = u
            mycmd.ExecuteNonQuery()

            u = "select Symbol,shares,[Aquired price],[Date Aquired],[Current price],[Cost Basis] as 'Cost Basis',[Marker Value] as 'Marker Value',[Net Gains/Losses] as 'Net G/L',[Net Gains/Losses%] as 'Net G/L%' ,[days heald],[Action], Type from mytemp "
            mycmd = myConnection.CreateCommand
            mycmd.CommandText = u
            mycmd.ExecuteNonQuery()

            mycmd.Connection = myConnection

            mydbFactory = DbProviderFactories.GetFactory("System.Data.SQLite")
            newDataAdapter = mydbFactory.CreateDataAdapter()
            newDataAdapter.SelectCommand = mycmd
            newDataSet = New DataSet()
            dt = New DataTable("all_data")
            newDataAdapter.Fill(dt)
            get_all_trades_asof_old = dt
        Catch ex As Exception
            MessageBox.Show(" Error in running gen_all_trades_asof  ...", ex.Message)
            get_all_trades_asof_old = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lists the full history of one portfolio. Open lots are valued at the current close from a
    ''' temp table built as in get_open_trades, and closed lots carry their recorded results. For
    ''' closed lots, Current price shows Purchase_Price, Marker Value shows Sale_Proceeds, and Net
    ''' G/L is the stored Gain_or_Loss. Their days heald is the unrounded day count from acquisition
    ''' to sale.
    ''' </summary>
    Public Shared Function get_all_trades_old(ByVal dbname As String, ByVal port_id As Integer) As DataTable
        Dim dt As DataTable
        Try
            'create temp table here
            Dim u As String = "create temp table mytemp as select a.symbol as 'Symbol' , shares, case when Action = 'Open Short' then Sold_price else Purchase_price end as 'Aquired price', strftime('%m/%d/%Y', case when Action = 'Open Short' then Date_Sold else Date_Aquired end ) as 'Date Aquired', case when b.close is null  then 0  else b.close end as 'Current price', case when Action = 'Open Short' then ( Sold_price * ( case when is_option = 1 then shares * 100 else shares end ) )      else (Purchase_price * ( case when is_option = 1 then shares * 100 else shares end )) end  as 'Cost Basis', case when b.close is null  then '0'  else b.close * ( case when is_option = 1 then shares * 100 else shares end ) end as 'Marker Value',  ( case when b.close is null  then '0'  else b.close * ( case when is_option = 1 then shares * 100 else shares end ) end - case when Action = 'Open Short' then ( Sold_price * ( case when is_option = 1 then shares * 100 else shares end ) ) else (Purchase_price * ( case when is_option = 1 then shares * 100 else shares end )) end ) * case when Action = 'Open Short' then -1 else 1 end as 'Net Gains/Losses' , ( ( case when b.close is null  then '0'  else b.close * shares end - case when Action = 'Open Short' then ( Sold_price * Shares )else (Purchase_price * Shares) end ) / case when Action = 'Open Short' then ( Sold_price * Shares ) else (Purchase_price * Shares) end  ) * 100 * case when Action = 'Open Short' then -1 else 1 end as 'Net Gains/Losses%' , round(julianday ( 'now')- julianday(case when Action = 'Open Short' then Date_Sold else Date_Aquired end) ) as 'days heald', Action ,case when is_option = 1 then 'Option' else 'Stock' end as 'Type'from matched a  left outer join  Market_data b on upper(trim(a.symbol)) = upper(trim(b.symbol)) where   a.Action like 'Open%'  and a.port_id = " & port_id
            Dim myConnection As New SQLiteConnection()
            myConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myConnection.Open()
            Dim mycmd As DbCommand = myConnection.CreateCommand
            mycmd.CommandText = u
            mycmd.ExecuteNonQuery()

            ' UNION, not UNION ALL, drops rows that are identical in every column, so two
            ' identical closed lots come back as one. Net G/L% for closed lots is Gain_or_Loss
            ' over Cost_basis, so 150 on 1000 gives 15.
            u = "select Symbol,shares,[Aquired price],[Date Aquired],[Current price],[Cost Basis] as 'Cost Basis',[Marker Value] as 'Marker Value',[Net Gains/Losses] as 'Net G/L',[Net Gains/Losses%] as 'Net G/L%' ,[days heald],[Action], Type from mytemp union select Symbol,shares,[Purchase_price] as 'Aquired price',strftime('%m/%d/%Y',Date_Aquired ) as 'Date Aquired', Purchase_Price as 'Current price',Cost_basis as 'Cost Basis',Sale_Proceeds as 'Marker Value',Gain_or_Loss as 'Net Gains/Losses',(Gain_or_Loss/Cost_basis ) * 100 as 'Net Gains/Losses%',(julianday(Date_Sold) - julianday(Date_Aquired)) as 'days heald',[Action],case when is_option = 1 then 'Option' else 'Stock' end as 'Type' from matched where   Action like 'Closed%'  and port_id = " & port_id
            mycmd = myConnection.CreateCommand
            mycmd.CommandText = u
            mycmd.ExecuteNonQuery()

            mycmd.Connection = myConnection

            Dim mydbFactory As DbProviderFactory = _
                  DbProviderFactories.GetFactory("System.Data.SQLite")

            Dim newDataAdapter As DbDataAdapter = _
                     mydbFactory.CreateDataAdapter()
            newDataAdapter.SelectCommand = mycmd
            Dim newDataSet As New DataSet()
            dt = New DataTable("all_data")
            newDataAdapter.Fill(dt)
            get_all_trades_old = dt
        Catch ex As Exception
            MessageBox.Show(" Error in reading current portfolio data from table ...", ex.Message)
            get_all_trades_old = Nothing
        End Try
    End Function
End Class
