Imports System.IO

''' <summary>
''' Globals shared by the forms and classes, the CREATE TABLE statements of the data file, and the
''' small text, file and progress bar helpers the import and matching code call.
''' </summary>
Public Module stcommonf

    ''' <summary>
    ''' The open data file. Form1_Load sets it from My.Settings.dbfile.
    ''' </summary>
    Public dbFile As String = ""
    Public curr_port_index As Integer = 0
    Public curr_port_name As String = ""
    ''' <summary>
    ''' True sorts same-day trades by ascending lot number. My.Settings keeps it as 0 (True) or 1.
    ''' </summary>
    Public trade_order As Boolean = True
    ''' <summary>
    ''' The latest tax year the reports accept.
    ''' </summary>
    Public st_tax_year As Integer = 2012
    ''' <summary>
    ''' Shown in the About box and the TXF header, and written to the dbversion table.
    ''' </summary>
    Public st_version As String = "3.0"

#Region "Database layout"
    ' create_new_file and migrate_db run each of these as one statement. The column order is the
    ' one the positional inserts and the "insert ... select *" copies rely on, and each _back table
    ' has exactly the columns of its table.

    Public Const ct_portfolio As String = "CREATE TABLE [Portfolio] ([port_id] INTEGER, [NAME] TEXT, [Cdate] TEXT, " & _
        "[Icash] DOUBLE, [Ccash] DOUBLE, [Bname] TEXT, [Baccount] TEXT, [Binfo] TEXT)"

    Public Const ct_stock_tran As String = "CREATE TABLE [Stock_Trans] ([Lot_num] INTEGER, [Symbol] TEXT, [Qty] DOUBLE, " & _
        "[Tdate] DATETIME, [Action] TEXT, [price] DOUBLE, [Commision] DOUBLE, [Fee] DOUBLE, [TYPE] INTEGER, [NAME] TEXT, " & _
        "[port_id] INTEGER, [mapped] DOUBLE, [mapleft] DOUBLE)"

    Public Const ct_stock_tran_back As String = "CREATE TABLE [Stock_Trans_Back] ([Lot_num] INTEGER, [Symbol] TEXT, [Qty] DOUBLE, " & _
        "[Tdate] DATETIME, [Action] TEXT, [price] DOUBLE, [Commision] DOUBLE, [Fee] DOUBLE, [TYPE] INTEGER, [NAME] TEXT, " & _
        "[port_id] INTEGER, [mapped] DOUBLE, [mapleft] DOUBLE)"

    Public Const ct_opt_tran As String = "CREATE TABLE [Opt_Trans] ([Lot_num] INTEGER, [Symbol] TEXT, [option_type] TEXT, " & _
        "[dtexpire] DATETIME, [strike] DOUBLE, [Qty] DOUBLE, [Tdate] DATETIME, [Action] TEXT, [price] DOUBLE, " & _
        "[Commision] DOUBLE, [Fee] DOUBLE, [TYPE] INTEGER, [NAME] TEXT, [port_id] INTEGER, [multiplier] DOUBLE, " & _
        "[usym] TEXT, [mapped] DOUBLE, [mapleft] DOUBLE)"

    Public Const ct_opt_tran_back As String = "CREATE TABLE [Opt_Trans_Back] ([Lot_num] INTEGER, [Symbol] TEXT, [option_type] TEXT, " & _
        "[dtexpire] DATETIME, [strike] DOUBLE, [Qty] DOUBLE, [Tdate] DATETIME, [Action] TEXT, [price] DOUBLE, " & _
        "[Commision] DOUBLE, [Fee] DOUBLE, [TYPE] INTEGER, [NAME] TEXT, [port_id] INTEGER, [multiplier] DOUBLE, " & _
        "[usym] TEXT, [mapped] DOUBLE, [mapleft] DOUBLE)"

    ' mtmflag and orig_GL are the columns get_mtm_trades and modify_matched_for_assign_options add
    ' to older files; here they are part of the layout, so their ALTERs fail and are ignored.
    Public Const ct_matched As String = "CREATE TABLE [matched] ([Seq_Num] INTEGER, [Symbol] TEXT, [Shares] DOUBLE, " & _
        "[Cost_Basis] DOUBLE, [Sale_Proceeds] DOUBLE, [Date_Aquired] DATETIME, [Date_Sold] DATETIME, [Gain_or_Loss] DOUBLE, " & _
        "[Action] TEXT, [Type] INTEGER, [Purchase_Price] DOUBLE, [Sold_Price] DOUBLE, [Bbroker_Cost] DOUBLE, " & _
        "[Sbroker_Cost] DOUBLE, [Buy_Lot] INTEGER, [Sell_Lot] INTEGER, [Is_Option] INTEGER, [option_type] TEXT, " & _
        "[dtexpire] DATETIME, [strike] DOUBLE, [Fee] DOUBLE, [port_id] INTEGER, [is_expired] INTEGER, " & _
        "[mtmflag] INTEGER, [orig_GL] DOUBLE)"

    Public Const ct_matched_back As String = "CREATE TABLE [matched_back] ([Seq_Num] INTEGER, [Symbol] TEXT, [Shares] DOUBLE, " & _
        "[Cost_Basis] DOUBLE, [Sale_Proceeds] DOUBLE, [Date_Aquired] DATETIME, [Date_Sold] DATETIME, [Gain_or_Loss] DOUBLE, " & _
        "[Action] TEXT, [Type] INTEGER, [Purchase_Price] DOUBLE, [Sold_Price] DOUBLE, [Bbroker_Cost] DOUBLE, " & _
        "[Sbroker_Cost] DOUBLE, [Buy_Lot] INTEGER, [Sell_Lot] INTEGER, [Is_Option] INTEGER, [option_type] TEXT, " & _
        "[dtexpire] DATETIME, [strike] DOUBLE, [Fee] DOUBLE, [port_id] INTEGER, [is_expired] INTEGER, " & _
        "[mtmflag] INTEGER, [orig_GL] DOUBLE)"

    ' Quote fields in the order of the download's f= codes; the range and market cap fields are
    ' text such as "10.5 - 11.2" or "12.5B".
    Public Const ct_mdata As String = "CREATE TABLE [Market_data] ([symbol] TEXT, [name] TEXT, [Ask] DOUBLE, [Bid] DOUBLE, " & _
        "[Rdate] DATETIME, [Rtime] DATETIME, [Drange] TEXT, [yrange] TEXT, [close] DOUBLE, [volume] DOUBLE, [open] DOUBLE, " & _
        "[pclose] DOUBLE, [dividend] DOUBLE, [eps] DOUBLE, [pe] DOUBLE, [mcap] TEXT, [avg_volume] DOUBLE)"

    Public Const ct_indexes As String = "CREATE TABLE [Market_indexes] ([symbol] TEXT, [name] TEXT, [Ask] DOUBLE, [Bid] DOUBLE, " & _
        "[Rdate] DATETIME, [Rtime] DATETIME, [Drange] TEXT, [yrange] TEXT, [close] DOUBLE, [volume] DOUBLE, [open] DOUBLE, " & _
        "[pclose] DOUBLE, [dividend] DOUBLE, [eps] DOUBLE, [pe] DOUBLE, [mcap] TEXT, [avg_volume] DOUBLE)"

    Public Const ct_split As String = "CREATE TABLE [split_info] ([Symbol] TEXT, [splitdate] DATETIME, [r1] INTEGER, " & _
        "[r2] INTEGER, [ratio] DOUBLE, [port_id] INTEGER)"

    Public Const ct_wash_out As String = "CREATE TABLE [wash_out] ([wash_sid] INTEGER, [Symbol] TEXT, [wash_adj_nshares] DOUBLE, " & _
        "[wash_adj_date] DATETIME, [wash_adj_sid] INTEGER, [wash_adj_amount] DOUBLE, [sport_id] INTEGER, [dport_id] INTEGER, " & _
        "[wash_tax_year] INTEGER)"

    Public Const ct_dbversion As String = "CREATE TABLE [dbversion] ([version] TEXT)"
