' Declares ANSI entry points of the Windows WinINet library and the numeric constants its calls
' expect, with no logic of its own. A caller follows WinINet's handle chain. InternetOpen gives a
' session handle, InternetConnect opens a server connection under it, and HttpOpenRequest creates
' a request under that connection. HttpSendRequest then sends the request, and HttpQueryInfo and
' InternetReadFile read the reply. Each handle is an IntPtr that is released with
' InternetCloseHandle, and a zero IntPtr from an open call means it failed. The Integer results
' are nonzero on success.
Imports System
Imports System.Runtime.InteropServices

Public Class myWininet
    Public Class tWinInetDLLVersion
        Dim lMajorVersion As Long
        Dim lMinorVersion As Long
    End Class

    Private Structure tWinInetDLLVersion1
        Public lMajorVersion As Long
        Public lMinorVersion As Long
    End Structure

    ''' <summary>
    ''' With lAccessType set to INTERNET_OPEN_TYPE_PRECONFIG, the session uses the system's
    ''' configured proxy settings.
    ''' </summary>
    Public Declare Function InternetOpen Lib "wininet.dll" Alias "InternetOpenA" _
        (ByVal sAgent As String, ByVal lAccessType As Integer, ByVal sProxyName As _
        String, ByVal sProxyBypass As String, ByVal lFlags As Integer) As IntPtr
    ''' <summary>
    ''' For HTTP, pass INTERNET_SERVICE_HTTP and a port such as INTERNET_DEFAULT_HTTP_PORT (80) or
    ''' INTERNET_DEFAULT_HTTPS_PORT (443); lContext is handed back to any status callback registered
    ''' for the handle.
    ''' </summary>
    Public Declare Function InternetConnect Lib "wininet.dll" Alias _
        "InternetConnectA" (ByVal hInternetSession As IntPtr, ByVal sServerName As _
        String, ByVal nServerPort As Integer, ByVal sUsername As String, ByVal _
        sPassword As String, ByVal lService As Integer, ByVal lFlags As Integer, ByVal _
        lContext As IntPtr) As IntPtr
    ''' <summary>
    ''' Request flags combine with Or, so INTERNET_FLAG_SECURE Or INTERNET_FLAG_RELOAD gives
    ''' &amp;H80800000, an HTTPS request that skips the cache.
    ''' </summary>
    Public Declare Function HttpOpenRequest Lib "wininet.dll" Alias _
        "HttpOpenRequestA" (ByVal hHttpSession As IntPtr, ByVal sVerb As String, _
        ByVal sObjectName As String, ByVal sVersion As String, ByVal sReferer _
        As String, ByVal something As IntPtr, ByVal lFlags As Integer, ByVal lContext _
        As IntPtr) As IntPtr
    ''' <summary>
    ''' Passing -1 as lHeadersLength lets WinINet measure sHeaders itself; sOptional carries a
    ''' request body such as POST data, with its length in lOptionalLength.
    ''' </summary>
    Public Declare Function HttpSendRequest Lib "wininet.dll" Alias _
        "HttpSendRequestA" (ByVal hHttpRequest As IntPtr, ByVal sHeaders As String, _
        ByVal lHeadersLength As Integer, ByVal sOptional As String, ByVal _
        lOptionalLength As Integer) As Integer
    ''' <summary>
    ''' lBufferLength goes in as the size of sBuffer and comes back as the length written, and
    ''' lIndex picks among repeated headers of the same name.
    ''' </summary>
    Public Declare Function HttpQueryInfo Lib "wininet.dll" Alias "HttpQueryInfoA" _
        (ByVal hHttpRequest As IntPtr, ByVal lInfoLevel As Integer, ByRef sBuffer As _
        String, ByRef lBufferLength As Integer, ByRef lIndex As Integer) As Integer
    ''' <summary>
    ''' Copies up to lNumBytesToRead bytes of the body into sBuffer, which the caller sizes
    ''' beforehand; a successful call that reports zero bytes read marks the end of the body, so
    ''' reading loops until then.
    ''' </summary>
    Public Declare Function InternetReadFile Lib "wininet.dll" (ByVal hFile As _
        IntPtr, ByVal sBuffer As String, ByVal lNumBytesToRead As Integer, ByRef _
        lNumberOfBytesRead As Integer) As Integer
    ''' <summary>
    ''' Two declarations share InternetSetOptionA: this one passes an Integer by reference for
    ''' numeric options such as timeouts in milliseconds or the security flags.
    ''' </summary>
    Public Declare Function InternetSetOption Lib "wininet.dll" Alias _
        "InternetSetOptionA" (ByVal hInternet As IntPtr, ByVal lOption As Integer, ByRef _
        sBuffer As Integer, ByVal lBufferLength As Integer) As Integer
    ''' <summary>
    ''' This one passes a String by value for text options such as INTERNET_OPTION_USERNAME and
    ''' INTERNET_OPTION_PASSWORD, with its length in lBufferLength.
    ''' </summary>
    Declare Function InternetSetOptionStr Lib "wininet.dll" Alias _
        "InternetSetOptionA" (ByVal hInternet As IntPtr, ByVal lOption As Integer, ByVal _
        sBuffer As String, ByVal lBufferLength As Integer) As Integer
    Public Declare Function InternetCloseHandle Lib "wininet.dll" (ByVal hInet As _
        IntPtr) As Integer
    Public Declare Function InternetQueryOption Lib "wininet.dll" Alias _
        "InternetQueryOptionA" (ByVal hInternet As IntPtr, ByVal lOption As Integer, ByRef _
        sBuffer As String, ByRef lBufferLength As Integer) As Integer
    ''' <summary>
    ''' lModifiers takes one of the HTTP_ADDREQ_FLAG values declared at the end of the class.
    ''' </summary>
    Public Declare Function HttpAddRequestHeaders Lib "wininet.dll" Alias _
        "HttpAddRequestHeadersA" (ByVal hHttpRequest As IntPtr, ByVal sHeaders As _
        String, ByVal lHeadersLength As Integer, ByVal lModifiers As Integer) As Integer

    Public Const scUserAgent As String = "http sample"
    Public Const INTERNET_OPEN_TYPE_PRECONFIG As Integer = 0
    Public Const INTERNET_DEFAULT_FTP_PORT As Integer = 21
    Public Const INTERNET_DEFAULT_GOPHER_PORT As Integer = 70
    Public Const INTERNET_DEFAULT_HTTP_PORT As Integer = 80
    Public Const INTERNET_DEFAULT_HTTPS_PORT As Integer = 443
    Public Const INTERNET_DEFAULT_SOCKS_PORT As Integer = 1080
    Public Const INTERNET_OPTION_CONNECT_TIMEOUT As Integer = 2
    Public Const INTERNET_OPTION_RECEIVE_TIMEOUT As Integer = 6
    Public Const INTERNET_OPTION_SEND_TIMEOUT As Integer = 5
    ' for SetOptions()
    Public Const INTERNET_OPTION_USERNAME As Integer = 28
    Public Const INTERNET_OPTION_PASSWORD As Integer = 29
    Public Const INTERNET_OPTION_PROXY_USERNAME As Integer = 43
    Public Const INTERNET_OPTION_PROXY_PASSWORD As Integer = 44
    'for Internet Connect
    Public Const INTERNET_SERVICE_FTP As Integer = 1
    Public Const INTERNET_SERVICE_GOPHER As Integer = 2
    Public Const INTERNET_SERVICE_HTTP As Integer = 3

    ''' <summary>
    ''' A hex literal with its top bit set is still a 32-bit Integer, so this value is -2147483648,
    ''' yet it hands WinINet the intended bit pattern; the same holds for the other &amp;H80000000
    ''' constants.
    ''' </summary>
    Public Const INTERNET_FLAG_RELOAD As Integer = &H80000000
    Public Const INTERNET_FLAG_KEEP_CONNECTION As Integer = &H400000
    Public Const INTERNET_OPTION_SECURITY_FLAGS As Integer = 31
    ''' <summary>
    ''' The certificate-ignore bits combine with Or: &amp;H100 Or &amp;H2000 Or &amp;H1000 =
    ''' &amp;H3100.
    ''' </summary>
    Public Const SECURITY_FLAG_IGNORE_UNKNOWN_CA As Integer = &H100
    Public Const INTERNET_FLAG_IGNORE_CERT_DATE_INVALID As Integer = &H2000
    Public Const INTERNET_FLAG_IGNORE_CERT_CN_INVALID As Integer = &H1000
    Public Const INTERNET_FLAG_SECURE = &H800000

    Public Const HTTP_QUERY_CONTENT_TYPE As Integer = 1
    Public Const HTTP_QUERY_CONTENT_LENGTH As Integer = 5
    Public Const HTTP_QUERY_EXPIRES As Integer = 10
    Public Const HTTP_QUERY_LAST_MODIFIED As Integer = 11
    Public Const HTTP_QUERY_PRAGMA As Integer = 17
    Public Const HTTP_QUERY_VERSION As Integer = 18
    Public Const HTTP_QUERY_STATUS_CODE As Integer = 19
    Public Const HTTP_QUERY_STATUS_TEXT As Integer = 20
    Public Const HTTP_QUERY_RAW_HEADERS As Integer = 21
    Public Const HTTP_QUERY_RAW_HEADERS_CRLF As Integer = 22
    Public Const HTTP_QUERY_FORWARDED As Integer = 30
    Public Const HTTP_QUERY_SERVER As Integer = 37
    Public Const HTTP_QUERY_USER_AGENT As Integer = 39
    Public Const HTTP_QUERY_SET_COOKIE As Integer = 43
    Public Const HTTP_QUERY_REQUEST_METHOD As Integer = 45

    ''' <summary>
    ''' These are status codes to compare with the HTTP_QUERY_STATUS_CODE result: 401 asks for
    ''' server credentials and 407 for proxy credentials, which the USERNAME/PASSWORD and
    ''' PROXY_USERNAME/PROXY_PASSWORD options supply.
    ''' </summary>
    Public Const HTTP_STATUS_DENIED As Integer = 401
    Public Const HTTP_STATUS_PROXY_AUTH_REQ As Integer = 407

    'Connection options to read headers
    Public Const HTTP_QUERY_FLAG_REQUEST_HEADERS As Integer = &H80000000
    ''' <summary>
    ''' Or this into a query level to get the header as a number, so HTTP_QUERY_STATUS_CODE Or
    ''' HTTP_QUERY_FLAG_NUMBER = &amp;H20000013.
    ''' </summary>
    Public Const HTTP_QUERY_FLAG_NUMBER As Integer = &H20000000
    Public Const INTERNET_OPTION_VERSION = 40

    ''' <summary>
    ''' ADD_IF_NEW adds a header only when none of that name exists, ADD adds it regardless, and
    ''' REPLACE overwrites an existing one.
    ''' </summary>
    Public Const HTTP_ADDREQ_FLAG_ADD_IF_NEW = &H10000000
    Public Const HTTP_ADDREQ_FLAG_ADD = &H20000000
    Public Const HTTP_ADDREQ_FLAG_REPLACE = &H80000000
End Class
