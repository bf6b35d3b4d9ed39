' Turns trade export files into lists of stock and option trades for the current portfolio, and
' records closed lots as matched rows. convert_to_st first puts the source into one shared working
' text file in the temp folder. It converts a workbook through Excel interop or, failing that, the
' Jet OLE DB provider, and returns a column map for the chosen format in pmap. preprocessfile,
' processfile and processfile_matched all read that same working file whatever name they are
' given, so convert_to_st must run first. Each line is cleaned, split on commas, and its symbol
' tested against several option notations to fill expiry, strike and type. process_txf_file_stock
' reads a TXF file directly, and the matched paths also hand a DataTable of closed lots to
' sqliteDAL.insmatched.
Imports System.Text
Imports ST2008_1.SimplyTrackimp
Namespace SimplyTrackimp
''' <summary>
''' Holds only the temp folder path and the success flag as instance state; everything else lives
''' within a single call.
''' </summary>
Public Class Importfile
    Structure transdata
        Dim cusip As String
        Dim symbol As String
        Dim name As String
        Dim nshars As Double
        Dim tdate As Date
        Dim tprice As Double
        Dim broker_cost As Double
        Dim opt_type As Int32
        Dim trx_type As String
    End Structure
    ''' <summary>
    ''' Every name below is a file inside mytmpFolder. TEMP_FILE_NAME is the one working file that
    ''' the workbook savers, fix_open_ib_trades and all the line converters read or overwrite.
    ''' </summary>
    Const TEMP_FILE_NAME As String = "temp01.txt"
    Const TEMP_ERRFILE_NAME As String = "temp01.err.txt"
    Const TEMP_IB_NAME As String = "temp01.IB.txt"
    Const XML_FILE_NAME As String = "temp01.xml"
    ''' <summary>
    ''' Ends with the directory separator so the constant file names can be appended with a plain +.
    ''' </summary>
    Dim mytmpFolder As String = My.Computer.FileSystem.SpecialDirectories.Temp & System.IO.Path.DirectorySeparatorChar
    ''' <summary>
    ''' Set True only by saveascsv_m1 after a successful save and never reset here, so Sucess stays
    ''' True for the object's life once any Excel conversion has worked.
    ''' </summary>
    Dim bolSucess As Boolean = False
    Public ReadOnly Property Sucess() As Boolean
        Get
            Return bolSucess
        End Get
    End Property
    ''' <summary>
    ''' Prepares the working text file from filename and returns the column map for format btype
    ''' through pmap. The result is a Boolean boxed as Object: False when neither workbook reader
    ''' succeeded or the mapping step raised, True otherwise.
    ''' </summary>
    Public Function convert_to_st(ByVal filename As String, ByVal ftype As Integer, _
    ByVal btype As Integer, ByRef pmap As String) As Object
        Dim errflag As Boolean = False

        ' ftype 0 means the source is a workbook. The interop route is tried first and the OLE DB
        ' route only if it returns False; both write TEMP_FILE_NAME, and if both fail pmap is left
        ' untouched.
        If ftype = 0 Then
            If Not saveascsv_m1(filename) Then
                If Not saveascsv(filename) Then
                    Return False
                End If
                ' filename is ByVal, so this only changes the local copy; nothing after this point
                ' reads it.
                filename = mytmpFolder + TEMP_FILE_NAME
            Else
                filename = mytmpFolder + TEMP_FILE_NAME
            End If
        Else
            ' Any other ftype is already text. The old working file is deleted, with failures
            ' ignored, and the source is copied over it with overwrite on.
            If System.IO.File.Exists(mytmpFolder + TEMP_FILE_NAME) Then
                Try
                    Kill(mytmpFolder + TEMP_FILE_NAME)
                Catch ex As Exception

                End Try
            End If
            My.Computer.FileSystem.CopyFile(filename, mytmpFolder + TEMP_FILE_NAME, True)
        End If

        ' now setup mapping for ST formta 

        ' here we setup the mappings ST Format also Date Price
        'Symbol, Date, Action, Quantity, Price, Fees, Amount & Commision

        Try
            ' VB's Select Case does not fall through, so an empty Case such as 4, 5 or 8, and any
            ' btype not listed, leaves pmap exactly as the caller passed it.
            Select Case btype
                Case 0
                    ' Each map is a comma-separated list of column positions in the order named in
                    ' the comment above. -1 marks a field the format lacks; the converters below
                    ' skip any nvc field whose value is "-1".
                    pmap = "0,4,3,2,5,6,8,7" ' thinkorswim
                Case 1
                    pmap = "0,2,5,1,6,7,-1,8"  ' euro trades
                Case 2
                    pmap = "0,3,4,1,6,7,-1,5"  ' meridian
                Case 3
                    pmap = "0,2,5,1,6,7,8,10" ' scottrade
                Case 4
                Case 5
                Case 7
                    ' Format 7 is the only one that rewrites the working file before mapping.
                    ' fix_open_ib_trades opens its reader outside its own Try, so a missing
                    ' working file raises here and lands in the Catch below.
                    fix_open_ib_trades()
                    pmap = "1,0,3,25,4,7,-1,-1" ' fidelity
                Case 8
                Case 9
                    pmap = "1,5,9,25,10,12,13,14" ' Vanguard
                Case 10
                    pmap = "0,3,2,1,5,7,-1,6" ' ML/Smithbarney
                Case 11
                    pmap = "4,0,1,3,2,8,-1,7" ' INGDirect
                Case 12
                    pmap = "0,4,3,1,5,7,-1,8" '  AnyAcct
                Case 13
                    ' Unlike the other maps, this one carries eleven positions.
                    pmap = "9,6,1,0,10,-1,-1,11,5,7,8" ' Account Online (Charles Schwab)
                Case 15
                    pmap = "5,0,2,1,3,6,-1,-1" ' Tradepro-univeral trader
            End Select
        Catch ex As Exception
            MessageBox.Show("Error in converting to TEXT file format : " + ex.Message)
            Return False
        End Try

        ' Returns True once the working file is in place and the Select ran, even when btype had
        ' no map.
        Return True
    End Function

    ''' <summary>
    ''' Reads a TXF file straight from filename and returns a Bought and a Sold transaction for each
    ''' qualifying record. It also writes one matched row per record to the database. It returns
    ''' Nothing, after a message box, when no "^" line is found, when 100000 field lines have been
    ''' read, or when any parse fails.
    ''' </summary>
    Public Function process_txf_file_stock(ByVal filename As String) As List(Of transactions)
        Dim ahead_of_line As Boolean = False
        Dim i, id_start As Long
        Dim mystr As String
        Dim txline As String = ""
        Dim errcnt As Long = 0
        Dim seq_num As Long = 0
        Dim purchase_date As Date
        Dim cost_basis As Double
        Dim type As Integer
        Dim sold_date As Date
        Dim sales_proceeds As Double
        Dim description As String = ""
        Dim file2process As System.IO.StreamReader
        ' Opened before the Try, so a missing file raises to the caller. After that, Finally
        ' closes it on every exit, including the early Return Nothing.
        file2process = New System.IO.StreamReader(filename)
        Dim price, amount As Double
        price = 1
        Dim strans As New List(Of transactions)
        Dim seq As Long = 1
        Dim mdt As String = ""

        Try
            price = 1
            ' Skips the header: every line up to and including the first one starting with "^" is
            ' discarded, and reaching end of file first aborts the import.
            While Mid(mdt, 1, 1) <> "^"
                If Not file2process.EndOfStream Then
                    mdt = file2process.ReadLine
                Else
                    MessageBox.Show("Error in reading TXF file ")
                    Return Nothing
                End If
            End While
            'setup datatable for matched
            Dim matched_data As DataTable = New DataTable("matched_txf")
            ' The rows below write named columns such as Action, Seq_num and Gain or Loss, so
            ' matched_data must have them after build_matched_ddl; a missing one raises and aborts
            ' the whole import.
            Dim st As New SThelper
            st.build_matched_ddl(matched_data)

            While Not file2process.EndOfStream
                mystr = file2process.ReadLine
                ' A blank line is skipped. A non-blank one jumps straight to the record-end test,
                ' and unless it starts with "^", control moves to GetValue, which reads the
                ' following line and parses that one by its first letter.
                If mystr <> "" Then
                    GoTo CheckRecordEnd
                End If
                Continue While
GetValue:
                ' start reading the file
                mystr = file2process.ReadLine
                ' errcnt counts field lines across the whole file, not per record. At end of file
                ' ReadLine returns Nothing, which never starts with "^", so this limit is what
                ' ends a record that is never closed.
                errcnt = errcnt + 1
                'test for last record
                If UCase(Mid(supertrim(mystr), 1, 1)) = "N" Then
                    ' N line: the rest is the numeric type code tested at the record end; a
                    ' non-numeric code raises and aborts the import.
                    type = CInt(UCase(Mid(supertrim(mystr), 2)))
                ElseIf UCase(Mid(supertrim(mystr), 1, 1)) = "P" Then
                    ' P line: commas are removed, the text before the first space is the share
                    ' amount, and the rest becomes the description used as the symbol. For
                    ' example, "P1,000 XYZ CORP" gives amount 1000 and description "XYZ CORP".
                    ' With no space, id_start is 0 and Left raises.
                    Dim pricestr As String = UCase(Mid(supertrim(mystr), 2)).Replace(",", "")
                    id_start = InStr(pricestr, " ")
                    amount = CDbl(Microsoft.VisualBasic.Left(pricestr, id_start - 1))
                    description = supertrim(Mid(pricestr, id_start))
                ElseIf Mid(supertrim(mystr), 1, 1) = "D" Then
                    ' D line: this line holds the purchase date. The next three lines are read
                    ' unconditionally as sold date, cost basis and proceeds, each with its first
                    ' character dropped; their own letters are not checked.
                    Dim dp As String = Mid(supertrim(mystr), 2)
                    mystr = file2process.ReadLine
                    sold_date = CDate(Mid(supertrim(mystr), 2))
                    ' VARIOUS in place of an acquisition date falls back to the sale date, so the
                    ' Bought leg still gets a valid date.
                    If dp <> "VARIOUS" Then
                        purchase_date = CDate(dp)
                    Else
                        purchase_date = sold_date
                    End If
                    mystr = file2process.ReadLine
                    cost_basis = CDbl(Mid(supertrim(mystr), 2))
                    mystr = file2process.ReadLine
                    sales_proceeds = CDbl(Mid(supertrim(mystr), 2))
                End If
                If errcnt >= 100000 Then
                    MessageBox.Show("Error in reading TXF file ")
                    Return Nothing
                End If
