' Reads an OFX brokerage download into one string and turns its tagged blocks into transaction
' objects for stocks, mutual funds and options, keeping only trades whose trade date falls in a
' given range. load_buffer must run first, because every parser reads the shared sBuffer. The
' process functions then fill the CUSIP lookup lists from the security-list blocks before parsing
' trades, so that each trade's CUSIP can be matched to a ticker, a name and, for options, the
' contract terms. Each parser reports failures in a message box and returns whatever it had
' collected up to that point, instead of throwing.
Option Explicit On 

Imports System.Xml
Imports System.IO
Imports System.Text

Public Class OFXIMP

    ''' <summary>
    ''' Path of the OFX file that load_buffer opens. It must be set before load_buffer is called.
    ''' </summary>
    Private _OFXFILE As String
    ''' <summary>
    ''' Whole file content as one string with the line breaks removed. Every parser reads from it.
    ''' It stays Nothing until load_buffer succeeds, and it keeps its previous value if a later load
    ''' fails.
    ''' </summary>
    Private sBuffer As String
    ''' <summary>
    ''' CUSIP lookup for stocks and mutual funds, searched by get_stock_cusip_info.
    ''' process_ofx_file_stock only appends to it, so entries from earlier calls stay, and the first
    ''' match found is the one used.
    ''' </summary>
    Dim myallsyms As New List(Of stk_cusipinfo)
    ''' <summary>
    ''' CUSIP lookup for options. process_ofx_file_options replaces it on each call, and it becomes
    ''' Nothing when the file has no OPTINFO blocks, which is why get_opt_cusip_info checks for
    ''' Nothing.
    ''' </summary>
    Dim myalloptsyms As New List(Of opt_cusipinfo)

    Public Property OFXFILE() As String
        Get
            Return _OFXFILE
        End Get
        Set(ByVal value As String)
            _OFXFILE = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only view of the loaded text, Nothing before a successful load_buffer.
    ''' </summary>
    Public ReadOnly Property ofxBuffer() As String
        Get
            Return sBuffer
        End Get
    End Property

    ''' <summary>
    ''' One security-list entry linking a CUSIP (UNIQUEID) to its ticker (TICKER) and name
    ''' (SECNAME).
    ''' </summary>
    Public Class stk_cusipinfo
        Public cusip As String
        Public symbol As String
        Public name As String
    End Class


    ''' <summary>
    ''' Option security entry: besides the CUSIP, ticker and name, it holds STRIKEPRICE, DTEXPIRE as
    ''' a date, SHPERCTRCT as the contract multiplier, and OPTTYPE as raw text.
    ''' </summary>
    Public Class opt_cusipinfo
        Public cusip As String
        Public symbol As String
        Public name As String
        Public option_type As String
        Public dtexpire As DateTime
        Public strike As Double
        Public multiplier As Double
    End Class


    '  Load data into string buffer

    Public Sub load_buffer()
        Dim fs As FileStream
        Dim Buffer As New StringBuilder()

        ' The file is opened before the Try, so an error opening it, such as a missing path,
        ' reaches the caller instead of the message box.
        fs = New FileStream(_OFXFILE, FileMode.Open, FileAccess.Read)

        Try
            Dim sr As New StreamReader(fs)
            sr.BaseStream.Seek(0, SeekOrigin.Begin)
            ' Peek returns -1 at end of stream. ReadLine drops the line terminator, and lines are
            ' appended with nothing between them, so "<UNITS>14" and "<UNITPRICE>23" on two lines
            ' become "<UNITS>14<UNITPRICE>23" in the buffer.
            While sr.Peek() > -1
                Buffer.Append(sr.ReadLine())
            End While
            sBuffer = Buffer.ToString
            sr.Close()
            fs.Close()
            fs = Nothing
        Catch eXp As Exception
            fs.Close()
            MessageBox.Show(eXp.Message.ToString)
        End Try

    End Sub

    '  Return a list of transactions from stocks.

    Public Function process_ofx_file_stock(ByVal sdate As DateTime, ByVal edate As DateTime) As List(Of SimplyTrackimp.transactions)

        ' Stock and mutual-fund sells and buys are collected into myallstocks in four passes, then
        ' sorted together.
        Dim mycurrtoday As New List(Of SimplyTrackimp.transactions)
        Dim myallstocks As New List(Of SimplyTrackimp.transactions)
        Dim tokens As New List(Of stk_cusipinfo)
        Dim tokensmf As New List(Of stk_cusipinfo)
        Dim tokens_opt As New List(Of opt_cusipinfo)

        ' Security lists are read before any trades, because get_all_stock_trades resolves each
        ' symbol through myallsyms. STOCKINFO and MFINFO entries go into the same list, so fund
        ' trades resolve through the same lookup.
        tokens = Me.get_cusip_tosym("<STOCKINFO>", "</STOCKINFO>")

        If Not tokens Is Nothing Then
            For Each t In tokens
                myallsyms.Add(t)
            Next
        End If

        tokensmf = Me.get_cusip_tosym("<MFINFO>", "</MFINFO>")

        If Not tokensmf Is Nothing Then
            For Each t In tokensmf
                myallsyms.Add(t)
            Next
        End If


        '  Sell stocks
        '   Stock sold
        '   sale sold

        mycurrtoday = Me.get_all_stock_trades("<SELLSTOCK>", "</SELLSTOCK>", "<SELLTYPE>", sdate, edate)
        ' get_all_stock_trades returns Nothing when the file has no blocks of that kind, and
        ' merge_stocks skips Nothing, so a missing section adds no trades.
        merge_stocks(mycurrtoday, myallstocks)

        ' Buys are parsed by the same routine; only the block tags and the action tag BUYTYPE
        ' differ.
        mycurrtoday = Me.get_all_stock_trades("<BUYSTOCK>", "</BUYSTOCK>", "<BUYTYPE>", sdate, edate)
        merge_stocks(mycurrtoday, myallstocks)


        ' Mutual-fund blocks use SELLMF and BUYMF but the same inner fields, so the stock parser
        ' handles them unchanged.
        mycurrtoday = Me.get_all_stock_trades("<SELLMF>", "</SELLMF>", "<SELLTYPE>", sdate, edate)
        merge_stocks(mycurrtoday, myallstocks)

        mycurrtoday = Me.get_all_stock_trades("<BUYMF>", "</BUYMF>", "<BUYTYPE>", sdate, edate)
        merge_stocks(mycurrtoday, myallstocks)


        '<SELLMF>
        '<INVSELLRQ>
        '<SECID>
        '<UNIQUEID>46120E602
        '<UNIQUEIDTYPE>CUSIP
        '</SECID>
        '<UNITS>24.880
        '<UNITPRICE>48.650000
        '<COMMISSION>0.00
        '<TOTAL>-1209.92
        '<SUBACCTSEC>CASH
        '<SUBACCTFUND>REINVEST
        '<SELLTYPE>SELL
        '<TAXEXEMPT>N
        '<DTTRADE>20070208000000
        '<SETTLEMENTDATE>20070209000000
        '</INVSELLRQ>
        '</SELLMF>

        Dim compobj As New SUtility.Sorter(Of SimplyTrackimp.transactions)()
        ' The Sorter is given the property name Tdate, so the merged list is ordered by trade
        ' timestamp and not by the pass that produced each trade.
        compobj.SortString = "Tdate"
        myallstocks.Sort(compobj)

        '  end merge of mf and stocks

        Return myallstocks

    End Function

    ''' <summary>
    ''' Builds the option trade list: it reloads myalloptsyms from the OPTINFO blocks, then appends
    ''' sells before buys. No sort is applied, so the result keeps that order.
    ''' </summary>
    Public Function process_ofx_file_options(ByVal sdate As DateTime, ByVal edate As DateTime) As List(Of SimplyTrackimp.opttrans)
        Dim mycurrtoday As New List(Of SimplyTrackimp.opttrans)
        Dim myallstocks As New List(Of SimplyTrackimp.opttrans)
        Dim tokensmf As New List(Of stk_cusipinfo)

        ' Must come before the trade passes, because get_all_opt_trades looks up contract terms in
        ' myalloptsyms.
        myalloptsyms = Me.get_cusip_tooptsym("<OPTINFO>", "</OPTINFO>")
        mycurrtoday = Me.get_all_opt_trades("<SELLOPT>", "</SELLOPT>", "<OPTSELLTYPE>", sdate, edate)
        merge_options(mycurrtoday, myallstocks)
        mycurrtoday = Me.get_all_opt_trades("<BUYOPT>", "</BUYOPT>", "<OPTBUYTYPE>", sdate, edate)
        merge_options(mycurrtoday, myallstocks)

        Return myallstocks

    End Function

    '  Sell stocks
    '   Stock sold

    Public Function get_all_stock_trades(ByVal delim As String, ByVal delim1 As String, ByVal delim2 As String, ByVal sdate As DateTime, ByVal edate As DateTime) As List(Of SimplyTrackimp.transactions)
        ' delim and delim1 are the opening and closing tags of one trade block, and delim2 is the
        ' tag whose value becomes the Action. After the blocks are fetched, delim is reused to
        ' hold each field tag in turn.
        Dim sinvstmtrs As New ArrayList
        Dim i As Long
        Dim di As DateTime
        Dim txtStr As String
        Dim tokens As New List(Of SimplyTrackimp.transactions)
        Dim mycusipdet As stk_cusipinfo
        Dim fx As Double
        Dim cusip As String

        '<SELLSTOCK>
        '<INVSELLRQ>
        '<SECID>
        '<UNIQUEID>097145105
        '<UNIQUEIDTYPE>CUSIP
        '</SECID>
        '<UNITS>14.000000000
        ' <UNITPRICE>23.000000000
        ' <COMMISSION>0.00
        ' <TOTAL>926.00
        ' <SUBACCTSEC>CASH
        ' <SUBACCTFUND>CASH
        ' <SELLTYPE>SELL
        '<TAXEXEMPT>N
        ' <DTTRADE>20080222080000
        ' <SETTLEMENTDATE>20080225000000
        ' </INVSELLRQ>
        ' </SELLSTOCK>

        sinvstmtrs = stcommonf.sGetToken_n(sBuffer, 2, delim, delim1, "", "")

        ' No blocks yields Nothing rather than an empty list, so callers must test for Nothing.
        If sinvstmtrs Is Nothing Then
            Return Nothing
        End If

        ' A single Try wraps the whole loop. Any exception in one block, such as a missing
        ' UNITPRICE that makes CDbl fail, stops all remaining blocks, but trades already added are
        ' still returned.
        Try
            For i = 0 To sinvstmtrs.Count - 1
                '  check dates
                Dim mytran As SimplyTrackimp.transactions
                delim = "<DTTRADE>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                ' DTTRADE is yyyyMMddHHmmss, and only the date part is used for the range check.
                ' For example, "20080222080000" is read as midnight of 22 February 2008. A trade
                ' dated on edate therefore passes when edate is that midnight
                ' or later.
                di = DateTime.ParseExact(txtStr.Substring(0, 8), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)

                ' Both ends of the range are inclusive.
                If di >= sdate And di <= edate Then

                    mytran = New SimplyTrackimp.transactions

                    ' A missing or non-numeric CURRATE falls back to a rate of 1.0.
                    Try
                        '  rate
                        delim = "<CURRATE>"
                        txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                        '  if no currency then assume USD for start
                        If txtStr = "" Then
                            fx = 1.0
                        Else
                            fx = CDbl(txtStr)
                        End If

                    Catch excp As Exception
                        fx = 1.0
                    End Try

                    '  cusip
                    '  get cusip and save to get symbol
                    delim = "<UNIQUEID>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    cusip = txtStr

                    '  unit price
                    '<UNITPRICE>64.010000000
                    delim = "<UNITPRICE>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    ' Price is converted by the rate. For example, UNITPRICE 20 with CURRATE 1.5
                    ' gives Price 30.
                    mytran.Price = CDbl(txtStr) * fx

                    '<UNITS>100.000000000
                    delim = "<UNITS>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    mytran.Qty = CDbl(txtStr)
                    ' Quantity is always stored as positive, so a sell reported with negative
                    ' units such as -14 becomes 14, and direction is carried only by Action.
                    If mytran.Qty < 0 Then
                        mytran.Qty = mytran.Qty * -1
                    End If


                    delim = "<FEES>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)

                    ' An absent FEES tag means no fee. Otherwise the fee is scaled by the same
                    ' rate as the price.
                    If txtStr = "" Then
                        mytran.Fee = 0
                    Else
                        mytran.Fee = CDbl(txtStr) * fx
                    End If

                    delim = "<COMMISSION>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)

                    ' COMMISSION is handled the same way as FEES and kept as a separate amount.
                    If txtStr = "" Then
                        mytran.Commision = 0
                    Else
                        mytran.Commision = CDbl(txtStr) * fx
                    End If

                    '  get date
                    delim = "<DTTRADE>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    ' The full timestamp keeps the time for sorting. For example, "20080222080000"
                    ' becomes 22 February 2008 08:00:00. A DTTRADE shorter than 14 characters throws
                    ' here, and the outer Catch stops the loop.
                    mytran.Tdate = DateTime.ParseExact(txtStr.Substring(0, 14), "yyyyMMddHHmmss", System.Globalization.CultureInfo.InvariantCulture)

                    '  action
                    '  <BUYSTOCK> , or <SELLSTOCK>

                    delim = delim2
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    ' Action comes from the tag passed as delim2, such as SELLTYPE or BUYTYPE,
                    ' normalized by stcommonf.fix_action.
                    mytran.Action = stcommonf.fix_action(txtStr)

                    '  Symbol?  get from list of symbols with link from cusip
                    '  message the symbol with the cusipinfor extraction like this .
                    mycusipdet = New stk_cusipinfo

                    ' If no CUSIP matches, the lookup returns Nothing and the symbol and name are
                    ' left unset.
                    mycusipdet = get_stock_cusip_info(cusip)
                    If Not mycusipdet Is Nothing Then
                        mytran.Symbol = mycusipdet.symbol
                        mytran.Name = mycusipdet.name
                    End If

                    '  Done
                    mytran.Type = 1

                    '  HARD CODED FUTURES

                    Dim test_tok As New Double
                    ' Price multiplier for the future-trade case below. It stays 1 unless a known
                    ' code is found.
                    test_tok = 1

                    ' Any failure in the MEMO handling is swallowed by the empty Catch, and the
                    ' trade is still added with the price taken from UNITPRICE.
                    Try
                        '  rate
                        delim = "<MEMO>"
                        'it comes back with trailing  price sign
                        txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)

                        ' The MEMO override applies only when the memo is at least 16 characters,
                        ' starts with "FUTURE TRADE PR:" in any letter case, and UNITPRICE gave a
                        ' price of zero.
                        If txtStr.Length >= 16 Then
                            '  NEW CODE 10/1/2007
                            If txtStr.Substring(0, 16).ToUpper = "FUTURE TRADE PR:" Then

                                If mytran.Price = 0 Then
                                    Dim tok_sym As String()
                                    tok_sym = mytran.Name.Split(CChar(" "))
                                    '  case for ESH8
                                    '   'ESH8'
                                    '  test for last 2 digitis only

                                    If mytran.Name.Length >= 3 AndAlso tok_sym.Length > 1 Then
                                        ' The multiplier is chosen by the second space-separated
                                        ' word of the security name, not by the ticker. A code not
                                        ' listed here, or a name shorter than 3 characters or
                                        ' without a second word, leaves the multiplier at 1.
                                        If tok_sym(1) = "NQ" Then
                                            test_tok = 20.0
                                        ElseIf tok_sym(1) = "ES" Then
                                            test_tok = 50.0
                                        ElseIf tok_sym(1) = "TF" Then
                                            test_tok = 100.0
                                        ElseIf tok_sym(1) = "YM" Then
                                            test_tok = 5.0
                                        ElseIf tok_sym(1) = "VX" Then
                                            test_tok = 1000.0
                                        ElseIf tok_sym(1) = "EUR" Then
                                            test_tok = 125000.0
                                        ElseIf tok_sym(1) = "TM" Then
                                            test_tok = 10.0
                                        ElseIf tok_sym(1) = "ED" Then
                                            test_tok = 2500.0
                                        ElseIf tok_sym(1) = "TM" Then
                                            test_tok = 10.0
                                        ElseIf tok_sym(1) = "GC" Then
                                            test_tok = 10.0
                                        Else
                                            test_tok = 1.0
                                        End If

                                    End If
                                    ' The price is the memo text after the 16-character prefix
                                    ' times the multiplier. For example, Name "FUT ES H8" with
                                    ' memo "FUTURE TRADE PR:1400.25" gives the word "ES", a
                                    ' multiplier of 50 and a Price of 70012.5. Symbol is then
                                    ' replaced by the full Name.
                                    mytran.Price = CDbl(txtStr.Substring(16)) * test_tok
                                    mytran.Symbol = mytran.Name

                                End If

                            End If

                        End If

                    Catch eX1 As Exception

                    End Try

                    ' Only trades inside the date range reach the result. Blocks outside it are
                    ' skipped without reading their other fields.
                    tokens.Add(mytran)

                End If


            Next

        Catch eXo As Exception

            ' After the message the function still returns the trades collected before the failing
            ' block.
            MessageBox.Show("Error in processing OFX file , Stocks " + eXo.Message)

        End Try

        Return tokens

    End Function

    '  Read Options List and organize by Cusip Numbers and then key to the list of symbols.

    Public Function get_all_opt_trades(ByVal delim As String, ByVal delim1 As String, ByVal delim2 As String, ByVal sdate As DateTime, ByVal edate As DateTime) As List(Of SimplyTrackimp.opttrans)
        ' Mirrors get_all_stock_trades for option blocks. delim2 names the option action tag, such
        ' as OPTSELLTYPE or OPTBUYTYPE, and the result holds opttrans objects.
        Dim sinvstmtrs As New ArrayList
        Dim i As Long
        Dim di As DateTime
        Dim txtStr As String
        Dim tokens As New List(Of SimplyTrackimp.opttrans)
        Dim mycusipdet As opt_cusipinfo
        Dim fx As Double
        Dim cusip As String

        '            <BUYOPT>
        '<INVBUYRQ>
        '  <INVTRAN>
        '    <FITID>00000
        '    <SRVRTID>00000
        '  </INVTRAN>
        '  <SECID>
        '    <UNIQUEID>44107PAY6
        '    <UNIQUEIDTYPE>CUSIP
        '  </SECID>
        '  <OPTBUYTYPE>BUYTOOPEN
        '  <UNITS>3.000000000
        '  <UNITPRICE>51.000000000
        '  <MARKUP>0.00
        '  <FEES>0.00
        '  <TOTAL>154.00
        '  <SUBACCTSEC>CASH
        '  <SUBACCTFUND>CASH
        '  <INV401KSOURCE>OTHER
        '  <DTTRADE>20071011000000
        '  <SETTLEMENTDATE>20071012000000
        '  <CURRENCY>
        '    <CURRATE>1.00000
        '    <CURSYM>USD
        '  </CURRENCY>
        '</INVBUYRQ>
        '</BUYOPT>

        sinvstmtrs = stcommonf.sGetToken_n(sBuffer, 2, delim, delim1, "", "")

        If sinvstmtrs Is Nothing Then
            Return Nothing
        End If


        Try

            For i = 0 To sinvstmtrs.Count - 1
                '  check dates
                Dim mytran As SimplyTrackimp.opttrans
                delim = "<DTTRADE>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                ' The same date-only, inclusive range check as for stocks.
                di = DateTime.ParseExact(txtStr.Substring(0, 8), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)

                If di >= sdate And di <= edate Then

                    Try

                        delim = "<CURRATE>"
                        txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)

                        '  if no currency then assume USD for start
                        If txtStr = "" Then
                            fx = 1.0
                        Else
                            fx = CDbl(txtStr)
                        End If
                    Catch excp As Exception
                        fx = 1.0
                    End Try


                    '  build transaction
                    mytran = New SimplyTrackimp.opttrans

                    '  cusip
                    '  get cusip and save to get symbol
                    delim = "<UNIQUEID>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    cusip = txtStr

                    '  unit price  <UNITPRICE>1.010000000

                    delim = "<UNITPRICE>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    ' Price is per unit as reported, scaled only by the rate. For example,
                    ' UNITPRICE 1.01 with CURRATE 1.00000 stays 1.01. The contract multiplier is
                    ' not applied here; it is copied onto the trade further down.
                    mytran.Price = CDbl(txtStr) * fx

                    '<UNITS>100.000000000

                    delim = "<UNITS>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    mytran.Qty = CDbl(txtStr)
                    ' Units are made positive, as for stocks.
                    If mytran.Qty < 0 Then
                        mytran.Qty = mytran.Qty * -1
                    End If

                    '<FEES>0.00

                    '  -- fees and commissions diff on options

                    delim = "<FEES>"
                    ' FEES and COMMISSION are read independently. Either one, when missing, counts
                    ' as zero.
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)

                    If txtStr = "" Then
                        mytran.Fee = 0
                    Else
                        mytran.Fee = CDbl(txtStr) * fx
                    End If

                    delim = "<COMMISSION>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)

                    If txtStr = "" Then
                        mytran.Commision = 0
                    Else
                        mytran.Commision = CDbl(txtStr) * fx
                    End If

                    '  get date
                    '<DTTRADE>20071031000000

                    delim = "<DTTRADE>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    ' The full timestamp is kept for Tdate, while only the date part was used for
                    ' filtering.
                    mytran.Tdate = DateTime.ParseExact(txtStr.Substring(0, 14), "yyyyMMddHHmmss", System.Globalization.CultureInfo.InvariantCulture)

                    '<OPTBUYTYPE>BUYTOOPEN

                    delim = delim2
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    mytran.Action = stcommonf.fix_action(txtStr)

                    '  Symbol?  get from list of symbols with link from cusip
                    '  message the symbol with the cusipinfor extraction like this .
                    mycusipdet = New opt_cusipinfo

                    ' Same as for stocks: an unknown CUSIP, or a file with no OPTINFO blocks so
                    ' that myalloptsyms is Nothing, leaves the option details unset.
                    mycusipdet = get_opt_cusip_info(cusip)
                    ' A matched CUSIP copies the contract terms onto the trade: symbol, name,
                    ' expiry, type, strike and multiplier.
                    If Not mycusipdet Is Nothing Then
                        mytran.Symbol = mycusipdet.symbol
                        mytran.Name = mycusipdet.name
                        mytran.dtexpire = mycusipdet.dtexpire
                        mytran.option_type = mycusipdet.option_type
                        mytran.strike = mycusipdet.strike
                        mytran.multiplier = mycusipdet.multiplier
                    End If
                    '  Done
                    mytran.Type = 1


                    ' Only in-range option trades are added.
                    tokens.Add(mytran)

                End If

            Next

        Catch eXo As Exception

            ' A failure in any block ends the loop, and the partial list is returned after this
            ' message.
            MessageBox.Show("Error in processing OFX file , Options processing: " + eXo.Message)

        End Try

        Return tokens

    End Function

    '   Read expired optionlists

    Public Function get_expired_options(ByVal delim As String, ByVal delim1 As String, ByVal sdate As DateTime, ByVal edate As DateTime) As List(Of SimplyTrackimp.transactions)
        ' Builds adjustment entries from blocks between the given tags. Price, Fee and Commission
        ' are fixed at zero, Action comes from OPTACTION, Name holds the MEMO text, and no CUSIP
        ' lookup is made, so Symbol stays unset.
        Dim sinvstmtrs As New ArrayList
        Dim i As Long
        Dim di As DateTime
        Dim txtStr As String
        Dim tokens As New List(Of SimplyTrackimp.transactions)

        Dim cusip As String

        '<INVBANKTRAN>
        '            <STMTTRN>
        '<TRNTYPE>DEBIT
        '<DTPOSTED>20071019000000
        '<TRNAMT>-1.00
        '<FITID>00000000
        '<NAME>LONG OPTION EXPIRATION
        '<MEMO>To expire 10 CBOT APR 8 95 CALL @ $42.000000000
        '</STMTTRN>
        '<SUBACCTFUND>CASH
        '</INVBANKTRAN>

        sinvstmtrs = stcommonf.sGetToken_n(sBuffer, 2, delim, delim1, "", "")

        If sinvstmtrs Is Nothing Then
            Return Nothing
        End If


        Try

            For i = 0 To sinvstmtrs.Count - 1
                '  check dates
                Dim mytran As SimplyTrackimp.transactions

                delim = "<DTTRADE>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                ' Filtering uses DTTRADE, with the same inclusive date-only check as the trade
                ' parsers.
                di = DateTime.ParseExact(txtStr.Substring(0, 8), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)

                If di >= sdate And di <= edate Then

                    mytran = New SimplyTrackimp.transactions

                    '  cusip
                    '  get cusip and save to get symbol

                    delim = "<UNIQUEID>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    cusip = txtStr

                    '  unit price=  0
                    mytran.Price = 0


                    delim = "<UNITS>"
                    'these come as minus in old of the month contracts versus OFX file data.
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    ' Unlike the trade parsers, the sign of UNITS is kept, so a negative count
                    ' stays negative.
                    mytran.Qty = CDbl(txtStr)


                    '  no calculations for these adjustments.

                    mytran.Fee = 0
                    mytran.Commision = 0

                    '  get date
                    '<DTTRADE>20071031000000

                    delim = "<DTTRADE>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    mytran.Tdate = DateTime.ParseExact(txtStr.Substring(0, 14), "yyyyMMddHHmmss", System.Globalization.CultureInfo.InvariantCulture)

                    '  action
                    '<OPTACTION>EXPIRE

                    delim = "<OPTACTION>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    mytran.Action = stcommonf.fix_action(txtStr)

                    delim = "<MEMO>"
                    txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                    ' The memo text is kept as the Name because no symbol is resolved for these
                    ' entries.
                    mytran.Name = txtStr
                    mytran.Type = 1

                    tokens.Add(mytran)


                End If


            Next

        Catch eXo As Exception

            MessageBox.Show("Error in processing OFX file , on expire options " + eXo.Message)

        End Try


        Return tokens

    End Function


    ''' <summary>
    ''' Builds stock or fund lookup entries from each security block between the given tags. Fields
    ''' are stored as text with no conversion, entries follow block order, and duplicates are kept.
    ''' </summary>
    Public Function get_cusip_tosym(ByVal delim As String, ByVal delim1 As String) As List(Of stk_cusipinfo)

        Dim sinvstmtrs As New ArrayList
        Dim i As Long
        Dim txtStr As String
        Dim tokens As New List(Of stk_cusipinfo)
        Dim mycusipdet As stk_cusipinfo

        ' Nothing when the file has no such blocks. process_ofx_file_stock tests for this before
        ' appending.
        sinvstmtrs = stcommonf.sGetToken_n(sBuffer, 2, delim, delim1, "", "")

        If sinvstmtrs Is Nothing Then
            Return Nothing
        End If

        Try
            For i = 0 To sinvstmtrs.Count - 1

                mycusipdet = New stk_cusipinfo


                '  get cusip and save to get symbol
                delim = "<UNIQUEID>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                mycusipdet.cusip = txtStr

                delim = "<SECNAME>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                mycusipdet.name = txtStr

                delim = "<TICKER>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                mycusipdet.symbol = txtStr

                tokens.Add(mycusipdet)

            Next

        Catch eXo As Exception

            MessageBox.Show("Error in processing OFX file , on getting cusip info" + eXo.Message)

        End Try

        Return tokens

    End Function

    ''' <summary>
    ''' Builds option lookup entries. Unlike the stock version, strike, expiry and multiplier are
    ''' converted, so one block with a missing or malformed value ends the loop, and only the
    ''' entries read before it are returned.
    ''' </summary>
    Public Function get_cusip_tooptsym(ByVal delim As String, ByVal delim1 As String) As List(Of opt_cusipinfo)

        Dim sinvstmtrs As New ArrayList
        Dim i As Long
        Dim txtStr As String
        Dim tokens As New List(Of opt_cusipinfo)
        Dim mycusipdet As opt_cusipinfo
        Dim mydate As DateTime

        sinvstmtrs = stcommonf.sGetToken_n(sBuffer, 2, delim, delim1, "", "")

        If sinvstmtrs Is Nothing Then
            Return Nothing
        End If

        Try
            For i = 0 To sinvstmtrs.Count - 1

                mycusipdet = New opt_cusipinfo


                '  get cusip and save to get symbol
                delim = "<UNIQUEID>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                mycusipdet.cusip = txtStr

                delim = "<SECNAME>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                mycusipdet.name = txtStr

                delim = "<TICKER>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                mycusipdet.symbol = txtStr

                delim = "<STRIKEPRICE>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                ' Strike is read as text and converted with CDbl; it is not scaled by any currency
                ' rate.
                mycusipdet.strike = CDbl(txtStr)

                delim = "<DTEXPIRE>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                ' DTEXPIRE keeps only the date part. For example, "20080419000000" becomes
                ' 19 April 2008.
                mydate = DateTime.ParseExact(txtStr.Substring(0, 8), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
                mycusipdet.dtexpire = mydate

                delim = "<SHPERCTRCT>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                ' The shares-per-contract value becomes the multiplier. For example, SHPERCTRCT
                ' 100 gives 100.0.
                mycusipdet.multiplier = CDbl(txtStr)

                delim = "<OPTTYPE>"
                txtStr = stcommonf.sGetToken_val(sinvstmtrs.Item(i), delim)
                ' The option type is stored exactly as the file gives it.
                mycusipdet.option_type = txtStr
                tokens.Add(mycusipdet)

            Next

        Catch eXo As Exception

            MessageBox.Show("Error in processing OFX file , on getting cusip info" + eXo.Message)

        End Try

        Return tokens

    End Function

    ''' <summary>
    ''' Appends the pass results in order to the caller's list, which is changed in place. A Nothing
    ''' input adds nothing.
    ''' </summary>
    Public Sub merge_stocks(ByVal mycurrtrades As List(Of SimplyTrackimp.transactions), ByRef myallstocks As List(Of SimplyTrackimp.transactions))

        If Not mycurrtrades Is Nothing Then
            For Each t In mycurrtrades
                myallstocks.Add(t)
            Next
        End If


    End Sub

    ''' <summary>
    ''' Same as merge_stocks, for option trades.
    ''' </summary>
    Public Sub merge_options(ByVal mycurrtrades As List(Of SimplyTrackimp.opttrans), ByRef myallopts As List(Of SimplyTrackimp.opttrans))

        If Not mycurrtrades Is Nothing Then
            For Each t In mycurrtrades
                myallopts.Add(t)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Linear search over myallsyms, comparing trimmed CUSIPs, so padding in either value does not
    ''' block a match. The first match is returned, or Nothing when none matches or the list is
    ''' still empty.
    ''' </summary>
    Public Function get_stock_cusip_info(ByVal cusip As String) As stk_cusipinfo

        For Each aval In myallsyms

            If cusip.Trim = aval.cusip.Trim Then Return aval

        Next

        Return Nothing
    End Function

    Public Function get_opt_cusip_info(ByVal cusip As String) As opt_cusipinfo

        ' get_cusip_tooptsym returns Nothing when the file has no OPTINFO blocks, so without this
        ' check the loop would fail on a Nothing list.
        If myalloptsyms Is Nothing Then Return Nothing
        For Each aval In myalloptsyms

            ' Trimmed comparison, first match wins, as in get_stock_cusip_info.
            If cusip.Trim = aval.cusip.Trim Then
                Return aval
            End If

        Next

        Return Nothing


    End Function


End Class
