' Shared routines that build, migrate and maintain a password-protected SQLite portfolio database
' given only its file path, and query it. Each routine opens its own non-pooled connection, runs
' its statements and closes it, so no state is shared between calls beyond the file itself. Schema
' creation and migration drop tables while ignoring errors, then rebuild them from the DDL strings
' on stcommonf and seed a sample portfolio row (port_id 0) and a dbversion row. Portfolio
' maintenance keys on port_id across Portfolio, Stock_Trans, Opt_Trans, matched and their _back
' tables. Failures mostly come back as False, 0 or Nothing, often after a MessageBox, so callers
' must check the returned value.
Imports System.Data.Common
Imports System.Data.SQLite


Partial Public Class sqliteDAL


  ' This routine  creates a new file
  ' Input  - Dbname
  ' Output - True or false

  Public Shared Function create_new_file(ByVal dbname As String) As Boolean
    Dim myConn As New SQLiteConnection()
    Dim sql As String
    Dim myComm As DbCommand

    Try
      ' Errors from opening are swallowed; if Open fails, every drop below fails silently too, and
      ' the first create statement then throws into the final catch, so the function still reports
      ' False with a message.
      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()
    Catch ex As Exception
    End Try

    Try
      ' Each drop sits in its own Try so that a missing table, as in a brand-new file, raises an
      ' error that is ignored and does not stop the remaining drops.
      sql = "drop table  [Stock_Trans]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table  [Stock_Trans_back]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table  [matched]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table  [matched_back]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table  [Opt_Trans_Back]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table  [Opt_Trans]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table [Portfolio]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table [Market_indexes]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try


    Try
      sql = "drop table [Market_data]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table [wash_out]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table [split_info]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table [dbversion]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    ' Create the tables

    Try

      ' One command object is reused by swapping CommandText, so any failing statement aborts
      ' everything after it, skips the version insert and returns False, leaving the tables
      ' already created in place.
      myComm = myConn.CreateCommand()
      myComm.CommandText = stcommonf.ct_stock_tran
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_portfolio
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_stock_tran_back
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_opt_tran
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_opt_tran_back
      myComm.ExecuteNonQuery()

      ' This insert must follow ct_portfolio; it supplies eight positional values with no column
      ' list, so it only succeeds while the portfolio table has exactly eight columns in this
      ' order.
      myComm.CommandText = "insert into portfolio values(0,'Sample Portfolio','01/01/2010',0.0,0.0,'None','None','')"
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_matched
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_matched_back
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_indexes
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_mdata
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_wash_out
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_split
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_dbversion
      myComm.ExecuteNonQuery()

      ' st_version is concatenated inside quotes, so it must not contain a single quote; the row
      ' records the layout just built.
      myComm.CommandText = "insert into dbversion values('" + stcommonf.st_version + "')"
      myComm.ExecuteNonQuery()

      ' Assigning to the function name sets the result; the Return at the end hands back whichever
      ' branch assigned it.
      create_new_file = True
      myConn.Close()

    Catch ex As Exception
      myConn.Close()
      MessageBox.Show(ex.Message)
      create_new_file = False
    End Try

    Return create_new_file
  End Function

  ' This routine  migrates an existing file to the current layout
  ' Input  - Dbname
  ' Output - True or false

  Public Shared Function migrate_db(ByVal dbname As String) As Boolean
    Dim myConn As New SQLiteConnection()
    Dim sql As String
    Dim myComm As DbCommand

    Try
      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()

      Dim mytrans As DbTransaction
      ' The backup runs in one transaction: Stock_Trans_Back is emptied and refilled with every
      ' Stock_Trans row, and select * needs both tables to have the same column count; closing
      ' without Commit discards a partial copy.
      mytrans = myConn.BeginTransaction

      sql = "Delete from [Stock_Trans_Back]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "Insert into [Stock_Trans_Back] select * from  [Stock_Trans] "
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
      mytrans.Commit()
      myConn.Close()

    Catch ex As Exception
      myConn.Close()
      ' A failed backup exits here before anything is dropped, so Stock_Trans is left as it was.
      MessageBox.Show("unsuccessful in taking backup " + ex.Message)
      migrate_db = False
      Exit Function
    End Try

    Try
      ' The same connection object is reopened after the Close above; if this Open fails, the
      ' drops below fail silently and the restore block reports the error.
      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()
      sql = "drop table  [Stock_Trans]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      ' Unlike Stock_Trans, the matched, option, market, wash_out, split_info and dbversion tables
      ' are dropped with no backup, so they come back empty; Portfolio is not dropped here.
      sql = "drop table  [matched]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table  [matched_back]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table  [Opt_Trans_Back]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table  [Opt_Trans]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table [Market_indexes]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try


    Try
      sql = "drop table [Market_data]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table [wash_out]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table [split_info]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    Try
      sql = "drop table [dbversion]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try

    ' Create the tables

    Try

      ' Stock_Trans is rebuilt in the current layout and refilled with select *, which only
      ' succeeds when the new layout has the same column count as the backup; on failure
      ' Stock_Trans_Back still holds the only copy of the rows because the exit skips its drop.
      myComm = myConn.CreateCommand()
      myComm.CommandText = stcommonf.ct_stock_tran
      myComm.ExecuteNonQuery()

      ' now copy data from backup

      myComm.CommandText = "Insert into [Stock_Trans] select * from  [Stock_Trans_Back] "
      myComm.ExecuteNonQuery()
    Catch ex As Exception
      myConn.Close()
      MessageBox.Show("unsuccessful in restoring backup " + ex.Message)
      migrate_db = False
      Exit Function
    End Try



    Try

      ' The backup table is dropped only after a successful restore, then recreated empty in the
      ' current layout by ct_stock_tran_back below.
      sql = "drop table  [Stock_Trans_Back]"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
    Catch ex As Exception
    End Try


    Try

      ' myComm is the command left from the drop above and is reused; if the earlier drop failed,
      ' this create fails too and the catch returns False.
      myComm.CommandText = stcommonf.ct_stock_tran_back
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_opt_tran
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_opt_tran_back
      myComm.ExecuteNonQuery()

      ' Portfolio was kept, so this adds another sample row beside the existing portfolios; if the
      ' table rejects a second port_id 0, the catch returns False even though Stock_Trans was
      ' already restored.
      myComm.CommandText = "insert into portfolio values(0,'Sample Portfolio','01/01/2010',0.0,0.0,'None','None','')"
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_matched
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_matched_back
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_indexes
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_mdata
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_wash_out
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_split
      myComm.ExecuteNonQuery()

      myComm.CommandText = stcommonf.ct_dbversion
      myComm.ExecuteNonQuery()

      myComm.CommandText = "insert into dbversion values('" + stcommonf.st_version + "')"
      myComm.ExecuteNonQuery()
      migrate_db = True
      myConn.Close()

    Catch ex As Exception
      myConn.Close()
      MessageBox.Show(ex.Message)
      migrate_db = False
    End Try

    Return migrate_db
  End Function


  ' This routine  removes duplicate portfolio rows
  ' Input  - Dbname
  ' Output - True or false

  Public Shared Function dedupport(ByVal dbname As String) As Boolean
    Dim myConn As New SQLiteConnection()
    Dim sql As String
    Dim myComm As DbCommand
    Dim mytrans As DbTransaction

    Try

      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()

      ' All three steps share one transaction, so portfolio is never left emptied: if the reinsert
      ' fails, the connection closes without Commit and the delete is not kept.
      mytrans = myConn.BeginTransaction()

      ' first copy the distinct rows of portfolio
      sql = "create temp table  mytmp as  select distinct * from portfolio"
      ' distinct * collapses only rows equal in every column; two rows with port_id 3 that differ
      ' in any other field, such as Ccash, both survive.
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "delete from portfolio"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "insert into portfolio select * from mytmp"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()
      mytrans.Commit()

      myConn.Close()
      dedupport = True
    Catch ex As Exception
      ' No message is shown here; the caller sees only False.
      myConn.Close()
      Return False

    End Try

    Return dedupport
  End Function


  ' This routine  deletes  a port
  ' Input  - port_id
  ' Output - True or false

  Public Shared Function deleteport(ByVal dbname As String, ByVal pname As String, ByVal port_id As String) As Boolean
    Dim myConn As New SQLiteConnection()
    Dim sql As String
    Dim myComm As DbCommand
    Dim mytrans As DbTransaction

    Try

      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()

      mytrans = myConn.BeginTransaction()

      ' first delete from portfolio
      sql = "delete from portfolio where NAME = @pname"
      ' The portfolio row is removed by name while transaction rows are removed by port_id, so
      ' pname and port_id must name the same portfolio; every portfolio row sharing that name is
      ' deleted.
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.Parameters.Add(New SQLiteParameter("@pname", pname))
      myComm.ExecuteNonQuery()


      ' port_id is placed into the SQL text, so it must be a numeric string: "3" gives where
      ' [port_id] = 3, while an empty string makes the statement invalid and abandons the whole
      ' transaction.
      sql = "Delete from [Stock_Trans] where [port_id] = " + port_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "Delete from [Stock_Trans_Back] where [port_id] = " + port_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "Delete from [matched] where [port_id] = " + port_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "Delete from [matched_back] where [port_id] = " + port_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "Delete from [Opt_Trans] where [port_id] = " + port_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "Delete from [Opt_Trans_back] where [port_id] = " + port_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      ' Commit makes all seven deletes take effect together; an error before it closes the
      ' connection uncommitted and returns False.
      mytrans.Commit()

      myConn.Close()
      deleteport = True
    Catch ex As Exception
      myConn.Close()
      Return False

    End Try

    Return deleteport
  End Function

  ' This routine  Copies a port
  ' Input  - port_id
  ' Output - True or false

  Public Shared Function copyport(ByVal dbname As String, ByVal sport_id As String, ByVal dport_id As String, _
  ByVal portname As String) As Boolean

    Dim myConn As New SQLiteConnection()
    Dim sql As String
    Dim myComm As DbCommand


    ' No transaction is used here, so a failure partway leaves the rows copied so far in place,
    ' for example a new portfolio row with no transactions.
    Try

      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()

      ' add the portfolio
      sql = "create temp table mytemp_port as select *  from portfolio where port_id = " + sport_id
      ' Each table is copied in three steps: snapshot the source rows into a temp table, rewrite
      ' port_id there, then append them back, keeping every other column. With sport_id "2" and
      ' dport_id "5", portfolio 2's rows are duplicated under id 5.
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "update mytemp_port set port_id = " + dport_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "update mytemp_port set NAME = @portname"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      ' Only the portfolio copy receives the new trimmed name.
      myComm.Parameters.Add(New SQLiteParameter("@portname", portname.ToString.Trim))
      myComm.ExecuteNonQuery()

      sql = "insert into portfolio select * from mytemp_port "
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      '-- add stock transactions
      sql = "create temp table mytemp_st as select *  from Stock_Trans where port_id = " + sport_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "update mytemp_st set port_id = " + dport_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "insert into Stock_Trans select * from mytemp_st "
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      ' add options

      sql = "create temp table mytemp_st_opt as select *  from Opt_Trans where port_id = " + sport_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "update mytemp_st_opt set port_id = " + dport_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "insert into Opt_Trans select * from mytemp_st_opt "
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      ' add matched

      sql = "create temp table mytemp_matched as select *  from Matched where port_id = " + sport_id
      ' This reuses the command from the Opt_Trans insert; only Stock_Trans, Opt_Trans and Matched
      ' are copied, not the _back tables.
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "update mytemp_matched set port_id = " + dport_id
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      sql = "insert into Matched select * from mytemp_matched "
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()


      ' With Pooling=False, Close ends the SQLite session, which discards the temp tables, so the
      ' same names can be created on the next call.
      myConn.Close()
      copyport = True

    Catch ex As Exception
      myConn.Close()
      copyport = False
      Exit Function

    End Try

    Return copyport
  End Function

  ' This routine  renames  a port
  ' Input  - port_id
  ' Output - True or false


  Public Shared Function renameport(ByVal dbname As String, ByVal sport_id As String, ByVal portname As String) As Boolean

    Dim myConn As New SQLiteConnection()
    Dim sql As String
    Dim myComm As DbCommand
    Try

      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()

      ' rename the portfolio
      sql = "update portfolio set NAME = @portname where port_id=" + sport_id
      ' The name is bound as a trimmed parameter while sport_id is concatenated; an id that
      ' matches no row updates nothing and still returns True.
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.Parameters.Add(New SQLiteParameter("@portname", portname.ToString.Trim))
      myComm.ExecuteNonQuery()

      myConn.Close()
      renameport = True

    Catch ex As Exception
      myConn.Close()
      renameport = False
      Exit Function

    End Try

    Return renameport
  End Function

  ' This routine  adds a new portfolio
  ' Input  - port_id
  ' Output - True or false


  Public Shared Function createport(ByVal dbname As String, ByVal f1 As Integer, ByVal f2 As String, ByVal f3 As Double _
  , ByVal f4 As Double, ByVal f5 As String, ByVal f6 As String) As Boolean

    Dim myConn As New SQLiteConnection()
    Dim sql As String
    Dim myComm As DbCommand
    Dim cur_date As String
    ' The creation date is stored as MM/dd/yyyy text, the same form as the sample row's Cdate.
    cur_date = Format(Today, "MM/dd/yyyy")

    Try

      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()

      ' insert portfolio
      sql = "insert into portfolio (port_id,NAME,Cdate,Icash,Ccash,Bname,Baccount) values (" + _
      "@f1,@f2,@cdate,@f3,@f4,@f5,@f6)"
      ' The parameters map in order to port_id, NAME, Cdate, Icash, Ccash, Bname and Baccount; the
      ' portfolio column left out of the list takes its table default.
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.Parameters.Add(New SQLiteParameter("@f1", f1))
      myComm.Parameters.Add(New SQLiteParameter("@f2", f2))
      myComm.Parameters.Add(New SQLiteParameter("@cdate", cur_date))
      myComm.Parameters.Add(New SQLiteParameter("@f3", f3))
      myComm.Parameters.Add(New SQLiteParameter("@f4", f4))
      myComm.Parameters.Add(New SQLiteParameter("@f5", f5))
      myComm.Parameters.Add(New SQLiteParameter("@f6", f6))
      myComm.ExecuteNonQuery()

      ' delete Stock Transactions in this portfolio
      sql = "Delete from [Stock_Trans] where [port_id] = " + CStr(f1)
      ' Stock_Trans rows already filed under this port_id are cleared so the new portfolio starts
      ' without stock transactions; Opt_Trans and matched rows for that id are not touched, and a
      ' failed insert above skips this step.
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.ExecuteNonQuery()

      myConn.Close()
      createport = True

    Catch ex As Exception
      myConn.Close()
      MessageBox.Show("unsuccessful in creating new portfolio " + ex.Message)
      createport = False
      Exit Function

    End Try

    Return createport
  End Function


  ' This routine  checks if this is an ST Sqlite file
  ' input - Dbname
  ' Message - True or false

  Public Shared Function is_st_file(ByVal dbname As String) As Boolean
    Dim myConn As New SQLiteConnection()
    Dim myComm As DbCommand
    Dim sql As String

    Try
      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()

      ' Check if the Portfolio table has rows
      sql = "select count(*)  from [Portfolio]"
      ' The file counts as a portfolio database only if the Portfolio table exists and has at
      ' least one row; a missing table or a file that cannot be opened throws and also yields
      ' False.
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.Prepare()
      Dim cnt As Int64
      Dim dr As DbDataReader = myComm.ExecuteReader()
      dr.Read()
      cnt = dr.GetInt64(0)
      dr.Close()

      myConn.Close()

      If cnt = 0 Then
        myConn.Close()
        is_st_file = False
        Exit Function
      End If

      myConn.Close()
      is_st_file = True

    Catch ex As Exception
      myConn.Close()
      is_st_file = False
    End Try
    Return is_st_file

  End Function


  ' This routine  checks if port id is valid
  ' input - port_id
  ' Message - True or false

  Public Shared Function is_port_exists(ByVal dbname As String, ByVal port_id As Integer) As Boolean
    Dim myConn As New SQLiteConnection()
    Dim myComm As DbCommand
    Dim sql As String

    Try
      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()

      ' Check if the portfolio exists
      sql = "select count(*)  from [Portfolio] where [port_id] = " + CStr(port_id)
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.Prepare()
      Dim cnt As Int64
      Dim dr As DbDataReader = myComm.ExecuteReader()
      dr.Read()
      cnt = dr.GetInt64(0)
      dr.Close()

      myConn.Close()

      ' A zero count returns False; the earlier Close already ran, and closing again has no
      ' effect.
      If cnt = 0 Then
        myConn.Close()
        is_port_exists = False
        Exit Function
      End If

      myConn.Close()
      is_port_exists = True

    Catch ex As Exception
      myConn.Close()
      ' After the message the function returns its default False, since is_port_exists was never
      ' assigned on this path.
      MessageBox.Show("Error in is_port_exists  " + ex.Message)
    End Try
    Return is_port_exists

  End Function

  ' This routine  gets the portfolio count
  ' input - Dbname
  ' output - number of portfolios

  Public Shared Function get_port_count(ByVal dbname As String) As Int64
    Dim myConn As New SQLiteConnection()
    Dim myComm As DbCommand
    Dim sql As String

    Try
      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()

      ' Count the portfolios
      sql = "select count(*)  from [Portfolio] "
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.Prepare()
      Dim cnt As Int64
      Dim dr As DbDataReader = myComm.ExecuteReader()
      dr.Read()
      cnt = dr.GetInt64(0)
      dr.Close()

      myConn.Close()

      get_port_count = cnt

    Catch ex As Exception
      myConn.Close()
      ' Zero comes back both for an empty table and for any failure, so the two cases look the
      ' same to a caller.
      get_port_count = 0
    End Try
    Return get_port_count

  End Function


  ' This routine  adds the sample portfolio
  ' Input  - Dbname
  ' Output - True or false

  Public Shared Function create_sample_portfolio(ByVal dbname As String) As Boolean
    Dim myConn As New SQLiteConnection()
    Dim myComm As DbCommand

    Try
      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()


      myComm = myConn.CreateCommand()
      ' The same eight-value sample row as create_new_file; nothing checks whether a port_id 0 row
      ' already exists.
      myComm.CommandText = "insert into portfolio values(0,'Sample Portfolio','01/01/2010',0.0,0.0,'None','None','')"
      myComm.ExecuteNonQuery()

      create_sample_portfolio = True
      myConn.Close()

    Catch ex As Exception
      myConn.Close()
      MessageBox.Show(ex.Message)
      create_sample_portfolio = False
    End Try

    Return create_sample_portfolio
  End Function

  ' This routine  gets the maximum port_id
  ' input - Dbname
  ' output  - last port id

  Public Shared Function get_max_port_id(ByVal dbname As String) As Integer
    Dim myConn As New SQLiteConnection()
    Dim sql As String
    Dim myComm As DbCommand

    Try

      myConn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
      myConn.Open()
      sql = "select max(port_id) from portfolio"
      myComm = myConn.CreateCommand()
      myComm.CommandText = sql
      myComm.Prepare()

      Dim dr As DbDataReader = myComm.ExecuteReader()

      Dim cnt As Int64
      ' max() over an empty table still returns one row holding NULL, so the IsDBNull test, not
      ' Read, is what detects an empty portfolio table and returns 0.
      If dr.Read() AndAlso Not dr.IsDBNull(0) Then
        cnt = dr.GetInt64(0)
      Else
        ' first time creation
        dr.Close()

        myConn.Close()
        get_max_port_id = 0
        Exit Function
      End If
      dr.Close()
      myConn.Close()

      ' CInt throws an OverflowException for an id beyond the Int32 range, which the catch
      ' reports.
      get_max_port_id = CInt(cnt)
    Catch ex As Exception
      myConn.Close()
      ' After the message the function returns its default 0, the same value as an empty table.
      MessageBox.Show("Error in getting portfolio id " + ex.Message)
    End Try
    Return get_max_port_id

  End Function
  ' gets the portfolio names

  Public Shared Function GetPortnames(ByVal dbname As String) As DataTable
    Dim myconn As New SQLiteConnection()
    myconn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"

    Try

      myconn.Open()

      ' distinct applies to the name and id pair, so identical duplicate rows appear once while
      ' two ids sharing a name both appear.
      Dim SQUEL As String = "SELECT distinct  Name,port_id FROM [Portfolio]"
      Dim cmd As DbCommand = myconn.CreateCommand()
      cmd.CommandText = SQUEL
      cmd.Connection = myconn
      ' The adapter comes from the registered System.Data.SQLite provider factory; if that
      ' invariant name is not registered, GetFactory throws and the catch reports it.
      Dim factory As DbProviderFactory = DbProviderFactories.GetFactory("System.Data.SQLite")
      Dim dbAdapter As DbDataAdapter = factory.CreateDataAdapter()
      dbAdapter.SelectCommand = cmd
      Dim ds As New DataSet

      Dim dt As New DataTable("portnames")
      dbAdapter.Fill(dt)

      Return dt
    Catch ex As Exception
      MessageBox.Show("Unsuccessful in getting portfolio names ->" & ex.Message)
      Return Nothing
    Finally
      ' Finally closes the connection on both the Return path and the error path; Fill leaves an
      ' already open connection open, so this Close is what ends it.
      myconn.Close()
    End Try

  End Function

  '--- Get all stock transactions with their cost basis
  'for a given portfolio

  Public Shared Function GetTransaction_cost(ByVal port_id As Integer, ByVal dbname As String) As DataTable
    Dim myconn As New SQLiteConnection()
    myconn.ConnectionString = "Data Source=" + dbname + ";Pooling=False;password=YOUR_DB_PASSWORD"
    ' There is no Try here, so open and query errors propagate to the caller instead of showing a
    ' message.
    myconn.Open()

    ' cost_basis is the per-share cost with commission: a sale subtracts it from the proceeds, a
    ' buy adds it. With price 10.0, qty 100 and Commision 5, a buy gives (1000 + 5) / 100 = 10.05
    ' and SOLD or SELL gives 9.95; qty of 0 or less gives 0, which also avoids dividing by zero.
    Dim SQLstocktran As String = "SELECT *, case when qty > 0 then ( case when  (action = 'SOLD' or action = 'SELL'  ) then " & _
    " ( ( price * qty ) - Commision ) / qty else  (( price * qty ) + commision ) / qty  end )  else 0 end as cost_basis " & _
    " FROM [Stock_Trans]  WHERE [port_id] = @port_id "

    Dim stocktrancmd As DbCommand = myconn.CreateCommand()

    stocktrancmd.CommandText = SQLstocktran
    stocktrancmd.Connection = myconn
    Dim p1 As DbParameter = stocktrancmd.CreateParameter()
    p1.ParameterName = "@port_id"
    p1.Value = port_id
    ' port_id is bound as a typed Int32 parameter, matching the Integer argument, rather than
    ' placed into the SQL text.
    p1.DbType = DbType.Int32
    stocktrancmd.Parameters.Add(p1)

    Dim factory As DbProviderFactory = DbProviderFactories.GetFactory("System.Data.SQLite")
    Dim dbAdapter As DbDataAdapter = factory.CreateDataAdapter()
    dbAdapter.SelectCommand = stocktrancmd
    Dim ds As New DataSet

    Dim dt As New DataTable("trans")
    dbAdapter.Fill(dt)
    myconn.Close()
    Return dt

  End Function


End Class