CheckRecordEnd:
                ' A line starting with "^" closes the record, and the values gathered since the
                ' last one are used below.
                If Mid(mystr, 1, 1) <> "^" Then
                    GoTo GetValue
                End If
                ' done here we stick in a transaction and take matched info to inseti nto lots database
                If type = 321 Or type = 323 Or type = 712 Or type = 713 Or type = 714 Or type = 711 Then
                    ' A zero or negative amount is skipped, which also avoids dividing by zero.
                    ' For amount 50, cost basis 1000 and proceeds 1200, the legs are priced 20 and
                    ' 24 and the matched row shows a gain of 200.
                    If amount > 0 Then
                        Dim trans1 As New transactions
                        trans1.Action = "Bought"
                        trans1.Price = cost_basis / amount
                        trans1.Commision = 0
                        trans1.Tdate = purchase_date
                        trans1.Symbol = description
                        trans1.Qty = amount
                        strans.Add(trans1)

                        Dim trans2 As New transactions
                        trans2.Action = "Sold"
                        trans2.Price = sales_proceeds / amount
                        trans2.Commision = 0
                        trans2.Tdate = sold_date
                        trans2.Symbol = description
                        trans2.Qty = amount
                        strans.Add(trans2)
                        'write out fake matched record
                        Dim datar As DataRow = matched_data.NewRow
                        datar("Action") = "Closed Long"
                        datar("Type") = 1
                        datar("Seq_num") = seq
                        seq = seq + 1
                        datar("Shares") = amount
                        datar("Purchase Price") = cost_basis / amount
                        datar("Date Aquired") = purchase_date
                        datar("Bbroker Cost") = 0
                        datar("Date Sold") = sold_date
                        datar("Sold Price") = sales_proceeds / amount
                        datar("Sbroker Cost") = 0
                        datar("Buy Lot") = 0
                        datar("Sell Lot") = 0
                        datar("Is_Option") = 0
                        datar("is_expired") = 0
                        datar("Symbol") = description
                        datar("Cost Basis") = cost_basis
                        datar("Sale Proceeds") = sales_proceeds
                        datar("Gain or Loss") = sales_proceeds - cost_basis
                        matched_data.Rows.Add(datar)
                    Else
                        ' this transaction had a qty but no amount transaction, skip it as it is not in matched
                    End If
                End If
            End While

            ' All matched rows are written in one call after the loop, so a parse failure anywhere
            ' earlier writes none of them.
            sqliteDAL.insmatched(curr_port_index, dbFile, matched_data, True)

        Catch ex As Exception
            MsgBox("Error in converting TXF FORMAT to Simply Track Format Make sure file format is currect")
            Return Nothing
        Finally
            file2process.Close()
        End Try

        Return strans
    End Function
    Public Function preprocessfile(ByVal filename As String, ByVal ftype As Integer) As String()
        ' the file is copied to a tmp file,depending on the broker this routine will do
        ' pre-processfile,try and get 3 records with a value, one from the first, 50% from file
        ' and one at 90% file


        ' tmp file name
        Dim temp_r1, temp_r2, temp_r3 As String
        ' The argument is replaced, so the samples always come from the working file written by
        ' convert_to_st.
        filename = mytmpFolder + TEMP_FILE_NAME
        Dim file2process As System.IO.StreamReader
        Dim cnt1, cnt2, cnt3, cnt As Object
        Dim r1, r2, r3 As Integer
        Dim retvalue() As String = Nothing

        ' linecount's result is held as Object. Zero lines returns Nothing rather than an empty
        ' array.
        cnt1 = linecount(filename)
        If cnt1 = 0 Then
            retvalue = Nothing
            Return (retvalue)
        End If

        file2process = New System.IO.StreamReader(filename)
        ' With more than three lines, samples are taken at 30, 50 and 70 percent of the count,
        ' rounded when stored as Integer. So 10 lines give indexes 3, 5 and 7, and 20 lines give
        ' 6, 10 and 14.
        If cnt1 > 3 Then
            r1 = cnt1 * 0.3
            r2 = cnt1 * 0.5
            r3 = cnt1 * 0.7
        Else
            ' Three or fewer lines take the first three lines as they come.
            r1 = 0
            r2 = 1
            r3 = 2
        End If
        cnt = 0
        Dim mystr As String
        While Not file2process.EndOfStream
            mystr = file2process.ReadLine
            ' Samples are taken after fix_this_string, so they show the line as the converters
            ' will see it, with quoted commas and quote marks already removed.
            fix_this_string(mystr)
            If cnt = r1 Then
                temp_r1 = mystr
                ' Each hit grows retvalue with ReDim Preserve to one more than the slot it fills.
                ' A full run returns upper bound 3 with the last slot Nothing; a two-line file
                ' stops at upper bound 2.
                ReDim Preserve retvalue(1)
                retvalue(0) = mystr
            End If

            If cnt = r2 Then
                temp_r2 = mystr
                ReDim Preserve retvalue(2)
                retvalue(1) = mystr
            End If

            If cnt = r3 Then
                temp_r3 = mystr
                ReDim Preserve retvalue(3)
                retvalue(2) = mystr
            End If
            cnt = cnt + 1
        End While
        file2process.Close()
        file2process = Nothing
        Return retvalue
    End Function
    ''' <summary>
    ''' Splits the working file's trades into stock and option lists. filename is ignored, and
    ''' convert_file_to_transaction reads TEMP_FILE_NAME. Both lists must already exist because
    ''' items are added to them; when the conversion returns Nothing, both are set to Nothing.
    ''' </summary>
    Public Sub processfile(ByVal filename As String, _
    ByVal nvc As System.Collections.Specialized.NameValueCollection, ByVal btype As Integer, _
    ByRef strans As List(Of transactions), ByRef opttrans As List(Of opttrans))
        ' The new list is replaced at once by the converter's result on the next line.
        Dim retlist As List(Of opttrans) = New List(Of opttrans)
        retlist = convert_file_to_transaction(mytmpFolder + TEMP_FILE_NAME, nvc, btype)
        If retlist Is Nothing Then
            strans = Nothing
            opttrans = Nothing
            Exit Sub
        End If
        Dim stmp As transactions
        Dim opttmp As opttrans
        For Each trans As opttrans In retlist
            ' is_option picks the destination list, as set by the converter's symbol, column and
            ' amount checks; the freshly created object on the next line is replaced by the
            ' converted item.
            If Not trans.is_option Then
                stmp = New transactions
                stmp = trans
                strans.Add(stmp)
            Else
                opttmp = New opttrans
                opttmp = trans
                opttrans.Add(opttmp)

            End If
        Next


    End Sub
    ''' <summary>
    ''' Parses every line of the given file, looking up column positions in nvc by field name:
    ''' QUANTITY, SYMBOL, PRICE, DATE, ACTION, COMMISION, FEE, AMOUNT and the OPTION_ fields. It
    ''' returns one opttrans per accepted line. Lines failing the checks are skipped silently, but
    ''' an exception while building a row shows a message and discards the whole result as Nothing.
    ''' </summary>
    Public Function convert_file_to_transaction(ByVal filename As String, _
    ByVal nvc As System.Collections.Specialized.NameValueCollection, ByVal btype As Integer) As List(Of opttrans)
        Dim file2process = New System.IO.StreamReader(filename)
        Dim mytrans As List(Of opttrans) = New List(Of opttrans)
        Dim direction As Double = 1
        Dim speccase As Double = 1
        Dim hascomm As Boolean = False
        Dim hasfee As Boolean = False
        Dim dtexpirebool As Boolean = False
        Dim strikebool As Boolean = False
        Dim optiontypebool As Boolean = False
        Dim amt As Double
        Dim totqty As Double
        Dim seq_num As Long = 1
        Dim buydate, selldate As Date
        Dim sellline, buyline, totalline As opttrans

        ' Despite its name, this counts accepted lines from 1 and becomes each item's Lot_num.
        Dim price As Double = 1
        Dim line As String
        ' step 1 open the file passed to us
        Dim num_records, tot_records As Int32
        tot_records = 0
        Dim sym As String

        ' step 3 open our text file to process (tmp)
        price = 1
        Dim mydate As Date

        direction = 1
        speccase = 1
        Dim sline As String
        Dim priceoverride As Boolean = False
' GoTo NextRecord jumps back to the loop head and acts as Continue While from inside the Try
' blocks. hascomm and hasfee are reset for each line, but dtexpirebool, strikebool and
' optiontypebool are not.
NextRecord:
        While Not file2process.EndOfStream
            ' initialize variables
            hascomm = False
            hasfee = False

            ' read a line
            sline = file2process.ReadLine
            ' Parentheses are dropped first, so a quoted accounting negative such as "(1,250.00)"
            ' ends up as 1250.00 after the next two calls; later steps take absolute values
            ' anyway.
            ReplaceCharacters(sline, "(", "")
            ReplaceCharacters(sline, ")", "")
            fix_this_string(sline)
            ' StripChars then removes *, ?, ), CR and LF before the split.
            line = StripChars(sline)
            sline = line
            Dim arr As String()
            Try
                ' Fields are addressed by the numbers stored as text in nvc, which convert on use
                ' under Option Strict off. Every field read must therefore map to numeric text, or
                ' the access raises.
                arr = sline.Split(",")
            Catch ex As Exception
                GoTo NextRecord
            End Try
            ' Every Case is empty, so this Select has no effect on the line.
            Select Case btype
                Case 0 ' thinkorswim
                Case 1
                Case 2
                Case 3
                Case 4
                Case 5
                Case 7
                Case 8
                Case 9
                Case 10
                Case 11
                Case 12
                Case 13
                Case 14
                Case 15
            End Select

            Try
                ' test for a valid numeric price
                If UBound(arr) <= 3 Then GoTo NextRecord
                If UBound(arr) < nvc("QUANTITY") Then GoTo NextRecord
                If Not IsNumeric(arr(nvc("QUANTITY"))) Then GoTo NextRecord
                If arr(nvc("SYMBOL")) = "" Then GoTo NextRecord
                If Not IsNumeric(arr(nvc("PRICE"))) Then GoTo NextRecord

                ' Format 15 dates are YYYYMMDD and are read in that order.
                If btype = 15 Then
                    ' special case here Your Uniersal transaction is in format YYYYMMDD
                    mydate = DateTime.ParseExact(arr(nvc("DATE")).Substring(0, 8), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
                Else
                    ' For other formats, CDate reads the date in the current culture after quote
                    ' marks are removed. An unreadable date raises, and the Catch below skips the
                    ' line.
                    mydate = CDate(arr(nvc("DATE")).Replace(Chr(34).ToString, String.Empty))
                End If
                If Not IsDate(mydate) Then GoTo NextRecord
                ' test for a valid action here since your IRA account gives us a boguns one sometimes
                If nvc("ACTION") <> 25 Then
                    ' An ACTION mapping of 25 means the action is not read from a column but set
                    ' later from the quantity's sign. Otherwise, a line whose action fix_action
                    ' reports as BAD ACTION is skipped.
                    If fix_action(arr(nvc("ACTION")).Replace(Chr(34).ToString, String.Empty).Trim.ToUpper) = "BAD ACTION" Then
                        GoTo NextRecord
                    End If
                End If
                ' CR is removed and the symbol uppercased; this is the form every option parser
                ' below receives.
                sym = arr(nvc("SYMBOL")).Replace(Chr(13), "").ToUpper

                If btype = 7 Then
                    ' fix up TD Ameritrade symbols with those funny * and ? at the end of the symbol
                    Dim mstr As String = arr(nvc("SYMBOL")).Replace(Chr(13), "").ToUpper
                    ' Format 7 also strips *, ? and line breaks from the symbol. It drops any row
                    ' whose symbol contains OPEN; InStr's position counts as True whenever it is
                    ' not 0.
                    mstr = StripChars(mstr)
                    sym = mstr
                    If supertrim(UCase(mstr.Trim)) = "OPEN:" Or InStr(UCase(mstr), "OPEN") Or InStr(UCase(mstr), "OPEN:") Then GoTo NextRecord
                End If

                ' Format 0 symbols are rewritten by fix_ameri_option into the layout
                ' is_symbol_option reads.
                If btype = 0 Then
                    fix_ameri_option(sym)
                End If

            Catch ex As Exception
                GoTo NextRecord
            End Try
            ' ok now let us do the transaction


            Try

                ' The quantity was already tested as numeric above; this repeats the test after
                ' quote marks are removed.
                If IsNumeric(arr(nvc("QUANTITY")).Replace(Chr(34).ToString, String.Empty)) Then
                    Dim sitem As New opttrans
                    ' Symbol and Name start as the cleaned raw symbol and stay that way unless an
                    ' option notation is recognized.
                    sitem.Symbol = sym.Trim.ToUpper
                    sitem.Name = sym.Trim.ToUpper
                    sitem.is_option = False
                    Dim ab As OFXIMP.opt_cusipinfo
                    ' Format 9 takes the descriptive text two columns right of the symbol ("+ 2"
                    ' adds numerically to nvc's text under Option Strict off) and tests the
                    ' period-prefixed notation. Other formats try the apostrophe-year notation.
                    If btype = 9 Then
                        Dim fullsym As String = arr(nvc("SYMBOL") + 2).Replace(Chr(13), "").ToUpper
                        ab = is_symbol_penson_option(sym.Replace(Chr(34).ToString, String.Empty).Trim.ToUpper, fullsym)
                    Else
                        Try
                            ab = is_symbol_quote_option(sym.Replace(Chr(34).ToString, String.Empty).Trim.ToUpper)
                        Catch ex As Exception
                        End Try
                    End If
                    ' The remaining parsers run only while nothing has matched: first the "@"
                    ' notation, then the space-separated month-year notation. Each one's exception
                    ' is swallowed, so a failure just leaves ab Nothing.
                    If ab Is Nothing Then
                        Try
                            ab = is_symbol_attherate_option(sym.Replace(Chr(34).ToString, String.Empty).Trim.ToUpper)
                        Catch ex As Exception
                        End Try
                    End If
                    If ab Is Nothing Then
                        Try
                            ab = is_symbol_option(sym.Replace(Chr(34).ToString, String.Empty).Trim.ToUpper)
                        Catch ex As Exception
                        End Try
                    End If
                    ' A match replaces the symbol with the underlying and fixes the multiplier at
                    ' 100. The option columns and the amount check below can still change these
                    ' fields.
                    If ab IsNot Nothing Then
                        sitem.Symbol = ab.symbol
                        sitem.dtexpire = ab.dtexpire
                        sitem.option_type = ab.option_type
                        sitem.strike = ab.strike
                        sitem.multiplier = 100
                        sitem.is_option = True
                    End If
                    ' xamt keeps the quantity's sign for the ACTION 25 case, while Qty and Price
                    ' are stored as absolute values.
                    Dim xamt As Double = CDbl(arr(nvc("QUANTITY")).Replace(Chr(34).ToString, String.Empty))
                    sitem.Qty = xamt
                    If sitem.Qty < 0 Then sitem.Qty = sitem.Qty * -1
                    ' Lot_num is the running count of accepted lines, 1 for the first.
                    sitem.Lot_num = CLng(price)
                    ' ok we need to test for nul values and get fee, commision here
                    sitem.Price = CDbl(arr(nvc("PRICE")).Replace(Chr(34).ToString, String.Empty))
                    If sitem.Price < 0 Then sitem.Price = sitem.Price * -1
                    sitem.Tdate = mydate

                    ' if300 we need to convert action based on share qty, and also should close out short
                    If nvc("ACTION") = 25 Then
                        ' peform the conversion here Closed short, etc etc 
                        If xamt < 0 Then
                            ' A negative quantity means SOLD and zero or positive means BOUGHT, so
                            ' this form never yields SHORT or COVER.
                            sitem.Action = "SOLD"
                        Else
                            sitem.Action = "BOUGHT"
                        End If
                    Else
                        sitem.Action = fix_action(arr(nvc("ACTION")).Replace(Chr(34).ToString, String.Empty).Trim.ToUpper)
                    End If

                    ' Only the exact uppercase strings SHORT and COVER give Type 2; every other
                    ' action, including unrecognized text, gives Type 1.
                    If sitem.Action = "SHORT" Or sitem.Action = "COVER" Then
                        sitem.Type = 2
                    Else
                        sitem.Type = 1
                    End If
                    sitem.port_id = CShort(curr_port_index)
                    '  now test for a commision
                    Try
                        ' A commission column is read only when nvc has one that is not "-1";
                        ' hascomm then keeps the amount step below from overwriting it. An
                        ' unreadable value sets commission 0 but leaves hascomm False, so the
                        ' amount step may still derive one.
                        If Not (nvc("COMMISION") Is Nothing) And Not (nvc("COMMISION") = "-1") Then
                            sitem.Commision = CDbl(arr(nvc("COMMISION")).Replace(Chr(34).ToString, String.Empty))
                            hascomm = True
                            If sitem.Commision < 0 Then sitem.Commision = sitem.Commision * -1
                        End If
                    Catch ex As Exception
                        sitem.Commision = 0

                    End Try
                    ' test for option values here
                    If Not (nvc("OPTION_TYPE") Is Nothing) Or Not (nvc("OPTION_STRIKE") Is Nothing) Then
                        Try
                            ' The option columns are read only when the line has at least seven
                            ' fields. CDate inside IsDate raises on bad text, and that Catch
                            ' clears is_option rather than setting the flag False.
                            If arr.GetUpperBound(0) >= 6 And Not (nvc("OPTION_EXPIREDATE") Is Nothing) And Not (nvc("OPTION_EXPIREDATE") = "-1") Then

                                If IsDate(CDate(arr(nvc("OPTION_EXPIREDATE")).Replace(Chr(34).ToString, String.Empty))) Then
                                    sitem.dtexpire = CDate(arr(nvc("OPTION_EXPIREDATE")).Replace(Chr(34).ToString, String.Empty))
                                    dtexpirebool = True
                                Else
                                    dtexpirebool = False
                                End If
                            End If
                        Catch ex As Exception
                            sitem.is_option = False
                        End Try

                        ' get strike value from transaction
                        Try
                            If arr.GetUpperBound(0) >= 6 And Not (nvc("OPTION_STRIKE") Is Nothing) And Not (nvc("OPTION_STRIKE") = "-1") Then
                                If IsNumeric(arr(nvc("OPTION_STRIKE")).Replace(Chr(34).ToString, String.Empty)) Then
                                    sitem.strike = CDbl(arr(nvc("OPTION_STRIKE")).Replace(Chr(34).ToString, String.Empty))
                                    strikebool = True
                                Else
                                    strikebool = False
                                End If
                            End If
                        Catch ex As Exception
                            sitem.strike = 0
                            sitem.is_option = False
                        End Try

                        ' test for option_type
                        Try
                            If arr.GetUpperBound(0) >= 6 And Not (nvc("OPTION_TYPE") Is Nothing) And Not (nvc("OPTION_TYPE") = "-1") Then
                                sitem.option_type = arr(nvc("OPTION_TYPE")).Replace(Chr(34).ToString, String.Empty)
                                If sitem.option_type.ToUpper = "C" Or sitem.option_type.ToUpper = "CALL" Or sitem.option_type.ToUpper = "P" Or sitem.option_type.ToUpper = "PUT" Then
                                    optiontypebool = True
                                Else
                                    optiontypebool = False
                                End If

                            End If
                        Catch ex As Exception
                            sitem.Type = ""
                            sitem.is_option = False
                        End Try
                        ' test if we are a valid option transaction, if we have all three values and please add the "multiplier"
                        If optiontypebool And strikebool And dtexpirebool Then
                            ' All three column values must have parsed for the row to count as an
                            ' option. The symbol is then the cleaned raw symbol, not an underlying
                            ' found by the notation parsers.
                            sitem.Symbol = sym
                            sitem.multiplier = 100
                            sitem.is_option = True
                        End If

                    End If

                    ' Now we test for special case
                    If btype = 13 And sitem.is_option Then
                        ' special case Used for TT Account Online, (quantity * 100 = contract size)
                        sitem.Qty = sitem.Qty / 100
                    End If

                    '  now test for a other
                    Try
                        ' Fee needs at least seven fields and a mapped column. It is stored as an
                        ' absolute value and defaults to 0.
                        If arr.GetUpperBound(0) >= 6 And Not (nvc("FEE") Is Nothing) And Not (nvc("FEE") = "-1") Then
                            sitem.Fee = CDbl(arr(nvc("FEE")).Replace(Chr(34).ToString, String.Empty))
                            hasfee = True
                            If sitem.Fee < 0 Then
                                sitem.Fee = sitem.Fee * -1
                            End If
                        Else
                            sitem.Fee = 0
                        End If
                    Catch ex As Exception
                        sitem.Fee = 0
                    End Try

                    '  now test for Amount
                    Try
                        ' Amount needs only six fields. Its absolute value feeds both the
                        ' cash-size option check and the derived commission.
                        If arr.GetUpperBound(0) >= 5 And Not (nvc("AMOUNT") Is Nothing) And Not (nvc("AMOUNT") = "-1") Then
                            amt = CDbl(arr(nvc("AMOUNT")).Replace(Chr(34).ToString, String.Empty))
                            If amt < 0 Then amt = amt * -1

                            ' ok, lets see if we need option detection yet?
                            If Not sitem.is_option Then
                                If amt > 0 Then
                                    ' For a row not yet known as an option, a positive amount lets
                                    ' is_symbol_option_check2 decide by cash size, comparing
                                    ' quantity × 100 × price with the amount.
                                    ab = is_symbol_option_check2(sitem, amt)
                                    If Not ab Is Nothing Then
                                        sitem.dtexpire = ab.dtexpire
                                        sitem.option_type = ab.option_type
                                        sitem.strike = ab.strike
                                        sitem.multiplier = 100
                                        sitem.is_option = True
                                    End If
                                End If
                            End If

                            ' now step and build a new data table for matched data if we need to do it
                            If sitem.is_option Then
                                ' totqty is the share count behind the row: contracts × multiplier
                                ' for options, so 3 contracts give 300.
                                totqty = sitem.Qty * sitem.multiplier
                            Else
                                totqty = sitem.Qty
                            End If

                            ' Without a commission column, the commission is the gap between
                            ' amount and quantity × price. Buying 100 at 10.00 for an amount of
                            ' 1007.95 gives 7.95, and selling 100 at 10.00 for 992.05 also gives
                            ' 7.95. Fee is zeroed because the gap already covers all costs.
                            If Not hascomm Then
                                ' here we calculate commisions here
                                If amt > 0 Then
                                    ' ok, need to figure out buy or short, relative to cash flows
                                    If sitem.Action = "SOLD" Or sitem.Action = "SHORT" Then
                                        sitem.Commision = totqty * sitem.Price - (amt)
                                        sitem.Fee = 0

                                    Else
                                        sitem.Commision = amt - (totqty * sitem.Price)
                                        sitem.Fee = 0
                                    End If

                                End If

                            End If
                        End If

                    Catch ex As Exception

                    End Try

                    ' Any failure inside the amount step was swallowed, so the row is still added,
                    ' only without a derived commission.
                    price = price + 1
                    mytrans.Add(sitem)


                End If

            Catch ex As Exception

                ' An exception while building a row discards every row read so far: the file is
                ' closed and Nothing returned, which processfile turns into Nothing lists.
                MessageBox.Show("Error occured during stock trade processing : Line number " + sline + "Error message: " + ex.Message)
                file2process.Close()
                Return Nothing
            End Try
        End While


        file2process.Close()
        Return mytrans

    End Function
    ''' <summary>
    ''' Same split as processfile but over the lot-pair converter, so each accepted input line adds
    ''' a buy item and a sell item to the lists.
    ''' </summary>
    Public Sub processfile_matched(ByVal filename As String, _
   ByVal nvc As System.Collections.Specialized.NameValueCollection, ByVal btype As Integer, _
   ByRef strans As List(Of transactions), ByRef opttrans As List(Of opttrans))
        Dim retlist As List(Of opttrans) = New List(Of opttrans)
        retlist = convert_file_to_transaction_matched(mytmpFolder + TEMP_FILE_NAME, nvc, btype)
        If retlist Is Nothing Then
            strans = Nothing
            opttrans = Nothing
            Exit Sub
        End If
        Dim stmp As transactions
        Dim opttmp As opttrans
        For Each trans As opttrans In retlist
            If Not trans.is_option Then
                stmp = New transactions
                stmp = trans
                strans.Add(stmp)
            Else
                opttmp = New opttrans
                opttmp = trans
                opttrans.Add(opttmp)

            End If
        Next

    End Sub
    ''' <summary>
    ''' Reads closed-lot rows, one per line, each with BUY AMOUNT, SELL AMOUNT, BUY DATE and SELL
    ''' DATE columns and optional BUY PRICE and SELL PRICE. It returns an opening and a closing item
    ''' for each row. It also builds one matched row per line and writes them all after the loop,
    ''' ignoring errors there. An exception while building the items discards the result as Nothing.
    ''' </summary>
    Public Function convert_file_to_transaction_matched(ByVal filename As String, _
    ByVal nvc As System.Collections.Specialized.NameValueCollection, ByVal btype As Integer) As List(Of opttrans)
        Dim file2process = New System.IO.StreamReader(filename)
        Dim mytrans As List(Of opttrans) = New List(Of opttrans)
        Dim direction As Double = 1
        Dim speccase As Double = 1
        Dim hascomm As Boolean = False
        Dim hasfee As Boolean = False
        Dim dtexpirebool As Boolean = False
        Dim strikebool As Boolean = False
        Dim optiontypebool As Boolean = False
        Dim amt As Double
        Dim sales_proceeds As Double
        Dim totqty As Double
        Dim symname As String
        Dim seq_num As Long = 1
        Dim buydate, selldate As Date
        Dim sellline, buyline, totaline As opttrans
        Dim matched_data As DataTable
        Dim st As SThelper

        ' Counter for Lot_num, not a price.
        Dim price As Double = 1

        ' step 1 open the file passed to us

        'step 2  Open the csv file passed to us and get to work

        matched_data = New DataTable("matched_csv")
        st = New SThelper
        st.build_matched_ddl(matched_data)
        price = 1


        direction = 1
        speccase = 1
        Dim sline As String
' GoTo NextRecord jumps here to continue with the next line.
NextRecord:
        While Not file2process.EndOfStream
            ' initialize variables
            hascomm = False
            hasfee = False

            ' read a line
            sline = file2process.ReadLine
            ' Same cleaning as convert_file_to_transaction: parentheses, quoted commas, quote
            ' marks, *, ?, ) and line breaks go before the split.
            ReplaceCharacters(sline, "(", "")
            ReplaceCharacters(sline, ")", "")
            fix_this_string(sline)

            Dim line As String = StripChars(sline)
            Dim arr As String()
            sline = line
            Try
                arr = sline.Split(",")
            Catch ex As Exception
                GoTo NextRecord
            End Try
            Try
                ' A lot row needs more than four fields, a numeric quantity and both numeric
                ' amounts, a symbol, and two readable dates; anything else is skipped. An index
                ' past the end of a short line raises, and the Catch skips that line too.
                If UBound(arr) <= 3 Then GoTo NextRecord
                If Not IsNumeric(arr(nvc("QUANTITY"))) Then GoTo NextRecord
                If arr(nvc("SYMBOL")) = "" Then GoTo NextRecord
                ' test both buy and sell prices, Qty
                If Not IsNumeric(arr(nvc("BUY AMOUNT"))) Then GoTo NextRecord
                If Not IsNumeric(arr(nvc("SELL AMOUNT"))) Then GoTo NextRecord
                If Not IsDate(arr(nvc("BUY DATE"))) Then GoTo NextRecord
                If Not IsDate(arr(nvc("SELL DATE"))) Then GoTo NextRecord
                symname = arr(nvc("SYMBOL")).Replace(Chr(13), "").ToUpper
            Catch ex As Exception
                GoTo NextRecord
            End Try
            ' ok now let us do the transaction

            Try

                If IsNumeric(arr(nvc("QUANTITY")).Replace(Chr(34).ToString, String.Empty)) Then
                    ' Now we build out 2 seperate transactions a buy and a sell

                    buyline = New opttrans
                    sellline = New opttrans
                    ' build out the syllline here
                    buyline.Symbol = symname.Trim.ToUpper
                    buyline.Name = symname.Trim.ToUpper
                    buyline.is_option = False
                    sellline.Symbol = symname.Trim.ToUpper
                    sellline.Name = symname.Trim.ToUpper
                    sellline.is_option = False
                    Dim ab As OFXIMP.opt_cusipinfo
                    ' need to parse symbol, and see if this is an option?
                    ab = is_symbol_option(arr(nvc("SYMBOL")).Replace(Chr(34).ToString, String.Empty).Trim.ToUpper)
                    If Not ab Is Nothing Then
                        buyline.Symbol = ab.symbol
                        buyline.dtexpire = ab.dtexpire
                        buyline.option_type = ab.option_type
                        buyline.strike = ab.strike
                        buyline.multiplier = 100
                        buyline.is_option = True

                        sellline.Symbol = ab.symbol
                        sellline.dtexpire = ab.dtexpire
                        sellline.option_type = ab.option_type
                        sellline.strike = ab.strike
                        sellline.multiplier = 100
                        sellline.is_option = True
                    End If
                    ' build buy line here
                    Dim xamt As Double = CDbl(arr(nvc("QUANTITY")).Replace(Chr(34).ToString, String.Empty))


                    buyline.Qty = xamt
                    If buyline.Qty < 0 Then buyline.Qty = buyline.Qty * -1
                    sellline.Qty = buyline.Qty
                    ' The buy leg takes the current counter and the sell leg the next, and the
                    ' counter moves on again below, so pairs get lots 1 and 2, then 3 and 4, and
                    ' so on.
                    buyline.Lot_num = CLng(price)
                    price = price + 1
                    sellline.Lot_num = CLng(price)
                    ' ok we need to get the buy price here
                    ' first test for a price field

                    If arr.GetUpperBound(0) >= 5 And Not (nvc("BUY PRICE") Is Nothing) And Not (nvc("BUY PRICE") = "-1") Then
                        ' hascomm only records here whether a price column was read. Without one,
                        ' the price is amount ÷ quantity (× multiplier for an option), so a BUY
                        ' AMOUNT of 1010 on 100 shares gives 10.10, and 1230 on 2 contracts 6.15.
                        buyline.Price = CDbl(arr(nvc("BUY PRICE")))
                        hascomm = True
                    End If

                    If Not hascomm Then
                        buyline.Price = CDbl(arr(nvc("BUY AMOUNT"))) / If(buyline.is_option, buyline.Qty * buyline.multiplier, buyline.Qty)

                    End If
                    If buyline.Price < 0 Then buyline.Price = buyline.Price * -1

                    '  now test for sell price
                    hascomm = False
                    If arr.GetUpperBound(0) >= 5 And Not (nvc("SELL PRICE") Is Nothing) And Not (nvc("SELL PRICE") = "-1") Then
                        sellline.Price = CDbl(arr(nvc("SELL PRICE")))
                        hascomm = True
                    End If

                    If Not hascomm Then
                        ' The sell price divides by the buy leg's quantity and option flag, which
                        ' equal the sell leg's because both were set together.
                        sellline.Price = CDbl(arr(nvc("SELL AMOUNT"))) / If(buyline.is_option, buyline.Qty * buyline.multiplier, buyline.Qty)

                    End If
                    If sellline.Price < 0 Then sellline.Price = sellline.Price * -1

                    ' ok we need to get date and convert here
                    buydate = CDate(arr(nvc("BUY DATE")).Replace(Chr(34).ToString, String.Empty))
                    ' The dates were tested with IsDate before quote removal; CDate reads them
                    ' here afterwards, in the current culture.
                    selldate = CDate(arr(nvc("SELL DATE")).Replace(Chr(34).ToString, String.Empty))
                    buyline.Tdate = buydate
                    sellline.Tdate = selldate

                    ' now get Action and type
                    buyline.Action = "BOUGHT"
                    sellline.Action = "SOLD"
                    ' Every pair starts as a long BOUGHT then SOLD with Type 1; only the BC action
                    ' below turns it into SHORT then COVER.
                    buyline.Type = 1
                    sellline.Type = 1

                    buyline.port_id = CShort(curr_port_index)
                    sellline.port_id = CShort(curr_port_index)
                    buyline.Commision = 0
                    buyline.Fee = 0
                    sellline.Commision = 0
                    sellline.Fee = 0

                    ' BUY AMOUNT
                    '  now test for Amount
                    amt = CDbl(arr(nvc("BUY AMOUNT")).Replace(Chr(34).ToString, String.Empty))
                    If amt < 0 Then amt = amt * -1
                    sales_proceeds = CDbl(arr(nvc("SELL AMOUNT")).Replace(Chr(34).ToString, String.Empty))
                    If sales_proceeds < 0 Then sales_proceeds = sales_proceeds * -1

                    ' ok, lets see if we need option detection yet?
                    If Not buyline.is_option Then
                        If amt > 0 Then
                            ' If the cash-size check finds an option, both legs get the same
                            ' option fields; the prices computed above stay as they are.
                            ab = is_symbol_option_check2(buyline, amt)
                            If Not ab Is Nothing Then
                                buyline.dtexpire = ab.dtexpire
                                buyline.option_type = ab.option_type
                                buyline.strike = ab.strike
                                buyline.multiplier = 100
                                buyline.is_option = True
                                sellline.dtexpire = ab.dtexpire
                                sellline.option_type = ab.option_type
                                sellline.strike = ab.strike
                                sellline.multiplier = 100
                                sellline.is_option = True
                            End If
                        End If

                    End If

                    ' now step and build a new data table for matched data if we need to do it
                    If buyline.is_option Then
                        ' Both blocks give the same totqty because the legs share quantity and
                        ' multiplier; the second assignment is the one the commissions use.
                        totqty = buyline.Qty * buyline.multiplier
                    Else
                        totqty = buyline.Qty
                    End If

                    If sellline.is_option Then
                        totqty = sellline.Qty * sellline.multiplier
                    Else
                        totqty = sellline.Qty
                    End If

                    ' here we calculate commisions here
                    buyline.Commision = amt - (totqty * buyline.Price)
                    ' Commission is the gap between amount and quantity × price. With BUY PRICE 10
                    ' on 100 shares and BUY AMOUNT 1005, the buy commission is 5. When the prices
                    ' came from the amounts, the gap is 0.
                    sellline.Commision = (totqty * sellline.Price) - sales_proceeds


                    ' Second step of the lot counter for this pair, so the next pair starts on a
                    ' fresh number.
                    price = price + 1


                    ' added her so if Bucover make these Short and Cover
                    If arr(nvc("ACTION")).Trim.ToUpper = "BC" Then
                        ' BC forces both commissions non-negative, whatever sign the amount gaps
                        ' gave, and relabels the pair as SHORT then COVER.
                        If buyline.Commision < 0 Then buyline.Commision = buyline.Commision * -1
                        If sellline.Commision < 0 Then sellline.Commision = sellline.Commision * -1
                        ' make these Short and Cover lines
                        buyline.Action = "SHORT"
                        sellline.Action = "COVER"
                    End If
                    mytrans.Add(buyline)
                    mytrans.Add(sellline)
                    Try
                        ' ok start doing dga datatable for Schedule D
                        Dim datar As DataRow = matched_data.NewRow
                        ' The matched row calls the lot short when the buy date is later than the
                        ' sell date, or when the ACTION text is CLOSED SHORT.
                        If buyline.Tdate > sellline.Tdate Then
                            ' short
                            datar("Action") = "Closed Short"
                        Else
                            datar("Action") = "Closed Long"

                        End If
                        If arr(nvc("ACTION")).Trim.ToUpper = "CLOSED SHORT" Then datar("Action") = "Closed Short"
                        datar("Type") = 1
                        datar("Seq_num") = seq_num
                        seq_num = seq_num + 1
                        datar("Shares") = arr(nvc("QUANTITY")).Replace(Chr(34).ToString, String.Empty)
                        ' These per-share prices divide the raw amounts by the raw quantity
                        ' column, with no absolute value or multiplier. BUY AMOUNT 1500 and SELL
                        ' AMOUNT 1800 on quantity 100 give 15 and 18 and a gain of 300.
                        datar("Purchase Price") = CDbl(arr(nvc("BUY AMOUNT")).Replace(Chr(34).ToString, String.Empty)) / CDbl(arr(nvc("QUANTITY")).Replace(Chr(34).ToString, String.Empty))
                        datar("Date Aquired") = CDate(arr(nvc("BUY DATE")).Replace(Chr(34).ToString, String.Empty))
                        datar("Bbroker Cost") = 0
                        datar("Date Sold") = CDate(arr(nvc("SELL DATE")).Replace(Chr(34).ToString, String.Empty))
                        datar("Sold Price") = CDbl(arr(nvc("SELL AMOUNT")).Replace(Chr(34).ToString, String.Empty)) / CDbl(arr(nvc("QUANTITY")).Replace(Chr(34).ToString, String.Empty))
                        datar("Sbroker Cost") = 0
                        datar("Buy Lot") = buyline.Lot_num
                        datar("Sell Lot") = sellline.Lot_num
                        ' Is_Option and is_expired are written as 0 for every row of this table.
                        datar("Is_Option") = 0
                        datar("is_expired") = 0
                        datar("Symbol") = arr(nvc("SYMBOL")).Replace(Chr(13), "").ToUpper
                        datar("Cost Basis") = arr(nvc("BUY AMOUNT")).Replace(Chr(34).ToString, String.Empty)
                        datar("Sale Proceeds") = arr(nvc("SELL AMOUNT")).Replace(Chr(34).ToString, String.Empty)
                        datar("Gain or Loss") = CDbl(arr(nvc("SELL AMOUNT")).Replace(Chr(34).ToString, String.Empty)) - CDbl(arr(nvc("BUY AMOUNT")).Replace(Chr(34).ToString, String.Empty))
                        matched_data.Rows.Add(datar)
                    Catch ex As Exception

                    End Try


                End If

            Catch ex As Exception

                MessageBox.Show("Error occured during stock trade processing : Line number " + sline + "Error message: " + ex.Message)

                file2process.Close()

                Return Nothing
            End Try
        End While

        Try
            ' insmatched runs once, after all lines. A failure there is ignored, and the trade
            ' list is still returned.
            sqliteDAL.insmatched(curr_port_index, dbFile, matched_data, True)
        Catch ex As Exception

        End Try

        file2process.Close()

        Return mytrans

    End Function
    ''' <summary>
    ''' Returns the text with every *, ?, ), CR and LF removed, testing one character at a time; for
    ''' example, "12.5*?" gives "12.5".
    ''' </summary>
    Public Function StripChars(ByVal Str2clean As String) As String
        Dim SearchForAsc, ThisChar, NewString As String, SLen As Long, cnt As Long
        SLen = Len(Str2clean)
        ThisChar = ""
        NewString = ""

        '---Check for Ascii charactes to be removed and DO it.
        For cnt = 1 To SLen
            ThisChar = Mid(Str2clean, cnt, 1)
            Try
                If ThisChar = "*" Or _
                    ThisChar = "?" Or _
                    ThisChar = ")" Or _
                    ThisChar = Chr(13) Or _
                    ThisChar = Chr(10) Or _
                    ThisChar = Chr(13) + Chr(10) Or _
                    Asc(ThisChar) = 63 Then
                Else
                    NewString = NewString + ThisChar
                End If '63 is question mark
            Catch ex As Exception

            End Try

        Next
        StripChars = NewString
    End Function
    ''' <summary>
    ''' Writes each character's Asc code, joined by "|", so "AB" becomes "65|66". Null or empty
    ''' input comes back unchanged. Asc works in the current ANSI code page, so codes for non-ASCII
    ''' characters depend on system settings.
    ''' </summary>
    Public Function StringToCharCodes(ByVal inputString As String) As String
        If String.IsNullOrEmpty(inputString) Then
            Return inputString
        End If

        Dim sb As New StringBuilder(inputString.Length * 4)
        Dim c As Char = inputString.Chars(0)


        sb.Append(Strings.Asc(c).ToString())

        Dim i As Integer
        For i = 1 To inputString.Length - 1

            sb.Append("|")
            c = inputString.Chars(i)
            sb.Append(Strings.Asc(c).ToString())

        Next


        Return sb.ToString()


    End Function
    ''' <summary>
    ''' Guesses that a row is an option when its cash amount fits quantity × 100 × price. Commission
    ''' and fee are subtracted for SOLD and SHORT and added otherwise, and the gap to amt is taken
    ''' as a percentage of amt. At or below the limit (My.Settings.detectper, or 20 if unreadable),
    ''' the row counts as an option. For example, 2 at 3.50 bought with commission 5 totals 705, so
    ''' amount 705 matches with a 0 gap while amount 12 does not.
    ''' </summary>
    Public Function is_symbol_option_check2(ByVal ltrans As opttrans, ByVal amt As Double) As OFXIMP.opt_cusipinfo
        ' here we try and test if this is an option, by getting qty and price and sinceoptions are
        ' quoted differently, we take qty* qty
        ' subtract amt
        Dim perdiff, percentage_detect As Double
        Dim totalprice, diffamt As Double
        Dim ab As New OFXIMP.opt_cusipinfo
        ' for now in test for options we will assume round lots
        If ltrans.Action = "SOLD" Or ltrans.Action = "SHORT" Then
            totalprice = (ltrans.Qty * 100) * ltrans.Price - (ltrans.Commision + ltrans.Fee)
        Else
            totalprice = (ltrans.Qty * 100) * ltrans.Price + (ltrans.Commision + ltrans.Fee)
        End If
        diffamt = totalprice - amt
        If diffamt < 0 Then diffamt = diffamt * -1
        Try
            ' Callers only reach this with amt above 0, so the percentage is finite; an amount of
            ' 705 against a total of 700 gives about 0.71.
            perdiff = diffamt / amt * 100
        Catch ex As Exception
        End Try

        Try
            percentage_detect = My.Settings.detectper
        Catch ex As Exception
            percentage_detect = 20
        End Try

        If perdiff > percentage_detect Then
            Return Nothing
        Else
            ' On a match, the trimmed symbol fills cusip, name and symbol, and strike, type and
            ' expiry are read from the symbol text.
            ab.cusip = ltrans.Symbol.Trim.ToUpper
            ab.name = ltrans.Symbol.Trim.ToUpper
            ab.symbol = ltrans.Symbol.Trim.ToUpper
            Try
                ' The single-letter scheme runs first; the embedded-digits scheme runs only if one
                ' of its three calls raises. Its strike digits are in thousandths, so "00045000"
                ' becomes 45.
                ab.strike = get_strike_from_sym(ltrans.Symbol, ltrans.Price)
                ab.option_type = get_type_from_sym(ltrans.Symbol)
                ab.dtexpire = get_expire_from_sym(ltrans.Symbol, ltrans.Tdate)
            Catch ex As Exception
                Try
                    ab.strike = get_strike_from_sym_new(ltrans.Symbol, ltrans.Price)
                    ab.strike = ab.strike / 1000
                    ab.option_type = get_type_from_sym_new(ltrans.Symbol)
                    ab.dtexpire = get_expire_from_sym_new(ltrans.Symbol, ltrans.Tdate)
                Catch ex2 As Exception
                End Try

            End Try

            Return ab
        End If

    End Function

    ''' <summary>
    ''' Reads the option type from the second-to-last character through the letter table: A to L
    ''' give CALL, M to X give PUT, and Y and Z give UNKNOWN. A symbol shorter than two characters
    ''' gives UNKNOWN through the Catch.
    ''' </summary>
    Function get_type_from_sym(ByVal sym As String) As String

        Try
            Dim myopt_type As String
            Dim symchar As Object
            symchar = sym.Trim.ToUpper.Substring(sym.Trim.ToUpper.Length - 2, 1)

            myopt_type = lookup_opt_letter(symchar, 1)
            Return myopt_type
        Catch ex As Exception
            Return "UNKNOWN"
        End Try

    End Function

    Function get_type_from_sym_new(ByVal sym As String) As String
        ' okay here we have to simply parse the string for
        ' 9 numeric digits, and search for the first C in
        ' the string for a CALL

        Try

            ' The ticker letters are dropped first, from the first digit on, so a C or P in the
            ' ticker is not taken for the type. Then the first C means CALL, otherwise the first P
            ' means PUT.
            Dim opt_sym As String
            Dim posc As Integer
            opt_sym = sym.Trim.ToUpper
            Dim opt_parsed = get_opt_without_sym(opt_sym)
            If Not opt_parsed = "" Then opt_sym = opt_parsed
            posc = opt_sym.IndexOf("C")
            If posc = -1 Then
                posc = opt_sym.IndexOf("P")
            Else
                Return "CALL"
            End If
            If posc = -1 Then
                Return "UNKNOWN"
            Else
                Return "PUT"
            End If

        Catch ex As Exception
            Return "UNKNOWN"
        End Try

    End Function
    ''' <summary>
    ''' Returns the text from the first digit to the end, so "ABC123C45" gives "123C45". With no
    ''' digit, the loop ends with i equal to the length and the result is empty, which callers treat
    ''' as keeping the whole symbol.
    ''' </summary>
    Function get_opt_without_sym(ByVal mysym As String)
        Dim i As Integer
        Dim retstr As String = ""
        For i = 0 To mysym.Length - 1
            If IsNumeric(mysym.Substring(i, 1)) Then
                Exit For
            End If
        Next

        retstr = mysym.Substring(i, mysym.Length - i)
        Return retstr
    End Function

    ''' <summary>
    ''' Returns the strike as text from the last character's row in the letter table: a symbol
    ''' ending in H gives 40, one ending in U gives 7.5. The table lookup does not use price.
    ''' </summary>
    Function get_strike_from_sym(ByVal sym As String, ByVal price As Double) As String

        Try
            Dim mystrike As String
            Dim symchar As Object
            symchar = sym.Trim.ToUpper.Substring(sym.Trim.ToUpper.Length - 1, 1)
            mystrike = lookup_opt_letter(symchar, 3, price)
            Return mystrike
        Catch ex As Exception
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Returns, as text, everything after the first C (or, with none, the first P) in the part
    ''' starting at the first digit. So "123456C00045000" gives "00045000", which
    ''' is_symbol_option_check2 divides by 1000. With no C or P, the result is 0.
    ''' </summary>
    Function get_strike_from_sym_new(ByVal sym As String, ByVal price As Double) As String
        Try
            Dim mystrike As String
            Dim opt_sym As String
            Dim posc As Integer
            opt_sym = sym.Trim.ToUpper
            Dim opt_parsed = get_opt_without_sym(opt_sym)
            If Not opt_parsed = "" Then opt_sym = opt_parsed
            posc = opt_sym.IndexOf("C")
            If posc = -1 Then
                posc = opt_sym.IndexOf("P")
            End If
            If posc = -1 Then
                Return 0
            Else
                mystrike = opt_sym.Substring(posc + 1, opt_sym.Length - 1 - posc)
                Return mystrike
            End If

        Catch ex As Exception
            Return 0
        End Try

    End Function

    Function get_expire_from_sym(ByVal sym As String, ByVal tdate As Date) As String
        ' M = Jan, N = Feb, O = Mar, and so on... Here '

        ' we need to be smart when doing years here, so we may need to pass in year of this transaction
        ' so we are consistent

        Try
            ' The month letter is the second-to-last character. Its expiry is looked up first in
            ' the trade's own year and moved to the next year if it falls before the trade date,
            ' so a January letter on a trade made later in the year resolves to the next January.
            Dim edate, mytest As Date
            Dim symchar As Object
            symchar = sym.Trim.ToUpper.Substring(sym.Trim.ToUpper.Length - 2, 1)
            edate = lookup_opt_letter(symchar, 2, , Year(tdate))
            If edate < tdate Then
                edate = lookup_opt_letter(symchar, 2, , Year(tdate) + 1)
            End If

            Return edate
        Catch ex As Exception
            Return 0
        End Try

    End Function
    Function get_expire_from_sym_new(ByVal sym As String, ByVal tdate As Date) As String

        ' if we have a 6 digit full option symbol here,
        ' then that would be much easier to parse then
        ' this code sample needs find the first C or P
        ' and back up  6 digit numbers from the position
        ' last 2 digits are years, next 2 or month, first 2
        ' like this 070715 -> July 15th 2007

        Dim opt_sym As String
        Dim posc As Integer
        Dim substr As Object
        Dim fullsym As Object
        Dim mydat As Date

        opt_sym = sym.Trim.ToUpper


        Dim opt_parsed = get_opt_without_sym(opt_sym)
        If Not opt_parsed = "" Then opt_sym = opt_parsed

        ' With no C, the first P marks the end of the six date digits; with neither, the function
        ' returns 0.
        posc = opt_sym.IndexOf("C")

        If posc = -1 Then
            posc = opt_sym.IndexOf("P")
        End If

        If posc = -1 Then
            Return 0
        End If
        Try
            ' The six characters before the type letter are read as YYMMDD and reordered into
            ' MM/DD/YY text for CDate, so parsing follows the current culture. Fewer than six
            ' characters before the letter raise, and 0 is returned.
            substr = opt_sym.Substring(posc - 6, 6)
            fullsym = Mid(substr, 3, 2) + "/" + Microsoft.VisualBasic.Right(substr, 2) + "/" + Microsoft.VisualBasic.Left(substr, 2)
            mydat = CDate(fullsym)
            Return mydat
        Catch ex As Exception
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Maps one letter through a 26-row table of month, call/put and strike text. lkptype 1 returns
    ''' the type column, 3 the strike column, and 2 the expiry from get_opt_expire_date on the month
    ''' abbreviation with the year appended. A letter outside A to Z, or any other lkptype, gives
    ''' UNKNOWN; price is not used.
    ''' </summary>
    Function lookup_opt_letter(ByVal symchar As String, ByVal lkptype As Integer, Optional ByVal price As Double = 0, Optional ByVal year As Integer = 2008) As String
        ' M = Jan, N = Feb, O = Mar, and so on... Here '

        ' we need to be smart when doing years here, so we may need to pass in year of this transaction
        ' so we are consistent

        Dim optlkp(25, 3) As String

        Dim i As Integer
        optlkp(0, 0) = "A"
        optlkp(0, 1) = "JAN"
        optlkp(0, 2) = "CALL"
        optlkp(0, 3) = "5"
        optlkp(1, 0) = "B"
        optlkp(1, 1) = "FEB"
        optlkp(1, 2) = "CALL"
        optlkp(1, 3) = "10"
        optlkp(2, 0) = "C"
        optlkp(2, 1) = "MAR"
        optlkp(2, 2) = "CALL"
        optlkp(2, 3) = "15"
        optlkp(3, 0) = "D"
        optlkp(3, 1) = "APR"
        optlkp(3, 2) = "CALL"
        optlkp(3, 3) = "20"
        optlkp(4, 0) = "E"
        optlkp(4, 1) = "MAY"
        optlkp(4, 2) = "CALL"
        optlkp(4, 3) = "25"
        optlkp(5, 0) = "F"
        optlkp(5, 1) = "JUN"
        optlkp(5, 2) = "CALL"
        optlkp(5, 3) = "30"
        optlkp(6, 0) = "G"
        optlkp(6, 1) = "JUL"
        optlkp(6, 2) = "CALL"
        optlkp(6, 3) = "35"
        optlkp(7, 0) = "H"
        optlkp(7, 1) = "AUG"
        optlkp(7, 2) = "CALL"
        optlkp(7, 3) = "40"
        optlkp(8, 0) = "I"
        optlkp(8, 1) = "SEP"
        optlkp(8, 2) = "CALL"
        optlkp(8, 3) = "45"
        optlkp(9, 0) = "J"
        optlkp(9, 1) = "OCT"
        optlkp(9, 2) = "CALL"
        optlkp(9, 3) = "50"
        optlkp(10, 0) = "K"
        optlkp(10, 1) = "NOV"
        optlkp(10, 2) = "CALL"
        optlkp(10, 3) = "55"
        optlkp(11, 0) = "L"
        optlkp(11, 1) = "DEC"
        optlkp(11, 2) = "CALL"
        optlkp(11, 3) = "60"
        optlkp(12, 0) = "M"
        optlkp(12, 1) = "JAN"
        optlkp(12, 2) = "PUT"
        optlkp(12, 3) = "65"
        optlkp(13, 0) = "N"
        optlkp(13, 1) = "FEB"
        optlkp(13, 2) = "PUT"
        optlkp(13, 3) = "70"
        optlkp(14, 0) = "O"
        optlkp(14, 1) = "MAR"
        optlkp(14, 2) = "PUT"
        optlkp(14, 3) = "75"
        optlkp(15, 0) = "P"
        optlkp(15, 1) = "APR"
        optlkp(15, 2) = "PUT"
        optlkp(15, 3) = "80"
        optlkp(16, 0) = "Q"
        optlkp(16, 1) = "MAY"
        optlkp(16, 2) = "PUT"
        optlkp(16, 3) = "85"
        optlkp(17, 0) = "R"
        optlkp(17, 1) = "JUN"
        optlkp(17, 2) = "PUT"
        optlkp(17, 3) = "90"
        optlkp(18, 0) = "S"
        optlkp(18, 1) = "JUL"
        optlkp(18, 2) = "PUT"
        optlkp(18, 3) = "95"
        optlkp(19, 0) = "T"
        optlkp(19, 1) = "AUG"
        optlkp(19, 2) = "PUT"
        optlkp(19, 3) = "100"
        optlkp(20, 0) = "U"
        optlkp(20, 1) = "SEP"
        optlkp(20, 2) = "PUT"
        optlkp(20, 3) = "7.5"
        optlkp(21, 0) = "V"
        optlkp(21, 1) = "OCT"
        optlkp(21, 2) = "PUT"
        optlkp(21, 3) = "12.5"
        optlkp(22, 0) = "W"
        optlkp(22, 1) = "NOV"
        optlkp(22, 2) = "PUT"
        optlkp(22, 3) = "17.5"
        optlkp(23, 0) = "X"
        optlkp(23, 1) = "DEC"
        optlkp(23, 2) = "PUT"
        optlkp(23, 3) = "22.5"
        optlkp(24, 0) = "Y"
        optlkp(24, 1) = "DEC"
        optlkp(24, 2) = "UNKNOWN"
        optlkp(24, 3) = "27.5"
        optlkp(25, 0) = "Z"
        optlkp(25, 1) = "DEC"
        optlkp(25, 2) = "UNKNOWN"
        optlkp(25, 3) = "32.5"


        ' UBound of a two-dimensional array gives the first dimension, 25, so all 26 rows are
        ' checked.
        For i = 0 To UBound(optlkp)
            If symchar.ToUpper = optlkp(i, 0) Then
                Dim rcdate As Date
                If lkptype = 1 Then
                    Return optlkp(i, 2)
                ElseIf lkptype = 2 Then
                    ' The Date goes back through the String result, so callers receive it as text
                    ' in the current culture.
                    rcdate = get_opt_expire_date(optlkp(i, 1) & year)
                    Return rcdate
                ElseIf lkptype = 3 Then
                    Return optlkp(i, 3)
                End If

            End If
        Next
        Return "UNKNOWN"
    End Function
    ''' <summary>
    ''' Rewrites a six-part, space-separated symbol into the four-part form is_symbol_option reads.
    ''' Parts 1 and 3 are joined without a space and part 2 is dropped, so "XYZ MAR 20 YY 45 CALL"
    ''' becomes "XYZ MARYY 45 CALL". With three to five parts, the missing index raises and sym
    ''' stays unchanged; with fewer than three, nothing is done.
    ''' </summary>
    Public Sub fix_ameri_option(ByRef sym As String)
        Dim ssym As String = sym
        Dim newsym As String
        ' need to parse symbol, and see if this is an option?
        Dim arr() As String = ssym.Split(" ")
        Try
            If arr.Length >= 3 Then
                newsym = arr(0) + " " + arr(1).Trim + arr(3).Trim + " " + arr(4).Trim + " " + arr(5).Trim
                sym = newsym
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Recognizes "UNDERLYING MONyy STRIKE TYPE" with single spaces and hands the parts to
    ''' convert_opt_tost_format. A six-part form ending in CALL or PUT is first folded to that
    ''' layout by joining parts 1 and 3 without apostrophes. Fewer than four parts, or a failure in
    ''' the converter, returns Nothing. Repeated spaces produce empty parts and shift positions.
    ''' </summary>
    Function is_symbol_option(ByVal sym As String) As OFXIMP.opt_cusipinfo
        Dim ssym As String = sym
        Dim ab As OFXIMP.opt_cusipinfo
        ' need to parse symbol, and see if this is an option?
        Dim arr() As String = ssym.Split(" ")
        If arr.Length >= 4 Then
            Try
                If arr.Length = 6 And (arr(5) = "CALL" Or arr(5) = "PUT") Then
                    arr(1) = (arr(1) + arr(3)).Replace("'", "")
                    arr(2) = arr(4)
                    arr(3) = arr(5)

                End If
            Catch ex As Exception

            End Try

            ab = convert_opt_tost_format(arr)
            If ab Is Nothing Then
                Return Nothing

            Else
                Return ab
            End If
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Builds option info from [underlying, month+year, strike, type]. A type starting with C is
    ''' CALL and anything else is PUT; the expiry comes from get_opt_expire_date on part 1. A short
    ''' array or any conversion failure returns Nothing.
    ''' </summary>
    Function convert_opt_tost_format(ByVal sym As String()) As OFXIMP.opt_cusipinfo
        Dim ab = New OFXIMP.opt_cusipinfo
        Try
            ab.cusip = sym(0).Trim.ToUpper
            ab.name = sym(0).Trim.ToUpper
            ab.symbol = sym(0).Trim.ToUpper
            ab.strike = sym(2)
            Dim opt_ty As String = sym(3)
            If opt_ty.ToUpper.Substring(0, 1) = "C" Then
                ab.option_type = "CALL"
            Else
                ab.option_type = "PUT"
            End If

            ab.dtexpire = get_opt_expire_date(sym(1))
        Catch ex As Exception
            Return Nothing
        End Try

        Return ab
    End Function
    ''' <summary>
    ''' Takes the first three characters as the month and the rest as the year, builds text such as
    ''' "MAR 1,yy" for CDate, and returns get_3rd_friday of that first day. Fewer than three
    ''' characters raise to the caller.
    ''' </summary>
    Function get_opt_expire_date(ByVal opt_sym As String) As Date
        Dim mydate As String = opt_sym.Substring(0, 3) + " 1," + opt_sym.Substring(3)
        Dim newdate As Date = CDate(mydate)
        Return get_3rd_friday(newdate)
    End Function
    ''' <summary>
    ''' With weeks counted from Saturday, Friday is day 7, so 7 − weekday is the offset to the first
    ''' Friday, and 15 more lands on the Saturday after the third Friday. A month starting on a
    ''' Saturday gives 6 + 15 = 21 days, the 22nd; one starting on a Friday gives the 16th.
    ''' </summary>
    Function get_3rd_friday(ByVal in_date As Date) As Date
        Dim cur_date As Date = in_date
        cur_date = DateAdd("d", 7 - Weekday(in_date, FirstDayOfWeek.Saturday) + 15, in_date)
        Return cur_date

    End Function
    Function is_symbol_quote_option(ByVal sym As String) As OFXIMP.opt_cusipinfo
        ' quote option format is

        ' WYETH   JUL 45.00 CALL 8/13/2008   1  32.10                      351.00
        ' new version of function here for quote option

        Dim ab As New OFXIMP.opt_cusipinfo
        Dim exp_year As String
        Dim formatted_date As String
        Dim arr As String()
        Dim retdate As Date
        Dim pos As Integer

        ' See if ' single quote in sym, if not we are outta her
        pos = sym.IndexOf("'")
        If pos = -1 Then Return Nothing

        ' need to parse symbol, and see if this is an option?
        arr = sym.Split(" ")

        ' The layout read is underlying, month, day, apostrophe-marked year, strike and type,
        ' split on single spaces. The expiry is the stated day itself, not a computed third-week
        ' date. Fewer than six parts or an unreadable date returns Nothing.
        If arr.Length >= 6 Then
            Try
                ab.cusip = arr(0).Trim.ToUpper
                ab.name = arr(0).Trim.ToUpper
                ab.symbol = arr(0).Trim.ToUpper
                ab.strike = arr(4)
                exp_year = arr(5)
                If exp_year.ToUpper.Substring(0, 1) = "C" Or exp_year.ToUpper = "CALL" Then
                    ab.option_type = "CALL"
                Else
                    ab.option_type = "PUT"
                End If
                formatted_date = arr(1) + " " + arr(2) + ", " + arr(3).Replace("'", "")
                ' convert all values into earlier fields
                retdate = CDate(formatted_date)
                ab.dtexpire = retdate
                Return (ab)
            Catch ex As Exception
                Return Nothing
            End Try
        Else
            Return Nothing
        End If


    End Function

    Function is_symbol_attherate_option(ByVal sym As String) As OFXIMP.opt_cusipinfo
        ' quote option format is

        ' WYETH   JUL 45.00 CALL 8/13/2008   1  32.10                      351.00
        ' new version of function here for quote option

        ' here we parse IBM -'16 Nov 2007' @ 160.00 Call

        Dim ab As New OFXIMP.opt_cusipinfo
        Dim exp_year As String
        Dim arr As String()
        Dim pos As Integer

        ' See if ' single quote in sym, if not we are outta her
        pos = sym.IndexOf("@")
        If pos = -1 Then Return Nothing


        ' Once an "@" is found, apostrophes, "@" and "-" are stripped. The parts are then
        ' rearranged for convert_opt_tost_format: part 1 is joined with part 2, and parts 4 and 5
        ' move into slots 2 and 3. Any missing part or conversion failure returns Nothing.
        exp_year = sym
        sym = exp_year.Replace("'", "").Replace("@", "").Replace("-", "").Trim
        ' need to parse symbol, and see if this is an option?

        arr = sym.Split(" ")

        Try
            arr(1) = (arr(1) + arr(2)).Replace("'", "")
            arr(2) = arr(4)
            arr(3) = arr(5)
            ab = convert_opt_tost_format(arr)
            If ab Is Nothing Then Return Nothing
            Return ab
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Function is_symbol_penson_option(ByVal sym As String, ByVal osym As String) As OFXIMP.opt_cusipinfo
        ' quote option format is


        Dim ab As New OFXIMP.opt_cusipinfo
        Dim exp_year As String
        Dim formatted_date As String
        Dim retdate As Date

        ' first test to see if first char is a period, if not a penson option
        If sym.Substring(0, 1) <> "." Then
            Return Nothing
        End If
        ' The separate text osym supplies the fields: part 0 is the underlying, 1 the year, 2 the
        ' month, 3 the day, 4 the type and 6 the strike. Part 6 must exist, so a six-part osym
        ' raises and returns Nothing, like any other parse failure.
        Dim arr As String() = osym.Split(" ")

        If arr.Length >= 6 Then
            Try
                ab.cusip = arr(0).Trim.ToUpper
                ab.name = arr(0).Trim.ToUpper
                ab.symbol = arr(0).Trim.ToUpper
                ab.strike = arr(6)
                exp_year = arr(4)
                If exp_year.ToUpper.Substring(0, 1) = "C" Then
                    ab.option_type = "CALL"
                Else
                    ab.option_type = "PUT"
                End If
                formatted_date = arr(2) + " " + arr(3) + "," + arr(1)
                ' convert all values into earlier fields
                retdate = CDate(formatted_date)
                ab.dtexpire = retdate

                Return (ab)

            Catch ex As Exception
                Return Nothing
            End Try

        Else
            Return Nothing
        End If


    End Function
    ''' <summary>
    ''' Fallback workbook reader. It loads the first sheet listed by the Jet OLE DB provider into a
    ''' DataSet and writes each row to the working file as its cell values, each followed by a
    ''' comma, so every line ends with a trailing comma. Cells are written without quoting. On any
    ''' failure it shows a message and returns False.
    ''' </summary>
    Function saveascsv(ByVal filename As String) As Boolean
        Dim myoleconn As OleDb.OleDbConnection
        Dim texcldr As OleDb.OleDbCommand
        Dim mdataset As DataSet
        Dim cstring As String
        Dim strgetsheets() As String
        Dim myadapter As OleDb.OleDbDataAdapter
        Dim mydatarec As DataRow
        Dim mydc As DataColumn

        ' Jet's OLE DB provider is Windows only, and under Mono an OleDb object ends the process
        ' when it is collected, so there saveascsv_m1 (Excel) is the only way.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Return False
        End If

        'For Excel 2003 and earlier, use the following 
        'I generally recommend importing mixed data (text and other 
        'data types) as textonly, so I set ImportMixedTypes to Text. 

        cstring = "Provider=Microsoft.Jet.OLEDB.4.0" + _
        ";Data Source=" + filename + ";" + _
        "Extended Properties=" + Chr(34) + _
        "Excel 8.0;IMEX=1;ImportMixedTypes=Text" + Chr(34)
        Dim mytstring As String
        mytstring = cstring
        myoleconn = Nothing

        'get the first sheet
        Try


            myoleconn = New OleDb.OleDbConnection(cstring)

            ' GetExcelSheetNames opens and closes the connection itself, so the connection is
            ' opened again here. An empty or Nothing sheet list makes the index below raise into
            ' the Catch.
            strgetsheets = GetExcelSheetNames(myoleconn)
            myoleconn.Open()
            ' Sheet names come back with their last character cut off, so the "$" that ends a
            ' worksheet table name is added back here.
            texcldr = New OleDb.OleDbCommand( _
            "SELECT * " + _
            "FROM [" + strgetsheets(0) + "$" + "]", _
            myoleconn)
            myadapter = New OleDb.OleDbDataAdapter()
            myadapter.SelectCommand = texcldr
            mdataset = New DataSet()
            myadapter.Fill(mdataset, "excelTrades")
            Dim cline As String = ""
            ' The old working file is removed first; if deleting fails, StreamWriter overwrites it
            ' anyway.
            If System.IO.File.Exists(mytmpFolder + TEMP_FILE_NAME) Then
                Try
                    Kill(mytmpFolder + TEMP_FILE_NAME)
                Catch ex As Exception

                End Try
            End If
            Dim writer_file As New System.IO.StreamWriter(mytmpFolder + TEMP_FILE_NAME)
            For Each mydatarec In mdataset.Tables(0).Rows
                cline = ""
                For Each mydc In mdataset.Tables(0).Columns
                    cline = cline & mydatarec(mydc) & ","
                Next
                writer_file.WriteLine(cline)
            Next

            writer_file.Close()
            myadapter.Dispose()
            myoleconn.Close()
            Return True
        Catch ex As Exception
            MessageBox.Show(" Error in converting Excel file to TEXT file, Are you sure you have Excel installed ?:- " + ex.Message)
            myoleconn.Close()
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Lists the connection's tables from the OLE DB schema in schema order, dropping the last
    ''' character of each name, and returns Nothing on failure. The connection is closed on every
    ''' path, including by Finally after a normal return.
    ''' </summary>
    Function GetExcelSheetNames(ByVal _oleconn As OleDb.OleDbConnection) As String()
        Dim mytable As DataTable = Nothing
        Try
            _oleconn.Open()
            mytable = _oleconn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, Nothing)



            If mytable Is Nothing Then
                Return Nothing
            End If

            Dim mysheets(mytable.Rows.Count - 1) As String
            Dim i As Integer = 0
            For Each row As DataRow In mytable.Rows

                Dim sheet As String = row("TABLE_NAME").ToString()

                mysheets(i) = sheet.Substring(0, sheet.Length - 1)

                i += 1

            Next
            _oleconn.Close()
            Return mysheets
        Catch ex As Exception
            _oleconn.Close()
            Return Nothing
        Finally
            If Not mytable Is Nothing Then
                mytable.Dispose()
                _oleconn.Close()
                mytable = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Filters the working file in place for format 7. Nothing is kept until a heading starting
    ''' with OPEN POSITIONS, SHORT OPEN POSITIONS or LONG OPEN POSITIONS has been seen, followed
    ''' later by a TRANSACTIONS or TRADES heading. Neither flag is ever cleared, so from then on
    ''' every non-blank line is copied, except comma rows whose first field is OPEN: or whose third
    ''' field is "-". The copy replaces the working file only if a line was written.
    ''' </summary>
    Private Sub fix_open_ib_trades()
        ' open the file read only mode
        Dim file2process As System.IO.StreamReader
        file2process = New System.IO.StreamReader(mytmpFolder + TEMP_FILE_NAME)

        Dim sbline, errline As String
        Dim arr() As String
        Dim fixed_last_line As Boolean = False
        Dim lastline As String
        Dim isOpen As Boolean = False
        Dim copytostr As Boolean = False
        ' create another output file for our return values This will only be ran on IB files>
        Dim cnt As Double = 1
        Dim writer As System.IO.StreamWriter = New System.IO.StreamWriter(mytmpFolder + TEMP_IB_NAME)
        Dim isTrades As Boolean = False
        Try
            ' a bug for IB here is the "open positions" line is embedded at odd places in the transactions
            ' so here we need to create a tempfile and remove , and toss out Open though Trades
            While Not file2process.EndOfStream

                ' first read the line and test it
                sbline = file2process.ReadLine
                ' Lines are copied after fix_this_string, so the rewritten file already has quoted
                ' commas and quote marks removed.
                fix_this_string(sbline)

                If sbline = "" Then GoTo ipass
                If UCase(supertrim(Mid(sbline, 1, 14))) = "OPEN POSITIONS" Then
                    isOpen = True
                End If

                If UCase(supertrim(Mid(sbline, 1, 20))) = "SHORT OPEN POSITIONS" Then
                    isOpen = True
                End If

                If UCase(supertrim(Mid(sbline, 1, 19))) = "LONG OPEN POSITIONS" Then
                    isOpen = True
                End If

                If isOpen Then
                    ' TRANSACTIONS or TRADES counts only after an open-positions heading; the same
                    ' heading earlier in the file is ignored.
                    If UCase(supertrim(Mid(sbline, 1, 12))) = "TRANSACTIONS" Or UCase(supertrim(Mid(sbline, 1, 6))) = "TRADES" Then
                        isTrades = True
                    End If
                End If


                If isOpen And isTrades Then
                    arr = Split(sbline, ",")
                    ' Lines with fewer than three fields are copied without the OPEN: and "-"
                    ' tests.
                    If UBound(arr) >= 2 Then
                        If UCase(supertrim(arr(0))) = "OPEN:" Then Continue While
                        If supertrim(arr(2)) = "-" Then Continue While
                        lastline = arr(0)
                        fixed_last_line = True
                        writer.WriteLine(sbline)
                    Else
                        ' BOT or SOLD qty Sym
                        ' copy the whole line here
                        fixed_last_line = True
                        writer.WriteLine(sbline)
                    End If

                End If
                ' BOT or SOLD qty Sym
ipass:
            End While
            writer.Close()
            file2process.Close()



        Catch ex As Exception
            ' On a read or write failure, the working file is not replaced and the side file is
            ' left in place, because Exit Sub skips the delete below.
            MessageBox.Show("Problem in converting IB file to ST format: " + Err.Description)
            writer.Close()
            file2process.Close()
            Exit Sub
        End Try

        ' test here for line opposite the balance
        If fixed_last_line Then

            My.Computer.FileSystem.CopyFile(mytmpFolder + TEMP_IB_NAME, mytmpFolder + TEMP_FILE_NAME, True)

        End If
        Try
            Kill(mytmpFolder + TEMP_IB_NAME)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Primary workbook reader using Excel interop. It opens the workbook, autofits the used
    ''' columns of the active sheet, saves the active workbook to the working file with file format
    ''' 6, and quits Excel. It returns False, sending convert_to_st on to saveascsv, when Excel
    ''' cannot be started or the open or save fails. This is the only place bolSucess is set.
    ''' </summary>
    Function saveascsv_m1(ByVal filename As String) As Boolean
        Dim xl As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            ' If the interop object cannot be created, nothing has been opened, so False is
            ' returned without cleanup.
            xl = New Microsoft.Office.Interop.Excel.ApplicationClass
        Catch ex As Exception
            Return False
        End Try
        If System.IO.File.Exists(mytmpFolder + TEMP_FILE_NAME) Then
            Try
                Kill(mytmpFolder + TEMP_FILE_NAME)
            Catch ex As Exception

            End Try
        End If
        Try
            xl.Workbooks.Open(filename)
            xl.ActiveSheet.UsedRange.Select()
            xl.Selection.Columns.AutoFit()
        Catch ex As Exception
            MessageBox.Show("Error occured during excel file open " + ex.Message)
            xl.Workbooks.Close()
            xl.Quit()
            xl = Nothing
            Return False
        End Try
        Try

            ' if file exists get rid of it.Then save out as a txt file

            Try
                ' The working file is deleted a second time, through the recycle bin with only
                ' error dialogs, so a file the earlier Kill could not remove is tried again;
                ' errors are ignored.
                My.Computer.FileSystem.DeleteFile(mytmpFolder + TEMP_FILE_NAME, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
            Catch ex As Exception

            End Try

            xl.ActiveWorkbook.SaveAs(mytmpFolder + TEMP_FILE_NAME, 6)
            xl.ActiveWorkbook.Close(False)
            xl.Workbooks.Close()
            If Not (xl Is Nothing) Then
                xl.Workbooks.Close()
                xl.Quit()
                xl = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show("Error occured during excel file save as,  Trying different method")
            If Not (xl Is Nothing) Then
                xl.Workbooks.Close()
                xl.Quit()
                xl = Nothing
            End If
            Return False
        Finally
            ' Finally also quits Excel after a successful save and sets xl to Nothing, so the
            ' cleanup block after it finds nothing left to do.
            If Not (xl Is Nothing) Then
                xl.Workbooks.Close()
                xl.Quit()
                xl = Nothing
            End If
        End Try
        If Not (xl Is Nothing) Then
            xl.Workbooks.Close()
            xl.Quit()
            xl = Nothing
        End If
        bolSucess = True
        Return True

    End Function


    ''' <summary>
    ''' Downloads URL to SaveTO. Any existing file is deleted first, and on an HTTP 200 response the
    ''' body is copied in 1024-byte chunks until a read returns 0. Every failure is swallowed, so
    ''' the caller cannot tell whether the file was written.
    ''' </summary>
    Private Sub DownloadGraph(ByVal URL As String, ByVal SaveTO As String)
        Dim objHWR As System.Net.HttpWebRequest = Nothing
        Dim objHttpWebResp As System.Net.HttpWebResponse = Nothing
        Dim respStream As System.IO.Stream = Nothing
        Dim binReader As System.IO.BinaryReader = Nothing
        Dim binWriter As System.IO.BinaryWriter = Nothing
        Dim fileStream As System.IO.FileStream = Nothing
        Dim bytesRead As Integer = 0
        Dim bytesToRead As Byte() = New Byte(1023) {}

        Try
            If System.IO.File.Exists(SaveTO) Then System.IO.File.Delete(SaveTO)
        Catch ex2 As Exception
        End Try

        Try
            objHWR = System.Net.WebRequest.Create(URL)
            objHttpWebResp = objHWR.GetResponse()

            If objHttpWebResp.StatusCode = System.Net.HttpStatusCode.OK Then
                fileStream = New System.IO.FileStream(SaveTO, System.IO.FileMode.Create)
                respStream = objHttpWebResp.GetResponseStream()
                binReader = New System.IO.BinaryReader(respStream, System.Text.Encoding.Default)
                binWriter = New System.IO.BinaryWriter(fileStream)

                Do
                    bytesRead = (binReader.Read(bytesToRead, 0, bytesToRead.Length))
                    ' The last read returns 0 and writes nothing, so only bytes actually received
                    ' reach the file.
                    binWriter.Write(bytesToRead, 0, bytesRead)
                Loop Until bytesRead <= 0

                binReader.Close()
                binWriter.Close()
                fileStream.Close()

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes commas that sit inside double quotes, then removes all double quotes, so the line
    ''' a,"1,234.50",b becomes a,1234.50,b and splits into three fields. quotemode flips at each
    ''' quote mark.
    ''' </summary>
    Sub fix_this_string(ByRef myline As String)
        Dim i As Integer
        Dim quotemode As Boolean
        For i = 1 To Len(myline) - 1
            'remove commas that are included in " " quotes
            If Mid(myline, i, 1) = Chr(34) Then
                quotemode = Not quotemode
            ElseIf quotemode And Mid(myline, i, 1) = Chr(44) Then
                myline = Mid(myline, 1, i - 1) + "" + Mid(myline, i + 1)
            End If
        Next

        ReplaceCharacters(myline, Chr(34), "")
    End Sub

    ''' <summary>
    ''' Replaces each character of strUnwanted separately with strRepl, so passing "()" with ""
    ''' removes both brackets wherever they appear. strText is changed in place through ByRef.
    ''' </summary>
    Sub ReplaceCharacters(ByRef strText As String, ByRef strUnwanted As String, _
 ByRef strRepl As String)

        Dim i As Long
        For i = 1 To Len(strUnwanted)
            strText = Replace(strText, Mid(strUnwanted, i, 1), strRepl)
        Next

    End Sub
End Class
End Namespace
