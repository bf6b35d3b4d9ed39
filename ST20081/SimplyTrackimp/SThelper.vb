Imports ST2008_1.SimplyTrack

Namespace SimplyTrackimp
''' <summary>
''' Instances carry state from one call to the next: the split list filled by one matcher is read by
''' adjust_split_info during later pairing, and the expired-options table and flag describe only the
''' most recent matcher call, so the properties should be read after the matcher whose results are
''' wanted.
''' </summary>
Public Class SThelper
    ''' <summary>
    ''' Option positions left open by the last matcher called with match_type 1, built with the same
    ''' columns as the main result; a call with any other match_type does not touch it, so it keeps
    ''' whatever an earlier option run put here.
    ''' </summary>
    Private exp_opt_trades As DataTable
    ''' <summary>
    ''' Set to False at the start of each matcher and to True as soon as any open option position
    ''' has an expiry date of today or earlier.
    ''' </summary>
    Private found_expired As Boolean
#Region "Property Functions"
    ''' <summary>
    ''' Read after a matcher returns; before any matcher has run it holds the Boolean default,
    ''' False.
    ''' </summary>
    Public ReadOnly Property get_found_expired() As Boolean
        Get
            Return found_expired
        End Get
    End Property
    ''' <summary>
    ''' Nothing until a matcher has run with match_type 1, because only option runs create this
    ''' table.
    ''' </summary>
    Public ReadOnly Property get_exp_opt_trades() As DataTable
        Get
            Return exp_opt_trades
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Split records consulted by adjust_split_info. They are cleared and refilled only when a
    ''' matcher runs with check_split True, so with check_split False the splits loaded by an
    ''' earlier run, or none at all, still apply to every rescaling.
    ''' </summary>
    Dim all_splits As New List(Of cDownloadYahooData.split)()


    'to match trades in a datatable on fifo basis
    'input tdate is always sorted in ascending order , match_type =1 means options trades matching
    'input trade_order = true means sort bye tdate and seqnum
    'trade_dr = false is to sort by tdate , seqnum when the order exec is Long , Short
    Public Function Matchtrades(ByVal mytb As DataTable, ByVal mytab As String, match_type As Integer, Optional trade_order As Boolean = True, Optional ByVal check_split As Boolean = False) As DataTable

        ' Sells form the outer loop and buys the inner, both in ascending date and lot order, so
        ' each sell consumes the earliest still-open buy of the same key first. No check requires
        ' the buy to come before the sell, so a sell dated before its buy is paired too and is
        ' then labelled Closed Short by the date comparison below.
        Dim mappedtrades As DataTable
        mappedtrades = New DataTable(mytab)
        Dim buy_trades As New List(Of maptrades)
        Dim sell_trades As New List(Of maptrades)
        ' i and j are declared outside the Try so the error message can report which buy and sell
        ' indices were being processed; lot_seq numbers the output rows from 1 in the order they
        ' are written, across closed and open rows alike.
        Dim i, j, lot_seq As Long
        Dim mapped_shares As Double
        lot_seq = 1
        ' When True, is_symbol_matched also requires equal stype values, so a COVER only pairs
        ' with a SHORT and an ordinary buy only with an ordinary sale; when False, stype is
        ' ignored and only symbol and atype must agree.
        Dim exp_trades As Boolean
        exp_trades = False

        ' Reset here so the flag reports only the expired options found by this call, not by an
        ' earlier one.
        found_expired = False

        Try

            ' The result columns must exist before any NewRow call below, since every output row
            ' is filled by column name.
            build_matched_ddl(mappedtrades)
            ' The view only orders the input; the input table itself is not modified.
            Dim dv As New DataView(mytb)

            ' The order of the view fixes the order of both lists and therefore which lots pair
            ' first; with trade_order False, trades on the same date are taken in descending lot
            ' number instead of ascending.
            If trade_order Then
                dv.Sort = "tdate ,Lot_num"
            Else
                dv.Sort = "tdate ,Lot_num DESC"
            End If
            Try
                ' Reading the setting is wrapped so that a missing or unreadable setting simply
                ' leaves stype matching off.
                If My.Settings.smatch = 1 Then
                    exp_trades = True
                Else
                    exp_trades = False
                End If
            Catch ex As Exception
                exp_trades = False
            End Try

            ' These counts equal the sizes of the two lists and bound the pairing loops below.
            Dim bcount As Long = 0
            Dim scount As Long = 0

            ' One maptrades object per input row; every row lands in exactly one of the two lists,
            ' chosen by its normalised action.
            For Each mrow As DataRowView In dv
                Dim nrow As New maptrades

                nrow.tdate = CDate(mrow("tdate"))
                ' symbol and origsymbol start equal; for options symbol is replaced below by the
                ' contract key used for pairing, while origsymbol keeps the underlying for the
                ' output rows.
                nrow.symbol = mrow("symbol").ToString.ToUpper
                nrow.origsymbol = mrow("symbol").ToString.ToUpper
                nrow.action = mrow("action").ToString
                ' Price and qty are required: a null in either stops the whole run with a message
                ' and returns Nothing before any matching has happened.
                If Not mrow("price") Is DBNull.Value Then
                    ' Converting through Decimal first accepts both numeric and numeric-text
                    ' cells; the value is then held as Double for all later arithmetic.
                    nrow.price = Convert.ToDouble(Convert.ToDecimal(mrow("price")))
                Else
                    MessageBox.Show("Value in Price column is null , Please correct the data")
                    Return Nothing
                End If
                If Not mrow("qty") Is DBNull.Value Then
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                Else
                    MessageBox.Show("Value in Shares column is null , Please correct the data")
                    Return Nothing
                End If

                '' make the symbol to match short options 
                If match_type = 1 Then ' If matching options make sybols match for short positions
                    ' Pairing on the contract key means a buy and a sell pair only when
                    ' underlying, expiry month and year, strike and option type all agree, so
                    ' different contracts on the same stock never offset each other.
                    nrow.symbol = contract_key(mrow)
                    ' Option quantities are scaled to 100 per contract so they behave like share
                    ' counts during pairing; every option output divides by 100 again, e.g. qty 3
                    ' becomes nshars 300, and a 200 match is written as Shares 2.
                    nrow.nshars = CDbl(mrow("qty") * 100)
                    nrow.option_type = CStr(mrow("option_type"))
                    nrow.dtexpire = CDate(mrow("dtexpire"))
                    nrow.strike = CDbl(mrow("strike"))
                Else
                    ' Stock quantities stay as read; this repeats the conversion done above so
                    ' both branches leave nshars set.
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                End If
                '' validate broker  cost
                If Not mrow("Commision") Is DBNull.Value Then
                    ' Commission and fee default to 0 when null; both are later spread pro rata
                    ' over the quantity mapped in each pairing.
                    nrow.broker_cost = Convert.ToDouble(Convert.ToDecimal(mrow("Commision")))
                Else
                    nrow.broker_cost = 0
                End If
                If Not mrow("fee") Is DBNull.Value Then
                    nrow.fee = Convert.ToDouble(Convert.ToDecimal(mrow("fee")))
                Else
                    nrow.fee = 0
                End If

                Try
                Catch ex As Exception
                    nrow.fee = 0
                End Try
                ' A missing Type falls back to 1 for options and 0 otherwise; is_symbol_matched
                ' only pairs trades with equal atype values, so this fallback decides which rows
                ' may pair with each other.
                If Not mrow("Type") Is DBNull.Value Then
                    nrow.atype = CInt(mrow("Type"))
                Else
                    If match_type = 1 Then
                        nrow.atype = 1
                    Else
                        nrow.atype = 0
                    End If
                End If
                ' mapleft starts at the full quantity and is reduced by each pairing; mapped
                ' becomes True only when the trade is fully used, and sadj marks that a split
                ' ratio has already been applied.
                nrow.mapped = False
                nrow.sadj = False
                nrow.mapleft = nrow.nshars
                ' Lot_num is the tie-breaker within a date, used both by the view's sort and for
                ' classifying pairs made on the same date.
                nrow.seqnum = CLng(mrow("Lot_num"))

                Dim atrans As String
                ' Actions are normalised by fix_action before classification; only COVER and SHORT
                ' set stype 1, which is what the smatch setting compares.
                atrans = stcommonf.fix_action(mrow("action").ToString.ToUpper)
                nrow.stype = 0
                If atrans = "COVER" Or atrans = "SHORT" Then
                    nrow.stype = 1
                End If
                '' add to the arraylist for the current symbol
                If atrans = "BOUGHT" Or atrans = "BUY" Or atrans = "COVER" Then
                    bcount = bcount + 1
                    buy_trades.Add(nrow)
                Else
                    scount = scount + 1
                    sell_trades.Add(nrow)
                End If

            Next
            'get split info from yahoo
            If check_split Then
                ' Stored splits for the current portfolio are used when the database has them;
                ' otherwise they are fetched per symbol, which replaces the whole list.
                If sqliteDAL.is_split_exists(stcommonf.dbFile, stcommonf.curr_port_index) Then
                    populate_split_info(mytb)
                Else
                    download_split_info(mytb)
                End If
                
            End If
            ' The progress bar advances once per sell trade, so its maximum is the sell count.
            stcommonf.set_ProgressBarMaximum(scount, Form1.ProgressBar1)

            For j = 0 To scount - 1
                stcommonf.move_progressbar(Form1.ProgressBar1)
                For i = 0 To bcount - 1


                    ' The check is an equality on stype, so passing the buy's stype in the sell's
                    ' slot and the sell's in the buy's gives the same answer.
                    If is_symbol_matched(sell_trades(j).symbol, buy_trades(i).symbol, sell_trades(j).atype, buy_trades(i).atype, buy_trades(i).stype, sell_trades(j).stype, exp_trades) = True Then

                        ' Once a sell is fully mapped, the rest of the inner loop skips it; a
                        ' fully used buy is skipped by every later sell, so each unit of quantity
                        ' is matched once.
                        If sell_trades(j).mapped = False And buy_trades(i).mapped = False Then
                            '' adjust trades for 2:1 split
                            If Not buy_trades(i).sadj Then
                                Dim ratio As Double
                                ratio = adjust_split_info(buy_trades(i).tdate, sell_trades(j).tdate, sell_trades(j).symbol)
                                If ratio <> 1 Then
                                    buy_trades(i).nshars = buy_trades(i).nshars * ratio
                                    buy_trades(i).price = buy_trades(i).price / ratio
                                    buy_trades(i).mapleft = buy_trades(i).mapleft * ratio
                                    buy_trades(i).sadj = True
                                End If

                            End If
                            ' The sell's window runs from its own date to the buy's date, which is
                            ' empty for an ordinary long sale and so yields ratio 1; it only
                            ' rescales when the sell comes first, as for a short sold before the
                            ' split and bought back after it.
                            If Not sell_trades(j).sadj Then
                                Dim ratio As Double
                                ratio = adjust_split_info(sell_trades(j).tdate, buy_trades(i).tdate, buy_trades(i).symbol)
                                If ratio <> 1 Then
                                    sell_trades(j).nshars = sell_trades(j).nshars * ratio
                                    sell_trades(j).price = sell_trades(j).price / ratio
                                    sell_trades(j).mapleft = sell_trades(j).mapleft * ratio
                                    sell_trades(j).sadj = True
                                End If
                            End If
                            '' map the two trades basis
                            Dim a_broker_cost, s_broker_cost As Double
                            ' Three cases follow: the sell has less remaining, both are equal, or
                            ' the buy has less. mapped_shares is always the smaller remainder, and
                            ' whichever side is exhausted is marked mapped while the other keeps
                            ' the difference.
                            If sell_trades(j).mapleft < buy_trades(i).mapleft Then
                                mapped_shares = sell_trades(j).mapleft
                                buy_trades(i).mapleft = buy_trades(i).mapleft - sell_trades(j).mapleft
                                ' Costs are split by the fraction of each trade's quantity mapped:
                                ' buying 100 with commission 10 and fee 2, then matching 40,
                                ' charges 40 / 100 * 12 = 4.8 to this row, and the remaining 7.2
                                ' goes to later pairings of the same buy.
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                                ' The buy keeps its reduced mapleft and stays available, so the
                                ' next sell of the same key continues from this lot before moving
                                ' to later ones.
                                buy_trades(i).mapped = False ' dont mark as mapped because not used completely
                                sell_trades(j).mapleft = 0
                                sell_trades(j).mapped = True

                            ElseIf buy_trades(i).mapleft = sell_trades(j).mapleft Then
                                mapped_shares = buy_trades(i).mapleft
                                buy_trades(i).mapleft = 0
                                sell_trades(j).mapleft = 0
                                sell_trades(j).mapped = True
                                buy_trades(i).mapped = True  ' buy trade used coompletely
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                            Else ' buy trade > sell shares then map all sell shares and update map left in buy trade

                                ' Here the buy has less remaining, so the sell keeps the
                                ' difference and the inner loop moves on to the next buy of the
                                ' same key to cover it.
                                sell_trades(j).mapleft = sell_trades(j).mapleft - buy_trades(i).mapleft
                                mapped_shares = buy_trades(i).mapleft
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                                buy_trades(i).mapleft = 0
                                buy_trades(i).mapped = True ' buy trade used coompletely
                                sell_trades(j).mapped = False ' dont mark as mapped because not used completely
                            End If

                            '' update the results table 
                            Dim nrow As DataRow
                            ' The row is created before the near-zero check below, but it is only
                            ' added to the table after that check passes.
                            nrow = mappedtrades.NewRow
                            '' set the type column to 
                            'Type                                   Close position
                            ' 1. long sale                           4. long sale 
                            '2. Short purchase to cover             3. Short purchase to cover
                            '3. Long purchase                       2. Long purchase
                            '4. Short sale                          1. Short sale
                            If buy_trades(i).action.ToUpper = "COVER" Or sell_trades(j).action.ToUpper = "SHORT" Then
                                nrow("Action") = "Closed Short"
                                nrow("Type") = 2
                            ElseIf buy_trades(i).tdate < sell_trades(j).tdate Then
                                nrow("Action") = "Closed Long"
                                nrow("Type") = 1
                            ElseIf buy_trades(i).tdate > sell_trades(j).tdate Then
                                nrow("Action") = "Closed Short"
                                nrow("Type") = 2   ' updated on 12/12/2012 to use type for pl
                            Else
                                ' For example, on one day with buy lot 5 and sell lot 7:
                                ' trade_order True gives Closed Long, while trade_order False
                                ' gives Closed Short.
                                If trade_order = False Then
                                    'sell type
                                    If buy_trades(i).seqnum <= sell_trades(j).seqnum Then
                                        nrow("Action") = "Closed Short"
                                        nrow("Type") = 2
                                    Else
                                        nrow("Action") = "Closed Long"
                                        nrow("Type") = 1
                                    End If

                                Else

                                    If buy_trades(i).seqnum <= sell_trades(j).seqnum Then
                                        nrow("Action") = "Closed Long"
                                        nrow("Type") = 1
                                    Else
                                        nrow("Action") = "Closed Short"
                                        nrow("Type") = 2 ' updated on 12/12/2012 to use type for pl

                                    End If
                                End If
                            End If
                            ' A near-zero match writes nothing and consumes no sequence number,
                            ' but the mapleft and mapped updates made above have already taken
                            ' effect.
                            If mapped_shares <= 0.000001 Then
                                Continue For
                            End If
                            nrow("Seq_num") = lot_seq
                            ' Symbol is set to the matching key first; for options it is
                            ' overwritten with the underlying just below, so only stock rows keep
                            ' this value.
                            nrow("Symbol") = sell_trades(j).symbol
                            lot_seq = lot_seq + 1

                            ' Option rows also carry the contract's type, expiry and strike, taken
                            ' from the sell side, which is the same contract as the buy because
                            ' the keys matched.
                            If match_type = 1 Then ' if options
                                nrow("Symbol") = sell_trades(j).origsymbol
                                ' Dividing by 100 turns share-equivalents back into contracts.
                                nrow("Shares") = mapped_shares / 100
                                nrow("option_type") = sell_trades(j).option_type
                                nrow("dtexpire") = sell_trades(j).dtexpire
                                nrow("strike") = sell_trades(j).strike
                            Else
                                nrow("Shares") = mapped_shares
                            End If
                            ' The buy supplies the purchase side and the sell the sale side, even
                            ' when the sell came first in time; the Action and Type set above tell
                            ' the two apart.
                            nrow("Purchase Price") = buy_trades(i).price
                            nrow("Date Aquired") = buy_trades(i).tdate
                            nrow("Bbroker Cost") = a_broker_cost
                            nrow("Date Sold") = sell_trades(j).tdate
                            nrow("Sold Price") = sell_trades(j).price
                            nrow("Sbroker Cost") = s_broker_cost
                            ' Buy Lot and Sell Lot record the Lot_num of each input row, so an
                            ' output row can be traced back to the trades it came from.
                            nrow("Buy Lot") = buy_trades(i).seqnum
                            nrow("Sell Lot") = sell_trades(j).seqnum
                            ' Is_Option repeats match_type, so it is 1 for option rows and
                            ' whatever other value was passed for stock rows.
                            nrow("Is_Option") = match_type
                            nrow("is_expired") = 0
                            Dim buy_cost, sale_proceeds As Double
                            buy_cost = 0
                            sale_proceeds = 0
                            ' Per-row figures use only the mapped quantity, e.g. 40 shares bought
                            ' at 50 with 4.8 cost gives basis 2004.8; sold at 60 with cost 2 gives
                            ' proceeds 2398 and gain 393.2.
                            buy_cost = mapped_shares * buy_trades(i).price + a_broker_cost
                            sale_proceeds = mapped_shares * sell_trades(j).price - s_broker_cost

                            nrow("Cost Basis") = buy_cost
                            nrow("Sale Proceeds") = sale_proceeds
                            nrow("Gain or Loss") = sale_proceeds - buy_cost
                            ' Rows are added in pairing order, so Seq_num grows with the order in
                            ' which sells were processed.
                            mappedtrades.Rows.Add(nrow)
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            ' Any failure in reading or pairing abandons the whole result; the message shows the i
            ' and j indices reached, and the caller receives Nothing.
            MessageBox.Show(ex.Message + "trade matching error " + CStr(i) + "trade " + CStr(j))
            Return Nothing
        End Try
        '' copy the left over trades as open trades
        Try
            'build table for expired options

            If match_type = 1 Then
                ' The options side table is recreated only for option runs, so for stock runs the
                ' property keeps its earlier content.
                exp_opt_trades = New DataTable("exptrades")
                build_matched_ddl(exp_opt_trades)
            End If
            'section for close short 
            Dim nrow2 As DataRow

            ' Leftover sells become Open Short rows; the 0.00001 threshold drops remainders that
            ' are only rounding residue from split scaling or partial matches.
            For j = 0 To sell_trades.Count - 1
                If Not sell_trades(j).mapped And sell_trades(j).mapleft > 0.00001 Then
                    Dim s_broker_cost As Double
                    ' Only the commission is prorated here; the fee is reported separately in the
                    ' Fee column and subtracted in Sale Proceeds.
                    s_broker_cost = sell_trades(j).mapleft / sell_trades(j).nshars * sell_trades(j).broker_cost
                    nrow2 = mappedtrades.NewRow
                    If match_type = 1 Then ' if options
                        ' As in the closed rows, share-equivalents are divided by 100 so option
                        ' positions are shown in contracts.
                        nrow2("Shares") = sell_trades(j).mapleft / 100
                        nrow2("option_type") = sell_trades(j).option_type
                        nrow2("dtexpire") = sell_trades(j).dtexpire
                        nrow2("strike") = sell_trades(j).strike
                        nrow2("Action") = "Open Short"
                    Else
                        nrow2("Shares") = sell_trades(j).mapleft
                        nrow2("Action") = "Open Short"
                    End If
                    nrow2("Is_Option") = match_type
                    nrow2("is_expired") = 0
                    nrow2("Purchase Price") = 0
                    nrow2("Date Aquired") = "01/01/2020"
                    nrow2("Bbroker Cost") = 0
                    ' The sell's own date and price fill the sale side; with no buy, the purchase
                    ' side is zeroed and Cost Basis is 0.
                    nrow2("Date Sold") = sell_trades(j).tdate
                    nrow2("Sold Price") = sell_trades(j).price
                    nrow2("Sbroker Cost") = s_broker_cost
                    ' Buy Lot -1 marks that no buy side exists for this row; the open-long section
                    ' marks a missing sell side with Sell Lot -1 in the same way.
                    nrow2("Buy Lot") = -1
                    nrow2("Sell Lot") = sell_trades(j).seqnum
                    nrow2("Symbol") = sell_trades(j).origsymbol

                    nrow2("Cost Basis") = 0
                    ' Proceeds subtract the prorated commission and the trade's whole fee: 40 left
                    ' of a 100-share sale at 20 with commission 10 and fee 1 gives 800 - (4 + 1) =
                    ' 795, while the Fee column shows 40 / 100 * 1 = 0.4.
                    nrow2("Sale Proceeds") = sell_trades(j).mapleft * sell_trades(j).price - (s_broker_cost + sell_trades(j).fee)
                    nrow2("Gain or Loss") = 0
                    nrow2("Type") = 2 '' added 12/12/2012 to use types for pl type calculation
                    ' Open rows continue the same lot_seq sequence, so their Seq_num values follow
                    ' those of the closed rows.
                    nrow2("Seq_num") = lot_seq
                    lot_seq = lot_seq + 1
                    nrow2("Fee") = sell_trades(j).mapleft / sell_trades(j).nshars * sell_trades(j).fee
                    mappedtrades.Rows.Add(nrow2)
                    If match_type = 1 Then ' if options create row in expired table also
                        ' A contract expiring today counts as expired. The expired copy keeps
                        ' every value of the open row, then becomes a closed row dated at expiry
                        ' with its gain recomputed; since Cost Basis is 0 here, the gain equals
                        ' the proceeds that were kept.
                        If sell_trades(j).dtexpire <= Today Then '' changed date.compare to <= from < 
                            found_expired = True
                            Dim nrow3 As DataRow
                            nrow3 = exp_opt_trades.NewRow
                            ' Copying by ItemArray relies on both tables having been built by
                            ' build_matched_ddl with identical column order.
                            nrow3.ItemArray = nrow2.ItemArray
                            nrow3("is_expired") = 1
                            nrow3("Action") = "Closed Short"
                            nrow3("Date Aquired") = sell_trades(j).dtexpire
                            nrow3("Gain or Loss") = nrow3("Sale Proceeds") - nrow3("Cost Basis")
                            exp_opt_trades.Rows.Add(nrow3)
                        Else
                            Dim nrow3 As DataRow
                            nrow3 = exp_opt_trades.NewRow
                            nrow3.ItemArray = nrow2.ItemArray
                            exp_opt_trades.Rows.Add(nrow3)
                        End If
                    End If
                End If
            Next

            'section for copy open long 
            Dim nrow31 As DataRow
            For j = 0 To buy_trades.Count - 1
                ' Leftover buys become Open Long rows with the same residue threshold as the sells
                ' above.
                If Not buy_trades(j).mapped And buy_trades(j).mapleft > 0.00001 Then
                    ' A buy that was never rescaled during pairing is rescaled now for splits up
                    ' to today, so open holdings show post-split quantity and price; e.g. 100
                    ' bought at 50 before an unpaired 2-for-1 split is shown as 200 at 25.
                    If buy_trades(j).sadj = False Then
                        Dim ratio As Double
                        ratio = adjust_split_info(buy_trades(j).tdate, Today, buy_trades(j).symbol)
                        If ratio <> 1 Then

                            buy_trades(j).nshars = buy_trades(j).nshars * ratio
                            buy_trades(j).price = buy_trades(j).price / ratio
                            buy_trades(j).mapleft = buy_trades(j).mapleft * ratio
                            buy_trades(j).sadj = True
                        End If
                    End If
                    Dim b_broker_cost As Double
                    ' As for sells, only the commission is prorated; Cost Basis then adds the
                    ' prorated commission and the trade's whole fee to the remaining quantity
                    ' times the price.
                    b_broker_cost = buy_trades(j).mapleft / buy_trades(j).nshars * buy_trades(j).broker_cost
                    nrow31 = mappedtrades.NewRow
                    If match_type = 1 Then ' if options
                        nrow31("Shares") = buy_trades(j).mapleft / 100
                        nrow31("option_type") = buy_trades(j).option_type
                        nrow31("dtexpire") = buy_trades(j).dtexpire
                        nrow31("strike") = buy_trades(j).strike
                    Else
                        nrow31("Shares") = buy_trades(j).mapleft
                    End If
                    nrow31("Is_Option") = match_type
                    nrow31("is_expired") = 0
                    nrow31("Purchase Price") = buy_trades(j).price
                    nrow31("Date Aquired") = buy_trades(j).tdate
                    nrow31("Bbroker Cost") = b_broker_cost
                    nrow31("Date Sold") = "01/01/2020"
                    nrow31("Sold Price") = 0
                    nrow31("Sbroker Cost") = 0
                    ' Buy Lot keeps the input Lot_num while Sell Lot is -1 because no sale exists
                    ' for this position.
                    nrow31("Buy Lot") = buy_trades(j).seqnum
                    nrow31("Sell Lot") = -1
                    nrow31("Symbol") = buy_trades(j).origsymbol
                    nrow31("Cost Basis") = buy_trades(j).mapleft * buy_trades(j).price + (b_broker_cost + buy_trades(j).fee)
                    nrow31("Sale Proceeds") = 0
                    nrow31("Gain or Loss") = 0
                    nrow31("Action") = "Open Long"
                    ' Open long rows carry Type 2, the same value used for closed shorts and open
                    ' shorts.
                    nrow31("Type") = 2 ' updated on 12/19/2012
                    nrow31("Seq_num") = lot_seq
                    lot_seq = lot_seq + 1
                    ' The Fee column shows only the fee share for the remaining quantity, although
                    ' Cost Basis included the whole fee.
                    nrow31("Fee") = buy_trades(j).mapleft / buy_trades(j).nshars * buy_trades(j).fee
                    mappedtrades.Rows.Add(nrow31)
                    If match_type = 1 Then ' if options create row in expired table also
                        ' An expired long option has Sale Proceeds 0, so the recomputed gain is
                        ' minus the cost basis, and Date Sold takes the expiry date.
                        If buy_trades(j).dtexpire <= Today Then '' changed date.compare to <= from < 
                            found_expired = True
                            Dim nrow4 As DataRow
                            nrow4 = exp_opt_trades.NewRow
                            nrow4.ItemArray = nrow31.ItemArray
                            nrow4("is_expired") = 1
                            nrow4("Action") = "Closed Long"

                            nrow4("Date Sold") = buy_trades(j).dtexpire
                            nrow4("Gain or Loss") = nrow4("Sale Proceeds") - nrow4("Cost Basis")
                            exp_opt_trades.Rows.Add(nrow4)
                        Else
                            Dim nrow4 As DataRow
                            nrow4 = exp_opt_trades.NewRow
                            nrow4.ItemArray = nrow31.ItemArray
                            exp_opt_trades.Rows.Add(nrow4)
                        End If

                    End If
                End If
            Next
        Catch ex As Exception
            ' Errors while writing open positions are reported, but the table is still returned,
            ' possibly missing some open rows; exp_opt_trades may likewise be partial.
            MessageBox.Show(ex.Message + "trade matching copy Open trade  " + CStr(i) + "trade " + CStr(j))
        End Try


        ' The caller receives closed pairs followed by open positions, all numbered through
        ' Seq_num.
        Return mappedtrades

    End Function
    ' function to match trades based on LIFO basis
    Public Function Matchtrades_lifo(ByVal mytb As DataTable, ByVal mytab As String, match_type As Integer, Optional trade_order As Boolean = True, Optional ByVal check_split As Boolean = False) As DataTable
        ' Runs in three stages: ordinary buys against ordinary sales, then their leftovers, then
        ' SHORT trades against COVER trades with the two sides flipped in the output. All stages
        ' write into the same table and share one lot_seq counter.
        Dim mappedtrades As DataTable
        mappedtrades = New DataTable(mytab)

        Dim buy_trades As New List(Of maptrades)
        Dim sell_trades As New List(Of maptrades)

        Dim i, j, lot_seq As Long
        Dim mapped_shares As Double

        lot_seq = 1

        ' Reset here so the flag reports only the expired options found by this call.
        found_expired = False

        build_matched_ddl(mappedtrades)

        ' Buys are listed newest first and sells oldest first, so each sale takes the most recent
        ' eligible buy; the date-order check in the pairing loop keeps it from taking a buy made
        ' after the sale.
        Dim buy_dv As New DataView(mytb)
        buy_dv.Sort = "tdate DESC,Lot_num"
        Dim sell_dv As New DataView(mytb)
        sell_dv.Sort = "tdate ,Lot_num"
        Dim bcount As Long = 0
        Dim scount As Long = 0
        Try
            ' As in Matchtrades, an option's symbol is made a contract key of the underlying, the
            ' expiry, the strike and the type, so only the same contract pairs; origsymbol keeps the
            ' bare underlying for the output rows.
            For Each mrow As DataRowView In buy_dv
                Dim nrow As New maptrades
                nrow.tdate = CDate(mrow("tdate"))
                nrow.symbol = mrow("symbol").ToString.ToUpper
                nrow.origsymbol = mrow("symbol").ToString.ToUpper
                nrow.action = mrow("action").ToString
                If Not mrow("price") Is DBNull.Value Then
                    nrow.price = Convert.ToDouble(Convert.ToDecimal(mrow("price")))
                Else
                    MessageBox.Show("Value in Price column is null , Please correct the data")
                    Return Nothing
                End If
                If Not mrow("qty") Is DBNull.Value Then
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                Else
                    MessageBox.Show("Value in Shares column is null , Please correct the data")
                    Return Nothing
                End If
                '' make the symbol to match short options
                If match_type = 1 Then ' If matching options make sybols match for short positions
                    ' As in Matchtrades, option trades pair only within the same contract key, and
                    ' quantities are scaled to 100 per contract.
                    nrow.symbol = contract_key(mrow)

                    nrow.nshars = CDbl(mrow("qty") * 100)
                    nrow.option_type = CStr(mrow("option_type"))
                    nrow.dtexpire = CDate(mrow("dtexpire"))
                    nrow.strike = CDbl(mrow("strike"))
                Else
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                End If
                '' validate broker  cost
                If Not mrow("Commision") Is DBNull.Value Then
                    nrow.broker_cost = Convert.ToDouble(Convert.ToDecimal(mrow("Commision")))
                Else
                    nrow.broker_cost = 0
                End If
                If Not mrow("fee") Is DBNull.Value Then
                    nrow.fee = Convert.ToDouble(Convert.ToDecimal(mrow("fee")))
                Else
                    nrow.fee = 0
                End If

                Try
                Catch ex As Exception
                    nrow.fee = 0
                End Try
                If Not mrow("Type") Is DBNull.Value Then
                    nrow.atype = CInt(mrow("Type"))
                Else
                    If match_type = 1 Then
                        nrow.atype = 1
                    Else
                        nrow.atype = 0
                    End If
                End If
                nrow.mapped = False
                nrow.sadj = False
                ' mapleft starts at the full quantity and shrinks with each pairing; mapped turns
                ' True only when it reaches zero.
                nrow.mapleft = nrow.nshars
                nrow.seqnum = CLng(mrow("Lot_num"))

                Dim atrans As String
                atrans = stcommonf.fix_action(mrow("action").ToString.ToUpper)

                ' Only BOUGHT and BUY enter the buy list in this stage; SHORT and COVER are
                ' handled in the third stage, and other actions are left out of this pairing.
                If atrans = "BOUGHT" Or atrans = "BUY" Then
                    bcount = bcount + 1
                    buy_trades.Add(nrow)
                    '' add to the arraylist for the current symbol
                End If
            Next
            For Each mrow As DataRowView In sell_dv
                Dim nrow As New maptrades
                nrow.tdate = CDate(mrow("tdate"))
                nrow.symbol = mrow("symbol").ToString.ToUpper
                nrow.origsymbol = mrow("symbol").ToString.ToUpper
                nrow.action = mrow("action").ToString
                If Not mrow("price") Is DBNull.Value Then
                    nrow.price = Convert.ToDouble(Convert.ToDecimal(mrow("price")))
                Else
                    MessageBox.Show("Value in Price column is null , Please correct the data")
                    Return Nothing
                End If
                If Not mrow("qty") Is DBNull.Value Then
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                Else
                    MessageBox.Show("Value in Shares column is null , Please correct the data")
                    Return Nothing
                End If
                '' make the symbol to match short options
                If match_type = 1 Then ' If matching options make sybols match for short positions
                    nrow.symbol = contract_key(mrow)

                    nrow.nshars = CDbl(mrow("qty") * 100)
                    nrow.option_type = CStr(mrow("option_type"))
                    nrow.dtexpire = CDate(mrow("dtexpire"))
                    nrow.strike = CDbl(mrow("strike"))
                Else
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                End If
                '' validate broker  cost
                If Not mrow("Commision") Is DBNull.Value Then
                    nrow.broker_cost = Convert.ToDouble(Convert.ToDecimal(mrow("Commision")))
                Else
                    nrow.broker_cost = 0
                End If
                If Not mrow("fee") Is DBNull.Value Then
                    nrow.fee = Convert.ToDouble(Convert.ToDecimal(mrow("fee")))
                Else
                    nrow.fee = 0
                End If

                Try
                Catch ex As Exception
                    nrow.fee = 0
                End Try
                If Not mrow("Type") Is DBNull.Value Then
                    nrow.atype = CInt(mrow("Type"))
                Else
                    If match_type = 1 Then
                        nrow.atype = 1
                    Else
                        nrow.atype = 0
                    End If
                End If
                nrow.mapped = False
                nrow.sadj = False
                nrow.mapleft = nrow.nshars
                nrow.seqnum = CLng(mrow("Lot_num"))

                Dim atrans As String
                atrans = stcommonf.fix_action(mrow("action").ToString.ToUpper)

                ' Only SOLD and SELL are sales in this stage; every other action is skipped in
                ' this pass.
                If atrans = "SOLD" Or atrans = "SELL" Then
                    '' add to the arraylist for the current symbol
                    scount = scount + 1
                    sell_trades.Add(nrow)
                End If
            Next
            'get split info from yahoo
            If check_split Then
                ' Splits must be in all_splits before the pairing loop, where adjust_split_info
                ' reads them.
                If sqliteDAL.is_split_exists(stcommonf.dbFile, stcommonf.curr_port_index) Then
                    populate_split_info(mytb)
                Else
                    download_split_info(mytb)
                End If
                
            End If
			' One progress step per sale trade in this stage.
			stcommonf.set_ProgressBarMaximum(scount, Form1.ProgressBar1)

            For j = 0 To scount - 1
                stcommonf.move_progressbar(Form1.ProgressBar1)
                For i = 0 To bcount - 1

                    ' Passing 1 for both stype values with the flag False means only symbol and
                    ' atype are compared here.
                    If is_symbol_matched(sell_trades(j).symbol, buy_trades(i).symbol, sell_trades(j).atype, buy_trades(i).atype, 1, 1, False) = True Then
                        ' A buy dated after the sale, or on the same date with a higher lot
                        ' number, is skipped, so a sale only consumes buys that precede it. E.g. a
                        ' sale on one day with lot 4 skips a buy that day with lot 6 but may use
                        ' one with lot 2.
                        If sell_trades(j).tdate < buy_trades(i).tdate Then
                            Continue For
                            '' skip this buy trad because sell is earlier than buy
                        ElseIf sell_trades(j).tdate = buy_trades(i).tdate Then
                            If sell_trades(j).seqnum < buy_trades(i).seqnum Then
                                Continue For
                                '' skip this buy trad because sell is earlier than buy
                            End If
                        End If

                        ' Fully mapped trades take no further part, so each unit of quantity is
                        ' matched once.
                        If sell_trades(j).mapped = False And buy_trades(i).mapped = False Then
                            '' adjust trades for 2:1 split
                            If buy_trades(i).sadj = False Then
                                Dim ratio As Double
                                ratio = adjust_split_info(buy_trades(i).tdate, sell_trades(j).tdate, sell_trades(j).symbol)
                                If ratio <> 1 Then
                                    buy_trades(i).nshars = buy_trades(i).nshars * ratio
                                    buy_trades(i).price = buy_trades(i).price / ratio
                                    buy_trades(i).mapleft = buy_trades(i).mapleft * ratio
                                    buy_trades(i).sadj = True
                                End If

                            End If
                            ' For an ordinary sale after its buy this window is empty and the
                            ' ratio stays 1.
                            If sell_trades(j).sadj = False Then
                                Dim ratio As Double
                                ratio = adjust_split_info(sell_trades(j).tdate, buy_trades(i).tdate, buy_trades(i).symbol)
                                If ratio <> 1 Then
                                    sell_trades(j).nshars = sell_trades(j).nshars * ratio
                                    sell_trades(j).price = sell_trades(j).price / ratio
                                    sell_trades(j).mapleft = sell_trades(j).mapleft * ratio
                                    sell_trades(j).sadj = True
                                End If
                            End If
                            '' map the two trades basis
                            Dim a_broker_cost, s_broker_cost As Double
                            ' The smaller remainder is mapped; the exhausted side is marked mapped
                            ' and the other keeps the difference for its next pairing.
                            If sell_trades(j).mapleft < buy_trades(i).mapleft Then
                                mapped_shares = sell_trades(j).mapleft
                                buy_trades(i).mapleft = buy_trades(i).mapleft - sell_trades(j).mapleft
                                ' Costs are prorated by the fraction mapped, e.g. 30 of a 60-share
                                ' buy with commission 6 and no fee charges 3.
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                                buy_trades(i).mapped = False ' dont mark as mapped because not used completely
                                sell_trades(j).mapleft = 0
                                sell_trades(j).mapped = True

                            ElseIf buy_trades(i).mapleft = sell_trades(j).mapleft Then
                                mapped_shares = buy_trades(i).mapleft
                                buy_trades(i).mapleft = 0
                                sell_trades(j).mapleft = 0
                                sell_trades(j).mapped = True
                                buy_trades(i).mapped = True  ' buy trade used coompletely
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                            Else ' buy trade > sell shares then map all sell shares and update map left in buy trade

                                sell_trades(j).mapleft = sell_trades(j).mapleft - buy_trades(i).mapleft
                                mapped_shares = buy_trades(i).mapleft
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                                buy_trades(i).mapleft = 0
                                buy_trades(i).mapped = True ' buy trade used coompletely
                                sell_trades(j).mapped = False ' dont mark as mapped because not used completely
                            End If

                            '' update the results table 
                            Dim nrow As DataRow
                            nrow = mappedtrades.NewRow
                            '' set the type column to 
                            'Type                                   Close position
                            ' 1. long sale                           4. long sale 
                            '2. Short purchase to cover             3. Short purchase to cover
                            '3. Long purchase                       2. Long purchase
                            '4. Short sale                          1. Short sale
                            If buy_trades(i).tdate < sell_trades(j).tdate Then
                                nrow("Action") = "Closed Long"
                                nrow("Type") = 1
                            ElseIf buy_trades(i).tdate > sell_trades(j).tdate Then
                                nrow("Action") = "Closed Short"
                                nrow("Type") = 2 ' updated on 12/12/2012 to use type for pl
                            Else
                                If trade_order = False Then
                                    'sell type
                                    If buy_trades(i).seqnum <= sell_trades(j).seqnum Then
                                        nrow("Action") = "Closed Short"
                                        nrow("Type") = 2
                                    Else
                                        nrow("Action") = "Closed Long"
                                        nrow("Type") = 1
                                    End If

                                Else

                                    If buy_trades(i).seqnum <= sell_trades(j).seqnum Then
                                        nrow("Action") = "Closed Long"
                                        nrow("Type") = 1
                                    Else
                                        nrow("Action") = "Closed Short"
                                        nrow("Type") = 2 ' updated on 12/12/2012 to use type for pl

                                    End If
                                End If
                            End If
                            ' A near-zero match writes no row and uses no sequence number, but the
                            ' quantity updates above remain.
                            If mapped_shares <= 0.000001 Then
                                Continue For
                            End If
                            nrow("Seq_num") = lot_seq
                            lot_seq = lot_seq + 1

                            If match_type = 1 Then ' if options
                                nrow("Shares") = mapped_shares / 100
                                nrow("option_type") = sell_trades(j).option_type
                                nrow("dtexpire") = sell_trades(j).dtexpire
                                nrow("strike") = sell_trades(j).strike
                            Else
                                nrow("Shares") = mapped_shares
                            End If
                            nrow("Purchase Price") = buy_trades(i).price
                            nrow("Date Aquired") = buy_trades(i).tdate
                            nrow("Bbroker Cost") = a_broker_cost
                            nrow("Date Sold") = sell_trades(j).tdate
                            nrow("Sold Price") = sell_trades(j).price
                            nrow("Sbroker Cost") = s_broker_cost
                            nrow("Buy Lot") = buy_trades(i).seqnum
                            nrow("Sell Lot") = sell_trades(j).seqnum
                            nrow("Is_Option") = match_type
                            nrow("is_expired") = 0
                            ' Symbol always takes origsymbol, so option rows carry the underlying
                            ' rather than the contract key.
                            nrow("Symbol") = sell_trades(j).origsymbol
                            Dim buy_cost, sale_proceeds As Double
                            buy_cost = 0
                            sale_proceeds = 0
                            ' Basis is mapped quantity times purchase price plus prorated buy
                            ' costs; proceeds are mapped quantity times sale price minus prorated
                            ' sale costs.
                            buy_cost = mapped_shares * buy_trades(i).price + a_broker_cost
                            sale_proceeds = mapped_shares * sell_trades(j).price - s_broker_cost

                            nrow("Cost Basis") = buy_cost
                            nrow("Sale Proceeds") = sale_proceeds
                            nrow("Gain or Loss") = sale_proceeds - buy_cost
                            mappedtrades.Rows.Add(nrow)
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            ' A failure during reading or pairing returns Nothing and discards the rows built so
            ' far.
            MessageBox.Show(ex.Message + "trade matching error " + CStr(i) + "trade " + CStr(j))
            Return Nothing
        End Try
        '' copy the left over trades as open trades
        Try
            'build table for expired options
            If match_type = 1 Then
                ' Recreated once per call; the third stage appends its option rows to this same
                ' table, so it holds open options from both the long and the short stages.
                exp_opt_trades = New DataTable("exptrades")
                build_matched_ddl(exp_opt_trades)
            End If
            Dim nrow2 As DataRow
            For j = 0 To sell_trades.Count - 1
                ' Any sale not fully mapped is written, with no residue threshold, unlike
                ' Matchtrades.
                If sell_trades(j).mapped = False Then
                    Dim s_broker_cost As Double
                    ' Only the commission is prorated; Sale Proceeds also subtracts the whole fee,
                    ' while the Fee column holds the prorated fee.
                    s_broker_cost = sell_trades(j).mapleft / sell_trades(j).nshars * sell_trades(j).broker_cost
                    nrow2 = mappedtrades.NewRow
                    If match_type = 1 Then ' if options
                        nrow2("Shares") = sell_trades(j).mapleft / 100
                        nrow2("option_type") = sell_trades(j).option_type
                        nrow2("dtexpire") = sell_trades(j).dtexpire
                        nrow2("strike") = sell_trades(j).strike
                        nrow2("Action") = "Open Short"
                    Else
                        nrow2("Shares") = sell_trades(j).mapleft
                        nrow2("Action") = "Open Short"
                    End If
                    nrow2("Is_Option") = match_type
                    nrow2("is_expired") = 0
                    nrow2("Purchase Price") = 0
                    nrow2("Date Aquired") = "01/01/2020"
                    nrow2("Bbroker Cost") = 0
                    nrow2("Date Sold") = sell_trades(j).tdate
                    nrow2("Sold Price") = sell_trades(j).price
                    nrow2("Sbroker Cost") = s_broker_cost
                    nrow2("Buy Lot") = -1
                    nrow2("Sell Lot") = sell_trades(j).seqnum
                    nrow2("Symbol") = sell_trades(j).origsymbol

                    nrow2("Cost Basis") = 0
                    nrow2("Sale Proceeds") = sell_trades(j).mapleft * sell_trades(j).price - (s_broker_cost + sell_trades(j).fee)
                    nrow2("Gain or Loss") = 0
                    nrow2("Type") = 2 '' added 12/12/2012 to use types for pl type calculation
                    nrow2("Seq_num") = lot_seq
                    lot_seq = lot_seq + 1
                    nrow2("Fee") = sell_trades(j).mapleft / sell_trades(j).nshars * sell_trades(j).fee
                    mappedtrades.Rows.Add(nrow2)
                    ' An option expiring today or earlier is also written to exp_opt_trades as a
                    ' closed short dated at expiry; its gain equals its proceeds because Cost
                    ' Basis is 0.
                    If match_type = 1 Then ' if options create row in expired table also
                        If sell_trades(j).dtexpire <= Today Then '' changed date.compare to <= from < 
                            found_expired = True
                            Dim nrow3 As DataRow
                            nrow3 = exp_opt_trades.NewRow
                            nrow3.ItemArray = nrow2.ItemArray
                            nrow3("is_expired") = 1
                            nrow3("Action") = "Closed Short"
                            nrow3("Date Aquired") = sell_trades(j).dtexpire
                            nrow3("Gain or Loss") = nrow3("Sale Proceeds") - nrow3("Cost Basis")
                            exp_opt_trades.Rows.Add(nrow3)
                        Else
                            Dim nrow3 As DataRow
                            nrow3 = exp_opt_trades.NewRow
                            nrow3.ItemArray = nrow2.ItemArray
                            exp_opt_trades.Rows.Add(nrow3)
                        End If
                    End If
                End If
            Next

            'section for copy open long 
            For j = 0 To buy_trades.Count - 1
                ' Any buy not fully mapped is written as Open Long, again without a residue
                ' threshold.
                If buy_trades(j).mapped = False Then
                    ' An unadjusted buy is rescaled for splits between its date and today before
                    ' being written.
                    If buy_trades(j).sadj = False Then
                        Dim ratio As Double
                        ratio = adjust_split_info(buy_trades(j).tdate, Today, buy_trades(j).symbol)
                        If ratio <> 1 Then

                            buy_trades(j).nshars = buy_trades(j).nshars * ratio
                            buy_trades(j).price = buy_trades(j).price / ratio
                            buy_trades(j).mapleft = buy_trades(j).mapleft * ratio
                            buy_trades(j).sadj = True
                        End If
                    End If
                    Dim b_broker_cost As Double
                    ' The commission share follows the remaining quantity; the fee is added whole
                    ' to Cost Basis and prorated in the Fee column.
                    b_broker_cost = buy_trades(j).mapleft / buy_trades(j).nshars * buy_trades(j).broker_cost
                    Dim nrow31 As DataRow
                    nrow31 = mappedtrades.NewRow
                    If match_type = 1 Then ' if options
                        nrow31("Shares") = buy_trades(j).mapleft / 100
                        nrow31("option_type") = buy_trades(j).option_type
                        nrow31("dtexpire") = buy_trades(j).dtexpire
                        nrow31("strike") = buy_trades(j).strike
                    Else
                        nrow31("Shares") = buy_trades(j).mapleft
                    End If
                    nrow31("Is_Option") = match_type
                    nrow31("is_expired") = 0
                    nrow31("Purchase Price") = buy_trades(j).price
                    nrow31("Date Aquired") = buy_trades(j).tdate
                    nrow31("Bbroker Cost") = b_broker_cost
                    nrow31("Date Sold") = "01/01/2020"
                    nrow31("Sold Price") = 0
                    nrow31("Sbroker Cost") = 0
                    nrow31("Buy Lot") = buy_trades(j).seqnum
                    nrow31("Sell Lot") = -1
                    nrow31("Symbol") = buy_trades(j).origsymbol
                    nrow31("Cost Basis") = buy_trades(j).mapleft * buy_trades(j).price + (b_broker_cost + buy_trades(j).fee)
                    nrow31("Sale Proceeds") = 0
                    nrow31("Gain or Loss") = 0
                    nrow31("Action") = "Open Long"
                    nrow31("Type") = 2 ' updated on 12/19/2012
                    nrow31("Seq_num") = lot_seq
                    lot_seq = lot_seq + 1
                    nrow31("Fee") = buy_trades(j).mapleft / buy_trades(j).nshars * buy_trades(j).fee
                    mappedtrades.Rows.Add(nrow31)
                    If match_type = 1 Then ' if options create row in expired table also
                        ' An expired long option gets Date Sold set to expiry and a gain of minus
                        ' its cost basis, because Sale Proceeds is 0.
                        If buy_trades(j).dtexpire <= Today Then '' changed date.compare to <= from < 
                            found_expired = True
                            Dim nrow4 As DataRow
                            nrow4 = exp_opt_trades.NewRow
                            nrow4.ItemArray = nrow31.ItemArray
                            nrow4("is_expired") = 1
                            nrow4("Action") = "Closed Long"

                            nrow4("Date Sold") = buy_trades(j).dtexpire
                            nrow4("Gain or Loss") = nrow4("Sale Proceeds") - nrow4("Cost Basis")
                            exp_opt_trades.Rows.Add(nrow4)
                        Else
                            Dim nrow4 As DataRow
                            nrow4 = exp_opt_trades.NewRow
                            nrow4.ItemArray = nrow31.ItemArray
                            exp_opt_trades.Rows.Add(nrow4)
                        End If

                    End If
                End If
            Next
        Catch ex As Exception
            ' Errors here are only reported, and the third stage still runs on the same table.
            MessageBox.Show(ex.Message + "trade matching copy Open trade  " + CStr(i) + "trade " + CStr(j))
        End Try
        '' start short to cover matching
        buy_trades = Nothing
        ' The lists are replaced rather than cleared, so the short-to-cover pairing starts from
        ' fresh maptrades objects with no mapped or split state left from the first stage.
        sell_trades = Nothing
        sell_trades = New List(Of maptrades)
        buy_trades = New List(Of maptrades)


        ' Errors inside this stage return Nothing, discarding the first stage's rows as well.
        Try
            Dim buy_dv3 As New DataView(mytb)
            ' SHORT trades play the buy role, newest first, and COVER trades the sell role, oldest
            ' first, so each cover closes the most recent short that does not come after it.
            buy_dv3.Sort = "tdate DESC,Lot_num"
            Dim bcount3 As Long = 0
            For Each mrow As DataRowView In buy_dv3
                Dim nrow As New maptrades
                nrow.tdate = CDate(mrow("tdate"))
                nrow.symbol = mrow("symbol").ToString.ToUpper
                nrow.origsymbol = mrow("symbol").ToString.ToUpper
                nrow.action = mrow("action").ToString
                If Not mrow("price") Is DBNull.Value Then
                    nrow.price = Convert.ToDouble(Convert.ToDecimal(mrow("price")))
                Else
                    MessageBox.Show("Value in Price column is null , Please correct the data")
                    Return Nothing
                End If
                If Not mrow("qty") Is DBNull.Value Then
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                Else
                    MessageBox.Show("Value in Shares column is null , Please correct the data")
                    Return Nothing
                End If
                '' make the symbol to match short options
                If match_type = 1 Then ' If matching options make symbols match for short positions
                    ' Shorts and covers of options pair on the same contract key as before.
                    nrow.symbol = contract_key(mrow)

                    nrow.nshars = CDbl(mrow("qty") * 100)
                    nrow.option_type = CStr(mrow("option_type"))
                    nrow.dtexpire = CDate(mrow("dtexpire"))
                    nrow.strike = CDbl(mrow("strike"))
                Else
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                End If
                '' validate broker  cost
                If Not mrow("Commision") Is DBNull.Value Then
                    nrow.broker_cost = Convert.ToDouble(Convert.ToDecimal(mrow("Commision")))
                Else
                    nrow.broker_cost = 0
                End If
                If Not mrow("fee") Is DBNull.Value Then
                    nrow.fee = Convert.ToDouble(Convert.ToDecimal(mrow("fee")))
                Else
                    nrow.fee = 0
                End If

                Try
                Catch ex As Exception
                    nrow.fee = 0
                End Try
                If Not mrow("Type") Is DBNull.Value Then
                    nrow.atype = CInt(mrow("Type"))
                Else
                    If match_type = 1 Then
                        nrow.atype = 1
                    Else
                        nrow.atype = 0
                    End If
                End If
                nrow.mapped = False
                nrow.sadj = False
                nrow.mapleft = nrow.nshars
                nrow.seqnum = CLng(mrow("Lot_num"))

                Dim atrans As String
                atrans = stcommonf.fix_action(mrow("action").ToString.ToUpper)
                '' add to the arraylist for the current symbol
                If atrans = "SHORT" Then
                    bcount3 = bcount3 + 1
                    buy_trades.Add(nrow)

                End If
            Next
            Dim sell_dv3 As New DataView(mytb)
            sell_dv3.Sort = "tdate ,Lot_num"
            Dim scount3 As Long = 0
            For Each mrow As DataRowView In sell_dv3
                Dim nrow As New maptrades
                nrow.tdate = CDate(mrow("tdate"))
                nrow.symbol = mrow("symbol").ToString.ToUpper
                nrow.origsymbol = mrow("symbol").ToString.ToUpper
                nrow.action = mrow("action").ToString
                If Not mrow("price") Is DBNull.Value Then
                    nrow.price = Convert.ToDouble(Convert.ToDecimal(mrow("price")))
                Else
                    MessageBox.Show("Value in Price column is null , Please correct the data")
                    Return Nothing
                End If
                If Not mrow("qty") Is DBNull.Value Then
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                Else
                    MessageBox.Show("Value in Shares column is null , Please correct the data")
                    Return Nothing
                End If
                '' make the symbol to match short options
                If match_type = 1 Then ' If matching options make sybols match for short positions
                    nrow.symbol = contract_key(mrow)

                    nrow.nshars = CDbl(mrow("qty") * 100)
                    nrow.option_type = CStr(mrow("option_type"))
                    nrow.dtexpire = CDate(mrow("dtexpire"))
                    nrow.strike = CDbl(mrow("strike"))
                Else
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                End If
                '' validate broker  cost
                If Not mrow("Commision") Is DBNull.Value Then
                    nrow.broker_cost = Convert.ToDouble(Convert.ToDecimal(mrow("Commision")))
                Else
                    nrow.broker_cost = 0
                End If
                If Not mrow("fee") Is DBNull.Value Then
                    nrow.fee = Convert.ToDouble(Convert.ToDecimal(mrow("fee")))
                Else
                    nrow.fee = 0
                End If

                Try
                Catch ex As Exception
                    nrow.fee = 0
                End Try
                If Not mrow("Type") Is DBNull.Value Then
                    nrow.atype = CInt(mrow("Type"))
                Else
                    If match_type = 1 Then
                        nrow.atype = 1
                    Else
                        nrow.atype = 0
                    End If
                End If
                nrow.mapped = False
                nrow.sadj = False
                nrow.mapleft = nrow.nshars
                nrow.seqnum = CLng(mrow("Lot_num"))

                Dim atrans As String
                atrans = stcommonf.fix_action(mrow("action").ToString.ToUpper)

                ' Only rows whose normalised action is COVER enter this list.
                If atrans = "COVER" Then
                    '' add to the arraylist for the current symbol
                    scount3 = scount3 + 1
                    sell_trades.Add(nrow)
                End If
            Next
            'get split info from yahoo
            If check_split Then
                ' Splits are loaded again; when they are downloaded, all_splits is cleared and
                ' fetched afresh for every symbol.
                If sqliteDAL.is_split_exists(stcommonf.dbFile, stcommonf.curr_port_index) Then
                    populate_split_info(mytb)
                Else
                    download_split_info(mytb)
                End If
                
            End If
			' One progress step per cover trade.
			stcommonf.set_ProgressBarMaximum(scount3, Form1.ProgressBar1)

            For j = 0 To scount3 - 1
                stcommonf.move_progressbar(Form1.ProgressBar1)
                For i = 0 To bcount3 - 1

                    ' Only symbol and atype are compared, because both stype arguments are 1 and
                    ' the flag is False.
                    If is_symbol_matched(sell_trades(j).symbol, buy_trades(i).symbol, sell_trades(j).atype, buy_trades(i).atype, 1, 1, False) = True Then
                        ' A short dated after the cover, or on the same date with a higher lot
                        ' number, is skipped, so a cover only closes shorts opened before it.
                        If sell_trades(j).tdate < buy_trades(i).tdate Then
                            Continue For
                            '' skip this buy trad because sell is earlier than buy
                        ElseIf sell_trades(j).tdate = buy_trades(i).tdate Then
                            If sell_trades(j).seqnum < buy_trades(i).seqnum Then
                                Continue For
                                '' skip this buy trad because sell is earlier than buy
                            End If
                        End If

                        If sell_trades(j).mapped = False And buy_trades(i).mapped = False Then
                            '' adjust trades for 2:1 split
                            If buy_trades(i).sadj = False Then
                                Dim ratio As Double
                                ratio = adjust_split_info(buy_trades(i).tdate, sell_trades(j).tdate, sell_trades(j).symbol)
                                If ratio <> 1 Then
                                    buy_trades(i).nshars = buy_trades(i).nshars * ratio
                                    buy_trades(i).price = buy_trades(i).price / ratio
                                    buy_trades(i).mapleft = buy_trades(i).mapleft * ratio
                                    buy_trades(i).sadj = True
                                End If

                            End If
                            If sell_trades(j).sadj = False Then
                                Dim ratio As Double
                                ratio = adjust_split_info(sell_trades(j).tdate, buy_trades(i).tdate, buy_trades(i).symbol)
                                If ratio <> 1 Then
                                    sell_trades(j).nshars = sell_trades(j).nshars * ratio
                                    sell_trades(j).price = sell_trades(j).price / ratio
                                    sell_trades(j).mapleft = sell_trades(j).mapleft * ratio
                                    sell_trades(j).sadj = True
                                End If
                            End If
                            '' map the two trades basis
                            Dim a_broker_cost, s_broker_cost As Double
                            ' The same three-way split of remainders as above; a cover larger than
                            ' the short it meets stays open for older shorts.
                            If sell_trades(j).mapleft < buy_trades(i).mapleft Then
                                mapped_shares = sell_trades(j).mapleft
                                buy_trades(i).mapleft = buy_trades(i).mapleft - sell_trades(j).mapleft
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                                buy_trades(i).mapped = False ' dont mark as mapped because not used completely
                                sell_trades(j).mapleft = 0
                                sell_trades(j).mapped = True

                            ElseIf buy_trades(i).mapleft = sell_trades(j).mapleft Then
                                mapped_shares = buy_trades(i).mapleft
                                buy_trades(i).mapleft = 0
                                sell_trades(j).mapleft = 0
                                sell_trades(j).mapped = True
                                buy_trades(i).mapped = True  ' buy trade used coompletely
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                            Else ' buy trade > sell shares then map all sell shares and update map left in buy trade

                                sell_trades(j).mapleft = sell_trades(j).mapleft - buy_trades(i).mapleft
                                mapped_shares = buy_trades(i).mapleft
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                                buy_trades(i).mapleft = 0
                                buy_trades(i).mapped = True ' buy trade used coompletely
                                sell_trades(j).mapped = False ' dont mark as mapped because not used completely
                            End If

                            '' update the results table 
                            Dim nrow As DataRow
                            nrow = mappedtrades.NewRow
                            '' set the type column to 
                            'Type                                   Close position
                            ' 1. long sale                           4. long sale 
                            '2. Short purchase to cover             3. Short purchase to cover
                            '3. Long purchase                       2. Long purchase
                            '4. Short sale                          1. Short sale

                            nrow("Action") = "Closed Short"
                            nrow("Type") = 2
                            ' A near-zero match is dropped before a sequence number is used.
                            If mapped_shares <= 0.000001 Then
                                Continue For
                            End If
                            nrow("Seq_num") = lot_seq
                            lot_seq = lot_seq + 1

                            If match_type = 1 Then ' if options
                                nrow("Shares") = mapped_shares / 100
                                nrow("option_type") = sell_trades(j).option_type
                                nrow("dtexpire") = sell_trades(j).dtexpire
                                nrow("strike") = sell_trades(j).strike
                            Else
                                nrow("Shares") = mapped_shares
                            End If
                            '### flip the prices
                            nrow("Purchase Price") = sell_trades(j).price
                            nrow("Date Aquired") = sell_trades(j).tdate
                            nrow("Bbroker Cost") = s_broker_cost
                            nrow("Date Sold") = buy_trades(i).tdate
                            nrow("Sold Price") = buy_trades(i).price
                            nrow("Sbroker Cost") = a_broker_cost
                            ' Buy Lot holds the cover's lot and Sell Lot the short's, matching the
                            ' flipped price columns.
                            nrow("Buy Lot") = sell_trades(j).seqnum
                            nrow("Sell Lot") = buy_trades(i).seqnum
                            nrow("Is_Option") = match_type
                            nrow("is_expired") = 0
                            nrow("Symbol") = sell_trades(j).origsymbol
                            Dim buy_cost, sale_proceeds As Double
                            buy_cost = 0
                            sale_proceeds = 0
                            '### flip the prices
                            buy_cost = mapped_shares * sell_trades(j).price + s_broker_cost
                            sale_proceeds = mapped_shares * buy_trades(i).price - a_broker_cost

                            nrow("Cost Basis") = buy_cost
                            nrow("Sale Proceeds") = sale_proceeds
                            nrow("Gain or Loss") = sale_proceeds - buy_cost
                            mappedtrades.Rows.Add(nrow)
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            ' A failure in this stage returns Nothing, discarding all rows, including the first
            ' stage's.
            MessageBox.Show(ex.Message + "trade matching error " + CStr(i) + "trade " + CStr(j))
            Return Nothing
        End Try
        '' copy the left over trades as open trades
        Try
            Dim nrow2 As DataRow
            For j = 0 To sell_trades.Count - 1
                ' A cover with no earlier short left is written with both sides taken from the
                ' cover itself, so prices and dates are equal and the gain is minus twice the
                ' commission plus whole fee; e.g. 10 at 25 with commission 2 and no fee gives 252
                ' basis, 248 proceeds, gain -4.
                If sell_trades(j).mapped = False Then
                    Dim s_broker_cost As Double
                    s_broker_cost = sell_trades(j).mapleft / sell_trades(j).nshars * sell_trades(j).broker_cost
                    nrow2 = mappedtrades.NewRow
                    If match_type = 1 Then ' if options
                        nrow2("Shares") = sell_trades(j).mapleft / 100
                        nrow2("option_type") = sell_trades(j).option_type
                        nrow2("dtexpire") = sell_trades(j).dtexpire
                        nrow2("strike") = sell_trades(j).strike
                        nrow2("Action") = "Open Short"
                    Else
                        nrow2("Shares") = sell_trades(j).mapleft
                        nrow2("Action") = "Open Short"
                    End If
                    nrow2("Is_Option") = match_type
                    nrow2("is_expired") = 0
                    '### flip the prices and dates
                    nrow2("Purchase Price") = sell_trades(j).price
                    nrow2("Date Aquired") = sell_trades(j).tdate
                    nrow2("Bbroker Cost") = 0
                    nrow2("Date Sold") = sell_trades(j).tdate
                    nrow2("Sold Price") = sell_trades(j).price
                    nrow2("Sbroker Cost") = s_broker_cost
                    nrow2("Buy Lot") = sell_trades(j).seqnum
                    nrow2("Sell Lot") = sell_trades(j).seqnum
                    nrow2("Symbol") = sell_trades(j).origsymbol
                    '### flip the prices and dates
                    nrow2("Cost Basis") = sell_trades(j).mapleft * sell_trades(j).price + (s_broker_cost + sell_trades(j).fee)
                    nrow2("Sale Proceeds") = sell_trades(j).mapleft * sell_trades(j).price - (s_broker_cost + sell_trades(j).fee)
                    nrow2("Gain or Loss") = nrow2("Sale Proceeds") - nrow2("Cost Basis")
                    nrow2("Type") = 2 '' added 12/12/2012 to use types for pl type calculation
                    nrow2("Seq_num") = lot_seq
                    lot_seq = lot_seq + 1
                    nrow2("Fee") = sell_trades(j).mapleft / sell_trades(j).nshars * sell_trades(j).fee
                    mappedtrades.Rows.Add(nrow2)
                    ' For options, exp_opt_trades already exists from the second stage, so these
                    ' rows are appended to it.
                    If match_type = 1 Then ' if options create row in expired table also
                        If sell_trades(j).dtexpire <= Today Then '' changed date.compare to <= from < 
                            found_expired = True
                            Dim nrow3 As DataRow
                            nrow3 = exp_opt_trades.NewRow
                            nrow3.ItemArray = nrow2.ItemArray
                            nrow3("is_expired") = 1
                            nrow3("Action") = "Closed Short"
                            ' The expired copy keeps the cover's gain of basis against proceeds,
                            ' now recomputed from the copied values.
                            nrow3("Date Aquired") = sell_trades(j).dtexpire  '### set the date acquired to the expiration date
                            nrow3("Gain or Loss") = nrow3("Sale Proceeds") - nrow3("Cost Basis")
                            exp_opt_trades.Rows.Add(nrow3)
                        Else
                            Dim nrow3 As DataRow
                            nrow3 = exp_opt_trades.NewRow
                            nrow3.ItemArray = nrow2.ItemArray
                            exp_opt_trades.Rows.Add(nrow3)
                        End If
                    End If
                End If
            Next

            'section for copy open short 
            For j = 0 To buy_trades.Count - 1
                ' Unmatched shorts become Open Short rows with Cost Basis 0 and proceeds from the
                ' short price; both date columns take the short date, and both lot columns the
                ' short's lot.
                If buy_trades(j).mapped = False Then
                    ' A short not yet rescaled is adjusted for splits between its date and today
                    ' before being written.
                    If buy_trades(j).sadj = False Then
                        Dim ratio As Double
                        ratio = adjust_split_info(buy_trades(j).tdate, Today, buy_trades(j).symbol)
                        If ratio <> 1 Then

                            buy_trades(j).nshars = buy_trades(j).nshars * ratio
                            buy_trades(j).price = buy_trades(j).price / ratio
                            buy_trades(j).mapleft = buy_trades(j).mapleft * ratio
                            buy_trades(j).sadj = True
                        End If
                    End If
                    Dim b_broker_cost As Double
                    b_broker_cost = buy_trades(j).mapleft / buy_trades(j).nshars * buy_trades(j).broker_cost
                    Dim nrow31 As DataRow
                    nrow31 = mappedtrades.NewRow
                    If match_type = 1 Then ' if options
                        nrow31("Shares") = buy_trades(j).mapleft / 100
                        nrow31("option_type") = buy_trades(j).option_type
                        nrow31("dtexpire") = buy_trades(j).dtexpire
                        nrow31("strike") = buy_trades(j).strike
                    Else
                        nrow31("Shares") = buy_trades(j).mapleft
                    End If
                    nrow31("Is_Option") = match_type
                    nrow31("is_expired") = 0
                    '######flip the prices and dates
                    nrow31("Purchase Price") = buy_trades(j).price
                    nrow31("Date Aquired") = buy_trades(j).tdate
                    nrow31("Bbroker Cost") = 0
                    '######flip the prices and dates
                    nrow31("Date Sold") = buy_trades(j).tdate
                    nrow31("Sold Price") = buy_trades(j).price
                    nrow31("Sbroker Cost") = b_broker_cost
                    nrow31("Buy Lot") = buy_trades(j).seqnum
                    nrow31("Sell Lot") = buy_trades(j).seqnum
                    nrow31("Symbol") = buy_trades(j).origsymbol
                    nrow31("Cost Basis") = 0
                    ' Proceeds subtract the prorated commission and the whole fee, e.g. 10 short
                    ' at 30 with commission 2 and fee 1 gives 300 - (2 + 1) = 297.
                    nrow31("Sale Proceeds") = buy_trades(j).mapleft * buy_trades(j).price - (b_broker_cost + buy_trades(j).fee)
                    nrow31("Gain or Loss") = 0
                    nrow31("Action") = "Open Short"  '' changed from long to short on 12/19/2102
                    nrow31("Type") = 2 '' updated on 12/19/2012
                    nrow31("Seq_num") = lot_seq
                    lot_seq = lot_seq + 1
                    nrow31("Fee") = buy_trades(j).mapleft / buy_trades(j).nshars * buy_trades(j).fee
                    mappedtrades.Rows.Add(nrow31)
                    If match_type = 1 Then ' if options create row in expired table also
                        If buy_trades(j).dtexpire <= Today Then '' changed date.compare to <= from < 
                            found_expired = True

                            Dim nrow4 As DataRow
                            nrow4 = exp_opt_trades.NewRow
                            nrow4.ItemArray = nrow31.ItemArray
                            nrow4("is_expired") = 1
                            nrow4("Action") = "Closed Short"

                            ' This compares the raw action text exactly, so only an action stored
                            ' as SHORT moves Date Aquired to the expiry; any other spelling moves
                            ' Date Sold instead. The recomputed gain equals the proceeds because
                            ' Cost Basis is 0.
                            If buy_trades(j).action = "SHORT" Then   ' open the short position and buy to cover later
                                nrow4("Date Aquired") = buy_trades(j).dtexpire  '### set the date acquired to the expiration date
                            Else
                                nrow4("Date Sold") = buy_trades(j).dtexpire
                            End If

                            nrow4("Gain or Loss") = nrow4("Sale Proceeds") - nrow4("Cost Basis")
                            exp_opt_trades.Rows.Add(nrow4)
                        Else
                            Dim nrow4 As DataRow
                            nrow4 = exp_opt_trades.NewRow
                            nrow4.ItemArray = nrow31.ItemArray
                            exp_opt_trades.Rows.Add(nrow4)
                        End If

                    End If
                End If
            Next
        Catch ex As Exception
            ' Errors while writing leftover shorts and covers are only reported, and the table
            ' built so far is returned.
            MessageBox.Show(ex.Message + "trade matching copy Open trade  " + CStr(i) + "trade " + CStr(j))
        End Try
        '' end short to cover trade matching 


        Return mappedtrades

    End Function

    ' function to match trades on highest cost basis
    Public Function Matchtrades_hcost(ByVal mytb As DataTable, ByVal mytab As String, match_type As Integer, Optional trade_order As Boolean = True, Optional ByVal check_split As Boolean = False) As DataTable

        ' Produces the same rows as Matchtrades, except that buys are visited in descending
        ' cost_basis order, so each sale consumes the highest-cost open buy of its key first; as
        ' in Matchtrades, a sale may pair with a buy dated after it.
        Dim mappedtrades As DataTable
        mappedtrades = New DataTable(mytab)
        Dim buy_trades As New List(Of maptrades)
        Dim sell_trades As New List(Of maptrades)
        Dim i, j, lot_seq As Long
        Dim mapped_shares As Double
        lot_seq = 1
        Dim exp_trades As Boolean
        exp_trades = False

        ' Reset here so the flag reports only this call's expired options.
        found_expired = False

        Try

            build_matched_ddl(mappedtrades)
            Dim dv As New DataView(mytb)

            If trade_order Then
                ' The input table must have a cost_basis column for this sort; trade_order only
                ' flips the lot-number tie-break among rows of equal cost.
                dv.Sort = "cost_basis DESC , Lot_num"
            Else
                dv.Sort = "cost_basis DESC , Lot_num DESC"
            End If
            Try
                ' As in Matchtrades, the smatch setting decides whether stype must agree, and an
                ' unreadable setting leaves that check off.
                If My.Settings.smatch = 1 Then
                    exp_trades = True
                Else
                    exp_trades = False
                End If
            Catch ex As Exception
                exp_trades = False
            End Try

            Dim bcount As Long = 0
            Dim scount As Long = 0

            For Each mrow As DataRowView In dv
                Dim nrow As New maptrades

                nrow.tdate = CDate(mrow("tdate"))
                nrow.symbol = mrow("symbol").ToString.ToUpper
                nrow.origsymbol = mrow("symbol").ToString.ToUpper
                nrow.action = mrow("action").ToString
                If Not mrow("price") Is DBNull.Value Then
                    nrow.price = Convert.ToDouble(Convert.ToDecimal(mrow("price")))
                Else
                    MessageBox.Show("Value in Price column is null , Please correct the data")
                    Return Nothing
                End If
                If Not mrow("qty") Is DBNull.Value Then
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                Else
                    MessageBox.Show("Value in Shares column is null , Please correct the data")
                    Return Nothing
                End If

                '' make the symbol to match short options 
                If match_type = 1 Then ' If matching options make sybols match for short positions
                    ' Option trades pair only on the same contract key, with quantities counted as
                    ' 100 per contract.
                    nrow.symbol = contract_key(mrow)
                    nrow.nshars = CDbl(mrow("qty") * 100)
                    nrow.option_type = CStr(mrow("option_type"))
                    nrow.dtexpire = CDate(mrow("dtexpire"))
                    nrow.strike = CDbl(mrow("strike"))
                Else
                    nrow.nshars = Convert.ToDouble(Convert.ToDecimal(mrow("qty")))
                End If
                '' validate broker  cost
                If Not mrow("Commision") Is DBNull.Value Then
                    nrow.broker_cost = Convert.ToDouble(Convert.ToDecimal(mrow("Commision")))
                Else
                    nrow.broker_cost = 0
                End If
                If Not mrow("fee") Is DBNull.Value Then
                    nrow.fee = Convert.ToDouble(Convert.ToDecimal(mrow("fee")))
                Else
                    nrow.fee = 0
                End If

                Try
                Catch ex As Exception
                    nrow.fee = 0
                End Try
                If Not mrow("Type") Is DBNull.Value Then
                    nrow.atype = CInt(mrow("Type"))
                Else
                    If match_type = 1 Then
                        nrow.atype = 1
                    Else
                        nrow.atype = 0
                    End If
                End If
                nrow.mapped = False
                nrow.sadj = False
                nrow.mapleft = nrow.nshars
                nrow.seqnum = CLng(mrow("Lot_num"))

                Dim atrans As String
                atrans = stcommonf.fix_action(mrow("action").ToString.ToUpper)
                nrow.stype = 0
                ' stype 1 marks COVER and SHORT so the smatch check can keep them apart from
                ' ordinary trades.
                If atrans = "COVER" Or atrans = "SHORT" Then
                    nrow.stype = 1
                End If
                '' add to the arraylist for the current symbol
                If atrans = "BOUGHT" Or atrans = "BUY" Or atrans = "COVER" Then
                    bcount = bcount + 1
                    buy_trades.Add(nrow)
                Else
                    scount = scount + 1
                    sell_trades.Add(nrow)
                End If

            Next
            '' sell trades are matched in date order
            Dim sorter As New SUtility.Sorter(Of maptrades)
            sorter.SortString = "tdate  , seqnum"
            sell_trades.Sort(sorter)
            'get split info from yahoo
            If check_split Then
                If sqliteDAL.is_split_exists(stcommonf.dbFile, stcommonf.curr_port_index) Then
                    populate_split_info(mytb)
                Else
                    download_split_info(mytb)
                End If

            End If
            ' One progress step per sell trade.
            stcommonf.set_ProgressBarMaximum(scount, Form1.ProgressBar1)

            For j = 0 To scount - 1
                stcommonf.move_progressbar(Form1.ProgressBar1)
                For i = 0 To bcount - 1


                    ' With smatch on, equal stype is required as well, so covers only meet shorts.
                    If is_symbol_matched(sell_trades(j).symbol, buy_trades(i).symbol, sell_trades(j).atype, buy_trades(i).atype, buy_trades(i).stype, sell_trades(j).stype, exp_trades) = True Then

                        If sell_trades(j).mapped = False And buy_trades(i).mapped = False Then
                            '' adjust trades for 2:1 split
                            If Not buy_trades(i).sadj Then
                                Dim ratio As Double
                                ratio = adjust_split_info(buy_trades(i).tdate, sell_trades(j).tdate, sell_trades(j).symbol)
                                If ratio <> 1 Then
                                    buy_trades(i).nshars = buy_trades(i).nshars * ratio
                                    buy_trades(i).price = buy_trades(i).price / ratio
                                    buy_trades(i).mapleft = buy_trades(i).mapleft * ratio
                                    buy_trades(i).sadj = True
                                End If

                            End If
                            If Not sell_trades(j).sadj Then
                                Dim ratio As Double
                                ratio = adjust_split_info(sell_trades(j).tdate, buy_trades(i).tdate, buy_trades(i).symbol)
                                If ratio <> 1 Then
                                    sell_trades(j).nshars = sell_trades(j).nshars * ratio
                                    sell_trades(j).price = sell_trades(j).price / ratio
                                    sell_trades(j).mapleft = sell_trades(j).mapleft * ratio
                                    sell_trades(j).sadj = True
                                End If
                            End If
                            '' map the two trades basis
                            Dim a_broker_cost, s_broker_cost As Double
                            ' The smaller remainder is mapped and the exhausted side is marked; a
                            ' partly used high-cost buy stays first in line for the next sale.
                            If sell_trades(j).mapleft < buy_trades(i).mapleft Then
                                mapped_shares = sell_trades(j).mapleft
                                buy_trades(i).mapleft = buy_trades(i).mapleft - sell_trades(j).mapleft
                                ' Costs are prorated by the fraction of each trade mapped, so a
                                ' lot's commission and fee are spread over every sale that uses
                                ' it.
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                                buy_trades(i).mapped = False ' dont mark as mapped because not used completely
                                sell_trades(j).mapleft = 0
                                sell_trades(j).mapped = True

                            ElseIf buy_trades(i).mapleft = sell_trades(j).mapleft Then
                                mapped_shares = buy_trades(i).mapleft
                                buy_trades(i).mapleft = 0
                                sell_trades(j).mapleft = 0
                                sell_trades(j).mapped = True
                                buy_trades(i).mapped = True  ' buy trade used coompletely
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                            Else ' buy trade > sell shares then map all sell shares and update map left in buy trade

                                sell_trades(j).mapleft = sell_trades(j).mapleft - buy_trades(i).mapleft
                                mapped_shares = buy_trades(i).mapleft
                                a_broker_cost = mapped_shares / buy_trades(i).nshars * (buy_trades(i).broker_cost + buy_trades(i).fee)
                                s_broker_cost = mapped_shares / sell_trades(j).nshars * (sell_trades(j).broker_cost + sell_trades(j).fee)
                                buy_trades(i).mapleft = 0
                                buy_trades(i).mapped = True ' buy trade used coompletely
                                sell_trades(j).mapped = False ' dont mark as mapped because not used completely
                            End If

                            '' update the results table 
                            Dim nrow As DataRow
                            nrow = mappedtrades.NewRow
                            ' The same classification as Matchtrades: COVER or SHORT first, then
                            ' dates, then lot numbers read according to trade_order.
                            If buy_trades(i).action.ToUpper = "COVER" Or sell_trades(j).action.ToUpper = "SHORT" Then
                                nrow("Action") = "Closed Short"
                                nrow("Type") = 2
                            ElseIf buy_trades(i).tdate < sell_trades(j).tdate Then
                                nrow("Action") = "Closed Long"
                                nrow("Type") = 1
                            ElseIf buy_trades(i).tdate > sell_trades(j).tdate Then
                                nrow("Action") = "Closed Short"
                                nrow("Type") = 2
                            Else
                                If trade_order = False Then
                                    'sell type
                                    If buy_trades(i).seqnum <= sell_trades(j).seqnum Then
                                        nrow("Action") = "Closed Short"
                                        nrow("Type") = 2
                                    Else
                                        nrow("Action") = "Closed Long"
                                        nrow("Type") = 1
                                    End If

                                Else

                                    If buy_trades(i).seqnum <= sell_trades(j).seqnum Then
                                        nrow("Action") = "Closed Long"
                                        nrow("Type") = 1
                                    Else
                                        nrow("Action") = "Closed Short"
                                        nrow("Type") = 2

                                    End If
                                End If
                            End If
                            ' A near-zero match writes no row and uses no sequence number.
                            If mapped_shares <= 0.000001 Then
                                Continue For
                            End If
                            nrow("Seq_num") = lot_seq
                            nrow("Symbol") = sell_trades(j).symbol
                            lot_seq = lot_seq + 1

                            If match_type = 1 Then ' if options
                                ' Option rows show the underlying and contract details instead of
                                ' the contract key.
                                nrow("Symbol") = sell_trades(j).origsymbol
                                nrow("Shares") = mapped_shares / 100
                                nrow("option_type") = sell_trades(j).option_type
                                nrow("dtexpire") = sell_trades(j).dtexpire
                                nrow("strike") = sell_trades(j).strike
                            Else
                                nrow("Shares") = mapped_shares
                            End If
                            nrow("Purchase Price") = buy_trades(i).price
                            nrow("Date Aquired") = buy_trades(i).tdate
                            nrow("Bbroker Cost") = a_broker_cost
                            nrow("Date Sold") = sell_trades(j).tdate
                            nrow("Sold Price") = sell_trades(j).price
                            nrow("Sbroker Cost") = s_broker_cost
                            nrow("Buy Lot") = buy_trades(i).seqnum
                            nrow("Sell Lot") = sell_trades(j).seqnum
                            nrow("Is_Option") = match_type
                            nrow("is_expired") = 0
                            Dim buy_cost, sale_proceeds As Double
                            buy_cost = 0
                            sale_proceeds = 0
                            ' Basis and proceeds use only the mapped quantity, as in the other
                            ' matchers.
                            buy_cost = mapped_shares * buy_trades(i).price + a_broker_cost
                            sale_proceeds = mapped_shares * sell_trades(j).price - s_broker_cost

                            nrow("Cost Basis") = buy_cost
                            nrow("Sale Proceeds") = sale_proceeds
                            nrow("Gain or Loss") = sale_proceeds - buy_cost
                            mappedtrades.Rows.Add(nrow)
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            ' A failure during pairing returns Nothing and discards all rows built so far.
            MessageBox.Show(ex.Message + "trade matching error " + CStr(i) + "trade " + CStr(j))
            Return Nothing
        End Try
        '' copy the left over trades as open trades
        Try
            'build table for expired options
            If match_type = 1 Then
                ' Recreated only for option runs; stock runs leave the earlier table in place.
                exp_opt_trades = New DataTable("exptrades")
                build_matched_ddl(exp_opt_trades)
            End If
            'section for close short 
            Dim nrow2 As DataRow

            For j = 0 To sell_trades.Count - 1
                ' No residue threshold is applied here: any sell not fully mapped is written, even
                ' with a tiny remainder.
                If Not sell_trades(j).mapped Then
                    Dim s_broker_cost As Double
                    s_broker_cost = sell_trades(j).mapleft / sell_trades(j).nshars * sell_trades(j).broker_cost
                    nrow2 = mappedtrades.NewRow
                    If match_type = 1 Then ' if options
                        nrow2("Shares") = sell_trades(j).mapleft / 100
                        nrow2("option_type") = sell_trades(j).option_type
                        nrow2("dtexpire") = sell_trades(j).dtexpire
                        nrow2("strike") = sell_trades(j).strike
                        nrow2("Action") = "Open Short"
                    Else
                        nrow2("Shares") = sell_trades(j).mapleft
                        nrow2("Action") = "Open Short"
                    End If
                    nrow2("Is_Option") = match_type
                    nrow2("is_expired") = 0
                    nrow2("Purchase Price") = 0
                    nrow2("Date Aquired") = "01/01/2020"
                    nrow2("Bbroker Cost") = 0
                    nrow2("Date Sold") = sell_trades(j).tdate
                    nrow2("Sold Price") = sell_trades(j).price
                    nrow2("Sbroker Cost") = s_broker_cost
                    nrow2("Buy Lot") = -1
                    nrow2("Sell Lot") = sell_trades(j).seqnum
                    nrow2("Symbol") = sell_trades(j).origsymbol

                    nrow2("Cost Basis") = 0
                    ' Proceeds subtract the prorated commission and the trade's whole fee; the Fee
                    ' column holds only the prorated fee.
                    nrow2("Sale Proceeds") = sell_trades(j).mapleft * sell_trades(j).price - (s_broker_cost + sell_trades(j).fee)
                    nrow2("Gain or Loss") = 0
                    nrow2("Type") = 2
                    nrow2("Seq_num") = lot_seq
                    lot_seq = lot_seq + 1
                    nrow2("Fee") = sell_trades(j).mapleft / sell_trades(j).nshars * sell_trades(j).fee
                    mappedtrades.Rows.Add(nrow2)
                    If match_type = 1 Then ' if options create row in expired table also
                        ' An option expiring today or earlier is also written as a closed short
                        ' dated at expiry, and its gain equals the proceeds kept.
                        If sell_trades(j).dtexpire <= Today Then
                            found_expired = True
                            Dim nrow3 As DataRow
                            nrow3 = exp_opt_trades.NewRow
                            nrow3.ItemArray = nrow2.ItemArray
                            nrow3("is_expired") = 1
                            nrow3("Action") = "Closed Short"
                            nrow3("Date Aquired") = sell_trades(j).dtexpire
                            nrow3("Gain or Loss") = nrow3("Sale Proceeds") - nrow3("Cost Basis")
                            exp_opt_trades.Rows.Add(nrow3)
                        Else
                            Dim nrow3 As DataRow
                            nrow3 = exp_opt_trades.NewRow
                            nrow3.ItemArray = nrow2.ItemArray
                            exp_opt_trades.Rows.Add(nrow3)
                        End If
                    End If
                End If
            Next

            'section for copy open long 
            Dim nrow31 As DataRow
            For j = 0 To buy_trades.Count - 1
                ' Any buy not fully mapped is written as Open Long, without a residue threshold.
                If Not buy_trades(j).mapped Then
                    ' A buy never rescaled during pairing is adjusted now for splits up to today.
                    If buy_trades(j).sadj = False Then
                        Dim ratio As Double
                        ratio = adjust_split_info(buy_trades(j).tdate, Today, buy_trades(j).symbol)
                        If ratio <> 1 Then

                            buy_trades(j).nshars = buy_trades(j).nshars * ratio
                            buy_trades(j).price = buy_trades(j).price / ratio
                            buy_trades(j).mapleft = buy_trades(j).mapleft * ratio
                            buy_trades(j).sadj = True
                        End If
                    End If
                    Dim b_broker_cost As Double
                    b_broker_cost = buy_trades(j).mapleft / buy_trades(j).nshars * buy_trades(j).broker_cost
                    nrow31 = mappedtrades.NewRow
                    If match_type = 1 Then ' if options
                        nrow31("Shares") = buy_trades(j).mapleft / 100
                        nrow31("option_type") = buy_trades(j).option_type
                        nrow31("dtexpire") = buy_trades(j).dtexpire
                        nrow31("strike") = buy_trades(j).strike
                    Else
                        nrow31("Shares") = buy_trades(j).mapleft
                    End If
                    nrow31("Is_Option") = match_type
                    nrow31("is_expired") = 0
                    nrow31("Purchase Price") = buy_trades(j).price
                    nrow31("Date Aquired") = buy_trades(j).tdate
                    nrow31("Bbroker Cost") = b_broker_cost
                    nrow31("Date Sold") = "01/01/2020"
                    nrow31("Sold Price") = 0
                    nrow31("Sbroker Cost") = 0
                    nrow31("Buy Lot") = buy_trades(j).seqnum
                    nrow31("Sell Lot") = -1
                    nrow31("Symbol") = buy_trades(j).origsymbol
                    nrow31("Cost Basis") = buy_trades(j).mapleft * buy_trades(j).price + (b_broker_cost + buy_trades(j).fee)
                    nrow31("Sale Proceeds") = 0
                    nrow31("Gain or Loss") = 0
                    nrow31("Action") = "Open Long"
                    nrow31("Type") = 2
                    nrow31("Seq_num") = lot_seq
                    lot_seq = lot_seq + 1
                    nrow31("Fee") = buy_trades(j).mapleft / buy_trades(j).nshars * buy_trades(j).fee
                    mappedtrades.Rows.Add(nrow31)
                    If match_type = 1 Then ' if options create row in expired table also
                        ' An expired long option is closed at expiry with a gain of minus its cost
                        ' basis.
                        If buy_trades(j).dtexpire <= Today Then
                            found_expired = True
                            Dim nrow4 As DataRow
                            nrow4 = exp_opt_trades.NewRow
                            nrow4.ItemArray = nrow31.ItemArray
                            nrow4("is_expired") = 1
                            nrow4("Action") = "Closed Long"

                            nrow4("Date Sold") = buy_trades(j).dtexpire
                            nrow4("Gain or Loss") = nrow4("Sale Proceeds") - nrow4("Cost Basis")
                            exp_opt_trades.Rows.Add(nrow4)
                        Else
                            Dim nrow4 As DataRow
                            nrow4 = exp_opt_trades.NewRow
                            nrow4.ItemArray = nrow31.ItemArray
                            exp_opt_trades.Rows.Add(nrow4)
                        End If

                    End If
                End If
            Next
        Catch ex As Exception
            ' Errors here are reported, and the possibly partial table is still returned.
            MessageBox.Show(ex.Message + "trade matching copy Open trade  " + CStr(i) + "trade " + CStr(j))
        End Try


        Return mappedtrades

    End Function

    ''' <summary>
    ''' The key an option trade is matched on: the underlying, the expiry month and two-digit year,
    ''' the strike and the option type, e.g. "IBM Mar41 150 CALL".
    ''' </summary>
    Private Function contract_key(ByVal mrow As DataRowView) As String
        ' The key is plain text, so trades pair only when their strike and option_type cells
        ' render to the same text and dtexpire falls in the same month and year.
        Return mrow("symbol").ToString.ToUpper + " " + Format(mrow("dtexpire"), "MMM") + Format(mrow("dtexpire"), "yy") + " " & mrow("strike") & " " & mrow("option_type")
    End Function

    ''' <summary>
    ''' Returns a Boolean typed as Object, and callers compare it with True. StrComp without a
    ''' compare argument follows the file's Option Compare setting; the matchers uppercase symbols
    ''' beforehand, so case differences do not decide a match.
    ''' </summary>
    Private Function is_symbol_matched(ByVal ssym As String, ByVal bsym As String, ByVal sopt_type As Integer, bopt_type As Integer, sstype As Integer, bstype As Integer,
     Optional ByVal input_short_flag As Boolean = False) As Object
        '' added stype which is used to check option type. Cover should only match Short
        '' variable is bsed on stype and opt_type

        Dim exp_trades As Boolean = False

        ' With the flag off, the stype values are ignored, and only symbol and atype must agree.
        If input_short_flag = False Then
            ' match long to long, opt type is also checked
            If StrComp(ssym, bsym) = 0 And sopt_type = bopt_type Then
                exp_trades = True
                Return exp_trades
            Else
                Return False
            End If
        Else
            ' match cover to short on stype and opt_type
            If StrComp(ssym, bsym) = 0 And sstype = bstype And sopt_type = bopt_type Then
                ' Reached only when symbol, stype and atype all agree.
                exp_trades = True
                Return exp_trades
            Else
                Return False
            End If
        End If


    End Function

    ''' <summary>
    ''' Adds the 22 result columns in a fixed order that the ItemArray copies in the matchers depend
    ''' on. Callers pass a fresh table, since adding an existing column name throws. Type is a
    ''' string column, so the 1 and 2 the matchers assign are stored as text, and writes to Seq_num
    ''' reach the Seq_Num column through the DataTable's case-insensitive name lookup.
    ''' </summary>
    Public Sub build_matched_ddl(ByRef tab As DataTable)

        Dim unbound_col_info(,) As String = {{"System.Decimal", "Seq_Num"}, {"System.String", "Symbol"}, _
            {"System.Decimal", "Shares"}, {"System.Decimal", "Cost Basis"}, {"System.Decimal", "Sale Proceeds"}, _
            {"System.DateTime", "Date Aquired"}, {"System.DateTime", "Date Sold"}, {"System.Decimal", "Gain or Loss"}, _
            {"System.String", "Action"}, {"System.String", "Type"}, _
            {"System.Decimal", "Purchase Price"}, {"System.Decimal", "Sold Price"}, _
        {"System.Decimal", "Bbroker Cost"}, {"System.Decimal", "Sbroker Cost"}, {"System.Decimal", "Buy Lot"}, {"System.Decimal", "Sell Lot"}, _
        {"System.Int32", "Is_Option"}, {"System.String", "option_type"}, {"System.DateTime", "dtexpire"}, {"System.Decimal", "strike"}, _
        {"System.Decimal", "Fee"}, {"System.Int32", "is_expired"}}
        '' used for expired positions only
        Dim j As Integer
        Dim ncol As DataColumn
        ' UBound on dimension 1 gives the last row index of the two-column array; in each row,
        ' index 0 holds the type name and index 1 the column name.
        For j = 0 To UBound(unbound_col_info, 1)
            ' Create new custom column.
            ncol = New DataColumn(unbound_col_info(j, 1))
            ' Type.GetType resolves these System type names from the core library, giving typed
            ' columns that convert the values assigned by name.
            ncol.DataType = System.Type.GetType(unbound_col_info(j, 0))
            tab.Columns.Add(ncol)

        Next


    End Sub

#Region "splot "
    ''' <summary>
    ''' Multiplies the ratios of every loaded split for sym dated strictly after bdate and on or
    ''' before sdate, so two 2-for-1 splits in that window give 4, while a split on the buy date
    ''' itself is left out. With no split in range, or when bdate is not before sdate, the result is
    ''' 1, and any exception also yields 1, which leaves the trade unadjusted.
    ''' </summary>
    Public Function adjust_split_info(bdate As Date, sdate As Date, sym As String) As Double

        Dim ratio As Double = 1


        Try
            For Each c As cDownloadYahooData.split In all_splits
                ' The symbol comparison ignores case, and every split with a date inside the
                ' window counts, in any list order.
                If UCase(sym) = UCase(c.symbol) Then
                    If c.splitdate > bdate And c.splitdate <= sdate Then
                        ratio = ratio * c.ratio
                    End If
                End If

            Next
            Return ratio
        Catch ex As Exception
            Return 1
        End Try

    End Function
    ''' <summary>
    ''' Fetches splits for every distinct symbol in the trades table and replaces the whole contents
    ''' of all_splits.
    ''' </summary>
    Public Sub download_split_info(mytb As DataTable)

        Dim yd As New cDownloadYahooData()
        ''get distinct values of symbol and download split information
        Dim dtView As DataView = mytb.DefaultView
        Dim fieldNames() As String = New String() {"symbol"}
        ' ToTable with distinct set to True keeps one row per symbol, so each symbol is requested
        ' only once.
        Dim myTable = dtView.ToTable("symbol", True, fieldNames)

        ' Cleared before downloading, so a symbol whose request returns nothing ends up with no
        ' splits rather than stale ones.
        all_splits.Clear()
        If myTable.Rows.Count > 0 Then
            For Each prow As DataRow In myTable.Rows
                ' Rows whose symbol is ALL are skipped and no split information is requested for
                ' them.
                If prow(0) <> "ALL" Then
                    Form1.fill_message("Retrieving split info for " & prow(0))
                    ' DoEvents lets the status message paint and the window respond between
                    ' downloads, which run on the calling thread.
                    Application.DoEvents()
                    Dim aa As List(Of cDownloadYahooData.split)
                    aa = yd.get_split_info_from_yahoo(prow(0))
                    ' A symbol with no returned list adds nothing, and only entries that carry a
                    ' symbol are kept.
                    If Not aa Is Nothing Then
                        For Each c As cDownloadYahooData.split In aa
                            If c.symbol <> "" Then
                                all_splits.Add(c)
                            End If
                        Next
                    End If
                End If
            Next
        End If


    End Sub
    'Sub to populate split info from db
    Public Sub populate_split_info(mytb As DataTable)

        ' Replaces all_splits with the rows stored for the current portfolio; columns are read by
        ' position, so the stored query must return symbol, split date, two integers and then the
        ' ratio, in that order.
        all_splits.Clear()
        Dim myTable As DataTable = sqliteDAL.get_split_info(stcommonf.dbFile, stcommonf.curr_port_index)
        ' When the database returns no table, all_splits stays empty and every ratio is 1.
        If Not myTable Is Nothing Then
            For Each prow As DataRow In myTable.Rows
                Dim c As cDownloadYahooData.split = New cDownloadYahooData.split()
                c.symbol = CStr(prow(0))
                c.splitdate = CDate(prow(1))
                c.r1 = CInt(prow(2))
                c.r2 = CInt(prow(3))
                ' The ratio is what adjust_split_info multiplies; it is read directly from the
                ' fifth column rather than derived from the two integers before it.
                c.ratio = CDbl(prow(4))
                all_splits.Add(c)
            Next
        End If


    End Sub
#End Region


#Region "Tota table generation functions"
    '' make a totals tables

    Public Function Make_totals_table(ByVal mytab As String) As DataTable

        ' create a temporary datatable for totals
        Dim unbound_col_info(,) As String = {{"System.Decimal", "Seq_Num"}, {"System.String", "Symbol"}, _
            {"System.Decimal", "Shares"}, {"System.DateTime", "Date Aquired"}, {"System.DateTime", "Date Sold"}, _
            {"System.Decimal", "Sale Proceeds"}, {"System.Decimal", "Cost Basis"}, {"System.Decimal", "Gain or Loss"}, _
            {"System.String", "Action"}}
        ' Builds an empty nine-column table named mytab for totals, with the same column names the
        ' matchers use for symbol, quantity, dates, money and action; it returns Nothing if any
        ' column cannot be created.
        Dim curr_tab As DataTable
        Dim j As Integer
        Dim ncol As DataColumn
        curr_tab = New DataTable(mytab)

        Try
            ' Each row of the array gives a type name at index 0 and a column name at index 1, as
            ' in build_matched_ddl.
            For j = 0 To UBound(unbound_col_info, 1)
                ' Create new custom column.
                ncol = New DataColumn(unbound_col_info(j, 1))
                ncol.DataType = System.Type.GetType(unbound_col_info(j, 0))
                curr_tab.Columns.Add(ncol)
            Next


            Return curr_tab
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region
End Class
End Namespace
