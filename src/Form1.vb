Imports System
Imports System.IO
Imports System.Management
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports System.Web
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Request built by SendLogin测试 and kept as a field, so its CookieContainer and RequestUri can
    ''' be read after the response arrives.
    ''' </summary>
    Private _currentRequest As HttpWebRequest
    ''' <summary>
    ''' Cookie set that GetModel and GetModel2 add to each new container before fetching a page.
    ''' </summary>
    Private _cookies As New CookieCollection
    ''' <summary>
    ''' Not set: SendLogin测试 keeps the login's cookies in _cookies, which GetModel and GetModel2 read.
    ''' </summary>
    Private _loginCookies As CookieCollection


    ''' <summary>
    ''' WinINet call that stores a cookie for a URL in the store shared with the Internet Explorer
    ''' engine, which is how the session reaches an embedded browser.
    ''' </summary>
    <DllImport("wininet.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function InternetSetCookie(ByVal lpszUrlName As String, ByVal lbszCookieName As String, ByVal lpszCookieData As String) As Boolean
    End Function

    ''' <summary>
    ''' Posts the login form and returns True only when the page read afterwards contains the marker
    ''' text. Any exception, a non-OK status or a missing marker gives False. The user argument is
    ''' not read.
    ''' </summary>
    Function SendLogin测试(ByVal loginUrl As String, ByVal postData As String, ByVal user As String) As Boolean

        Dim loginResponse As HttpWebResponse = Nothing
        Dim responseCookies As CookieCollection = Nothing
        ' The form body is encoded as GB2312, the same encoding used to decode replies. Its byte
        ' count becomes ContentLength.
        Dim postBytes = Encoding.GetEncoding("gb2312").GetBytes(postData)
        Try
            ' A fresh container per call keeps cookies from earlier logins out of this one.
            Dim cookieContainer = New CookieContainer
            Me._currentRequest = DirectCast(WebRequest.Create(loginUrl), HttpWebRequest)
            Me._currentRequest.CookieContainer = cookieContainer
            _currentRequest.Accept = "text/html, application/xhtml+xml, */*"
            _currentRequest.Headers("Accept-Language") = "zh-CN"
            _currentRequest.UserAgent = "Mozilla/5.0 (compatible; MSIE 9.0; Windows NT 6.1; WOW64; Trident/5.0)"

            _currentRequest.ContentType = "application/x-www-form-urlencoded"
            _currentRequest.Method = "POST"

            ' ContentLength must be set before GetRequestStream opens the body, or the request
            ' throws.
            _currentRequest.ContentLength = postBytes.Length
            Dim requestStream = _currentRequest.GetRequestStream
            requestStream.Write(postBytes, 0, postBytes.Length)
            requestStream.Close()

            loginResponse = _currentRequest.GetResponse()

            ' Replaces the response's cookie list with everything the container now holds for the
            ' login URL, including cookies the server set during this request.
            loginResponse.Cookies = _currentRequest.CookieContainer.GetCookies(_currentRequest.RequestUri)

            Dim cookieHeader = _currentRequest.CookieContainer.GetCookieHeader(_currentRequest.RequestUri)
            responseCookies = loginResponse.Cookies
            ' Suffix appended to each cookie value. The placeholders are filled from the current
            ' clock, and the expires attribute makes the browser keep the cookie past the session.
            Dim cookieSuffix As String = "k=v; domain=.sina.cn; path=/; expires=Mon, #y @#mon #d 11:1#S:50 GMT"
            cookieSuffix = cookieSuffix.Replace("#y", DateAndTime.Now.Year)
            cookieSuffix = cookieSuffix.Replace("#mon", DateAndTime.Now.ToString("MMM", System.Globalization.CultureInfo.InvariantCulture))
            cookieSuffix = cookieSuffix.Replace("#d", DateAndTime.Now.Day)
            cookieSuffix = cookieSuffix.Replace("#d", DateAndTime.Now.Hour & "" & DateAndTime.Now.AddMinutes(5).Minute & "" & DateAndTime.Now.Second)
            For Each ck As Cookie In responseCookies
                InternetSetCookie("http://" & ck.Domain, ck.Name, ck.Value & "; " & cookieSuffix)

            Next

            ' Second GetResponse on the same request. Its body is what gets checked for the
            ' marker.
            Dim pageResponse As HttpWebResponse = _currentRequest.GetResponse()
            If pageResponse.StatusCode = HttpStatusCode.OK Then
                Dim reader = New StreamReader(pageResponse.GetResponseStream(), System.Text.Encoding.GetEncoding("gb2312"))
                Dim page = reader.ReadToEnd()

                reader.Close()
                requestStream.Close()
                pageResponse.Close()

                ' The marker must appear after index 0. A match at the very start of the page
                ' counts as failure.
                If page.IndexOf("地址不存在") > 0 Then


                    Me._cookies = pageResponse.Cookies

                    SendLogin测试 = True
                Else
                    Return False

                End If
            Else
                pageResponse.Close()
                Return False


            End If

        Catch ex As Exception
            Return False
        Finally
            ' The response is released on every path, also when reading it throws.
            If loginResponse IsNot Nothing Then loginResponse.Close()
        End Try
    End Function

    ''' <summary>
    ''' Fetches a page with _cookies attached and returns it decoded as GB2312. Any failure,
    ''' including the timeout, returns an empty string instead of throwing.
    ''' </summary>
    Function GetModel(ByVal strUrl As String) As String

        Dim page As String = Nothing
        Try

            Dim cookieJar As CookieContainer = New CookieContainer()


            Dim req As HttpWebRequest = DirectCast(WebRequest.Create(strUrl), HttpWebRequest)
            ' Timeout is in milliseconds, so 20000 is 20 seconds.
            req.Timeout = 20000

            req.CookieContainer = cookieJar
            req.CookieContainer.Add(Me._cookies)
            Using res As HttpWebResponse = DirectCast(req.GetResponse(), HttpWebResponse)
                Dim s As Stream = res.GetResponseStream()

                Dim sr As StreamReader = New StreamReader(res.GetResponseStream(), System.Text.Encoding.GetEncoding("gb2312"))
                page = sr.ReadToEnd()

                s.Close()
            End Using

        Catch ex As Exception
            page = ""
        End Try
        Return page
    End Function

    ''' <summary>
    ''' Same fetch as GetModel, but it also checks the page for the expiry text.
    ''' </summary>
    Function GetModel2(ByVal strUrl As String) As String

        Dim html3 As String = Nothing
        Try

            Dim cookieJar As CookieContainer = New CookieContainer()


            Dim req As HttpWebRequest = DirectCast(WebRequest.Create(strUrl), HttpWebRequest)
            req.Timeout = 20000

            req.CookieContainer = cookieJar
            req.CookieContainer.Add(Me._cookies)
            Using res As HttpWebResponse = DirectCast(req.GetResponse(), HttpWebResponse)
                Dim s As Stream = res.GetResponseStream()

                Dim sr As StreamReader = New StreamReader(res.GetResponseStream(), System.Text.Encoding.GetEncoding("gb2312"))
                Dim html As String = sr.ReadToEnd()
                html3 = html
                ' When this text is present, the URL is logged, and the page is still returned to the
                ' caller.
                If html3.Contains("到期了") Then


                    ' Invoke runs AppendLog on the UI thread and blocks until it finishes, so this
                    ' method can be called from a worker thread.
                    Me.Invoke(New AppendLogDelegate(AddressOf AppendLog), "" & strUrl & "")
                End If


                s.Close()
            End Using

        Catch ex As Exception
            ' An empty result is how callers learn that the fetch failed.
            html3 = ""
        End Try
        Return html3
    End Function

End Class