#End Region

#Region "Text helpers"
    ''' <summary>
    ''' Returns the value that follows tag in an OFX (SGML) buffer, up to the next "&lt;" and
    ''' trimmed: "&lt;UNITS&gt;14.00 &lt;UNITPRICE&gt;..." gives "14.00" for "&lt;UNITS&gt;". The
    ''' first occurrence is read. A missing tag gives "".
    ''' </summary>
    Public Function sGetToken_val(ByVal buffer As String, ByVal tag As String) As String
        Dim p As Integer = buffer.IndexOf(tag, StringComparison.Ordinal)
        If p < 0 Then
            Return ""
        End If
        p = p + tag.Length
        Dim e As Integer = buffer.IndexOf("<", p, StringComparison.Ordinal)
        If e < 0 Then
            e = buffer.Length
        End If
        Return buffer.Substring(p, e - p).Trim()
    End Function

    ''' <summary>
    ''' Returns, in order, every piece of buffer between startTag and the next endTag, without the
    ''' tags, or Nothing when there is none. Every caller passes n = 2 and two empty extra
    ''' delimiters, the start/end pair form, which is the only one read.
    ''' </summary>
    Public Function sGetToken_n(ByVal buffer As String, ByVal n As Integer, ByVal startTag As String, ByVal endTag As String, _
                                ByVal s1 As String, ByVal s2 As String) As ArrayList
        Dim pieces As New ArrayList
        Dim p As Integer = 0
        Do
            p = buffer.IndexOf(startTag, p, StringComparison.Ordinal)
            If p < 0 Then Exit Do
            p = p + startTag.Length
            Dim e As Integer = buffer.IndexOf(endTag, p, StringComparison.Ordinal)
            If e < 0 Then Exit Do
            pieces.Add(buffer.Substring(p, e - p))
            p = e + endTag.Length
        Loop
        If pieces.Count = 0 Then
            Return Nothing
        End If
        Return pieces
    End Function

    ''' <summary>
    ''' Maps a broker's or OFX action to BOUGHT, SOLD, SHORT or COVER, the actions the trades are
    ''' stored and matched with, or "BAD ACTION" for anything else (dividends, transfers ...).
    ''' "BUY", "YOU BOUGHT" and "BUYTOOPEN" give BOUGHT; "SELL" and "SELLTOCLOSE" give SOLD;
    ''' "SELLSHORT", "SELL SHORT", "SHORT SALE" and "SELLTOOPEN" give SHORT; "BUYTOCOVER",
    ''' "COVER SHORT" and "BUYTOCLOSE" give COVER. The four results map to themselves.
    ''' </summary>
    Public Function fix_action(ByVal action As String) As String
        Dim a As String = supertrim(action).ToUpper
        If a.StartsWith("YOU ") Then
            a = a.Substring(4).Trim()
        End If
        If a.Contains("COVER") Then
            Return "COVER"
        ElseIf a = "SHORT" Or (a.Contains("SHORT") And (a.Contains("SELL") Or a.Contains("SOLD") Or a.Contains("SALE"))) Then
            Return "SHORT"
        ElseIf a.StartsWith("BUY") Or a.StartsWith("BOUGHT") Then
            If a.Contains("CLOSE") Then
                Return "COVER"
            End If
            Return "BOUGHT"
        ElseIf a.StartsWith("SELL") Or a.StartsWith("SOLD") Then
            If a.Contains("OPEN") Then
                Return "SHORT"
            End If
            Return "SOLD"
        End If
        Return "BAD ACTION"
    End Function

    ''' <summary>
    ''' Trims every kind of white space (spaces, tabs, line breaks) from both ends. Nothing gives "".
    ''' </summary>
    Public Function supertrim(ByVal s As String) As String
        If s Is Nothing Then
            Return ""
        End If
        Return s.Trim()
    End Function
