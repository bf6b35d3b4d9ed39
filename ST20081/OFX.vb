Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' Online download from a broker's OFX server: the sign-on with the account list, then the
''' investment statement, which is left in the Personal folder as STOFXdownload1.txt for OFXIMP.
''' Requests are OFX 2 XML, posted to URL as application/x-ofx.
''' </summary>
Public Class OFX

    Public URL As String
    Public UID As String
    Public PWD As String
    ''' <summary>
    ''' Start and end of the statement, as yyyyMMddHHmmss.
    ''' </summary>
    Public DTSRART As String
    Public DTEND As String

    Private act_request As String
    Private act_response As String
    Private stmt_request As String

    ''' <summary>
    ''' The sign-on status: code 0 is success, any other code comes with the server's message.
    ''' </summary>
    Public Structure OFXmessage
        Public code As Integer
        Public message As String
    End Structure

    Public Structure Broker_info_type
        Public bname As String
        Public Burl As String
        Public FID As String
        Public ORGID As String
        Public acctnum As String
    End Structure

    Private Function ofx_head(ByVal FID As String, ByVal ORGID As String) As String
        Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>" & vbCrLf & _
            "<?OFX OFXHEADER=""200"" VERSION=""200"" SECURITY=""NONE"" OLDFILEUID=""NONE"" NEWFILEUID=""NONE""?>" & vbCrLf & _
            "<OFX><SIGNONMSGSRQV1><SONRQ><DTCLIENT>" & Now.ToString("yyyyMMddHHmmss") & "</DTCLIENT>" & _
            "<USERID>" & System.Security.SecurityElement.Escape(UID) & "</USERID>" & _
            "<USERPASS>" & System.Security.SecurityElement.Escape(PWD) & "</USERPASS>" & _
            "<LANGUAGE>ENG</LANGUAGE><FI><ORG>" & ORGID & "</ORG><FID>" & FID & "</FID></FI>" & _
            "<APPID>QWIN</APPID><APPVER>1700</APPVER></SONRQ></SIGNONMSGSRQV1>"
    End Function

    Public Function Generate_ACT_XML_STRING(ByVal FID As String, ByVal ORGID As String) As String
        act_request = ofx_head(FID, ORGID) & "<SIGNUPMSGSRQV1><ACCTINFOTRNRQ><TRNUID>" & Guid.NewGuid.ToString & "</TRNUID>" & _
            "<ACCTINFORQ><DTACCTUP>19900101000000</DTACCTUP></ACCTINFORQ></ACCTINFOTRNRQ></SIGNUPMSGSRQV1></OFX>"
        Return act_request
    End Function

    Public Function Generate_STMT_XML_STRING(ByVal acct As String, ByVal FID As String, ByVal ORGID As String) As String
        stmt_request = ofx_head(FID, ORGID) & "<INVSTMTMSGSRQV1><INVSTMTTRNRQ><TRNUID>" & Guid.NewGuid.ToString & "</TRNUID>" & _
            "<INVSTMTRQ><INVACCTFROM><BROKERID>" & ORGID & "</BROKERID><ACCTID>" & acct & "</ACCTID></INVACCTFROM>" & _
            "<INCTRAN><DTSTART>" & DTSRART & "</DTSTART><DTEND>" & DTEND & "</DTEND><INCLUDE>Y</INCLUDE></INCTRAN>" & _
            "<INCOO>N</INCOO><INCPOS><INCLUDE>N</INCLUDE></INCPOS><INCBAL>N</INCBAL></INVSTMTRQ>" & _
            "</INVSTMTTRNRQ></INVSTMTMSGSRQV1></OFX>"
        Return stmt_request
    End Function

    ''' <summary>
    ''' Posts the account-list request. A failed connection comes back as code -1 with its message.
    ''' </summary>
    Public Function OFXLogin() As OFXmessage
        Dim msg As New OFXmessage
        Try
            act_response = post_request(act_request)
        Catch ex As Exception
            msg.code = -1
            msg.message = ex.Message
            Return msg
        End Try
        Return read_signon(act_response)
    End Function

    ''' <summary>
    ''' The ACCTID of each INVACCTINFO in the last sign-on answer, or Nothing when it lists none.
    ''' </summary>
    Public Function get_acct_info() As ArrayList
        Dim acctlist As New ArrayList
        Dim accts As ArrayList = stcommonf.sGetToken_n(act_response, 2, "<INVACCTINFO>", "</INVACCTINFO>", "", "")
        If accts Is Nothing Then
            Return Nothing
        End If
        For Each acct In accts
            acctlist.Add(stcommonf.sGetToken_val(acct, "<ACCTID>"))
        Next
        Return acctlist
    End Function

    ''' <summary>
    ''' Posts the statement request and saves the answer where process_online_trades reads it.
    ''' </summary>
    Public Function get_ofx_statement() As Boolean
        Dim stmt As String
        Try
            stmt = post_request(stmt_request)
        Catch ex As Exception
            Return False
        End Try
        If read_signon(stmt).code <> 0 Then
            Return False
        End If
        stcommonf.SaveTextToFile(stmt, Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\STOFXdownload1.txt", "")
        Return True
    End Function

    Private Function read_signon(ByVal resp As String) As OFXmessage
        Dim msg As New OFXmessage
        Dim sonrs As ArrayList = Nothing
        If resp <> "" Then
            sonrs = stcommonf.sGetToken_n(resp, 2, "<SONRS>", "</SONRS>", "", "")
        End If
        If sonrs Is Nothing OrElse sonrs.Count = 0 Then
            msg.code = -1
            msg.message = "No sign-on answer from " & URL
            Return msg
        End If
        msg.code = CInt(stcommonf.sGetToken_val(sonrs.Item(0), "<CODE>"))
        msg.message = stcommonf.sGetToken_val(sonrs.Item(0), "<MESSAGE>")
        Return msg
    End Function

    Private Function post_request(ByVal body As String) As String
        Dim request As HttpWebRequest = Nothing
        Dim response As HttpWebResponse = Nothing
        Dim html As String = ""
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)

        request = DirectCast(HttpWebRequest.Create(URL), HttpWebRequest)
        request.Method = "POST"
        request.ContentType = "application/x-ofx"
        request.ContentLength = bytes.Length
        Using stream As Stream = request.GetRequestStream()
            stream.Write(bytes, 0, bytes.Length)
        End Using
        response = DirectCast(request.GetResponse(), HttpWebResponse)
        If response.StatusCode = HttpStatusCode.OK Then
            Dim reader = New StreamReader(response.GetResponseStream())
            html = reader.ReadToEnd()
        End If
        response.Close()
        Return html
    End Function

End Class
