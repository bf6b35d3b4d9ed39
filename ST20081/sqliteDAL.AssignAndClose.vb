' Adjusts and closes trade rows in the SQLite "matched" table. assign_options reads one option
' row, scales its orig_GL amount by how much of the option's share coverage the stock quantity
' uses, then moves that amount off the option row and onto the linked stock row.
' convert_longto_short swaps a closed row's Action between Closed Long and Closed Short.
' close_open_trade takes an open_trade holder, works out proceeds, basis and gain, and writes the
' closing side onto the matching open row. Each method opens its own connection from the database
' file name, with pooling turned off.
Imports System.Data.SQLite


Partial Public Class sqliteDAL
    ''' <summary>
    ''' Returns False when no option row matches optid and port_id, or when the read fails.
    ''' Otherwise it returns True only if both updates run, one on the option row (optid) and one on
    ''' the stock row (stockid).
    ''' </summary>
    Public Shared Function assign_options(ByVal optid As Long, ByVal stockid As Long, ByVal opt_qty As Double, ByVal stock_qty As Double, ByVal port_id As Integer, ByVal dbname As String) As Boolean
        Dim sqlstr As String = ""
        Dim conn As New SQLiteConnection
        Dim trans As System.Data.Common.DbTransaction
        Dim cmd As System.Data.Common.DbCommand

        Dim qty As Double
        Dim bprice As Double
        Dim sprice As Double
        Dim qty_assigned As Double
        Dim action As String = ""
        Dim option_type As String = ""
        Dim mysql As String
        conn.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"

        Try
            conn.Open()
            ' Columns are read by position below: 2 is Cost_Basis, 3 is Sale_Proceeds, 4 is
            ' orig_GL (the amount to move), 5 is Action and 6 is option_type.
            mysql = "SELECT Seq_Num,symbol,Cost_Basis,Sale_Proceeds,orig_GL,Action,option_type FROM [matched] where is_option=1 and  port_id=@port_id and Seq_num=@optid"
            cmd = conn.CreateCommand
            cmd.CommandText = mysql
            cmd.Parameters.Add(New SQLiteParameter("@port_id", port_id))
            cmd.Parameters.Add(New SQLiteParameter("@optid", optid))
            cmd.Connection = conn

            Dim dbFactory1 = System.Data.Common.DbProviderFactories.GetFactory("System.Data.SQLite")
            Dim da1 As System.Data.Common.DbDataAdapter = dbFactory1.CreateDataAdapter
            da1.SelectCommand = cmd
            Dim ds1 As New DataSet
            Dim dt1 As New DataTable("options")
            da1.Fill(dt1)
            ' If several rows matched, the values of the last row are kept. A null cell fails to
            ' convert here, and the catch reports the error and returns False.
            For Each row As DataRow In dt1.Rows
                bprice = row(2)
                sprice = row(3)
                qty_assigned = row(4)
                action = row(5)
                option_type = row(6)
            Next
            ' An empty action means no row was read, so nothing can be assigned.
            If action = "" Then
                conn.Close()
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show("Unsuccessful in assign_options ->" & ex.Message)
            conn.Close()
            Return False
        End Try
        qty = 0
        Try
            ' Each contract covers 100 shares. With 2 contracts and 150 shares, 200 >= 150, so
            ' usedratio = 150/200 = 0.75, and an orig_GL of -400 gives qty -300, then 300. With
            ' 250 shares the else branch moves the full 400. If both quantities are zero, 0/0 on
            ' Doubles gives NaN rather than throwing.
            If opt_qty * 100 >= stock_qty Then
                Dim usedratio As Double = stock_qty / (opt_qty * 100)
                qty = usedratio * qty_assigned
                If qty < 0 Then
                    qty = qty * -1
                End If

            Else
                qty = qty_assigned
                If qty < 0 Then
                    qty = qty * -1
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Error in Option Assignment")
            Return False
        End Try

        ' A long call takes qty off the option's cost basis and adds it to the stock's cost basis.
        ' A short call takes qty off the option's proceeds and adds it to the stock's proceeds. In
        ' each SET, Gain_Or_Loss is recomputed from the same adjusted expression, because the
        ' right-hand side sees the column values from before the update.
        If option_type = "CALL" Then
            If action = "Open Long" Or action = "Closed Long" Then

                ' mysql always targets the option row (is_option = 1) and sqlstr the stock row
                ' (is_option = 0). They are bound later with optid and stockid respectively.
                mysql = " update matched  " & _
                         " set   Cost_basis = Cost_basis - @qty , " & _
                            " Gain_Or_Loss = Sale_Proceeds - ( Cost_basis - @qty )  " & _
                        " where seq_num = @seq_num" & _
                        " and is_option = 1" & _
                        " and port_id =  @port_id"

                sqlstr = " update matched  " & _
                        " set   Cost_basis = Cost_basis + @qty , " & _
                           " Gain_Or_Loss = Sale_Proceeds  - ( Cost_basis + @qty )  " & _
                       " where seq_num = @seq_num" & _
                       " and is_option = 0" & _
                       " and port_id =  @port_id"

            Else

                mysql = " update matched  " & _
                                       " set   Sale_Proceeds = Sale_Proceeds - @qty , " & _
                                          " Gain_Or_Loss = ( Sale_Proceeds - @qty)  -  Cost_basis   " & _
                                      " where seq_num = @seq_num" & _
                                      " and is_option = 1" & _
                                      " and port_id =  @port_id"
                sqlstr = " update matched  " & _
                    " set   Sale_Proceeds = Sale_Proceeds + @qty , " & _
                       " Gain_Or_Loss = ( Sale_Proceeds + @qty)  -  Cost_basis   " & _
                   " where seq_num = @seq_num" & _
                   " and is_option = 0" & _
                   " and port_id =  @port_id"
            End If
        Else

            ' Long put: the amount is taken off the option's cost basis and the stock's proceeds.
            ' Short put: it is taken off the option's proceeds and the stock's cost basis.
            If action = "Open Long" Or action = "Closed Long" Then

                mysql = " update matched  " & _
                                       " set   Cost_basis = Cost_basis - @qty , " & _
                                          " Gain_Or_Loss = Sale_Proceeds - ( Cost_basis - @qty )  " & _
                                      " where seq_num = @seq_num" & _
                                      " and is_option = 1" & _
                                      " and port_id =  @port_id"

                sqlstr = " update matched  " & _
                       " set   Sale_Proceeds = Sale_Proceeds - @qty , " & _
                          " Gain_Or_Loss = ( Sale_Proceeds - @qty)  -  Cost_basis   " & _
                      " where seq_num = @seq_num" & _
                      " and is_option = 0" & _
                      " and port_id =  @port_id"
            Else

                mysql = " update matched  " & _
                                       " set   Sale_Proceeds = Sale_Proceeds - @qty , " & _
                                          " Gain_Or_Loss = ( Sale_Proceeds - @qty)  -  Cost_basis   " & _
                                      " where seq_num = @seq_num" & _
                                      " and is_option = 1" & _
                                      " and port_id =  @port_id"

                sqlstr = " update matched  " & _
                        " set   Cost_basis = Cost_basis - @qty , " & _
                           " Gain_Or_Loss = Sale_Proceeds  - ( Cost_basis - @qty )  " & _
                       " where seq_num = @seq_num" & _
                       " and is_option = 0" & _
                       " and port_id =  @port_id"

            End If

        End If
        Try

            ' The two updates commit in separate transactions. If the second one throws, the
            ' option row's change has already been committed.
            trans = conn.BeginTransaction()
            cmd = conn.CreateCommand

            cmd.CommandText = mysql
            ' qty is always passed as a non-negative amount. The direction of the change comes
            ' entirely from the SQL chosen above.
            cmd.Parameters.Add(New SQLiteParameter("@qty", qty))
            cmd.Parameters.Add(New SQLiteParameter("@seq_num", optid))
            cmd.Parameters.Add(New SQLiteParameter("@port_id", port_id))
            cmd.ExecuteNonQuery()
            trans.Commit()

            trans = conn.BeginTransaction()
            cmd = conn.CreateCommand
            cmd.CommandText = sqlstr
            cmd.Parameters.Add(New SQLiteParameter("@qty", qty))
            cmd.Parameters.Add(New SQLiteParameter("@seq_num", stockid))
            cmd.Parameters.Add(New SQLiteParameter("@port_id", port_id))
            cmd.ExecuteNonQuery()
            trans.Commit()

            conn.Close()
            Return True
        Catch ex As Exception

            conn.Close()
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Flips a closed stock or option trade between Closed Long and Closed Short. The row is found
    ''' by port_id, the seq_num in cell 0 and is_opt.
    ''' </summary>
    Public Shared Function convert_longto_short(ByVal row As DataGridViewRow, ByVal dbname As String, ByVal is_opt As Boolean, ByVal port_id As Integer) As Boolean

        ' The grid row is read by fixed cell positions: 0 is seq_num, 8 is the Action text and 14
        ' is the lot number. These conversions and the later Open run outside the Try, so their
        ' exceptions reach the caller.
        Dim lotnum As Long = row.Cells(14).Value
        Dim action As String = row.Cells(8).Value
        Dim mysql As String
        Dim seq_num As Long = CLng(row.Cells(0).Value)
        ' Each statement changes a row only if it currently holds the opposite Action. A row in
        ' any other state, such as an open trade, is left untouched, yet the method still returns
        ' True.
        If action = "Closed Long" Then
            mysql = " update matched  " & _
            "set Action = 'Closed Short' " & _
            " where Action = 'Closed Long' " & _
            " and port_id = @port_id" & _
            " and seq_num = @seq_num and is_option = @is_opt"

        Else
            mysql = " update matched  " & _
            "set Action = 'Closed Long' " & _
            " where Action = 'Closed Short' " & _
            " and port_id = @port_id" & _
            " and seq_num = @seq_num and is_option = @is_opt"
        End If

        Dim conn As New SQLiteConnection
        Dim trans As System.Data.Common.DbTransaction
        Dim cmd As System.Data.Common.DbCommand
        conn.ConnectionString = "Data Source=" & dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
        conn.Open()
        trans = conn.BeginTransaction()
        Try
            cmd = conn.CreateCommand
            cmd.CommandText = mysql
            cmd.Parameters.Add(New SQLiteParameter("@port_id", port_id))
            cmd.Parameters.Add(New SQLiteParameter("@seq_num", seq_num))
            ' is_option is stored as the integer 1 or 0, so the Boolean is mapped explicitly.
            cmd.Parameters.Add(New SQLiteParameter("@is_opt", If(is_opt, 1, 0)))
            cmd.ExecuteNonQuery()
            trans.Commit()

            conn.Close()
            Return True
        Catch ex As Exception
            conn.Close()
            MessageBox.Show("unsuccessful in deleting open trades " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Carries one open trade's buy and sell sides to close_open_trade. action decides which side
    ''' is written; close_lot is the lot number of the closing trade the window records.
    ''' </summary>
    Public Class open_trade
        ''' <summary>
        ''' The open row's lot number. It is matched against Buy_lot for a long close and against
        ''' Sell_lot for a short close.
        ''' </summary>
        Public lot_num As Long
        Public action As String
        Public sym As String
        Public qty As Double
        Public bprice As Double
        Public sprice As Double
        Public bcommi As Double
        Public scommi As Double
        Public bfee As Double
        Public sfee As Double
        Public port_id As Long
        ''' <summary>
        ''' Path of the SQLite database file that close_open_trade connects to.
        ''' </summary>
        Public dbname As String
        Public bdate As Date
        Public sdate As Date
        Public option_type As String
        Public dtexpire As Date
        Public strike As Double
        Public multiplier As Double
        ''' <summary>
        ''' Lot number of the closing trade. It is written into sell_lot when closing a long
        ''' position and into Buy_lot when closing a short one.
        ''' </summary>
        Public close_lot As Long
    End Class
    ''' <summary>
    ''' Only rows whose Action starts with "Open" are updated. If no row matches, the update changes
    ''' nothing and the method still returns True. Connection or transaction failures before the Try
    ''' propagate to the caller.
    ''' </summary>
    Public Shared Function close_open_trade(ByVal opentrade As open_trade, ByVal is_opt As Boolean) As Boolean
        Dim buy_lot As Long
        Dim sell_lot As Long
        Dim mysql As String
        Dim conn As New SQLiteConnection
        Dim trans As System.Data.Common.DbTransaction
        Dim cmd As System.Data.Common.DbCommand
        Dim cb As Double
        Dim sp As Double
        Dim gl As Double

        ' Both variables take the same closing lot. Only the one that fits the branch is bound as
        ' a parameter.
        buy_lot = opentrade.close_lot
        sell_lot = opentrade.close_lot

        If Not is_opt Then
            If opentrade.action = "Closed Long" Then
                ' determine if we closed a long position or a short posion

                sp = opentrade.sprice * opentrade.qty - (opentrade.scommi + opentrade.sfee)
                ' Proceeds subtract the sell-side commission and fee, and the cost basis adds the
                ' buy-side ones. For example, 100 shares bought at 10 and sold at 12, with
                ' commission 5 and fee 1 on each side, give sp = 1200 - 6 = 1194, cb = 1000 + 6 =
                ' 1006 and gl = 188.
                cb = opentrade.bprice * opentrade.qty + (opentrade.bcommi + opentrade.bfee)
                gl = sp - cb
                ' A long position was opened by buying, so its row is found by Buy_lot, and only
                ' the sell side plus the gain are filled in.
                mysql = " update matched  " & _
                          "set Action = 'Closed Long' " & _
                          ", Sold_Price = @sprice " & _
                          ", Sbroker_Cost =  @scommi " & _
                           ", Sale_Proceeds = @sp " & _
                          ", sell_lot =  @sell_lot " & _
                           ", Date_sold = @sdate " & _
                             ", Sbroker_Cost =  @scommi " & _
                               ", Gain_or_Loss = @gl" & _
                         " where [port_id] = @port_id" & _
                         " and [Buy_lot] = @lot_num" & _
                         " and [is_option] = 0  and [Action] like  ""Open%"" "
            Else


                sp = opentrade.sprice * opentrade.qty - (opentrade.scommi + opentrade.sfee)
                cb = opentrade.bprice * opentrade.qty + (opentrade.bcommi + opentrade.bfee)
                gl = sp - cb
                ' A short position was opened by selling, so its row is found by Sell_lot, and the
                ' buy side is filled in instead. The gain still uses both prices from opentrade.
                mysql = " update matched  " & _
                            "set Action = 'Closed Short' " & _
                            ", Purchase_Price = @bprice " & _
                            ", Bbroker_Cost =  @bcommi " & _
                             ", Cost_basis = @cb " & _
                            ", Buy_lot =  @buy_lot " & _
                             ", Date_Aquired = @bdate " & _
                               ", Bbroker_Cost =  @bcommi " & _
                                 ", Gain_or_Loss = @gl" & _
                           " where [port_id] = @port_id" & _
                           " and [Sell_lot] = @lot_num" & _
                           " and [is_option] = 0  and [Action] like  ""Open%"" "


            End If
        Else
            If opentrade.action = "Closed Long" Then
                ' determine if we closed a long position or a short posion

                sp = opentrade.sprice * opentrade.qty * 100 - (opentrade.scommi + opentrade.sfee)
                ' For options, qty counts contracts, and each is valued at the fixed 100 shares.
                ' Two contracts bought at 1.5 with 2 in commission and fees give cb = 300 + 2 =
                ' 302.
                cb = opentrade.bprice * opentrade.qty * 100 + (opentrade.bcommi + opentrade.bfee)
                gl = sp - cb
                mysql = " update matched  " & _
                        "set Action = 'Closed Long' " & _
                        ", Sold_Price = @sprice " & _
                        ", Sbroker_Cost =  @scommi " & _
                         ", Sale_Proceeds = @sp " & _
                        ", sell_lot =  @sell_lot " & _
                         ", Date_sold = @sdate " & _
                           ", Sbroker_Cost =  @scommi " & _
                             ", Gain_or_Loss = @gl" & _
                       " where [port_id] = @port_id" & _
                       " and [Buy_lot] = @lot_num" & _
                       " and [is_option] = 1  and [Action] like  ""Open%"" "
            Else

                sp = opentrade.sprice * opentrade.qty * 100 - (opentrade.scommi + opentrade.sfee)
                cb = opentrade.bprice * opentrade.qty * 100 + (opentrade.bcommi + opentrade.bfee)
                gl = sp - cb
                mysql = " update matched  " & _
                        "set Action = 'Closed Short' " & _
                        ", Purchase_Price = @bprice " & _
                        ", Bbroker_Cost =  @bcommi " & _
                         ", Cost_basis = @cb " & _
                        ", Buy_lot =  @buy_lot " & _
                         ", Date_Aquired = @bdate " & _
                           ", Bbroker_Cost =  @bcommi " & _
                             ", Gain_or_Loss = @gl" & _
                       " where [port_id] = @port_id" & _
                       " and [Sell_lot] = @lot_num" & _
                       " and [is_option] = 1  and [Action] like  ""Open%"" "

            End If
        End If

        ' The connection is opened and the transaction begun before the Try. A bad file name or an
        ' open failure therefore throws to the caller rather than showing the message box.
        conn.ConnectionString = "Data Source=" & opentrade.dbname & ";Pooling=False;password=YOUR_DB_PASSWORD"
        conn.Open()
        trans = conn.BeginTransaction()
        Try

            cmd = conn.CreateCommand
            cmd.CommandText = mysql
            ' Only the parameters named by the chosen statement are bound. The branch test must
            ' stay identical to the one that built mysql, or the statement would reference unbound
            ' names.
            If opentrade.action = "Closed Long" Then
                cmd.Parameters.Add(New SQLiteParameter("@sprice", opentrade.sprice))
                cmd.Parameters.Add(New SQLiteParameter("@scommi", opentrade.scommi))
                cmd.Parameters.Add(New SQLiteParameter("@sp", sp))
                cmd.Parameters.Add(New SQLiteParameter("@sell_lot", sell_lot))
                ' Dates are stored as yyyy-MM-dd text, which sorts in date order when compared as
                ' strings.
                cmd.Parameters.Add(New SQLiteParameter("@sdate", opentrade.sdate.ToString("yyyy-MM-dd")))
            Else
                cmd.Parameters.Add(New SQLiteParameter("@bprice", opentrade.bprice))
                cmd.Parameters.Add(New SQLiteParameter("@bcommi", opentrade.bcommi))
                cmd.Parameters.Add(New SQLiteParameter("@cb", cb))
                cmd.Parameters.Add(New SQLiteParameter("@buy_lot", buy_lot))
                cmd.Parameters.Add(New SQLiteParameter("@bdate", opentrade.bdate.ToString("yyyy-MM-dd")))
            End If
            ' These three parameters are shared by both statements. @lot_num is the open row's
            ' lot, used in the WHERE clause, not the closing lot.
            cmd.Parameters.Add(New SQLiteParameter("@gl", gl))
            cmd.Parameters.Add(New SQLiteParameter("@port_id", opentrade.port_id))
            cmd.Parameters.Add(New SQLiteParameter("@lot_num", opentrade.lot_num))
            cmd.ExecuteNonQuery()
            trans.Commit()

            conn.Close()
            Return True
        Catch ex As Exception
            conn.Close()
            MessageBox.Show("unsuccessful in deleting open trades " & ex.Message)
            Return False
        End Try

    End Function

End Class
