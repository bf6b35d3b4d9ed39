' Shared data-access routines over a SQLite file that look up and number trade lots, delete
' transactions, undo matched or open trades, and rebuild a portfolio's matched-trade records. Each
' routine builds its own connection from the file path, opens it, runs one or more commands and
' closes it before returning, so no connection or transaction is shared between calls. The undo
' routines read quantity, commission, lot and action values from a grid row, subtract them from
' the lot tables, purge lots left at zero quantity and then delete the related Matched rows, in
' that order. insmatched copies the whole matched table into matched_back before replacing a
' portfolio's rows, and copies from that backup again when the insert fails. Errors are shown in
' message boxes and returned as False, an empty string, zero or Nothing rather than rethrown.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Text
Imports System.Security.Cryptography
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Data.SQLite
Imports System.Data.Common
Partial Public Class sqliteDAL

    ''' <summary>
    ''' Adds a provider-neutral parameter, so one helper serves any DbCommand; the provider infers
    ''' the parameter's database type from the runtime type of the boxed value.
    ''' </summary>
    Private Shared Sub AddQueryParam(ByVal command As DbCommand, ByVal name As String, ByVal value As Object)
        Dim parameter As DbParameter = command.CreateParameter()
        parameter.ParameterName = name
        parameter.Value = value
        command.Parameters.Add(parameter)
    End Sub

    ''' <summary>
    ''' Returns the Action text of the first row in table tname that matches the portfolio and lot,
    ''' or "" when no row matches or any step fails. The table name is concatenated into the SQL
    ''' because parameters can stand only for values, so callers must pass an existing table name;
    ''' port and lot are bound as parameters.
    ''' </summary>
    Public Shared Function get_trx_action(ByVal dbname As String, ByVal tname As String, ByVal port_id As Integer, ByVal lot_num As Long) As String
        Dim qstring As String
        Dim sqliteConnection As New SQLiteConnection()

        Dim command As DbCommand
        Dim reader As DbDataReader

        Try
            ' With Pooling=False, each Close ends the underlying connection, so every call starts
            ' on a fresh connection to the file.
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            qstring = "select Action from " & tname & " WHERE [port_id] =  @port_id and  [Lot_num] =  @lot_num"

            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@port_id", port_id)
            AddQueryParam(command, "@lot_num", lot_num)
            command.Prepare()

            reader = command.ExecuteReader()
            ' Only the first matching row is read; a NULL Action makes GetString throw, and the
            ' catch turns that into "".
            If (reader.Read()) Then
                Dim ans As String = reader.GetString(0)
                reader.Close()
                sqliteConnection.Close()
                Return ans
            End If
            sqliteConnection.Close()
            Return ""
        Catch e As Exception

            sqliteConnection.Close()
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Computes the next lot number for a portfolio as the largest Lot_num plus one: for lots 1, 2
    ''' and 5 it returns 6. The Int64 result is narrowed with CInt, which throws above
    ''' Integer.MaxValue, and the catch then returns 0, the same value as for a portfolio with no
    ''' lots.
    ''' </summary>
    Public Shared Function get_max_trx_id(ByVal dbname As String, ByVal tname As String, ByVal port_id As Integer) As Integer
        Dim qstring As String
        Dim sqliteConnection As New SQLiteConnection()

        Dim command As DbCommand
        Dim reader As DbDataReader

        Try
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            qstring = "select max(Lot_num) + 1 from " & tname & " WHERE [port_id] =  @port_id"

            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@port_id", port_id)
            command.Prepare()

            reader = command.ExecuteReader()
            If (reader.Read()) Then
                Dim ans As Int64 = reader.GetInt64(0)
                reader.Close()
                sqliteConnection.Close()
                Return CInt(ans)
            End If
            sqliteConnection.Close()
            Return 0
        Catch e As Exception
            ' A portfolio with no lots gives NULL, and GetInt64 throws with the reader still open.
            If reader IsNot Nothing Then reader.Close()
            sqliteConnection.Close()
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Removes every option transaction of the portfolio. It returns True even when no row matched,
    ''' and returns False only after showing the error.
    ''' </summary>
    Public Shared Function deloptTransaction(ByVal port_id As Integer, ByVal dbname As String) As Boolean
        Dim qstring As String
        Dim sqliteConnection As New SQLiteConnection()

        Dim command As DbCommand


        Try
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            qstring = "Delete from [Opt_Trans] where [port_id] = @port_id"

            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@port_id", port_id)
            command.ExecuteNonQuery()
            sqliteConnection.Close()
            Return True

        Catch e As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in deleting " & e.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same as deloptTransaction, but against the stock transaction table.
    ''' </summary>
    Public Shared Function delTransaction(ByVal port_id As Integer, ByVal dbname As String) As Boolean
        Dim qstring As String
        Dim sqliteConnection As New SQLiteConnection()

        Dim command As DbCommand


        Try
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            qstring = "Delete from [Stock_Trans] where [port_id] = @port_id"

            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@port_id", port_id)
            command.ExecuteNonQuery()
            sqliteConnection.Close()
            Return True

        Catch e As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in deleting " & e.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Undoes one matched trade shown in a grid row. The row's quantity (column 2) is taken off two
    ''' lots: first the lot in column 14 with the commission in column 12, then the lot in column 15
    ''' with the commission in column 13. Lots left at zero are then purged, and the Matched row
    ''' with the seq_num in column 0 and the right option flag is deleted. Each step opens its own
    ''' connection with no enclosing transaction, so a failure in a later step returns False with
    ''' the earlier changes already saved.
    ''' </summary>
    Public Shared Function del_matched_trades(ByVal row As DataGridViewRow, ByVal dbname As String, ByVal is_opt As Boolean, ByVal port_id As Integer) As Boolean
        Dim qstring As String
        Dim sqliteConnection As New SQLiteConnection()
        Dim action As String
        Dim b_comm As Double
        Dim s_comm As Double
        Dim s_lot As Long
        Dim qty As Double
        Dim command As DbCommand
        ' These conversions run before any Try, so an empty or non-numeric quantity, lot or action
        ' cell throws to the caller instead of showing a message; only the commission cells fall
        ' back to 0 on DBNull.
        qty = row.Cells(2).Value
        If row.Cells(20).Value IsNot DBNull.Value Then
            s_comm = row.Cells(20).Value
        Else
            s_comm = 0
        End If
        If row.Cells(12).Value IsNot DBNull.Value Then
            b_comm = row.Cells(12).Value
        Else
            b_comm = 0
        End If
        s_lot = row.Cells(14).Value
        action = row.Cells(8).Value


        Dim qty1 As Double = row.Cells(2).Value
        Dim s_comm2 As Double
        Dim b_comm2 As Double
        If row.Cells(20).Value IsNot DBNull.Value Then
            s_comm2 = row.Cells(20).Value
        Else
            s_comm2 = 0
        End If
        If row.Cells(13).Value IsNot DBNull.Value Then
            b_comm2 = row.Cells(13).Value
        Else
            b_comm2 = 0
        End If
        Dim s_lot2 As Long = row.Cells(15).Value
        Dim action2 As String = row.Cells(8).Value
        Dim seq_num As Long = row.Cells(0).Value

        Try
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            ' Subtracts from the lot's running totals: a lot holding Qty 150 that is hit with qty
            ' 100 keeps 50 and survives the purge below.
            If is_opt Then
                qstring = "Update [Opt_Trans] set [Qty] = [Qty] -  @qty , [commision] = [commision]  - @comm" & _
                "  where [port_id] = @port_id and [lot_num] = @lot_num"
            Else
                qstring = "Update [Stock_Trans] set [Qty] = [Qty] - @qty , [commision] = [commision] - " & _
                "@comm  where [port_id] = @port_id and [lot_num] = @lot_num"
            End If

            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@qty", qty)
            AddQueryParam(command, "@comm", b_comm)
            AddQueryParam(command, "@port_id", port_id)
            AddQueryParam(command, "@lot_num", s_lot)
            command.ExecuteNonQuery()
            sqliteConnection.Close()

        Catch e As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in deleting open trades " & e.Message)
            Return False
        End Try
        ' The second update repeats the first against the other lot with the same quantity. With a
        ' 100-share row and two lots of 100 shares each, both lots reach Qty 0 here and are
        ' removed by the purge.
        Try
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            If is_opt Then
                qstring = "Update [Opt_Trans] set [Qty] = [Qty] -  @qty , [commision] = [commision]  - @comm" & _
                "  where [port_id] = @port_id and [lot_num] = @lot_num"
            Else
                qstring = "Update [Stock_Trans] set [Qty] = [Qty] - @qty , [commision] = [commision] - " & _
                "@comm  where [port_id] = @port_id and [lot_num] = @lot_num"
            End If

            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@qty", qty1)
            AddQueryParam(command, "@comm", b_comm2)
            AddQueryParam(command, "@port_id", port_id)
            AddQueryParam(command, "@lot_num", s_lot2)
            command.ExecuteNonQuery()
            sqliteConnection.Close()

        Catch e As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in deleting open trades " & e.Message)
            Return False
        End Try
        Try


            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            ' The purge deletes every zero-quantity lot of the portfolio, not only the two touched
            ' above.
            If Not is_opt Then
                qstring = "Delete from [Stock_Trans] where [port_id] = @port_id and [Qty] = 0 "
            Else
                qstring = "Delete from [Opt_Trans] where [port_id] = @port_id and [Qty] = 0 "
            End If
            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@port_id", port_id)
            command.ExecuteNonQuery()
            sqliteConnection.Close()

        Catch e As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in deleting open trades 2" & e.Message)
            Return False
        End Try


        ' is_option is matched as 1 or 0, so a stock row and an option row that share a seq_num in
        ' one portfolio are kept apart.
        If is_opt Then
            qstring = "Delete from [Matched] where [port_id] = @port_id and  is_option= 1 and [seq_num] = @seq_num"
        Else
            qstring = "Delete from [Matched] where [port_id] = @port_id and is_option= 0 and [seq_num] = @seq_num"
        End If
        Try
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@port_id", port_id)
            AddQueryParam(command, "@seq_num", seq_num)
            command.ExecuteNonQuery()
            sqliteConnection.Close()
            Return True

        Catch e As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in deleting open trades 2" & e.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Removes an open position shown in a grid row. It subtracts the position's quantity and
    ''' commission from its lot, purges zero-quantity lots, and then deletes Matched rows for that
    ''' lot whose Action begins with Open. As in del_matched_trades, each step commits on its own,
    ''' so a failure partway leaves the earlier steps applied.
    ''' </summary>
    Public Shared Function del_open_trades(ByVal row As DataGridViewRow, ByVal dbname As String, ByVal is_opt As Boolean, ByVal port_id As Integer) As Boolean
        Dim qstring As String
        Dim sqliteConnection As New SQLiteConnection()

        Dim command As DbCommand
        Dim s_comm As Double
        Dim comm As Double
        Dim s_lot As Long
        Dim qty As Double
        Dim action As String
        ' The option and stock grids use different layouts, so the column indices depend on
        ' is_opt: for options, quantity 11, commission 12, lot 5 and action 9; for stocks, 7, 8, 1
        ' and 5. None of these cells is checked for DBNull, so an empty cell throws to the caller
        ' before any database work.
        If is_opt Then

            qty = row.Cells(11).Value
            s_comm = row.Cells(13).Value
            comm = row.Cells(12).Value
            s_lot = row.Cells(5).Value
            action = row.Cells(9).Value
        Else
            qty = row.Cells(7).Value
            s_comm = row.Cells(9).Value
            comm = row.Cells(8).Value
            s_lot = row.Cells(1).Value
            action = row.Cells(5).Value
        End If
        Try
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            If is_opt Then
                qstring = "Update [Opt_Trans] set [Qty] = [Qty] -  @qty , [commision] = [commision]  - @comm" & _
                "  where [port_id] = @port_id and [lot_num] = @lot_num"
            Else
                qstring = "Update [Stock_Trans] set [Qty] = [Qty] - @qty , [commision] = [commision] - " & _
                "@comm  where [port_id] = @port_id and [lot_num] = @lot_num"
            End If

            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@qty", qty)
            AddQueryParam(command, "@comm", comm)
            AddQueryParam(command, "@port_id", port_id)
            AddQueryParam(command, "@lot_num", s_lot)
            command.ExecuteNonQuery()
            sqliteConnection.Close()

        Catch e As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in deleting open trades " & e.Message)
            Return False
        End Try
        Try


            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            If Not is_opt Then
                qstring = "Delete from [Stock_Trans] where [port_id] = @port_id and [Qty] = 0 "
            Else
                qstring = "Delete from [Opt_Trans] where [port_id] = @port_id and [Qty] = 0 "
            End If
            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@port_id", port_id)
            command.ExecuteNonQuery()
            sqliteConnection.Close()

        Catch e As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in deleting open trades 2" & e.Message)
            Return False
        End Try

        ' An action of "open long", in any letter case and with surrounding spaces, is matched on
        ' Buy_lot; every other action is matched on Sell_lot, both using the lot number read from
        ' the grid.
        If action.ToUpper.Trim = "OPEN LONG" Then
            qstring = "Delete from [Matched] where [port_id] = @port_id and [Buy_lot] = @lot_num and [Action] like  ""Open%"" "
        Else
            qstring = "Delete from [Matched] where [port_id] = @port_id and [Sell_lot] = @lot_num and [Action] like  ""Open%"" "
        End If
        Try
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            AddQueryParam(command, "@port_id", port_id)
            AddQueryParam(command, "@lot_num", s_lot)
            command.ExecuteNonQuery()
            sqliteConnection.Close()
            Return True

        Catch e As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in deleting open trades 2" & e.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Writes the rows of mytab into matched for one portfolio. It backs up all of matched into
    ''' matched_back, deletes the portfolio's existing rows when updflag is set, inserts every mytab
    ''' row inside one transaction, and finally clears matched_back. It returns False if the backup,
    ''' the delete or the insert fails, and True even when only the final clear fails.
    ''' </summary>
    Public Shared Function insmatched(ByVal port_id As Integer, ByVal dbname As String, ByVal mytab As DataTable, ByVal updflag As Boolean) As Boolean
        Dim qstring As String
        Dim sqliteConnection As New SQLiteConnection()

        Dim command As DbCommand

        ' backup data before deleting
        Try


            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            ' The backup copies every portfolio's rows and replaces any earlier backup. If it
            ' fails, nothing has been changed yet and False is returned.
            qstring = "Delete from [matched_back]"

            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            command.ExecuteNonQuery()
            qstring = "Insert into [matched_back] select * from  [matched] "


            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            command.ExecuteNonQuery()
            sqliteConnection.Close()

        Catch e9 As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in taking backup " & e9.Message)
            Return False
        End Try

        ' With updflag False, nothing is deleted and the new rows are added to whatever the
        ' portfolio already has.
        If updflag Then
            Try
                sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
                sqliteConnection.Open()
                qstring = "Delete from [matched] where [port_id] = @port_id"


                command = sqliteConnection.CreateCommand()

                command.CommandText = qstring
                AddQueryParam(command, "@port_id", port_id)
                command.ExecuteNonQuery()
                sqliteConnection.Close()

            Catch e9 As Exception
                sqliteConnection.Close()
                MessageBox.Show("unsuccessful in deleting " & e9.Message)
                Return False
            End Try
        End If


        Try
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            ' One transaction around all the inserts makes them all-or-nothing, and SQLite then
            ' commits once instead of once per row.
            Dim ts As DbTransaction = sqliteConnection.BeginTransaction()
            command = sqliteConnection.CreateCommand()
            ' The 23 positional ? markers bind in the order the parameters are added below, so the
            ' column list, the Add calls and the assignments in the loop must stay aligned.
            command.CommandText = _
        "INSERT INTO [matched]( [Seq_Num] ,[Symbol] ,[Shares], [Cost_Basis] ,[Sale_Proceeds],[Date_Aquired] , [Date_Sold],[Gain_or_Loss],[Action],[type],[Purchase_Price],[Sold_Price] , [Bbroker_Cost] ,[Sbroker_Cost] ,[Buy_Lot] ,[Sell_Lot] ,[Is_Option],[option_type],  [dtexpire] ,[strike], [Fee],[port_id],[is_expired] ) VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            Dim parameter1 As DbParameter = command.CreateParameter()
            Dim parameter2 As DbParameter = command.CreateParameter()
            Dim parameter3 As DbParameter = command.CreateParameter()
            Dim parameter4 As DbParameter = command.CreateParameter()
            Dim parameter5 As DbParameter = command.CreateParameter()
            Dim parameter6 As DbParameter = command.CreateParameter()
            Dim parameter7 As DbParameter = command.CreateParameter()
            Dim parameter8 As DbParameter = command.CreateParameter()
            Dim parameter9 As DbParameter = command.CreateParameter()
            Dim parameter10 As DbParameter = command.CreateParameter()
            Dim parameter11 As DbParameter = command.CreateParameter()
            Dim parameter12 As DbParameter = command.CreateParameter()
            Dim parameter13 As DbParameter = command.CreateParameter()
            Dim parameter14 As DbParameter = command.CreateParameter()
            Dim parameter15 As DbParameter = command.CreateParameter()
            Dim parameter16 As DbParameter = command.CreateParameter()
            Dim parameter17 As DbParameter = command.CreateParameter()
            Dim parameter18 As DbParameter = command.CreateParameter()
            Dim parameter19 As DbParameter = command.CreateParameter()
            Dim parameter20 As DbParameter = command.CreateParameter()
            Dim parameter21 As DbParameter = command.CreateParameter()
            Dim parameter22 As DbParameter = command.CreateParameter()
            Dim parameter23 As DbParameter = command.CreateParameter()
            command.Parameters.Add(parameter1)
            command.Parameters.Add(parameter2)
            command.Parameters.Add(parameter3)
            command.Parameters.Add(parameter4)
            command.Parameters.Add(parameter5)
            command.Parameters.Add(parameter6)
            command.Parameters.Add(parameter7)
            command.Parameters.Add(parameter8)
            command.Parameters.Add(parameter9)
            command.Parameters.Add(parameter10)
            command.Parameters.Add(parameter11)
            command.Parameters.Add(parameter12)
            command.Parameters.Add(parameter13)
            command.Parameters.Add(parameter14)
            command.Parameters.Add(parameter15)
            command.Parameters.Add(parameter16)
            command.Parameters.Add(parameter17)
            command.Parameters.Add(parameter18)
            command.Parameters.Add(parameter19)
            command.Parameters.Add(parameter20)
            command.Parameters.Add(parameter21)
            command.Parameters.Add(parameter22)
            command.Parameters.Add(parameter23)

            ' One command is reused for every row, and only the parameter values change. The
            ' DataTable column names use spaces where the table uses underscores, and a name
            ' missing from mytab throws, which the catch below handles. port_id comes from the
            ' argument, not from the row.
            For Each r As DataRow In mytab.Rows
                parameter1.Value = r("Seq_Num")
                parameter2.Value = r("Symbol")
                parameter3.Value = r("Shares")
                parameter4.Value = r("Cost Basis")
                parameter5.Value = r("Sale Proceeds")
                parameter6.Value = r("Date Aquired")
                parameter7.Value = r("Date Sold")
                parameter8.Value = r("Gain or Loss")
                parameter9.Value = r("Action")
                parameter10.Value = r("Type")
                parameter11.Value = r("Purchase Price")
                parameter12.Value = r("Sold Price")
                parameter13.Value = r("Bbroker Cost")
                parameter14.Value = r("Sbroker Cost")
                parameter15.Value = r("Buy Lot")
                parameter16.Value = r("Sell Lot")
                parameter17.Value = r("Is_Option")
                parameter18.Value = r("option_type")
                parameter19.Value = r("dtexpire")
                parameter20.Value = r("strike")
                parameter21.Value = r("Fee")
                parameter22.Value = port_id
                parameter23.Value = r("is_expired")
                command.ExecuteNonQuery()
            Next
            ts.Commit()
            sqliteConnection.Close()

        Catch e9 As Exception
            sqliteConnection.Close()
            Try
                sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
                sqliteConnection.Open()
                ' Copies this portfolio's backed-up rows into matched, only when the delete above
                ' removed them. The uncommitted inserts were discarded when the connection
                ' closed.
                qstring = "Insert into [matched] select * from  [matched_back] where [port_id] = @port_id"


                command = sqliteConnection.CreateCommand()

                command.CommandText = qstring
                AddQueryParam(command, "@port_id", port_id)
                If updflag Then command.ExecuteNonQuery()
                sqliteConnection.Close()

            Catch e10 As Exception
                sqliteConnection.Close()
                MessageBox.Show("unsuccessful in taking backup " & e10.Message)
                Return False
            End Try
            ' After the copy from the backup is attempted, the original insert error is shown and
            ' False is returned.
            MessageBox.Show(e9.Message)
            Return False
        End Try


        ' This runs only after the inserts are committed, so a failure here still returns True;
        ' any rows left in matched_back are deleted by the next call's backup step.
        Try
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            qstring = "Delete from [matched_back]"


            command = sqliteConnection.CreateCommand()

            command.CommandText = qstring
            command.ExecuteNonQuery()
            sqliteConnection.Close()

        Catch e11 As Exception
            sqliteConnection.Close()
            MessageBox.Show("unsuccessful in deleting backup data " & e11.Message)
            Return True
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Runs caller-supplied SQL text as is and returns the result set as a DataTable named
    ''' "report". On any failure it shows a message and returns Nothing. The Using block closes and
    ''' disposes the connection on both the return and an exception.
    ''' </summary>
    Public Shared Function runquery(ByVal dbname As String, ByVal queryString As String) As DataTable
        Try


            Using sqliteConnection As New SQLiteConnection()

            Dim command As DbCommand
            ' open connection
            sqliteConnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            sqliteConnection.Open()
            command = sqliteConnection.CreateCommand()

            command.CommandText = queryString
            command.Connection = sqliteConnection
            ' create data adapter
            Dim factory As DbProviderFactory
            Dim adapter As DbDataAdapter

            ' GetFactory looks up the provider by its invariant name, which must be registered in
            ' the application's configuration; if it is not, the call throws and the caller gets
            ' Nothing.
            factory = DbProviderFactories.GetFactory("System.Data.SQLite")
            adapter = factory.CreateDataAdapter()
            adapter.SelectCommand = command

            ' fill dataset and datatab
            Dim ds As New DataSet()
            Dim newtab As New DataTable("report")

            ' The connection is already open, so Fill leaves it open, and the Using block closes
            ' it afterwards.
            adapter.Fill(newtab)
            Return newtab
            End Using

        Catch ex As Exception

            ' The second argument of MessageBox.Show is the caption, so the exception text appears
            ' as the window title and the fixed text appears in the body.
            MessageBox.Show(" Error in running GL no wash report ", ex.Message)
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Refreshes market indexes by passing a fixed list of index symbols, together with False and a
    ''' fixed date, to update_market_data_fromyahoo, and returns its result unchanged. The symbols
    ''' are joined by plus signs, and each begins with %5E, the URL encoding of a caret.
    ''' </summary>
    Public Shared Function update_market_index_fromyahoo(ByVal dbname As String) As Boolean
        Dim ticksting As String = "%5EDJI+%5EIXIC+%5EGSPC+%5ETYX+%5EMID+%5ESML+%5EDWC"
        Return update_market_data_fromyahoo(dbname, ticksting, False, #1/1/2010#)
    End Function


End Class
