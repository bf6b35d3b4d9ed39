' Report and maintenance queries for a SQLite trade database, written as shared functions of the
' partial sqliteDAL class. Each database method opens its own connection from the given file path
' with pooling off, runs its statements, and closes the connection before returning. The position
' and gain reports first build a temp table (mytemp, mytemp1, or a caller-supplied mytmp) and then
' select from it, so the create statement and the select must run on the same open connection.
' Readers return a DataTable, or Nothing on error; writers return True or False. Rows in the
' matched table are told apart by their Action text: 'Open Long', 'Closed Long', 'Open Short' or
' 'Closed Short'.
Imports System.Data.Common


Partial Public Class sqliteDAL


    ''' <summary>
    ''' Returns one table, "all_data", for portfolio port_id as it stood on asofdte. It holds the
    ''' positions held on that date, valued at current Market_data prices, together with the trades
    ''' already closed before that date, valued at their realized figures. Three statements share
    ''' one connection: create mytemp, create mytemp1, then select the union of both. On any error
    ''' it shows a message box and returns Nothing, so callers must check for Nothing before binding
    ''' the result.
    ''' </summary>
    Public Shared Function get_all_trades_asof(ByVal dbname As String, ByVal port_id As Integer, _
                                               ByVal asofdte As Date) As DataTable

        Dim dAdap As System.Data.Common.DbDataAdapter
        Dim dcmd As System.Data.Common.DbCommand
        ' Declared outside the Try so that the Catch block can close a connection that was opened
        ' before the failure.
        Dim dCon As SQLite.SQLiteConnection
        Dim dset As DataSet
        Dim dtable As DataTable
        Dim dfact As System.Data.Common.DbProviderFactory
        Dim mdb_q As String
        Try
            ' A row counts as held on asofdte when one of these is true: an open long was acquired
            ' on or before that date, a closed long's acquired-to-sold span includes it, an open
            ' short was sold on or before it, or a closed short's sold-to-acquired span includes
            ' it. The dates are compared as text against 'yyyy-MM-dd', so stored dates must use
            ' that format to sort correctly. For shorts, open or covered after asofdte, the sale
            ' side (Sold_price, Date_Sold, Sale_Proceeds) is treated as the entry. Market value is
            ' close × shares, times 100 for options, so 2 contracts at 1.50 give 300. A symbol with
            ' no Market_data row gets price 0 and value 0. Closed longs held on the date are shown
            ' as Open Long.
            mdb_q = "create temp table mytemp" & _
                      " as select a.symbol as 'Symbol' , shares" & _
                      " , case when Action like '%Short' then Sold_price" & _
                      " else Purchase_price end as 'Buy price'" & _
                      ", strftime('%m/%d/%Y', case when Action like '%Short' then Date_Sold else Date_Aquired end ) as 'Date Aquired'" & _
                      ", case when b.close is null " & _
                      " then 0 " & _
                      " else b.close end as 'Current price'" & _
                      ", case when Action like '%Short' then Sale_Proceeds " & _
                      "      else Cost_Basis end  as 'Cost Basis'" & _
                      ", case when b.close is null " & _
                      " then 0 " & _
                      " else b.close * ( case when is_option = 1 then shares * 100 " & _
                      "else shares end ) end as 'Marker Value'" & _
                      ", round(julianday ( 'now')- julianday(case when Action like '%Short' then Date_Sold else Date_Aquired end) ) as 'days heald'" & _
                      ", case when (Action = 'Closed Long' or Action = 'Open Long' ) then 'Open Long' else 'Open Short' end as 'Action'" & _
                      ", case when is_option = 1 then 'Option' else 'Stock' end as 'Type' " & _
                      ", strftime('%m/%d/%Y', case when Action like '%Short' then Date_Aquired  else Date_Sold end ) as 'Date Sold'" & _
                      ", case when (( Action = 'Open Long'  and Date_aquired <= '" & asofdte.ToString("yyyy-MM-dd") & "'" & _
                      ") or ( Action = 'Closed Long' " & _
                      " and '" & asofdte.ToString("yyyy-MM-dd") & "'" & _
                      " between Date_aquired and Date_Sold ) or ( Action = 'Open Short' " & _
                      " and Date_Sold <= '" & asofdte.ToString("yyyy-MM-dd") & "'" & _
                      ") or ( Action = 'Closed Short' " & _
                      " and '" & asofdte.ToString("yyyy-MM-dd") & "'" & _
                      " between Date_Sold and Date_aquired )) then 1 else 0 end as 'AS_OF_RECORD' from matched a " & _
                      " left outer join  Market_data b on upper(trim(a.symbol)) = upper(trim(b.symbol))" & _
                      " where  AS_OF_RECORD = 1  and a.port_id in ( " & port_id & " ) "

            ' Pooling is off, so closing this connection ends the SQLite session, and the temp
            ' tables mytemp and mytemp1 disappear with it. A new call therefore starts with a
            ' fresh connection and can create the same temp table names again without a clash.
            dCon = New SQLite.SQLiteConnection
            dCon.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            dCon.Open()


            dcmd = dCon.CreateCommand()
            dcmd.CommandText = mdb_q
            ' Creates mytemp and returns no rows. The later union reads this table by name, so
            ' this step must run first on this connection.
            dcmd.ExecuteNonQuery()

            '' now handle   the  non reinvested  long positions as of 
            '' following the same logic as in transaction load module
            mdb_q = "create temp table mytemp1 as " & _
            "select Symbol,shares,[Purchase_price],Date_Aquired," & _
             " Purchase_Price ,Cost_basis ,Sale_Proceeds ,Gain_or_Loss,[Action]," & _
             " is_option  ,Date_Sold,case when (( Action = 'Closed Long' " & _
             " and '" & asofdte.ToString("yyyy-MM-dd") & "'" & _
             " > Date_Sold" & _
             " ) or ( Action = 'Closed Short' " & _
             " and '" & asofdte.ToString("yyyy-MM-dd") & "'" & _
             " > Date_aquired )) then 1 else 0 end as 'PREV_RECORD' " & _
             " from matched  where   Action like 'Closed%' and PREV_RECORD =1  " & _
             " and port_id = " & port_id

            ' mytemp1 keeps only closed trades whose exit came strictly before asofdte: Date_Sold
            ' for longs, Date_aquired for shorts. A trade that closes on asofdte itself passes the
            ' inclusive between test in mytemp and fails the strict > test here, so it is reported
            ' once, as held, and not twice.
            dcmd = dCon.CreateCommand()
            dcmd.CommandText = mdb_q
            dcmd.ExecuteNonQuery()

            ''  Then pick matched trade with above conditions 
            ''  and Union with the Mytemp table data set 
            mdb_q = "select Symbol,  shares, ([Cost Basis])/(case when Type = 'Option' then ( shares ) * 100 else ( shares ) end ) as 'Buy price' " & _
                    ",[Date Aquired] as 'Date Aquired',[Current price] as 'Current price',[Cost Basis] as 'Cost Basis'" & _
                    ",[Marker Value] as 'Marker Value', " & _
                    " ( case when Action = 'Open Short' then " & _
                    " ( [Marker Value] - [Cost Basis] )  * (-1)" & _
                    " else " & _
                    " ( [Marker Value] - [Cost Basis] )  end ) as 'Net G/L', " & _
                    " (( case when Action = 'Open Short' then " & _
                    " ( [Marker Value] - [Cost Basis] ) * (-1) " & _
                    " else " & _
                    " ( [Marker Value] - [Cost Basis] ) " & _
                    " end ) / " & _
                    " ( case when Action = 'Open Short' then " & _
                    " ( [Cost Basis] )  " & _
                    " else " & _
                    " ( [Cost Basis] ) " & _
                    " end ) " & _
                    " * 100  )  as 'Net G/L%', " & _
                    " [days heald],[Action],Type,[Date Sold] as 'Date Sold' from mytemp union " & _
                    " select Symbol,shares,[Purchase_price] as 'Aquired price'," & _
                    "strftime('%m/%d/%Y',case when Action = 'Open Short' then Date_Sold else Date_Aquired end ) as 'Date Aquired', Purchase_Price as 'Current price'," & _
 "Cost_basis as 'Cost Basis',Sale_Proceeds as 'Marker Value',Gain_or_Loss as 'Net G/L', (Gain_or_Loss/Cost_basis ) * 100 as 'Net G/L%',(julianday(Date_Sold) - julianday(Date_Aquired)) as 'days heald',[Action],case when is_option = 1 then 'Option' else 'Stock' end as 'Type'," & _
