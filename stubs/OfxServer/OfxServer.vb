' OfxServer: a stand-in for a broker's OFX server, written for this program's tests and tries of
' the online download (OFX.vb sends the requests, OFXIMP.vb reads the statement back). It is no
' broker's code. It holds users, accounts and trades from a plain data file, checks the user id
' and password, and answers the sign-on, the account list and the investment statement in OFX 2 XML.
'
' Usage: mono OfxServer.exe <data file> <port> [<certificate .pfx> [<pfx password>]]
'   Listens on 127.0.0.1:<port>, any path; https with the certificate (it must hold its private key), else http.
'
' Data file: one record a line, fields split by commas; a line starting with # is a comment.
'   user,<user id>,<password>,<account>[,<account>...]
'   trade,<account>,<date>,<action>,<symbol>,<units>,<unit price>,<commission>[,CALL|PUT,<strike>,<expiry>[,<shares per contract>]]
' Dates are yyyyMMdd or yyyyMMddHHmmss. Stock actions: BUY, SELL, SELLSHORT, BUYTOCOVER. A trade with
' the option fields is an option trade: BUYTOOPEN, BUYTOCLOSE, SELLTOOPEN, SELLTOCLOSE (100 shares a
' contract unless given).

Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Text.RegularExpressions

Module Program

    Class Trade
        Public acct, tdate, action, symbol, opttype, expire As String
        Public units, price, fee, strike, shperctrct As Double
        Public fitid As Integer
    End Class

    Dim inv As CultureInfo = CultureInfo.InvariantCulture
    Dim passwords As New Dictionary(Of String, String)
    Dim accounts As New Dictionary(Of String, String())
    Dim trades As New List(Of Trade)

    Sub Main(ByVal args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: OfxServer.exe <data file> <port> [<certificate .pfx> [<pfx password>]]")
            Environment.Exit(2)
        End If
        load_data(args(0))
        Dim cert As X509Certificate2 = Nothing
        If args.Length > 2 Then cert = New X509Certificate2(args(2), If(args.Length > 3, args(3), ""))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Console.WriteLine("OFX server: " & If(cert Is Nothing, "http", "https") & "://127.0.0.1:" & args(1) & "/, " & passwords.Count & " users, " & trades.Count & " trades")
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Dim stream As Stream = client.GetStream()
                    If cert IsNot Nothing Then
                        Dim ssl As New SslStream(stream)
                        ssl.AuthenticateAsServer(cert)
                        stream = ssl
                    End If
                    serve(stream)
                    stream.Close()
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Sub load_data(ByVal file As String)
        Dim n As Integer = 0
        For Each line As String In System.IO.File.ReadAllLines(file)
            n += 1
            Dim f As String() = line.Split(","c)
            For i As Integer = 0 To f.Length - 1
                f(i) = f(i).Trim
            Next
            Select Case f(0).ToLower
                Case "user"
                    passwords(f(1)) = f(2)
                    accounts(f(1)) = f.Skip(3).ToArray
                Case "trade"
                    Dim t As New Trade With {.fitid = n, .acct = f(1), .tdate = f(2).PadRight(14, "0"c), .action = f(3).ToUpper,
                        .symbol = f(4), .units = Double.Parse(f(5), inv), .price = Double.Parse(f(6), inv), .fee = Double.Parse(f(7), inv)}
                    If f.Length > 10 Then
                        t.opttype = f(8).ToUpper
                        t.strike = Double.Parse(f(9), inv)
                        t.expire = f(10).PadRight(14, "0"c)
                        t.shperctrct = If(f.Length > 11, Double.Parse(f(11), inv), 100)
                    End If
                    trades.Add(t)
            End Select
        Next
    End Sub

    ' One request a connection: the head up to the blank line, then Content-Length bytes of OFX.
    Sub serve(ByVal stream As Stream)
        Dim head As New StringBuilder
        Do While Not head.ToString.EndsWith(vbCrLf & vbCrLf)
            Dim b As Integer = stream.ReadByte()
            If b < 0 Then Return
            head.Append(ChrW(b))
        Loop
        If Regex.IsMatch(head.ToString, "^Expect:\s*100-continue", RegexOptions.IgnoreCase Or RegexOptions.Multiline) Then
            send(stream, Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf))
        End If
        Dim m As Match = Regex.Match(head.ToString, "^Content-Length:\s*(\d+)", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
        ' Only a Content-Length body is read. A request sent with HTTP/1.1 chunked transfer
        ' encoding has no such header, so it gives an empty body here, no USERID and a refused
        ' sign-on.
        Dim body(If(m.Success, CInt(m.Groups(1).Value), 0) - 1) As Byte
        Dim got As Integer = 0
        Do While got < body.Length
            Dim r As Integer = stream.Read(body, got, body.Length - got)
            If r <= 0 Then Exit Do
            got += r
        Loop
        Dim answer As Byte() = Encoding.UTF8.GetBytes(answer_ofx(Encoding.UTF8.GetString(body, 0, got)))
        ' Every answer is 200 whatever the method or path. Connection: close is always sent, and
        ' Main closes the stream after this one answer. A client that reuses the connection must
        ' open a new one for its next request.
        send(stream, Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Type: application/x-ofx" & vbCrLf &
            "Content-Length: " & answer.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf))
        send(stream, answer)
    End Sub

    Sub send(ByVal stream As Stream, ByVal bytes As Byte())
        stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
    End Sub

    ' The value of the first <tag> of the request (OFX 2 XML or 1.x SGML alike).
    Function value(ByVal req As String, ByVal tag As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(req, "<" & tag & ">([^<]*)").Groups(1).Value.Trim)
    End Function

    Function el(ByVal tag As String, ByVal v As Object) As String
        Dim s As String = If(TypeOf v Is Double, CDbl(v).ToString(inv), CStr(v))
        Return "<" & tag & ">" & SecurityElement.Escape(s) & "</" & tag & ">"
    End Function

    Function status(ByVal code As Integer, ByVal msg As String) As String
        Return "<STATUS>" & el("CODE", code) & el("SEVERITY", If(code = 0, "INFO", "ERROR")) & If(msg = "", "", el("MESSAGE", msg)) & "</STATUS>"
    End Function

    Function answer_ofx(ByVal req As String) As String
        Dim uid As String = value(req, "USERID")
        Dim ok As Boolean = passwords.ContainsKey(uid) AndAlso passwords(uid) = value(req, "USERPASS")
        Dim now As String = Date.Now.ToString("yyyyMMddHHmmss")
        Dim ofx As New StringBuilder("<OFX><SIGNONMSGSRSV1><SONRS>")
        ofx.Append(If(ok, status(0, ""), status(15500, "Invalid user ID or password")))
        ofx.Append(el("DTSERVER", now) & el("LANGUAGE", "ENG") & "<FI>" & el("ORG", value(req, "ORG")) & el("FID", value(req, "FID")) & "</FI></SONRS></SIGNONMSGSRSV1>")
        Console.WriteLine(now & " " & uid & If(ok, " signed on", " refused"))

        If ok AndAlso req.Contains("<ACCTINFOTRNRQ>") Then
            ofx.Append("<SIGNUPMSGSRSV1><ACCTINFOTRNRS>" & el("TRNUID", value(req, "TRNUID")) & status(0, "") & "<ACCTINFORS>" & el("DTACCTUP", now))
            For Each acct As String In accounts(uid)
                ofx.Append("<ACCTINFO>" & el("DESC", acct) & "<INVACCTINFO><INVACCTFROM>" & el("BROKERID", value(req, "ORG")) & el("ACCTID", acct) &
                    "</INVACCTFROM>" & el("USPRODUCTTYPE", "NORMAL") & el("CHECKING", "N") & el("SVCSTATUS", "ACTIVE") & el("INVACCTTYPE", "INDIVIDUAL") & "</INVACCTINFO></ACCTINFO>")
            Next
            ofx.Append("</ACCTINFORS></ACCTINFOTRNRS></SIGNUPMSGSRSV1>")
        End If

        If ok AndAlso req.Contains("<INVSTMTTRNRQ>") Then
            Dim acct As String = value(req, "ACCTID")
            ofx.Append("<INVSTMTMSGSRSV1><INVSTMTTRNRS>" & el("TRNUID", value(req, "TRNUID")))
            If Array.IndexOf(accounts(uid), acct) < 0 Then
                ofx.Append(status(2003, "Account not found") & "</INVSTMTTRNRS></INVSTMTMSGSRSV1>")
            Else
                ofx.Append(status(0, "") & "<INVSTMTRS>" & el("DTASOF", now) & el("CURDEF", "USD") & "<INVACCTFROM>" & el("BROKERID", value(req, "ORG")) & el("ACCTID", acct) & "</INVACCTFROM>")
                ofx.Append(statement(acct, value(req, "DTSTART"), value(req, "DTEND")))
            End If
        End If
        ofx.Append("</OFX>")

        ' One element a line, as a broker's file reads.
        Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>" & vbCrLf &
            "<?OFX OFXHEADER=""200"" VERSION=""200"" SECURITY=""NONE"" OLDFILEUID=""NONE"" NEWFILEUID=""NONE""?>" & vbCrLf &
            Regex.Replace(ofx.ToString, "(</[A-Z0-9.]+>|<[A-Z0-9.]+>(?=<[A-Z]))", "$1" & vbCrLf) & vbCrLf
    End Function

    ' The trades of acct dated from dtstart to dtend (yyyyMMdd..., either may be empty), then the
    ' securities they name; UNIQUEID links the two.
    Function statement(ByVal acct As String, ByVal dtstart As String, ByVal dtend As String) As String
        Dim secs As New List(Of Trade)
        Dim keys As New List(Of String)
        Dim tran As New StringBuilder("<INVTRANLIST>" & el("DTSTART", dtstart) & el("DTEND", dtend))
        For Each t As Trade In trades
            Dim day As String = t.tdate.Substring(0, 8)
            If t.acct <> acct OrElse (dtstart <> "" AndAlso String.CompareOrdinal(day, Left(dtstart, 8)) < 0) OrElse
                (dtend <> "" AndAlso String.CompareOrdinal(day, Left(dtend, 8)) > 0) Then Continue For
            Dim key As String = t.symbol & "|" & t.opttype & "|" & t.strike & "|" & t.expire
            If Not keys.Contains(key) Then
                keys.Add(key)
                secs.Add(t)
            End If
            Dim buy As Boolean = t.action.StartsWith("BUY")
            Dim opt As Boolean = t.opttype <> ""
            Dim kind As String = If(buy, "BUY", "SELL") & If(opt, "OPT", "STOCK")
            Dim units As Double = If(buy, Math.Abs(t.units), -Math.Abs(t.units))
            Dim total As Double = -units * t.price * If(opt, t.shperctrct, 1) - t.fee
            ' UNIQUEID is not a real CUSIP. It is the security's order of first appearance in this
            ' statement, padded to nine digits; for example, the third distinct symbol, option
            ' type, strike and expiry reads 000000003. The same security can therefore get
            ' different ids in statements of other accounts or date ranges.
            tran.Append("<" & kind & ">" & If(buy, "<INVBUY>", "<INVSELL>") & "<INVTRAN>" & el("FITID", t.fitid) & el("DTTRADE", t.tdate) & "</INVTRAN>" &
                "<SECID>" & el("UNIQUEID", (keys.IndexOf(key) + 1).ToString("000000000")) & el("UNIQUEIDTYPE", "CUSIP") & "</SECID>" &
                el("UNITS", units) & el("UNITPRICE", t.price) & el("COMMISSION", t.fee) & el("TOTAL", Math.Round(total, 2)) &
                el("SUBACCTSEC", "CASH") & el("SUBACCTFUND", "CASH") & If(buy, "</INVBUY>", "</INVSELL>") &
                el(If(opt, "OPT", "") & If(buy, "BUYTYPE", "SELLTYPE"), t.action) & If(opt, el("SHPERCTRCT", t.shperctrct), "") & "</" & kind & ">")
        Next
        tran.Append("</INVTRANLIST></INVSTMTRS></INVSTMTTRNRS></INVSTMTMSGSRSV1><SECLISTMSGSRSV1><SECLIST>")
        For i As Integer = 0 To secs.Count - 1
            Dim t As Trade = secs(i)
            Dim info As String = "<SECINFO><SECID>" & el("UNIQUEID", (i + 1).ToString("000000000")) & el("UNIQUEIDTYPE", "CUSIP") & "</SECID>" &
                el("SECNAME", t.symbol) & el("TICKER", t.symbol) & "</SECINFO>"
            If t.opttype = "" Then
                tran.Append("<STOCKINFO>" & info & "</STOCKINFO>")
            Else
                tran.Append("<OPTINFO>" & info & el("OPTTYPE", t.opttype) & el("STRIKEPRICE", t.strike) & el("DTEXPIRE", t.expire) & el("SHPERCTRCT", t.shperctrct) & "</OPTINFO>")
            End If
        Next
        Return tran.ToString & "</SECLIST></SECLISTMSGSRSV1>"
    End Function

End Module
