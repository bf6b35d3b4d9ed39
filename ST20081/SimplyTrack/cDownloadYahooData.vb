' Fetches market data over HTTP from Yahoo Finance and turns it into DataTables or split records.
' GetIndexData and get_mtm_info_from_yahoo build query URLs and pass them to GetYahooData, which
' checks connectivity, reads the whole response body as text and hands it to ParseCSV.
' get_split_info_from_yahoo instead scans an HTML history page word by word for "Stock Split"
' markers. SaveYahooToFile writes a downloaded body to disk. A shared success flag is set by the
' download paths and read through the Sucess property.
Imports System.Math
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Globalization

Namespace SimplyTrack
Public Class cDownloadYahooData

   
    ''' <summary>
    ''' Set to True after a successful read, parse or save; only a parse failure in
    ''' get_split_info_from_yahoo sets it back to False, so it stays True after any earlier success.
    ''' </summary>
    Private bolSucess As Boolean
    Public Class MTM_prices
        Public symbol As String
        Public YTD_Price As Double
    End Class
    ''' <summary>
    ''' One split event; r1 and r2 are the two numbers read near the "Stock Split" words, and ratio
    ''' is r1 divided by r2.
    ''' </summary>
    Public Class split
        Public symbol As String
        Public sdate As String
        Public r1 As Integer
        Public r2 As Integer
        Public splitdate As Date
        Public ratio As Double

    End Class
    Sub New()
        bolSucess = False
    End Sub
    ReadOnly Property Sucess() As Boolean
        Get
            Return bolSucess
        End Get
    End Property

    Public Function is_internet_up() As Boolean
        If Not ST2008_1.SimplyTrack.cDetectInternet.DetectInternet Then
            Return False
        End If
            Return True

        End Function
    Public Function GetIndexData(ByVal tickers As String) As DataTable
        Try
            Dim strstart As String = My.Settings.yahoo_url
            ' The tickers string goes straight after the configured base URL, followed by a fixed
            ' field-format parameter, so callers must supply any separator the service expects.
            Dim strurl As String = strstart & tickers & "&f=nsabd1t1mwl1vopyerj1a2"

            Return GetYahooData(strurl)
        Catch ex As Exception
            MessageBox.Show("Error in retrieving market index data ")
            Return Nothing
        End Try
    End Function
    Public Function GetYahooData(ByVal strQueryURl As String) As DataTable
        Dim request As HttpWebRequest = Nothing
        Dim response As HttpWebResponse = Nothing
        Dim html As String = ""

        Dim stream As Stream = Nothing
        ' With no connection this returns Nothing and leaves the success flag unchanged; on a
        ' non-OK status html stays empty, and ParseCSV then yields Nothing.
        If Not is_internet_up() Then
            Return Nothing
        End If
        request = DirectCast(HttpWebRequest.Create(strQueryURl), HttpWebRequest)
        ' GetResponse throws a WebException for error statuses, and nothing here catches it, so
        ' callers must handle it; GetIndexData does this with a message box.
        response = DirectCast(request.GetResponse(), HttpWebResponse)

        Using response
            If response.StatusCode = HttpStatusCode.OK Then
                stream = response.GetResponseStream()
                Using reader As New StreamReader(stream)
                    html = reader.ReadToEnd()
                End Using
                bolSucess = True

            End If
        End Using
        Return ParseCSV(html)
    End Function
    Public Function get_mtm_info_from_yahoo(ByVal sym As String, ByVal enddate As Date) As MTM_prices
        Dim strstartdate As String
        Dim strenddate As String
        Dim eyear, emonth As String
        Dim sday As String
        Dim mtm_p As New MTM_prices
        Dim strurl, strstarturl As String
        sday = enddate.Day()
        eyear = enddate.Year
        ' The query months are zero-based, so an end date in January sends 0; the start is three
        ' days earlier, so it can fall in the previous December and send 11.
        emonth = enddate.Month - 1
        Dim prevdate As Date = enddate.AddDays(-3)
        Dim sdaym, smonth, syear As String
        sdaym = prevdate.Day
        syear = prevdate.Year
        smonth = prevdate.Month - 1
        strstartdate = "&a=" & smonth & "&b=" & sdaym & "&c=" & syear
        strenddate = "&d=" & emonth & "&e=" & sday & "&f=" & eyear
        Try
            strstarturl = My.Settings.yahoo_url

            strurl = "http://ichart.finance.yahoo.com/table.csv?s=" & sym & strstartdate & strenddate & "&g=d&ignore=.csv"
            Dim data As DataTable = GetYahooData(strurl)
           
            ' Row 0 of the parsed CSV is the header, so row 1 is the first data row, and column 6
            ' is the seventh field; if the download yields Nothing, this line throws and the catch
            ' returns Nothing.
            mtm_p.YTD_Price = data.Rows(1).Item(6)
            
            Return mtm_p
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
   
    Public Function get_split_info_from_yahoo(ByVal symbol As String) As List(Of split)
        Dim tsplit As split
        Dim ltsplit As New List(Of split)
        Dim request As HttpWebRequest = Nothing
        Dim response As HttpWebResponse = Nothing
        Dim html As String = ""
        Dim stream As Stream = Nothing
        Dim reader As StreamReader
        Dim splstr() As String
        Dim i As Integer
        Dim str, str0, str_0, str_1 As String
        Dim r1 As String
        Dim lst As ArrayList
        Dim strurl As String = "http://finance.yahoo.com/q/hp?s=" & symbol & "&a=01&b=4&c=2000&d=" & Month(Today()) & "&e=" & Today.Day & "&f=" & Year(Today) & "&g=m"
        request = DirectCast(HttpWebRequest.Create(strurl), HttpWebRequest)
        response = DirectCast(request.GetResponse(), HttpWebResponse)
        Using response
            If response.StatusCode = HttpStatusCode.OK Then
                stream = response.GetResponseStream()
                reader = New StreamReader(stream)
                Using reader
                    html = reader.ReadToEnd()
                End Using

            End If
        End Using
        
        Try
            lst = New ArrayList
            str_0 = "<table>"
            str_1 = "</table>"
            lst = stcommonf.sGetToken_n(html, 2, str_0, str_1, "", "")
            splstr = html.Split(" "c)
            ' Stops two words before the end so that i + 1 stays in range; the offsets i - 11, i -
            ' 14 and i - 1 depend on the page's fixed markup, and a match with i below 14 throws,
            ' which makes the whole method return Nothing.
            For i = 0 To UBound(splstr) - 2

                If UCase(splstr(i)) = "STOCK" And Mid(UCase(splstr(i + 1)), 1, 5) = "SPLIT" Then
                    tsplit = New split
                    tsplit.symbol = symbol

                    ' Takes the text after the first ">" in the word eleven positions back as the
                    ' first ratio number; CInt throws if it is not numeric.
                    str0 = splstr(i - 11).Split(">")(1)

                    tsplit.r1 = CInt(str0)
                    str = splstr(i - 14).Split(">")(1)
                    ' The split date is the text between the first ">" and the next "<" of the
                    ' word fourteen positions back.
                    r1 = str.Split("<")(0)
                    Dim culnyc As New CultureInfo("ja-JP", True)

                    tsplit.sdate = r1

                    ' Tries a one-digit day first, then a two-digit day, using current-culture
                    ' month names; if both fail, splitdate keeps its default value while sdate
                    ' still holds the raw text.
                    Try
                        tsplit.splitdate = DateTime.ParseExact(r1, "d-MMM-yy", Nothing)
                    Catch ex As Exception
                        Try
                            tsplit.splitdate = DateTime.ParseExact(r1, "dd-MMM-yy", Nothing)
                        Catch exp As Exception

                        End Try

                    End Try

                    
                    tsplit.r2 = CInt(splstr(i - 1))
                    Try
                        ' Integer operands are divided as Doubles here, so r1 of 3 and r2 of 2
                        ' give 1.5.
                        tsplit.ratio = tsplit.r1 / tsplit.r2
                    Catch ex As Exception
                        tsplit.ratio = 1
                    End Try


                    ltsplit.Add(tsplit)
                End If
            Next
        Catch ex As Exception
            bolSucess = False
            Return Nothing
        End Try
        ' Success is also reported when no split is found, in which case the list is empty.
        bolSucess = True
        Return ltsplit

    End Function
    Public Function ParseCSV(ByVal inputString As String) As DataTable

        ' Each match is one field: either an unquoted run with no comma, quote or line break, or a
        ' quoted value in which doubled quotes stand for one. The comma or line break after it
        ' ends the field, and a line break or the end of input is captured as rowbreak.
        Dim regex As New Regex("((?<field>[^"",\r\n]+)|""(?<field>([^""]|"""")+)"")(,|(?<rowbreak>\r\n|\n|$))")
        Dim fields As ArrayList = New ArrayList()
        Dim rows As ArrayList = New ArrayList()
        Dim rowcount As Integer = 0
        Dim fieldcount As Integer = 0
        Dim result As DataTable = New DataTable()
        Dim row As DataRow
        Dim field As String = ""
        Dim rowbreak As String = ""
        Dim match As Match
        Dim matchCollection As MatchCollection = regex.Matches(inputString)
        '
        ' Loop through all the regular expression matches, building up the columns
        ' and the row array lists
        '
        For Each match In matchCollection
            ' Result gives empty text for a group that did not take part, so a field-only match
            ' has a rowbreak of length 0.
            field = match.Result("${field}").Replace("""""", """")
            rowbreak = match.Result("${rowbreak}")
            If field.Length > 0 Then
                fields.Add(field)
                ' Empty fields never match, so "a,,b" gives two fields and b lands in the second
                ' column; the widest row sets the column count.
                rowcount += 1
            End If
            If rowbreak.Length > 0 Then
                rows.Add(fields.ToArray())
                fields = New ArrayList()
                If rowcount > fieldcount Then
                    fieldcount = rowcount
                End If
                rowcount = 0
            End If
        Next
        ' $ matches with zero length, so a last row without a trailing newline has an empty
        ' rowbreak and is added here instead.
        If rowbreak.Length = 0 Then
            rows.Add(fields.ToArray())
            If rowcount > fieldcount Then
                fieldcount = rowcount
            End If
        End If

        ' Create the "fixed" columns
        '
        For i As Integer = 0 To fieldcount - 1
            ' Columns are named col000, col001 and so on; rows shorter than the widest row leave
            ' their trailing columns null.
            result.Columns.Add(String.Format("col{0:000}", i))
        Next

        ' Take each array list and create a row within the table
        '
        Dim rowcollection As Array = rows.ToArray()
        For rowIndex As Integer = 0 To rowcollection.Length - 1
            row = result.NewRow()
            Dim fieldcollection As Array = rowcollection.GetValue(rowIndex)
            For fieldindex As Integer = 0 To fieldcollection.Length - 1
                ' Unavailable values ("N/A") are stored as "0", so numeric reads of them give
                ' zero.
                If (fieldcollection.GetValue(fieldindex) = "N/A") Then
                    row.Item(fieldindex) = "0"
                Else : row.Item(fieldindex) = fieldcollection.GetValue(fieldindex)
                End If

                
            Next
            result.Rows.Add(row)
        Next
        ' No columns means no field was matched at all, for example on empty input.
        If result.Columns.Count = 0 Then
            Return Nothing
        Else
            Return result
        End If
    End Function
    Public Function SaveYahooToFile(ByVal URL As String, ByVal SaveTO As String) As Boolean
        Dim request As HttpWebRequest = Nothing
        Dim response As HttpWebResponse = Nothing
        Dim html As String = ""
        Dim f As FileStream = Nothing
        Dim stream As Stream = Nothing
        Dim reader As BinaryReader = Nothing
        Dim writer As BinaryWriter = Nothing
        Dim count As Integer = 0
        Dim bytes(1023) As Byte
        Dim sreader As StreamReader = Nothing

        If Not cDetectInternet.DetectInternet Then
            Return False
        End If

        Try
            If File.Exists(SaveTO) Then
                ' An existing target file is sent to the Recycle Bin first; any failure to delete
                ' it is ignored.
                My.Computer.FileSystem.DeleteFile(SaveTO, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

            End If
        Catch
        End Try
        Try

            request = DirectCast(HttpWebRequest.Create(URL), HttpWebRequest)
            response = DirectCast(request.GetResponse(), HttpWebResponse)
            Using response
                If response.StatusCode = HttpStatusCode.OK Then
                    stream = response.GetResponseStream()
                    Using reader1 As New StreamReader(stream)
                        html = reader1.ReadToEnd()
                    End Using
                    stcommonf.SaveTextToFile(html, SaveTO, "")


                End If
            End Using
        Catch ex As Exception
            Return False

        End Try
        ' The result depends on the target file existing after the download and save.
        If Not File.Exists(SaveTO) Then
            Return False
        End If

        bolSucess = True
        Return True
    End Function
End Class
End Namespace
