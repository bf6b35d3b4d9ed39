' Reads and writes a portfolio's stock and option trade rows in a SQLite database file. Each
' Shared function opens its own unpooled connection to the file named by dbname, does its work and
' closes it, so calls share nothing but the tables themselves. The bulk writers follow one
' sequence: copy the whole live table into its backup table, optionally delete the portfolio's
' live rows and its matched rows, insert the new rows in one transaction, and on failure copy the
' portfolio's rows back from the backup. The single-row writers skip the backup and insert one row
' in its own transaction. Readers return DataTables filtered by port_id, and most writer failures
' are shown in a message box and reported as False.
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.SQLite
Imports System.Transactions

Partial Public Class sqliteDAL

    ''' <summary>
    ''' Returns every Stock_Trans row for the portfolio as a DataTable named "trans". An unknown
    ''' port_id gives an empty table that still has the query's columns.
    ''' </summary>
    Public Shared Function GetTransaction(ByVal port_id As Integer, ByVal dbname As String) As DataTable
        Dim myconnection As New SQLiteConnection
        ' Pooling=False means Close really releases the file, so each function starts from a fresh
        ' connection with no leftover temp tables or open transactions.
        myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
        myconnection.Open()

        Dim myda As DbDataAdapter
        Dim mycmd As DbCommand

        ' The port_id filter is a named parameter bound as Int32, so its value never becomes part
        ' of the SQL text.
        Dim SQL As String = "SELECT * FROM [Stock_Trans]  WHERE [port_id] = @port_id "
        mycmd = myconnection.CreateCommand
        mycmd.CommandText = SQL
        mycmd.Connection = myconnection

        Dim param1 As DbParameter = mycmd.CreateParameter
        param1.ParameterName = "@port_id"
        param1.Value = port_id
        param1.DbType = DbType.Int32
        mycmd.Parameters.Add(param1)

        ' The data adapter comes from the provider factory registered under this invariant name;
        ' if that provider is not registered, GetFactory throws before any query runs.
        Dim factory As DbProviderFactory = DbProviderFactories.GetFactory("System.Data.SQLite")
        myda = factory.CreateDataAdapter
        myda.SelectCommand = mycmd

        ' Create the mydatadet
        Dim mydataset As New DataSet
        Dim mytab As DataTable
        mytab = New DataTable("trans")
        ' Fill finds the connection already open and leaves it open, which is why it is closed
        ' explicitly right after.
        myda.Fill(mytab)
        myconnection.Close()
        Return mytab

    End Function
    ''' <summary>
    ''' Merges the portfolio's stock trades that share symbol, date, action, type and name into one
    ''' row each, clearing its matched rows. Stock_Trans_Back acts as both the source for the
    ''' rebuild and the copy used to restore the rows on failure, so the three Try blocks must run
    ''' in this order.
    ''' </summary>
    Public Shared Function combinesamedaytrans(ByVal port_id As Integer, ByVal dbname As String) As Boolean
        Dim myconnection As New SQLiteConnection
        Dim mycmd As DbCommand
        Dim sql As String
        Dim mytrans As DbTransaction

        Try
            myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myconnection.Open()
            ' The backup is cleared and refilled for all portfolios, not just port_id, so
            ' afterwards it mirrors the entire live table as of this call.
            sql = "Delete from [Stock_Trans_Back]"
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sql
            mycmd.ExecuteNonQuery()
            ' SELECT * copies columns by position, so Stock_Trans_Back must have the same columns
            ' in the same order as Stock_Trans.
            sql = "Insert into [Stock_Trans_Back] select * from  [Stock_Trans] "
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sql
            mycmd.ExecuteNonQuery()
            ' These two statements run without a transaction. If the copy fails after the clear,
            ' the function returns False before Stock_Trans has been changed.
            myconnection.Close()
        Catch ex As Exception
            myconnection.Close()
            MessageBox.Show("unsuccessful in taking backup " & ex.Message)
            Return False
        End Try

        Try
            myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myconnection.Open()
            mytrans = myconnection.BeginTransaction()
            ' The two deletes share one transaction. If the matched delete fails, closing the
            ' connection discards both deletes before returning False.
            sql = "Delete from [Stock_Trans] where [port_id] = " & port_id
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sql
            mycmd.ExecuteNonQuery()
            sql = "Delete from [matched] where [port_id] = " & port_id
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sql
            mycmd.ExecuteNonQuery()
            ' From this commit until the rebuild below succeeds, the portfolio's stock rows exist
            ' only in Stock_Trans_Back.
            mytrans.Commit()
            myconnection.Close()

        Catch ex As Exception
            myconnection.Close()
            MessageBox.Show("unsuccessful in deleting " & ex.Message)
            Return False
        End Try

        Try
            myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myconnection.Open()

            Dim sqlcommand As String
            ' Rows combine only when Symbol, Tdate, Action, TYPE, NAME and port_id are all equal,
            ' so trades whose stored Tdate values differ in any way stay separate. Price becomes
            ' the quantity-weighted average. For example, 100 at 10 and 50 at 13 give Qty 150 and
            ' price (1000 + 650) / 150 = 11. Commision, Fee, mapped and mapleft are summed, and
            ' every combined row gets lot_num '1'.
            sqlcommand = "create temp table combine_mytemp as select '1' as lot_num,[Symbol], sum([Qty]) as Qty ,[Tdate],[Action] ,sum([Qty]*[price])/sum([Qty]) as price ,sum([Commision]) as Commision,sum([Fee]) as Fee ,[TYPE] ,[NAME] ,[port_id] ,sum([mapped]) as mapped , sum([mapleft] ) as mapleft from Stock_Trans_Back    where port_id = " & port_id & " group by [Symbol]  ,[Tdate],[Action],[TYPE] ,[NAME] ,[port_id]"
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sqlcommand
            ' A temp table belongs to this connection only. Because the connection is unpooled,
            ' closing it drops the table, so the next call can create combine_mytemp again without
            ' a name clash.
            mycmd.ExecuteNonQuery()

            ' The temp table's 13 columns are inserted by position, so Stock_Trans must begin with
            ' lot_num, Symbol, Qty, Tdate, Action, price, Commision, Fee, TYPE, NAME, port_id,
            ' mapped and mapleft in that order.
            sqlcommand = "Insert into [Stock_Trans] select * from  combine_mytemp "
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sqlcommand
            mycmd.ExecuteNonQuery()


            myconnection.Close()

        Catch ex As Exception
            myconnection.Close()
            Try
                myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
                myconnection.Open()

                Dim sqlcommand As String

                ' The rebuild failed, so the portfolio's original rows are copied back from the
                ' backup taken in the first step. The deletes committed earlier cannot be rolled
                ' back at this point.
                sqlcommand = "Insert into [Stock_Trans] select * from  [Stock_Trans_Back] where [port_id] = " & port_id
                mycmd = myconnection.CreateCommand
                mycmd.CommandText = sqlcommand
                mycmd.ExecuteNonQuery()

                myconnection.Close()
            Catch ex1 As Exception
                myconnection.Close()
                MessageBox.Show("unsuccessful in taking backup " & ex1.Message)
                Return False
            End Try

            ' The function still returns False even when the restore succeeds, and the message
            ' shows the error from the rebuild.
            MessageBox.Show(ex.Message)
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Writes the DataTable's rows into Stock_Trans for the portfolio. When updflag is True the
    ''' rows replace the portfolio's existing stock trades and matched rows; when it is False they
    ''' are added to them. Returns False after showing a message if any stage fails.
    ''' </summary>
    Public Shared Function insTransaction(ByVal port_id As Integer, ByVal dbname As String, ByVal mytab As DataTable, ByVal updflag As Boolean) As Boolean

        Dim myconnection As New SQLiteConnection
        Dim mycmd As DbCommand
        Dim sql As String
        Dim mytrans As DbTransaction

        '  take backup
        Try

            myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myconnection.Open()
            ' Unlike combinesamedaytrans, the clear and the copy here share one transaction, so a
            ' failed copy leaves the previous backup in place.
            mytrans = myconnection.BeginTransaction()
            sql = "Delete from [Stock_Trans_Back]"
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sql
            mycmd.ExecuteNonQuery()
            sql = "Insert into [Stock_Trans_Back] select * from  [Stock_Trans] "
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sql
            mycmd.ExecuteNonQuery()
            mytrans.Commit()
            myconnection.Close()
        Catch ex As Exception
            myconnection.Close()

            MessageBox.Show("unsuccessful in taking backup " & ex.Message)
            Return False
        End Try
        ' Replace mode. The portfolio's current rows are removed only after the backup above has
        ' committed, so they can always be copied back if the insert fails.
        If updflag Then

            Try
                myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
                myconnection.Open()
                mytrans = myconnection.BeginTransaction()
                ' The two deletes share one transaction. If the matched delete fails, closing the
                ' connection discards both deletes before returning False.
                sql = "Delete from [Stock_Trans] where [port_id] = " & port_id
                mycmd = myconnection.CreateCommand
                mycmd.CommandText = sql
                mycmd.ExecuteNonQuery()

                sql = "Delete from [matched] where [port_id] = " & port_id
                mycmd = myconnection.CreateCommand
                mycmd.CommandText = sql
                mycmd.ExecuteNonQuery()

                mytrans.Commit()
                myconnection.Close()

            Catch ex As Exception
                myconnection.Close()

                MessageBox.Show("unsuccessful in deleting " & ex.Message)
                Return False
            End Try

        End If

        Try
            myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myconnection.Open()
            mytrans = myconnection.BeginTransaction()
            '  create command object
            mycmd = myconnection.CreateCommand
            ' Placeholders are positional. The mapped and mapleft columns are not listed, so new
            ' rows get whatever defaults the table defines for them.
            mycmd.CommandText = "INSERT INTO [Stock_Trans]([Lot_num], [Symbol], [Qty], [Tdate], [Action], [price], [Commision], [Fee], [TYPE], [NAME], [port_id]) VALUES(?,?,?,?,?,?,?,?,?,?,?)"
            ' Create 11 Parameters 
            Dim par1 As DbParameter = mycmd.CreateParameter()
            Dim par2 As DbParameter = mycmd.CreateParameter()
            Dim par3 As DbParameter = mycmd.CreateParameter()
            Dim par4 As DbParameter = mycmd.CreateParameter()
            Dim par5 As DbParameter = mycmd.CreateParameter()
            Dim par6 As DbParameter = mycmd.CreateParameter()
            Dim par7 As DbParameter = mycmd.CreateParameter()
            Dim par8 As DbParameter = mycmd.CreateParameter()
            Dim par9 As DbParameter = mycmd.CreateParameter()
            Dim par10 As DbParameter = mycmd.CreateParameter()
            Dim par11 As DbParameter = mycmd.CreateParameter()
            ' Parameters are matched to the question marks by the order in which they are added,
            ' so this order must follow the column list above.
            mycmd.Parameters.Add(par1)
            mycmd.Parameters.Add(par2)
            mycmd.Parameters.Add(par3)
            mycmd.Parameters.Add(par4)
            mycmd.Parameters.Add(par5)
            mycmd.Parameters.Add(par6)
            mycmd.Parameters.Add(par7)
            mycmd.Parameters.Add(par8)
            mycmd.Parameters.Add(par9)
            mycmd.Parameters.Add(par10)
            mycmd.Parameters.Add(par11)


            ' One command is reused for every row, and only its parameter values change per row.
            ' mytab must have the columns Lot_num, Symbol, Qty, Tdate, Action, price, Commision,
            ' Fee and NAME. A missing column raises an exception mid-loop, which is caught below
            ' before anything is committed. An empty table inserts nothing and returns True.
            For Each myrow As DataRow In mytab.Rows
                par1.Value = myrow("Lot_num")
                ' Symbol, Action and NAME are stored upper-cased, for example "abc" becomes "ABC".
                ' A DBNull value becomes an empty string through ToString.
                par2.Value = myrow("Symbol").ToString.ToUpper
                par3.Value = myrow("Qty")
                par4.Value = myrow("Tdate")
                par5.Value = myrow("Action").ToString.ToUpper
                par6.Value = myrow("price")
                par7.Value = myrow("Commision")
                par8.Value = myrow("Fee")
                ' Every row this file writes to Stock_Trans gets TYPE 0, and every row it writes
                ' to Opt_Trans gets TYPE 1.
                par9.Value = 0
                par10.Value = myrow("NAME").ToString.ToUpper
                par11.Value = port_id
                mycmd.ExecuteNonQuery()
            Next

            ' A single commit after the loop means either every row of mytab is stored or none is.
            mytrans.Commit()
            myconnection.Close()
        Catch ex As Exception
            ' Closing here, before any commit, discards all rows inserted so far in this
            ' transaction.
            myconnection.Close()

            Try
                myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
                myconnection.Open()

                Dim sqlcommand As String

                sqlcommand = "Insert into [Stock_Trans] select * from  [Stock_Trans_Back] where [port_id] = " & port_id
                mycmd = myconnection.CreateCommand
                mycmd.CommandText = sqlcommand
                ' In add mode the portfolio's existing rows were never deleted, so the restore
                ' statement is built but only executed in replace mode.
                If updflag Then mycmd.ExecuteNonQuery()

                myconnection.Close()
            Catch ex1 As Exception
                myconnection.Close()

                MessageBox.Show("unsuccessful in taking backup " & ex1.Message)
                Return False
            End Try

            MessageBox.Show(ex.Message)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Inserts one stock trade for the portfolio in its own transaction, without any backup or
    ''' delete. NAME is stored as an empty string and TYPE as 0.
    ''' </summary>
    Public Shared Function ins1Transaction(ByVal port_id As Integer, ByVal dbname As String, ByVal lot_num As Long, ByVal sym As String, ByVal qty As Double, ByVal tdate As Date, ByVal Action As String, ByVal price As Double, ByVal commi As Double, ByVal fee As Double) As Boolean

        Dim myconnection As New SQLiteConnection
        Dim mycmd As DbCommand
        Dim mytrans As DbTransaction

        Try
            myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myconnection.Open()
            mytrans = myconnection.BeginTransaction()
            '  create command object
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = "INSERT INTO [Stock_Trans]([Lot_num], [Symbol], [Qty], [Tdate], [Action], [price], [Commision], [Fee], [TYPE], [NAME], [port_id]) VALUES(?,?,?,?,?,?,?,?,?,?,?)"
            ' Create 11 Parameters 
            Dim par1 As DbParameter = mycmd.CreateParameter()
            Dim par2 As DbParameter = mycmd.CreateParameter()
            Dim par3 As DbParameter = mycmd.CreateParameter()
            Dim par4 As DbParameter = mycmd.CreateParameter()
            Dim par5 As DbParameter = mycmd.CreateParameter()
            Dim par6 As DbParameter = mycmd.CreateParameter()
            Dim par7 As DbParameter = mycmd.CreateParameter()
            Dim par8 As DbParameter = mycmd.CreateParameter()
            Dim par9 As DbParameter = mycmd.CreateParameter()
            Dim par10 As DbParameter = mycmd.CreateParameter()
            Dim par11 As DbParameter = mycmd.CreateParameter()
            mycmd.Parameters.Add(par1)
            mycmd.Parameters.Add(par2)
            mycmd.Parameters.Add(par3)
            mycmd.Parameters.Add(par4)
            mycmd.Parameters.Add(par5)
            mycmd.Parameters.Add(par6)
            mycmd.Parameters.Add(par7)
            mycmd.Parameters.Add(par8)
            mycmd.Parameters.Add(par9)
            mycmd.Parameters.Add(par10)
            mycmd.Parameters.Add(par11)
            ' These values are stored exactly as passed. Unlike the bulk path, Symbol and Action
            ' are not upper-cased here.
            par1.Value = lot_num
            par2.Value = sym
            par3.Value = qty
            par4.Value = tdate
            par5.Value = Action
            par6.Value = price
            par7.Value = commi
            par8.Value = fee
            par9.Value = 0
            par10.Value = ""
            par11.Value = port_id
            mycmd.ExecuteNonQuery()

            mytrans.Commit()
            myconnection.Close()
        Catch ex As Exception
            myconnection.Close()
            ' With this overload, the fixed error number becomes the message text and the
            ' exception message becomes the window caption.
            MessageBox.Show("Error Number : 1001 ", ex.Message)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Writes the DataTable's option trades into Opt_Trans for the portfolio, using the same
    ''' backup, optional replace, insert and restore sequence as insTransaction but with the option
    ''' tables. After a successful insert it also empties Opt_Trans_Back.
    ''' </summary>
    Public Shared Function insoptTransaction(ByVal port_id As Integer, ByVal dbname As String, ByVal mytab As DataTable, ByVal updflag As Boolean) As Boolean
        Dim myconnection As New SQLiteConnection
        Dim mycmd As DbCommand
        Dim sql As String
        Dim mytrans As DbTransaction

        '  take backup
        Try

            myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myconnection.Open()
            mytrans = myconnection.BeginTransaction()
            sql = "Delete from [Opt_Trans_Back]"
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sql
            mycmd.ExecuteNonQuery()
            sql = "Insert into [Opt_Trans_Back] select * from  [Opt_Trans] "
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sql
            mycmd.ExecuteNonQuery()
            mytrans.Commit()
            myconnection.Close()
        Catch ex As Exception
            myconnection.Close()

            MessageBox.Show("unsuccesful in taking backup " & ex.Message)
            Return False
        End Try
        If updflag Then
            Try
                myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
                myconnection.Open()
                mytrans = myconnection.BeginTransaction()
                ' As with stock trades, the two deletes share one transaction, so a failure in the
                ' second discards the first.
                sql = "Delete from [Opt_Trans] where [port_id] = " & port_id
                mycmd = myconnection.CreateCommand
                mycmd.CommandText = sql
                mycmd.ExecuteNonQuery()

                sql = "Delete from [matched] where [port_id] = " & port_id
                mycmd = myconnection.CreateCommand
                mycmd.CommandText = sql
                mycmd.ExecuteNonQuery()

                mytrans.Commit()
                myconnection.Close()

            Catch ex As Exception
                myconnection.Close()

                MessageBox.Show("unsuccessful in deleting " & ex.Message)
                Return False
            End Try
        End If

        Try
            myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myconnection.Open()
            mytrans = myconnection.BeginTransaction()
            '  create command object
            mycmd = myconnection.CreateCommand
            ' Fifteen positional placeholders. Option rows carry option_type, dtexpire, strike and
            ' multiplier in addition to the stock columns.
            mycmd.CommandText = "INSERT INTO [Opt_Trans]([Lot_num], [Symbol],[option_type],[dtexpire],[strike], [Qty], [Tdate], [Action], [price], [Commision], [Fee], [TYPE], [NAME], [port_id],[multiplier]) VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            ' Create 15 Parameters 
            Dim par1 As DbParameter = mycmd.CreateParameter()
            Dim par2 As DbParameter = mycmd.CreateParameter()
            Dim par3 As DbParameter = mycmd.CreateParameter()
            Dim par4 As DbParameter = mycmd.CreateParameter()
            Dim par5 As DbParameter = mycmd.CreateParameter()
            Dim par6 As DbParameter = mycmd.CreateParameter()
            Dim par7 As DbParameter = mycmd.CreateParameter()
            Dim par8 As DbParameter = mycmd.CreateParameter()
            Dim par9 As DbParameter = mycmd.CreateParameter()
            Dim par10 As DbParameter = mycmd.CreateParameter()
            Dim par11 As DbParameter = mycmd.CreateParameter()
            Dim par12 As DbParameter = mycmd.CreateParameter()
            Dim par13 As DbParameter = mycmd.CreateParameter()
            Dim par14 As DbParameter = mycmd.CreateParameter()
            Dim par15 As DbParameter = mycmd.CreateParameter()

            mycmd.Parameters.Add(par1)
            mycmd.Parameters.Add(par2)
            mycmd.Parameters.Add(par3)
            mycmd.Parameters.Add(par4)
            mycmd.Parameters.Add(par5)
            mycmd.Parameters.Add(par6)
            mycmd.Parameters.Add(par7)
            mycmd.Parameters.Add(par8)
            mycmd.Parameters.Add(par9)
            mycmd.Parameters.Add(par10)
            mycmd.Parameters.Add(par11)
            mycmd.Parameters.Add(par12)
            mycmd.Parameters.Add(par13)
            mycmd.Parameters.Add(par14)
            mycmd.Parameters.Add(par15)


            ' mytab must also supply option_type, dtexpire, strike and multiplier. Symbol, Action
            ' and NAME are upper-cased just as in the stock path.
            For Each myrow As DataRow In mytab.Rows
                par1.Value = myrow("Lot_num")
                par2.Value = myrow("Symbol").ToString.ToUpper
                par3.Value = myrow("option_type")
                par4.Value = myrow("dtexpire")
                par5.Value = myrow("strike")
                par6.Value = myrow("Qty")
                par7.Value = myrow("Tdate")
                par8.Value = myrow("Action").ToString.ToUpper
                par9.Value = myrow("price")
                par10.Value = myrow("Commision")
                par11.Value = myrow("Fee")
                ' TYPE 1 marks the row as an option trade.
                par12.Value = 1
                par13.Value = myrow("NAME").ToString.ToUpper
                par14.Value = port_id
                par15.Value = myrow("multiplier")
                mycmd.ExecuteNonQuery()
            Next

            mytrans.Commit()
            myconnection.Close()
        Catch ex As Exception
            myconnection.Close()

            Try
                myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
                myconnection.Open()

                Dim sqlcommand As String

                sqlcommand = "Insert into [Opt_Trans] select * from  [Opt_Trans_Back] where [port_id] = " & port_id
                mycmd = myconnection.CreateCommand
                mycmd.CommandText = sqlcommand
                If updflag Then mycmd.ExecuteNonQuery()

                myconnection.Close()
            Catch ex1 As Exception
                myconnection.Close()

                MessageBox.Show("unsuccessful in taking backup " & ex1.Message)
                Return False
            End Try

            MessageBox.Show(ex.Message)
            Return False
        End Try

        ' This step runs only after the option rows have committed, and it clears the whole backup
        ' table, not just this portfolio's rows.
        Try
            myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myconnection.Open()
            '  create command object
            sql = "Delete from [Opt_Trans_Back]"
            mycmd = myconnection.CreateCommand
            mycmd.CommandText = sql
            mycmd.ExecuteNonQuery()
            myconnection.Close()
        Catch ex As Exception
            myconnection.Close()

            MessageBox.Show("unsuccessful in deleting backup data " & ex.Message)
            ' The new rows are already committed, so a failure to clear the backup is reported but
            ' still counts as success.
            Return True
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Inserts one option trade with its underlying symbol usym in its own transaction, without a
    ''' backup. NAME is stored as an empty string and TYPE as 1.
    ''' </summary>
    Public Shared Function ins1optTransaction(ByVal port_id As Integer, ByVal dbname As String, ByVal lot_num As Long, ByVal sym As String, ByVal qty As Double, ByVal tdate As Date, ByVal Action As String, ByVal price As Double, _
       ByVal commi As Double, ByVal fee As Double, ByVal opttype As String, ByVal xprn_dte As Date, ByVal strike As Double, ByVal commision As Double, ByVal multi As Double, ByVal usym As String) As Boolean
        Dim myconnection As New SQLiteConnection
        Dim mycmd As DbCommand
        Dim mytrans As DbTransaction
        Try
            myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
            myconnection.Open()
            mytrans = myconnection.BeginTransaction()
            '  create command object
            mycmd = myconnection.CreateCommand
            ' Sixteen positional placeholders. This is the only insert in the file that fills the
            ' usym column.
            mycmd.CommandText = "INSERT INTO [Opt_Trans]([Lot_num], [Symbol],[option_type],[dtexpire],[strike], [Qty], [Tdate], [Action], [price], [Commision], [Fee], [TYPE], [NAME], [port_id],[multiplier],[usym]) " & _
                                 " VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            ' Create 16 Parameters 
            Dim par1 As DbParameter = mycmd.CreateParameter()
            Dim par2 As DbParameter = mycmd.CreateParameter()
            Dim par3 As DbParameter = mycmd.CreateParameter()
            Dim par4 As DbParameter = mycmd.CreateParameter()
            Dim par5 As DbParameter = mycmd.CreateParameter()
            Dim par6 As DbParameter = mycmd.CreateParameter()
            Dim par7 As DbParameter = mycmd.CreateParameter()
            Dim par8 As DbParameter = mycmd.CreateParameter()
            Dim par9 As DbParameter = mycmd.CreateParameter()
            Dim par10 As DbParameter = mycmd.CreateParameter()
            Dim par11 As DbParameter = mycmd.CreateParameter()
            Dim par12 As DbParameter = mycmd.CreateParameter()
            Dim par13 As DbParameter = mycmd.CreateParameter()
            Dim par14 As DbParameter = mycmd.CreateParameter()
            Dim par15 As DbParameter = mycmd.CreateParameter()
            Dim par16 As DbParameter = mycmd.CreateParameter()
            mycmd.Parameters.Add(par1)
            mycmd.Parameters.Add(par2)
            mycmd.Parameters.Add(par3)
            mycmd.Parameters.Add(par4)
            mycmd.Parameters.Add(par5)
            mycmd.Parameters.Add(par6)
            mycmd.Parameters.Add(par7)
            mycmd.Parameters.Add(par8)
            mycmd.Parameters.Add(par9)
            mycmd.Parameters.Add(par10)
            mycmd.Parameters.Add(par11)
            mycmd.Parameters.Add(par12)
            mycmd.Parameters.Add(par13)
            mycmd.Parameters.Add(par14)
            mycmd.Parameters.Add(par15)
            mycmd.Parameters.Add(par16)
            par1.Value = lot_num
            par2.Value = sym
            par3.Value = opttype
            par4.Value = xprn_dte
            par5.Value = strike
            par6.Value = qty
            par7.Value = tdate
            par8.Value = Action
            par9.Value = price
            ' The Commision column takes the commision argument.
            par10.Value = commision
            par11.Value = fee
            par12.Value = 1
            par13.Value = ""
            par14.Value = port_id
            par15.Value = multi
            par16.Value = usym
            mycmd.ExecuteNonQuery()

            mytrans.Commit()
            myconnection.Close()
        Catch ex As Exception
            myconnection.Close()
            MessageBox.Show("Error Number : 1002 ", ex.Message)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Returns the Bname, Baccount and Icash columns of the portfolio table for port_id, as a
    ''' DataTable named "port_info". An unknown port_id gives an empty table.
    ''' </summary>
    Public Shared Function get_online_info(ByVal port_id As Integer, ByVal dbname As String) As DataTable
        Dim myconnection As New SQLiteConnection
        myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
        myconnection.Open()

        Dim myda As DbDataAdapter
        Dim mycmd As DbCommand

        Dim SQL As String = "SELECT Bname,Baccount,Icash FROM [portfolio]  WHERE [port_id] = @port_id "
        mycmd = myconnection.CreateCommand
        mycmd.CommandText = SQL
        mycmd.Connection = myconnection

        Dim param1 As DbParameter = mycmd.CreateParameter
        param1.ParameterName = "@port_id"
        param1.Value = port_id
        param1.DbType = DbType.Int32
        mycmd.Parameters.Add(param1)

        Dim factory As DbProviderFactory = DbProviderFactories.GetFactory("System.Data.SQLite")
        myda = factory.CreateDataAdapter
        myda.SelectCommand = mycmd

        ' Create the mydatadet
        Dim mydataset As New DataSet
        Dim mytab As DataTable
        mytab = New DataTable("port_info")
        myda.Fill(mytab)
        myconnection.Close()
        Return mytab

    End Function
    ''' <summary>
    ''' Returns every Opt_Trans row for the portfolio as a DataTable named "opttrans", using the
    ''' same pattern as GetTransaction.
    ''' </summary>
    Public Shared Function GetoptTransaction(ByVal port_id As Integer, ByVal dbname As String) As DataTable
        Dim myconnection As New SQLiteConnection
        myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
        myconnection.Open()

        Dim myda As DbDataAdapter
        Dim mycmd As DbCommand

        Dim SQL As String = "SELECT * FROM [Opt_Trans]  WHERE [port_id] = @port_id "
        mycmd = myconnection.CreateCommand
        mycmd.CommandText = SQL
        mycmd.Connection = myconnection

        Dim param1 As DbParameter = mycmd.CreateParameter
        param1.ParameterName = "@port_id"
        param1.Value = port_id
        param1.DbType = DbType.Int32
        mycmd.Parameters.Add(param1)

        Dim factory As DbProviderFactory = DbProviderFactories.GetFactory("System.Data.SQLite")
        myda = factory.CreateDataAdapter
        myda.SelectCommand = mycmd

        ' Create the mydatadet
        Dim mydataset As New DataSet
        Dim mytab As DataTable
        mytab = New DataTable("opttrans")
        myda.Fill(mytab)
        myconnection.Close()
        Return mytab

    End Function
    ''' <summary>
    ''' Returns the portfolio's option rows with an extra computed column, cost_basis, in a
    ''' DataTable also named "opttrans".
    ''' </summary>
    Public Shared Function GetoptTransaction_cost(ByVal port_id As Integer, ByVal dbname As String) As DataTable
        Dim myconnection As New SQLiteConnection
        myconnection.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
        myconnection.Open()

        Dim myda As DbDataAdapter
        Dim mycmd As DbCommand

        ' For SOLD or SELL rows, cost_basis is price times qty minus commission; for every other
        ' action it is plus commission. For example, selling 2 at 3.5 with commission 1 gives 7 -
        ' 1 = 6, and buying gives 7 + 1 = 8. Fee and multiplier do not enter the figure. With
        ' SQLite's default collation the comparison is case-sensitive, so an action stored as
        ' lowercase "sell" takes the buy branch.
        Dim SQL As String = "SELECT *, " & _
        " case when  (action = 'SOLD' or action = 'SELL'  ) then  ( price * qty ) - Commision else  ( price * qty ) + commision  end as cost_basis " & _
        " FROM [Opt_Trans]  WHERE [port_id] = @port_id "

        mycmd = myconnection.CreateCommand
        mycmd.CommandText = SQL
        mycmd.Connection = myconnection

        Dim param1 As DbParameter = mycmd.CreateParameter
        param1.ParameterName = "@port_id"
        param1.Value = port_id
        param1.DbType = DbType.Int32
        mycmd.Parameters.Add(param1)

        Dim factory As DbProviderFactory = DbProviderFactories.GetFactory("System.Data.SQLite")
        myda = factory.CreateDataAdapter
        myda.SelectCommand = mycmd

        ' Create the mydatadet
        Dim mydataset As New DataSet
        Dim mytab As DataTable
        mytab = New DataTable("opttrans")
        myda.Fill(mytab)
        myconnection.Close()
        Return mytab

    End Function

End Class