"strftime('%m/%d/%Y',case when Action = 'Open Short' then Date_Aquired else Date_Sold end ) as 'Date Sold' " & _
                    " from mytemp1 "

            ' First half of the union: Buy price is recomputed as Cost Basis per share, or per
            ' contract for options. For example, 2 option contracts with a basis of 300 give
            ' 300/(2×100) = 1.50. Net G/L is market value minus basis, negated for 'Open Short'. A
            ' long with basis 1000 and value 1200 gives +200 and 20%; a short with proceeds 1000
            ' and value 1200 gives −200 and −20%. mytemp already turned closed shorts held on the
            ' date into 'Open Short', so they get the same sign flip. A zero basis makes the
            ' percentage NULL in SQLite.
            dcmd = dCon.CreateCommand()
            dcmd.CommandText = mdb_q
            ' Second half of the union, from mytemp1: it reports realized figures. Purchase_Price
            ' fills Current price, Sale_Proceeds fills Marker Value, and the stored Gain_or_Loss
            ' is used as is. Columns are matched to the first select by position, and UNION drops
            ' rows that are identical in every column.
            dcmd.ExecuteNonQuery()

            dcmd.Connection = dCon
            ' Looks up the registered System.Data.SQLite provider so it can build a generic data
            ' adapter. If the provider is not registered, this throws, and the Catch returns
            ' Nothing.
            dfact = System.Data.Common.DbProviderFactories.GetFactory("System.Data.SQLite")
            dAdap = dfact.CreateDataAdapter()
            dAdap.SelectCommand = dcmd
            dset = New DataSet()
            dtable = New DataTable("all_data")
            ' Fill runs the command's select through the adapter and loads the resulting rows and
            ' column names into dtable.
            dAdap.Fill(dtable)
            dCon.Close()
            get_all_trades_asof = dtable

        Catch ex As Exception
            ' Closes the connection only if it was created. The temp tables are dropped with it.
            If dCon IsNot Nothing Then dCon.Close()
            MessageBox.Show(" Error in (get_open_trades) reading current portfolio data from table ...", ex.Message)
            get_all_trades_asof = Nothing
        End Try


    End Function

    ''' <summary>
    ''' Returns "all_data" for port_id with every open position, valued at current Market_data
    ''' close, and every closed trade, with no date cutoff. Unlike the as-of version, it matches
    ''' shorts only by the exact text 'Open Short' and keeps Action as stored. Closed rows come
    ''' straight from matched rather than through a second temp table. On error it shows a message
    ''' and returns Nothing.
    ''' </summary>
    Public Shared Function get_all_trades(ByVal dbname As String, ByVal port_id As Integer) As DataTable

        Try

            Dim dAdap As System.Data.Common.DbDataAdapter
            Dim dcmd As System.Data.Common.DbCommand
            Dim dCon As SQLite.SQLiteConnection
            Dim dset As DataSet
            Dim dtable As DataTable
            Dim dfact As System.Data.Common.DbProviderFactory

            ''  for open trades 
            Dim mdb_q As String
            ' mytemp holds only rows whose Action starts with 'Open'. For an open short, the sale
            ' side is the entry: Sold_price, Date_Sold and Sale_Proceeds. A symbol with no
            ' Market_data row, matched after trimming and upper-casing both sides, gets price 0
            ' and value 0.
            mdb_q = "create temp table mytemp" & _
                 " as select a.symbol as 'Symbol' , shares" & _
                 " , case when Action = 'Open Short' then Sold_price" & _
                 " else Purchase_price end as 'Buy price'" & _
                 ", strftime('%m/%d/%Y', case when Action = 'Open Short' then Date_Sold else Date_Aquired end ) as 'Date Aquired'" & _
                 ", case when b.close is null " & _
                 " then 0 " & _
                 " else b.close end as 'Current price'" & _
                 ", case when Action = 'Open Short' then Sale_Proceeds " & _
                 "      else Cost_Basis end  as 'Cost Basis'" & _
                 ", case when b.close is null " & _
                 " then 0 " & _
                 " else b.close * ( case when is_option = 1 then shares * 100 " & _
                 "else shares end ) end as 'Marker Value'" & _
                 ", round(julianday ( 'now')- julianday(case when Action = 'Open Short' then Date_Sold else Date_Aquired end) ) as 'days heald'" & _
                 ", Action , " & _
                 "case when is_option = 1 then 'Option' else 'Stock' end as 'Type' " & _
                 "from matched a " & _
                 " left outer join  Market_data b on upper(trim(a.symbol)) = upper(trim(b.symbol))" & _
                 " where   a.Action like 'Open%' " & _
                 " and a.port_id in ( " & port_id & " ) "

            dCon = New SQLite.SQLiteConnection
            dCon.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            dCon.Open()


            dcmd = dCon.CreateCommand()
            dcmd.CommandText = mdb_q
            ' Creates mytemp. The union below reads from it on this same connection.
            dcmd.ExecuteNonQuery()

            ' Open rows take the same Buy price and Net G/L arithmetic as the as-of report, with
            ' the sign negated for 'Open Short'. Closed rows take realized values: Sale_Proceeds
            ' as Marker Value and the stored Gain_or_Loss. Their days heald is the raw julianday
            ' difference between Date_Sold and Date_Aquired, so it is not rounded. Closed rows
            ' show Date_Aquired unchanged, even for shorts.
            mdb_q = "select Symbol,  shares, ([Cost Basis])/(case when Type = 'Option' then ( shares ) * 100 else ( shares ) end ) as 'Buy price' " & _
                    ",[Date Aquired],[Current price],[Cost Basis] as 'Cost Basis'" & _
                    ",[Marker Value] as 'Marker Value', " & _
                    " ( case when Action = 'Open Short' then " & _
                    " ( [Marker Value] - [Cost Basis] )  * (-1)" & _
                    " else " & _
                    " ( [Marker Value] - [Cost Basis] )  end ) as 'Net G/L', " & _
                    " (( case when Action = 'Open Short' then " & _
                    " ( [Marker Value] - [Cost Basis] ) * (-1) " & _
                    " else " & _
                    " ( [Marker Value] - [Cost Basis] ) " & _
                    " end ) / " & _
                    " ( case when Action = 'Open Short' then " & _
                    " ( [Cost Basis] )  " & _
                    " else " & _
                    " ( [Cost Basis] ) " & _
                    " end ) " & _
                    " * 100  )  as 'Net G/L%', " & _
                    " [days heald],[Action],Type from mytemp union " & _
                    " select Symbol,shares,[Purchase_price] as 'Aquired price'," & _
                    "strftime('%m/%d/%Y',Date_Aquired ) as 'Date Aquired', Purchase_Price as 'Current price',Cost_basis as 'Cost Basis',Sale_Proceeds as 'Marker Value',Gain_or_Loss as 'Net G/L',(Gain_or_Loss/Cost_basis ) * 100 as 'Net G/L%',(julianday(Date_Sold) - julianday(Date_Aquired)) as 'days heald',[Action],case when is_option = 1 then 'Option' else 'Stock' end as 'Type'" & _
                    " from matched " & _
                    " where   Action like 'Closed%' " & _
                    " and port_id = " & port_id

            dcmd = dCon.CreateCommand()
            dcmd.CommandText = mdb_q
            dcmd.ExecuteNonQuery()

            dcmd.Connection = dCon
            dfact = System.Data.Common.DbProviderFactories.GetFactory("System.Data.SQLite")
            dAdap = dfact.CreateDataAdapter()
            dAdap.SelectCommand = dcmd
            dset = New DataSet()
            dtable = New DataTable("all_data")
            ' Loads the union into dtable through the provider adapter, with column names taken
            ' from the first select.
            dAdap.Fill(dtable)
            dCon.Close()
            get_all_trades = dtable

        Catch ex As Exception

            MessageBox.Show(" Error in (get_open_trades) reading current portfolio data from table ...", ex.Message)
            get_all_trades = Nothing

        End Try


    End Function

    ''' <summary>
    ''' Turns a '+'-separated symbol string into a quoted, comma-separated list ready for a SQL IN
    ''' clause. Example: " AAPL+%5EGSPC+FX.X " is trimmed, then %5E becomes ^, giving
    ''' AAPL+^GSPC+FX.X. Each + becomes ',', and the whole is wrapped in quotes:
    ''' 'AAPL','^GSPC','FX.X'. Removing .X then gives 'AAPL','^GSPC','FX'. An empty string gives ''.
    ''' A Nothing filter throws in Trim and is returned unchanged by the Catch.
    ''' </summary>
    Public Shared Function make_filter(ByVal filter As String) As String

        Dim newfilter As String

        Try

            ''  clean filter text   
            newfilter = "'" & filter.Trim().Replace("%5E", "^").Replace("+", "','") & "'"

            ''  you need to remove any funds with X 
            newfilter = newfilter.Replace(".X", "")


            Return newfilter
        Catch ex As Exception

            Return filter

        End Try


    End Function


    ''' <summary>
    ''' Runs one caller-supplied non-query statement in autocommit mode on a fresh connection. It
    ''' returns True on success, or shows the error and returns False.
    ''' </summary>
    Public Shared Function rundml(ByVal dbname As String, ByVal queryString As String) As Boolean

        Dim sconn As New SQLite.SQLiteConnection
        Dim scmd As DbCommand

        Try

            sconn.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sconn.Open()

            scmd = sconn.CreateCommand()
            scmd.CommandText = queryString
            scmd.ExecuteNonQuery()
            sconn.Close()
        Catch ex As Exception

            sconn.Close()
            MessageBox.Show("unsuccessful in performing db operation" & ex.Message)

            Return False

        End Try
        Return True

    End Function


    ''' <summary>
    ''' Inserts one Wash_out row from the given washout inside a transaction and returns True once
    ''' the insert is committed. A Nothing argument returns False before any connection is opened.
    ''' The connection is opened outside the Try, so a failure to open propagates to the caller
    ''' instead of returning False.
    ''' </summary>
    Public Shared Function inswash(ByVal dbname As String, ByVal washout As ST2008_1.wash_out) As Boolean


        Dim sconn As New SQLite.SQLiteConnection
        Dim scmd As DbCommand
        Dim stransaction As DbTransaction

        Dim pwash_sid As DbParameter
        Dim pwash_symbol As DbParameter
        Dim pwash_adj_nshares As DbParameter
        Dim pwash_adj_date As DbParameter

        Dim pwash_adj_sid As DbParameter
        Dim pwash_adj_amount As DbParameter
        Dim psport_id As DbParameter
        Dim pdport_id As DbParameter
        Dim pwash_tax_yr As DbParameter

        Dim sql_str As String

        If washout Is Nothing Then
            Return False
        End If

        sconn.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
        sconn.Open()

        stransaction = sconn.BeginTransaction()
        scmd = sconn.CreateCommand()

        ' The ? placeholders are positional. The order of the Parameters.Add calls below must
        ' match the column list exactly: sid, symbol, nshares, date, adj_sid, amount, sport_id,
        ' dport_id, tax year.
        sql_str = "INSERT INTO [Wash_out](" & _
            " [wash_sid],[Symbol],[wash_adj_nshares] ,[wash_adj_date] ,[wash_adj_sid] ,[wash_adj_amount] ,[sport_id],[dport_id] ,[wash_tax_year] ) " & _
       "VALUES(?,?,?,?,?,?,?,?,?)"
        scmd.CommandText = sql_str
        pwash_sid = scmd.CreateParameter()
        pwash_symbol = scmd.CreateParameter()
        pwash_adj_nshares = scmd.CreateParameter()
        pwash_adj_date = scmd.CreateParameter()

        pwash_adj_sid = scmd.CreateParameter()
        pwash_adj_amount = scmd.CreateParameter()
        psport_id = scmd.CreateParameter()
        pdport_id = scmd.CreateParameter()
        pwash_tax_yr = scmd.CreateParameter()

        scmd.Parameters.Add(pwash_sid)
        scmd.Parameters.Add(pwash_symbol)
        scmd.Parameters.Add(pwash_adj_nshares)
        scmd.Parameters.Add(pwash_adj_date)
        scmd.Parameters.Add(pwash_adj_sid)
        scmd.Parameters.Add(pwash_adj_amount)
        scmd.Parameters.Add(psport_id)
        scmd.Parameters.Add(pdport_id)
        scmd.Parameters.Add(pwash_tax_yr)


        Try

            pwash_sid.Value = washout.wash_sid
            pwash_symbol.Value = washout.wash_symbol
            pwash_adj_nshares.Value = washout.wash_adj_nshares
            pwash_adj_date.Value = washout.wash_adj_date
            pwash_adj_sid.Value = washout.wash_adj_sid
            pwash_adj_amount.Value = washout.wash_adj_amount
            psport_id.Value = washout.sport_id
            pdport_id.Value = washout.dport_id
            pwash_tax_yr.Value = washout.wash_tax_year

            ' Inserts the row; Commit makes it permanent. If the insert throws, the Catch closes
            ' the connection without committing, so no row is kept, and returns False without a
            ' message.
            scmd.ExecuteNonQuery()
            stransaction.Commit()
            sconn.Close()


        Catch ex As Exception

            sconn.Close()
            Return False
        End Try

        Return True

    End Function


    ''' <summary>
    ''' Builds a tax-style gain report. The caller's queryString runs first and must create a table
    ''' named mytmp, because the fixed select reads from mytmp on this same connection. It returns
    ''' "all_data_1099", or Nothing after a message on error.
    ''' </summary>
    Public Shared Function gl_no_wash_1099(ByVal dbname As String, ByVal queryString As String) As DataTable

        Dim dCon As SQLite.SQLiteConnection
        Try

            Dim dAdap As System.Data.Common.DbDataAdapter
            Dim dcmd As System.Data.Common.DbCommand
            Dim dset As DataSet
            Dim dtable As DataTable
            Dim dfact As System.Data.Common.DbProviderFactory

            dCon = New SQLite.SQLiteConnection
            dCon.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            dCon.Open()
            '' first create temp summary table 
            dcmd = dCon.CreateCommand()
            dcmd.CommandText = queryString
            dcmd.ExecuteNonQuery()


            ' A gain counts as short term when days_held is 365 or less, or when the trade is a
            ' Closed Short; otherwise it is long term. For example, a Closed Long held 400 days
            ' with a gain of 50 gives Gain_or_Loss 0 and LT_Gain_or_Loss 50, while a Closed Short
            ' held 400 days gives 50 and 0. Wash_year takes the year of date_aquired for closed
            ' shorts, which is the cover date, and of date_sold otherwise. wash_sym builds a text
            ' label such as shares plus ' sh. (S) of ' plus symbol. Options are labelled 'contr.'
            ' and rounded to 4 decimals.
            queryString = "select symbol,shares,date_aquired,date_sold,sale_proceeds,cost_basis," & _
                    "case when days_held <= 365 or Action = 'Closed Short' then Gain_or_Loss else 0.0 end as 'Gain_or_Loss', " & _
                    " Port_name, days_held, case when days_held <= 365 or Action = 'Closed Short' then 0.0 else Gain_or_Loss end as 'LT_Gain_or_Loss' ," & _
                    " case when Action = 'Closed Short' then strftime('%Y',date_aquired) " & _
                    " else strftime('%Y',date_sold) " & _
                    " end as 'Wash_year' , " & _
                    " Action,is_option, " & _
                    " case when ( Action = 'Closed Short' and is_option = 0 )  then shares  || ' sh. (S) of ' || symbol " & _
                    " when ( Action = 'Closed Long' and is_option = 1 ) then round(shares,4)  || ' contr. (L) of ' || symbol" & _
                    " when ( Action = 'Closed Short' and is_option = 1 ) then round(shares,4)  || ' contr. (S) of ' || symbol " & _
                    " else round(shares,4)  || ' sh. (L) of ' || symbol end  as 'wash_sym' " & _
                    "  from (mytmp) "


            dcmd = dCon.CreateCommand()
            dcmd.CommandText = queryString
            dcmd.ExecuteNonQuery()

            dcmd.Connection = dCon
            dfact = System.Data.Common.DbProviderFactories.GetFactory("System.Data.SQLite")
            dAdap = dfact.CreateDataAdapter()
            dAdap.SelectCommand = dcmd
            dset = New DataSet()
            dtable = New DataTable("all_data_1099")
            ' Fills the table from the select that runs against mytmp.
            dAdap.Fill(dtable)
            dCon.Close()
            gl_no_wash_1099 = dtable

        Catch ex As Exception
            ' dCon is declared before the Try, so it can be closed here if it was created.
            If dCon IsNot Nothing Then dCon.Close()
            MessageBox.Show(" Error in reading current portfolio data from table ...", ex.Message)
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Same two-step pattern as gl_no_wash_1099: the caller's queryString must create mytmp, and
    ''' the fixed select then reads it. bymonth = 0.0 returns one row per trade. Any other value
    ''' returns closed trades summed per symbol and Wash_year. On error it shows a message and
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function gl_no_wash(ByVal dbname As String, ByVal queryString As String, ByVal bymonth As Double) As DataTable


        Try

            Dim dAdap As System.Data.Common.DbDataAdapter
            Dim dcmd As System.Data.Common.DbCommand
            Dim dCon As SQLite.SQLiteConnection
            Dim dset As DataSet
            Dim dtable As DataTable
            Dim dfact As System.Data.Common.DbProviderFactory

            dCon = New SQLite.SQLiteConnection
            dCon.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            dCon.Open()
            '' first create temp summary table 
            dcmd = dCon.CreateCommand()
            dcmd.CommandText = queryString
            dcmd.ExecuteNonQuery()


            ' Detail view. For an 'Open Short', cost_basis is replaced by sale_proceeds, because
            ' the sale is the entry side. The short-term and long-term split and Wash_year follow
            ' the same rules as in gl_no_wash_1099. Labels use like '%Short', so open shorts get
            ' the (S) tag too.
            If bymonth = 0.0 Then
                queryString = "select symbol,shares,date_aquired,date_sold,sale_proceeds, " & _
                              "case when  ( Action = 'Open Short' )" & _
                              " then sale_proceeds " & _
                              " else cost_basis end as 'cost_basis'  ,case when days_held <= 365 or Action = 'Closed Short' then Gain_or_Loss else 0.0 end as 'Gain_or_Loss', " & _
                    " Port_name, days_held, case when days_held <= 365 or Action = 'Closed Short' then 0.0 else Gain_or_Loss end as 'LT_Gain_or_Loss' ," & _
                    " case when  ( Action = 'Closed Short' )" & _
                    " then strftime('%Y',date_aquired) " & _
                    " else strftime('%Y',date_sold) " & _
                    " end as 'Wash_year' , Action,is_expired, " & _
                    " case when ( Action like '%Short' and is_option = 0 )  then shares  || ' sh. (S) of ' || symbol " & _
                    " when ( Action = 'Closed Long' and is_option = 1 ) then round(shares,4)  || ' contr. (L) of ' || symbol" & _
                    " when ( Action like '%Short' and is_option = 1 ) then round(shares,4)  || ' contr. (S) of ' || symbol " & _
                    " else round(shares,4)  || ' sh. (L) of ' || symbol end  as 'wash_sym' , is_option " & _
                    " from (mytmp) "

            Else

                ' Grouped view, over closed rows only. Amounts are summed, and dates, port name,
                ' days and Action take their max; max is a text maximum, so a group holding both
                ' Closed Long and Closed Short reports 'Closed Short'. Columns without an alias,
                ' such as sum(shares), are named after their expression text in the DataTable, so
                ' callers must refer to them by those names.
                queryString = "select symbol,sum(shares),max(date_aquired),max(date_sold),sum(sale_proceeds),sum(cost_basis)," & _
                        "sum(case when days_held <= 365 or Action = 'Closed Short' then Gain_or_Loss else 0.0 end) as 'Gain_or_Loss', " & _
                        " max(Port_name), max(days_held), sum(case when days_held <= 365 or Action = 'Closed Short' then 0.0 else Gain_or_Loss end) as 'LT_Gain_or_Loss' ," & _
                        " case when Action = 'Closed Short' then strftime('%Y',date_aquired) " & _
                        " else strftime('%Y',date_sold) " & _
                        " end  as 'Wash_year' , max(Action) ,max(is_expired)  " & _
                        " from (mytmp) where action like 'Closed%' group by symbol,Wash_year order by 1 "

            End If


            dcmd = dCon.CreateCommand()
            dcmd.CommandText = queryString
            dcmd.ExecuteNonQuery()

            dcmd.Connection = dCon
            dfact = System.Data.Common.DbProviderFactories.GetFactory("System.Data.SQLite")
            dAdap = dfact.CreateDataAdapter()
            dAdap.SelectCommand = dcmd
            dset = New DataSet()
            dtable = New DataTable("all_data")
            ' Loads the chosen select, detail or grouped, into "all_data".
            dAdap.Fill(dtable)
            dCon.Close()
            gl_no_wash = dtable

        Catch ex As Exception
            MessageBox.Show(" Error in reading current portfolio data from table ...", ex.Message)
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Returns the matched trades for port_id whose Is_Option equals is_opt, with columns renamed
    ''' for display, for example [Cost Basis]. The table is named "options_match" when is_opt is 1
    ''' and "trans_match" for any other value. On error it shows a message and falls through to
    ''' return Nothing.
    ''' </summary>
    Public Shared Function GetMatchedTransaction(ByVal port_id As Integer, ByVal dbname As String, ByVal is_opt As Integer) As DataTable

        Dim da As System.Data.Common.DbDataAdapter
        Dim dcmd As System.Data.Common.DbCommand
        Dim dCon As SQLite.SQLiteConnection
        Dim dfact As System.Data.Common.DbProviderFactory
        Dim dset As DataSet
        Dim dtable, dtableopt As DataTable

        Dim mdb_query As String

        Try

            dCon = New SQLite.SQLiteConnection
            dCon.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            dCon.Open()


            mdb_query = "SELECT * FROM [Stock_Trans]  WHERE [port_id] = @port_id "
            ' This final assignment is the query that actually runs. It filters matched by
            ' Is_Option and port_id.
            mdb_query = "select Seq_Num,Symbol,Shares,Cost_Basis  as [Cost Basis],Sale_Proceeds as [Sale Proceeds], " & _
                        " Date_Aquired as [Date Aquired],Date_Sold as [Date Sold],Gain_or_Loss as [Gain or Loss],Action,Type, " & _
                        " Purchase_Price as [Purchase Price],Sold_Price as [Sold Price],Bbroker_Cost as [Bbroker Cost], " & _
                        " Sbroker_Cost as [Sbroker Cost], Buy_Lot as [Buy Lot],Sell_Lot as [Sell Lot],Is_Option," & _
                        "option_type,dtexpire,strike,Fee,is_expired  from Matched " & _
                        " where(Is_Option = " & is_opt & _
                        "  And port_id = " & port_id & ")"

            dcmd = dCon.CreateCommand()
            dcmd.CommandText = mdb_query
            dcmd.Connection = dCon

            dfact = System.Data.Common.DbProviderFactories.GetFactory("System.Data.SQLite")
            da = dfact.CreateDataAdapter()
            da.SelectCommand = dcmd
            dset = New DataSet()

            ' Both branches fill the same query; only the DataTable name differs.
            If is_opt = 1 Then

                dtableopt = New DataTable("options_match")
                da.Fill(dtableopt)
                dCon.Close()
                Return dtableopt
            Else

                dtable = New DataTable("trans_match")
                da.Fill(dtable)
                dCon.Close()
                Return dtable

            End If


        Catch ex As Exception

            MessageBox.Show("Error in reading matched trades, click on transaction tab and save the trades and rerun the matched trades" & ex.Message)

        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Replaces all split_info rows for port_id with the entries in splits. It works in two phases,
    ''' each on its own connection use: first a delete in autocommit mode, then all the inserts in
    ''' one transaction. The delete is already committed before the inserts begin, so if an insert
    ''' fails, the transaction is not committed and the portfolio is left with no split rows. It
    ''' returns False after a message on either failure. An empty list clears the rows and returns
    ''' True.
    ''' </summary>
    Public Shared Function save_split_info(ByVal dbname As String, ByVal port_id As Integer, ByVal splits As Collections.Generic.List(Of ST2008_1.SimplyTrack.cDownloadYahooData.split)) As Boolean


        Dim sconn As New SQLite.SQLiteConnection
        Dim scmd As DbCommand
        Dim stransaction As DbTransaction
        Dim sql_str As String


        Try
            sconn.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sconn.Open()
            ' Deletes every existing split row for this portfolio before the new ones are
            ' inserted.
            sql_str = "Delete from [split_info] where [port_id] = " & port_id
            scmd = sconn.CreateCommand()
            scmd.CommandText = sql_str
            scmd.ExecuteNonQuery()
            sconn.Close()

        Catch ex As Exception

            sconn.Close()
            MessageBox.Show("unsuccessful in deleting split info " & ex.Message)
            Return False

        End Try

        Dim pdate_split, psymbol, pr1, pr2, pratio, pport_id As DbParameter

        Try
            sconn.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sconn.Open()

            stransaction = sconn.BeginTransaction()
            scmd = sconn.CreateCommand()
            ' The positional ? placeholders map, in order, to Symbol, splitdate, r1, r2, ratio and
            ' port_id. The Parameters.Add sequence below must keep that order.
            scmd.CommandText = "INSERT INTO [split_info](" & _
                " [Symbol], [splitdate], [r1], [r2], [ratio], [port_id] ) " & _
                "VALUES(?,?,?,?,?,?)"

            psymbol = scmd.CreateParameter()
            pdate_split = scmd.CreateParameter()
            pr1 = scmd.CreateParameter()
            pr2 = scmd.CreateParameter()
            pratio = scmd.CreateParameter()
            pport_id = scmd.CreateParameter()

            scmd.Parameters.Add(psymbol)
            scmd.Parameters.Add(pdate_split)
            scmd.Parameters.Add(pr1)
            scmd.Parameters.Add(pr2)
            scmd.Parameters.Add(pratio)
            scmd.Parameters.Add(pport_id)


            '' now cycle through the split information  by port_id  

            For Each spys As ST2008_1.SimplyTrack.cDownloadYahooData.split In splits
                ' Entries with an empty symbol are skipped. A Nothing symbol also compares equal
                ' to "" in Visual Basic, so it is skipped too.
                If spys.symbol <> "" Then  ''only if it holds values 

                    psymbol.Value = spys.symbol
                    pdate_split.Value = spys.splitdate
                    pr1.Value = spys.r1
                    pr2.Value = spys.r2
                    pratio.Value = spys.ratio
                    pport_id.Value = port_id
                    ' Runs the same prepared insert once per entry, reusing the parameter objects
                    ' with new values. All inserts share the single transaction.
                    scmd.ExecuteNonQuery()

                End If
            Next

            ' Commits all inserted split rows together.
            stransaction.Commit()
            sconn.Close()


        Catch ex As Exception

            sconn.Close()
            MessageBox.Show("Error in saving stock split info to database " & ex.Message)
            Return False
        End Try

        Return True

    End Function


    ''' <summary>
    ''' Returns True when split_info holds at least one row for port_id. On error it shows a message
    ''' and returns False, so a failed query looks the same as having no splits.
    ''' </summary>
    Public Shared Function is_split_exists(ByVal dbname As String, ByVal port_id As Integer) As Boolean

        Dim sqliteconb As New SQLite.SQLiteConnection

        Try

            Dim dreader As DbDataReader
            Dim dreaderno As Long
            Dim dcmd As DbCommand

            sqliteconb.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteconb.Open()

            Dim cmd As String = "select count(*) " & _
                            " from [split_info] " & _
                            "where [port_id] = " & port_id
            dcmd = sqliteconb.CreateCommand()
            dcmd.CommandText = cmd
            dcmd.Prepare()
            dreader = dcmd.ExecuteReader()
            ' count(*) always yields exactly one row, even when no rows match, so Read succeeds.
            ' GetInt64 reads SQLite's 64-bit integer count.
            dreader.Read()  ''  only one value

            dreaderno = dreader.GetInt64(0)
            dreader.Close()
            sqliteconb.Close()
            If dreaderno = 0 Then
                sqliteconb.Close()
                Return (False)
            End If
            sqliteconb.Close()
            Return (True)

        Catch ex As Exception
            sqliteconb.Close()
            MessageBox.Show("Error in is_port_exists  " & ex.Message)

        End Try

        Return False

    End Function

    ''' <summary>
    ''' Rewrites some 'Closed Short' rows in matched as 'Closed Long' for port_id. With uoption
    ''' False, it converts only rows that pass the date-match self-join, stocks first and then
    ''' options, each step in its own temp table and transaction. With uoption True, it converts
    ''' every Closed Short row of the portfolio. It returns True on success, or shows a message and
    ''' returns False.
    ''' </summary>
    Public Shared Function convert_short_tolong(ByVal dbname As String, ByVal port_id As Integer, ByVal uoption As Boolean) As Boolean

        Dim sqliteconb As New SQLite.SQLiteConnection

        Dim sqlstr As String
        If uoption = False Then 'stocks 

            Try


                Dim dcmd As DbCommand

                sqliteconb.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
                sqliteconb.Open()

                ' Collects the seq_num of stock Closed Short rows that join to a row with the same
                ' seq_num, port_id and is_option whose date_sold equals their date_aquired. For a
                ' short, Date_Sold is the entry and Date_aquired the cover, so where a seq_num
                ' identifies one row, this picks shorts covered on the same date they were opened.
                sqlstr = "create temp table shorttmp123 " & _
                            " as select a.seq_num as 'seq_num' " & _
                            " from matched a, matched b where a.seq_num = b.seq_num" & _
                            " and a.port_id=b.port_id" & _
                            " and a.is_option = b.is_option" & _
                            " and a.date_aquired=b.date_sold" & _
                            " and a.action='Closed Short' and a.is_option <> 1" & _
                            " and a.port_id = " & port_id
                dcmd = sqliteconb.CreateCommand()
                dcmd.CommandText = sqlstr
                dcmd.ExecuteNonQuery()

                Dim trans As DbTransaction
                trans = sqliteconb.BeginTransaction()
                ' Relabels the collected stock rows as Closed Long, limited again to non-options
                ' and this portfolio. It runs inside a transaction that is committed right after.
                sqlstr = " update matched " & _
                        " set Action = 'Closed Long' " & _
                        " where seq_num in " & _
                        " (select seq_num " & _
                        " from shorttmp123 ) " & _
                        " and is_option <> 1 and port_id = " & port_id

                dcmd = sqliteconb.CreateCommand()
                dcmd.CommandText = sqlstr
                dcmd.ExecuteNonQuery()
                trans.Commit()

                ''  for options
                sqlstr = "create temp table shorttmp124 " & _
                        " as select a.seq_num as 'seq_num' " & _
                        " from matched a, matched b where a.seq_num = b.seq_num" & _
                        " and a.port_id=b.port_id" & _
                        " and a.is_option = b.is_option" & _
                        " and a.date_aquired=b.date_sold" & _
                        " and a.action='Closed Short' and a.is_option = 1" & _
                        " and a.port_id = " & port_id
                dcmd = sqliteconb.CreateCommand()
                dcmd.CommandText = sqlstr
                dcmd.ExecuteNonQuery()

                trans = sqliteconb.BeginTransaction()
                ' Relabels the collected option rows, committed in their own transaction.
                sqlstr = " update matched " & _
                        " set Action = 'Closed Long' " & _
                        " where seq_num in " & _
                        " (select seq_num " & _
                        " from shorttmp124 ) " & _
                        " and is_option = 1 and port_id = " & port_id

                dcmd = sqliteconb.CreateCommand()
                dcmd.CommandText = sqlstr
                dcmd.ExecuteNonQuery()
                trans.Commit()
                sqliteconb.Close()

                Return True

            Catch ex As Exception
                MessageBox.Show("Error during the update short sale conversion " & ex.Message)
                sqliteconb.Close()
                Return (False)

            End Try

        Else

            Try


                Dim dcmd As DbCommand

                sqliteconb.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
                sqliteconb.Open()

                Dim trans As DbTransaction

                trans = sqliteconb.BeginTransaction()
                ' Converts every Closed Short in the portfolio, stock or option, without any date
                ' test.
                sqlstr = " update matched " & _
                        " set Action = 'Closed Long' " & _
                        " where Action = 'Closed Short' " & _
                        " and port_id = " & port_id

                dcmd = sqliteconb.CreateCommand()
                dcmd.CommandText = sqlstr
                dcmd.ExecuteNonQuery()
                trans.Commit()
                sqliteconb.Close()

                Return True
            Catch ex As Exception
                MessageBox.Show("Error during the update short sale conversion " & ex.Message)
                sqliteconb.Close()
                Return (False)

            End Try


        End If


    End Function


End Class
