' Supplies shared data-access functions on sqliteDAL for year-end mark-to-market work against a
' SQLite file: reading a portfolio's split records, renaming a symbol in the trade tables from a
' date onward, listing matched lots still open at the end of a tax year, rewriting one such lot as
' if closed on 31 December at a given price, and copying gains into a snapshot column. Each
' function opens its own non-pooled connection from the database file name and closes it before
' returning. get_mtm_trades adds the mtmflag column that adj_mtm_trades writes, so it must have
' run on the same database first. Errors are caught and reported as Nothing or False instead of
' being thrown.
Imports System.Data.SQLite
Imports System.Data.Common

Partial Public Class sqliteDAL

    ''' <summary>
    ''' Returns every split_info row for port_id as a DataTable named "split_info". A port_id with
    ''' no rows gives an empty table, not Nothing. Any failure while opening, building or filling
    ''' returns Nothing, and the Finally block closes the connection on both paths.
    ''' </summary>
    Shared Function get_split_info(ByVal dbname As String, ByVal port_id As Integer) As DataTable


        Dim cn As New SQLiteConnection()
        Try

            cn.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            cn.Open()

            Dim dt As DataTable
            Dim strsql As String
            Dim da As DbDataAdapter
            Dim ds As DataSet
            Dim cmd As DbCommand

            strsql = "SELECT * FROM [split_info]  WHERE [port_id] = @port_id "

            cmd = cn.CreateCommand()
            cmd.CommandText = strsql
            cmd.Connection = cn

            ' Create a new parameter.
            Dim parameter As DbParameter = cmd.CreateParameter()
            parameter.ParameterName = "@port_id"
            parameter.Value = port_id
            parameter.DbType = DbType.Int32
            cmd.Parameters.Add(parameter)

            ' The adapter comes from the provider registered under the invariant name
            ' "System.Data.SQLite". If that provider is not registered, GetFactory throws and the
            ' function returns Nothing.
            Dim factory As DbProviderFactory = DbProviderFactories.GetFactory("System.Data.SQLite")
            da = factory.CreateDataAdapter()
            da.SelectCommand = cmd
            ds = New DataSet()


            dt = New DataTable("split_info")

            ' Fill builds the table's columns from the query's result schema, so the caller gets
            ' whatever columns split_info currently has.
            da.Fill(dt)
            Return dt

        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Renames oname to nname in both stock_trans and opt_trans for one portfolio, only on trades
    ''' dated on or after edate. Both updates run inside one transaction. If either fails, Commit is
    ''' never reached, and closing the connection discards the uncommitted change, so the tables
    ''' stay consistent. Returns True after the commit and False on any error.
    ''' </summary>
    Shared Function namechange(ByVal dbname As String, ByVal port_id As Integer, ByVal oname As String, _
                                ByVal nname As String, ByVal edate As Date) As Boolean

        Dim cn As New SQLiteConnection()
        Try


            cn.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            cn.Open()

            Dim strsql As String
            Dim cmd As DbCommand

            Dim tr As System.Data.Common.DbTransaction
            tr = cn.BeginTransaction()

            ' The cutoff is compared as text, so it follows date order only when tdate is stored
            ' as yyyy-MM-dd. Example: edate 5 March 2008 becomes tdate >= '2008-03-05', so a trade
            ' dated 2008-03-04 keeps the old symbol.
            strsql = "update stock_trans set symbol = @nname where port_id=" & port_id & " and symbol=@oname and tdate >= '" & edate.ToString("yyyy-MM-dd") & "'"

            cmd = cn.CreateCommand
            cmd.CommandText = strsql
            cmd.Parameters.Add(New SQLiteParameter("@nname", nname))
            cmd.Parameters.Add(New SQLiteParameter("@oname", oname))
            cmd.ExecuteNonQuery()

            strsql = "update opt_trans set symbol = @nname where port_id=" & port_id & " and symbol=@oname and tdate >= '" & edate.ToString("yyyy-MM-dd") & "'"

            ' A new command is created so its parameter collection starts empty before @nname and
            ' @oname are added again for opt_trans.
            cmd = cn.CreateCommand
            cmd.CommandText = strsql
            cmd.Parameters.Add(New SQLiteParameter("@nname", nname))
            cmd.Parameters.Add(New SQLiteParameter("@oname", oname))
            cmd.ExecuteNonQuery()

            tr.Commit()

            cn.Close()
            namechange = True

        Catch ex As Exception
            cn.Close()
            namechange = False

        End Try

    End Function

    ''' <summary>
    ''' Builds a temporary table mtmmatched on this connection with the portfolio's matched lots
    ''' that are still open at the end of taxyear, then returns it as DataTable "mtm_trades". The
    ''' temporary table disappears when the connection closes, so each call rebuilds it. If creating
    ''' it fails, only a message is shown, and the later select then fails too and returns Nothing.
    ''' </summary>
    Shared Function get_mtm_trades(ByVal dbname As String, ByVal port_id As Integer, ByVal taxyear As Integer) As DataTable

        Dim cn As New SQLiteConnection
        cn.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
        cn.Open()

        Dim cmd As DbCommand

        Dim strsql As String

        Try
            ' For actions ending in "Short" the opening side is the sale, so "Date Aquired" and
            ' "Buy price" take Date_Sold and Sold_price. MTM_RECORD is 1 when the lot was opened
            ' by taxyear and is either still open or closed after it. Years are compared as
            ' four-character strings. Example with taxyear 2008: a Closed Long acquired 2008-06-01
            ' and sold 2009-02-01 gives 1, but one sold 2008-11-01 gives 0. The WHERE clause
            ' filters on that computed alias.
            strsql = "create temp table mtmmatched as select  Seq_num,Symbol," & _
                    "  strftime('%m/%d/%Y', case when Action Like '%Short' then Date_Sold else Date_Aquired end ) as 'Date Aquired', " & _
                    " Action,is_option,case when Action Like  '%Short' then Sold_price else Purchase_price end as 'Buy price', " & _
                    " case when (( Action = 'Open Long'  and strftime('%Y',date_aquired)  <= '" & taxyear & "') or  ( Action = 'Closed Long'  and strftime('%Y',date_aquired)  <= '" & taxyear & "' and  strftime('%Y',date_sold)  > '" & taxyear & "' ) " & _
                    "or  ( Action = 'Open Short'  and strftime('%Y',date_sold)  <= '" & taxyear & "') or  " & _
                    "( Action = 'Closed Short'  and strftime('%Y',date_sold)  <= '" & taxyear & "' and strftime('%Y',date_aquired)  > '" & taxyear & "' ))   then 1 else 0 end as 'MTM_RECORD'" & _
                    " from matched  where  MTM_RECORD = 1 and port_id =  " & port_id & ""

            cmd = cn.CreateCommand()
            cmd = cn.CreateCommand
            cmd.CommandText = strsql
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Error in get MTM prices " & ex.Message)

        End Try

        Try
            ' Adds mtmflag to matched and matched_back. When the column already exists the ALTER
            ' fails, and the empty Catch lets repeated calls continue.
            strsql = "Alter table matched add mtmflag  integer"

            cmd = cn.CreateCommand()
            cmd.CommandText = strsql
            cmd.ExecuteNonQuery()

        Catch ex As Exception


        End Try

        Try
            strsql = "Alter table matched_back add mtmflag  integer"

            cmd = cn.CreateCommand()
            cmd.CommandText = strsql
            cmd.ExecuteNonQuery()

        Catch ex As Exception


        End Try

        Try
            ' This reads the temporary table created above, which exists only on this same open
            ' connection.
            strsql = "select * from mtmmatched"
            cmd = cn.CreateCommand()
            cmd.CommandText = strsql
            cmd.Connection = cn
            Dim factory As DbProviderFactory = DbProviderFactories.GetFactory("System.Data.SQLite")
            Dim da As DbDataAdapter
            da = factory.CreateDataAdapter()

            da.SelectCommand = cmd
            Dim ds As New DataSet
            Dim dt As DataTable
            dt = New DataTable("mtm_trades")

            da.Fill(dt)
            Return dt

        Catch ex As Exception
            MessageBox.Show("Error in generating MTM records " & ex.Message)
            Return Nothing
        Finally
            cn.Close()
        End Try


    End Function

    Shared Function adj_mtm_trades(ByVal DBName As String, ByVal port_id As Integer, _
            ByVal sym As String, ByVal seq_num As Long, ByVal tdate As Date, _
            ByVal action As String, ByVal is_option As Integer, ByVal orig_price As Double, _
            ByVal mtm_price As Double, ByVal mtmyear As Integer) As Boolean

        Dim cn As New SQLiteConnection

        Dim strsql As String
        Dim cmd As DbCommand
        Dim dt As String
        ' Example: mtmyear 2008 gives the date text '2008-12-31'.
        dt = CStr(mtmyear) & "-12-31"


        ' Doubles concatenated into the SQL use the current culture, so switching to the invariant
        ' culture keeps a decimal point: 12.5 is written as 12.5 rather than 12,5, which would
        ' break the statement. The previous culture is restored once all the text is built.
        Dim prevCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture
        If is_option = 0 Then
            If action = "Closed Long" Then
                ' Stock example: 100 shares, mtm_price 25, Sbroker_Cost 10 and Cost_basis 2000
                ' give sale_Proceeds 2490 and Gain_Or_Loss 490.
                strsql = " update matched  " & _
                        " set   date_sold = '" & dt & "' , " & _
                        " sold_price = " & mtm_price & ", sale_Proceeds = ( shares * " & mtm_price & ") - Sbroker_Cost,  " & _
                        " Gain_Or_Loss = ((shares * " & mtm_price & ") - Sbroker_Cost) - Cost_basis , mtmflag=1    " & _
                        " where seq_num = " & seq_num & " and is_option = " & is_option & _
                        " and purchase_price = " & orig_price & " and port_id =  " & port_id & _
                        "  and upper(symbol) = @sym "

            ElseIf action = "Closed Short" Then

                strsql = " update matched  " & _
                        " set   Date_Aquired = '" & dt & "' , " & _
                        " Purchase_price  = " & mtm_price & ", Cost_Basis=  ( shares * " & _
                        mtm_price & ") -  Bbroker_Cost,   Gain_Or_Loss = sale_Proceeds -  ((shares * " & _
                        mtm_price & ") -  Bbroker_Cost) , mtmflag=1    " & _
                        " where seq_num = " & seq_num & " and is_option = " & is_option & _
                        " and sold_price = " & orig_price & " and port_id =  " & port_id & _
                        "  and upper(symbol) = @sym "


            ElseIf action = "Open Long" Then
                strsql = " update matched  " & _
                        " set   date_sold = '" & dt & "' ,  sold_price = " & mtm_price & _
                        ", sale_Proceeds = ( shares * " & mtm_price & ") - Sbroker_Cost,  " & _
                        " Gain_Or_Loss = ((shares * " & mtm_price & ") - Sbroker_Cost) - Cost_basis, " & _
                        "Action = 'Closed Long' , mtmflag=1   " & _
                        " where seq_num = " & seq_num & " and is_option = " & is_option & _
                        " and purchase_price = " & orig_price & " and port_id =  " & port_id & _
                                           "  and upper(symbol) = @sym "

            Else
                ' The Else branch handles every action other than the three named ones, turning
                ' the row into a Closed Short.
                strsql = " update matched  " & _
                       " set   Date_Aquired = '" & dt & "' ,  Purchase_price  = " & mtm_price & ", Cost_Basis=  ( shares * " & _
                       mtm_price & ") -  Bbroker_Cost,   Gain_Or_Loss = sale_Proceeds - ((shares * " & _
                       mtm_price & ") -  Bbroker_Cost), Action = 'Closed Short' , mtmflag=1   " & _
                       " where seq_num = " & seq_num & " and is_option = " & is_option & _
                       " and sold_price = " & orig_price & " and port_id =  " & port_id & _
                                          "  and upper(symbol) = @sym "

            End If


        Else
            If action = "Closed Long" Then

                ' Option rows multiply by 100 per contract. Example: 2 contracts at 1.5 with
                ' Sbroker_Cost 5 give sale_Proceeds 295.
                strsql = " update matched  " & _
                        " set   date_sold = '" & dt & "' , " & _
                        " sold_price = " & mtm_price & ", sale_Proceeds = ( shares * 100 * " & mtm_price & ") - Sbroker_Cost,  " & _
                        " Gain_Or_Loss = ((shares * 100 *  " & mtm_price & ") - Sbroker_Cost) - Cost_basis  , mtmflag=1   " & _
                        " where seq_num = " & seq_num & " and is_option = " & is_option & _
                        " and purchase_price = " & orig_price & " and port_id =  " & port_id & _
                        "  and upper(symbol) = @sym "

            ElseIf action = "Closed Short" Then

                strsql = " update matched  " & _
                        " set   Date_Aquired = '" & dt & "' , " & _
                        " Purchase_price  = " & mtm_price & ", Cost_Basis=  ( shares * 100 * " & _
                        mtm_price & ") -  Bbroker_Cost,   Gain_Or_Loss = sale_Proceeds - ((shares * 100 * " & _
                        mtm_price & ") -  Bbroker_Cost)  , mtmflag=1   " & _
                        " where seq_num = " & seq_num & " and is_option = " & is_option & _
                        " and sold_price = " & orig_price & " and port_id =  " & port_id & _
                        "  and upper(symbol) = @sym "


            ElseIf action = "Open Long" Then

                strsql = " update matched  " & _
                        " set   date_sold = '" & dt & "' ,  sold_price = " & mtm_price & _
                        ", sale_Proceeds = ( shares * 100 * " & mtm_price & ") - Sbroker_Cost,  " & _
                        " Gain_Or_Loss = ((shares * 100 * " & mtm_price & ") - Sbroker_Cost) - Cost_basis, " & _
                        "Action = 'Closed Long' , mtmflag=1   " & _
                        "  where seq_num = " & seq_num & " and is_option = " & is_option & _
                        " and purchase_price = " & orig_price & " and port_id =  " & port_id & _
                                           "  and upper(symbol) = @sym "

            Else

                strsql = " update matched  " & _
                       " set   Date_Aquired = '" & dt & "' ,  Purchase_price  = " & _
                      mtm_price & ", Cost_Basis=  ( shares * 100 * " & _
                      mtm_price & ") -  Bbroker_Cost,   Gain_Or_Loss = sale_Proceeds -  ((shares * 100 * " & _
                      mtm_price & ") -  Bbroker_Cost), Action = 'Closed Short' , mtmflag=1   " & _
                      " where seq_num = " & seq_num & " and is_option = " & is_option & _
                      " and sold_price = " & orig_price & " and port_id =  " & port_id & _
                                         "  and upper(symbol) = @sym "


            End If

        End If
        System.Threading.Thread.CurrentThread.CurrentCulture = prevCulture


        ' The connection is opened only after the SQL text is complete. Success is reported even
        ' when no row matched, because the affected-row count from ExecuteNonQuery is ignored.
        Try

            cn.ConnectionString = "Data Source=" & DBName & ";Pooling=False;password=YOUR_DB_PASSWORD"
            cn.Open()

            Dim tr As DbTransaction

            tr = cn.BeginTransaction()


            cmd = cn.CreateCommand
            cmd.CommandText = strsql
            cmd.Parameters.Add(New SQLiteParameter("@sym", sym))
            cmd.ExecuteNonQuery()

            tr.Commit()

            cn.Close()
            adj_mtm_trades = True

        Catch ex As Exception
            cn.Close()
            adj_mtm_trades = False

        End Try
    End Function


    ''' <summary>
    ''' Adds orig_GL to matched and matched_back, ignoring errors when the column already exists,
    ''' then copies each of the portfolio's current Gain_Or_Loss values into orig_GL. Each call
    ''' overwrites the earlier snapshot. Every failure, including a failed Open, is swallowed, and
    ''' the function always returns True.
    ''' </summary>
    Shared Function modify_matched_for_assign_options(ByVal DBName As String, ByVal port_id As Integer) As Boolean

        Dim cn As New SQLiteConnection

        Dim strsql As String = ""
        Dim cmd As DbCommand


        Try

            cn.ConnectionString = "Data Source=" & DBName & ";Pooling=False;password=YOUR_DB_PASSWORD"
            cn.Open()


            strsql = "Alter table matched add orig_GL  double"
            cmd = cn.CreateCommand()
            cmd.CommandText = strsql
            cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try

            strsql = "Alter table matched_back add orig_GL  double"
            cmd = cn.CreateCommand()
            cmd.CommandText = strsql
            cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try

            ' This runs after both ALTER steps so the column exists. Only rows for port_id are
            ' copied, and other portfolios keep their earlier orig_GL.
            strsql = " update matched  " & _
            " set   orig_GL = Gain_Or_Loss " & _
            "  where port_id =  " & port_id

            cmd = cn.CreateCommand()
            cmd.CommandText = strsql
            cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        cn.Close()

        modify_matched_for_assign_options = True

    End Function

End Class
