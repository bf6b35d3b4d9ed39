' QuoteServer: a stand-in for the quote server, written for this program's tries and tests of
' the market data jobs (SimplyTrack/cDownloadYahooData.vb sends the requests). It is no quote
' provider's code. It holds daily prices and splits from a plain data file and answers the three
' requests the program makes, from that data only:
'   .../quotes.csv?s=A+B&f=<codes>   one CSV line a symbol, the fields in the order of the f codes
'   .../table.csv?s=A&a..f           the daily rows of the date window, newest first
'   .../q/hp?s=A&a..f                a history page with one row a split, as get_split_info_from_yahoo scans it
' The program reaches it unchanged through the http_proxy environment variable, so requests carry
' the full URL; the host in it is not looked at.
'
' Usage: mono QuoteServer.exe <data file> <port>      (listens on 127.0.0.1:<port>)
'   then start the program with http_proxy=http://127.0.0.1:<port>/ in its environment.
'
' Data file: one record a line, fields split by commas; a line starting with # is a comment.
'   price,<symbol>,<date yyyy-MM-dd>,<open>,<high>,<low>,<close>,<volume>,<name>
'   split,<symbol>,<date yyyy-MM-dd>,<new shares>:<old shares>
' The name is the rest of the line and may hold commas.

Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

Module Program

    Class Price
        Public symbol, name As String
        Public pdate As Date
        Public open, high, low, close, volume As Double
    End Class

    Class Split
        Public symbol As String
        Public sdate As Date
        Public r1, r2 As Integer
    End Class

    Dim inv As CultureInfo = CultureInfo.InvariantCulture
    Dim prices As New List(Of Price)
    Dim splits As New List(Of Split)

    Sub Main(ByVal args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: QuoteServer.exe <data file> <port>")
            Environment.Exit(2)
        End If
        load_data(args(0))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Console.WriteLine("quote server: http://127.0.0.1:" & args(1) & "/, " & prices.Count & " prices, " & splits.Count & " splits")
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Dim stream As Stream = client.GetStream()
                    serve(stream)
                    stream.Close()
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Sub load_data(ByVal file As String)
        For Each line As String In System.IO.File.ReadAllLines(file)
            Dim f As String() = line.Split(","c)
            For i As Integer = 0 To f.Length - 1
                f(i) = f(i).Trim
            Next
            Select Case f(0).ToLower
                Case "price"
                    prices.Add(New Price With {.symbol = f(1), .pdate = Date.ParseExact(f(2), "yyyy-MM-dd", inv),
                        .open = Double.Parse(f(3), inv), .high = Double.Parse(f(4), inv), .low = Double.Parse(f(5), inv),
                        .close = Double.Parse(f(6), inv), .volume = Double.Parse(f(7), inv), .name = String.Join(",", f.Skip(8))})
                Case "split"
                    Dim r As String() = f(3).Split(":"c)
                    splits.Add(New Split With {.symbol = f(1), .sdate = Date.ParseExact(f(2), "yyyy-MM-dd", inv),
                        .r1 = CInt(r(0)), .r2 = CInt(r(1))})
            End Select
        Next
    End Sub

    ' One GET a connection: the request line and head up to the blank line. The answer is HTTP/1.0,
    ' ended by closing the connection: Mono's HttpWebRequest frees its connection when it reads to
    ' that end, and the program never closes a response (with a Content-Length, a third request
    ' waits for ever).
    Sub serve(ByVal stream As Stream)
        Dim head As New StringBuilder
        Do While Not head.ToString.EndsWith(vbCrLf & vbCrLf)
            Dim b As Integer = stream.ReadByte()
            If b < 0 Then Return
            head.Append(ChrW(b))
        Loop
        Dim target As String = head.ToString.Split(" "c)(1)
        Console.WriteLine(target)
        Dim url As New Uri(If(target.StartsWith("/"), "http://localhost" & target, target))
        Dim q As New Dictionary(Of String, String)
        For Each pair As String In url.Query.TrimStart("?"c).Split("&"c)
            Dim kv As String() = pair.Split(New Char() {"="c}, 2)
            If kv.Length = 2 Then q(kv(0)) = kv(1)
        Next
        Dim answer As String = Nothing
        Dim mime As String = "text/csv"
        If url.AbsolutePath.EndsWith("/quotes.csv") Then
            answer = quotes(q("s"), q("f"))
        ElseIf url.AbsolutePath.EndsWith("/table.csv") Then
            answer = table(unescape(q("s")), window_start(q), window_end(q))
        ElseIf url.AbsolutePath.EndsWith("/q/hp") Then
            answer = history(unescape(q("s")), window_start(q), window_end(q))
            mime = "text/html"
        End If
        Dim body As Byte() = Encoding.UTF8.GetBytes(If(answer, "not found"))
        send(stream, Encoding.ASCII.GetBytes(If(answer Is Nothing, "HTTP/1.0 404 Not Found", "HTTP/1.0 200 OK") & vbCrLf &
            "Content-Type: " & mime & vbCrLf & vbCrLf))
        send(stream, body)
    End Sub

    Sub send(ByVal stream As Stream, ByVal bytes As Byte())
        stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
    End Sub

    Function unescape(ByVal s As String) As String
        Return Uri.UnescapeDataString(s.Replace("+", " ")).Trim
    End Function

    ' The window a=month b=day c=year to d=month e=day f=year, months counted from 0.
    Function window_start(ByVal q As Dictionary(Of String, String)) As Date
        Return DateSerial(CInt(q("c")), CInt(q("a")) + 1, CInt(q("b")))
    End Function

    Function window_end(ByVal q As Dictionary(Of String, String)) As Date
        Return DateSerial(CInt(q("f")), CInt(q("d")) + 1, CInt(q("e")))
    End Function

    ' A symbol's daily rows, oldest first.
    Function rows_of(ByVal symbol As String) As List(Of Price)
        Return prices.Where(Function(p) String.Equals(p.symbol, symbol, StringComparison.OrdinalIgnoreCase)).OrderBy(Function(p) p.pdate).ToList
    End Function

    Function num(ByVal d As Double) As String
        Return d.ToString(inv)
    End Function

    ' The symbols are joined by "+"; each line holds the fields of the f codes in their order.
    Function quotes(ByVal s As String, ByVal f As String) As String
        Dim codes As MatchCollection = Regex.Matches(f, "[a-z]\d*")
        Dim sb As New StringBuilder
        For Each sym As String In s.Split("+"c).Select(Function(x) Uri.UnescapeDataString(x).Trim).Where(Function(x) x <> "")
            Dim rows As List(Of Price) = rows_of(sym)
            Dim fields As New List(Of String)
            For Each code As Match In codes
                fields.Add(quote_field(sym, rows, code.Value))
            Next
            sb.Append(String.Join(",", fields) & vbCrLf)
        Next
        Return sb.ToString
    End Function

    ' The codes the program sends (GetIndexData). A value the data does not hold (ask, bid, time of
    ' the last trade, yield, eps, p/e, market cap), or a symbol it does not know, is N/A.
    Function quote_field(ByVal sym As String, ByVal rows As List(Of Price), ByVal code As String) As String
        If code = "s" Then Return text(sym)
        If rows.Count = 0 Then Return "N/A"
        Dim last As Price = rows(rows.Count - 1)
        Select Case code
            Case "n" : Return text(last.name)
            Case "d1" : Return text(last.pdate.ToString("M/d/yyyy", inv))
            Case "l1" : Return num(last.close)
            Case "o" : Return num(last.open)
            Case "v" : Return num(last.volume)
            Case "m" : Return text(num(last.low) & " - " & num(last.high))
            Case "p" : Return If(rows.Count < 2, "N/A", num(rows(rows.Count - 2).close))
            Case "w"
                Dim year As List(Of Price) = rows.Where(Function(p) p.pdate > last.pdate.AddYears(-1)).ToList
                Return text(num(year.Min(Function(p) p.low)) & " - " & num(year.Max(Function(p) p.high)))
            Case "a2"
                Dim three As List(Of Price) = rows.Where(Function(p) p.pdate > last.pdate.AddMonths(-3)).ToList
                Return num(Math.Round(three.Average(Function(p) p.volume)))
        End Select
        Return "N/A"
    End Function

    Function text(ByVal s As String) As String
        Return """" & s.Replace("""", """""") & """"
    End Function

    Function table(ByVal sym As String, ByVal dfrom As Date, ByVal dto As Date) As String
        Dim sb As New StringBuilder("Date,Open,High,Low,Close,Volume,Adj Close" & vbLf)
        For Each p As Price In rows_of(sym).Where(Function(x) x.pdate >= dfrom And x.pdate <= dto).Reverse
            sb.Append(p.pdate.ToString("yyyy-MM-dd", inv) & "," & num(p.open) & "," & num(p.high) & "," & num(p.low) & "," &
                num(p.close) & "," & num(p.volume) & "," & num(p.close) & vbLf)
        Next
        Return sb.ToString
    End Function

    ' The page is read as space-separated words: the split date is the 14th word before "Stock"
    ' (the text after its first ">"), the new shares the 11th (after its ">"), the old shares the
    ' one just before. The ratio cell is padded with spaces to keep those places.
    Function history(ByVal sym As String, ByVal dfrom As Date, ByVal dto As Date) As String
        Dim sb As New StringBuilder("<html><body>" & vbLf & "<table>" & vbLf &
            "<tr> <th>Date</th> <th>Open</th> <th>High</th> <th>Low</th> <th>Close</th> <th>Volume</th> <th>Adj Close</th> </tr>" & vbLf)
        For Each s As Split In splits.Where(Function(x) String.Equals(x.symbol, sym, StringComparison.OrdinalIgnoreCase) And x.sdate >= dfrom And x.sdate <= dto).OrderByDescending(Function(x) x.sdate)
            sb.Append("<tr> <td>" & s.sdate.ToString("d-MMM-yy", inv) & "</td> <td colspan=""6"" align=""center"">" & s.r1 &
                "     :     " & s.r2 & " Stock Split</td> </tr>" & vbLf)
        Next
        sb.Append("</table>" & vbLf & "</body></html>" & vbLf)
        Return sb.ToString
    End Function

End Module