#End Region

#Region "File and progress helpers"
    ''' <summary>
    ''' Number of lines in the file; an empty file gives 0.
    ''' </summary>
    Public Function linecount(ByVal filename As String) As Integer
        Dim cnt As Integer = 0
        Using sr As New StreamReader(filename)
            While sr.ReadLine() IsNot Nothing
                cnt = cnt + 1
            End While
        End Using
        Return cnt
    End Function

    ''' <summary>
    ''' Writes text to the file, replacing it. On failure ErrInfo gets the reason and False is
    ''' returned.
    ''' </summary>
    Public Function SaveTextToFile(ByVal text As String, ByVal fullPath As String, Optional ByRef ErrInfo As String = "") As Boolean
        Try
            File.WriteAllText(fullPath, text)
            Return True
        Catch ex As Exception
            ErrInfo = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the bar empty with room for n steps; move_progressbar advances it one step. The
    ''' caller hides it when done.
    ''' </summary>
    Public Sub set_ProgressBarMaximum(ByVal n As Integer, ByVal bar As ProgressBar)
        bar.Minimum = 0
        bar.Maximum = n
        bar.Value = 0
        bar.Visible = True
    End Sub

    Public Sub move_progressbar(ByVal bar As ProgressBar)
        If bar.Value < bar.Maximum Then
            bar.Value = bar.Value + 1
        End If
        bar.Refresh()
    End Sub

    ''' <summary>
    ''' Empties the text box of Form1's debug page.
    ''' </summary>
    Public Sub reset_debug()
        Form1.debugtxt.Clear()
    End Sub
#End Region

End Module
