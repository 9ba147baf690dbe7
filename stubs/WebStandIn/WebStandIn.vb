Imports System.Net
Imports System.Net.Sockets
Imports System.Web

''' <summary>
''' Stand-in for the outside web hosts the program calls (keyword.discuz.com, the search engine's
''' suggestions, Taobao's search and pictures, Sina's login and pages). The program reaches it as
''' its http proxy; it listens on 127.0.0.1 only and computes each answer from the request and the
''' files of its data folder: words.txt, products.txt, users.txt and pages/host/path.
''' </summary>
Module WebStandIn
    Private ReadOnly GB As Encoding = Encoding.GetEncoding("gb2312")
    Private 数据 As String

    Sub Main(ByVal args As String())
        数据 = args(1)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() 处理(client))
        Loop
    End Sub

    Private Sub 处理(ByVal client As TcpClient)
        Using stream As NetworkStream = client.GetStream()
            Try
                Dim 请求行 As String = 读行(stream)
                Dim 头 As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Do
                    Dim 行 As String = 读行(stream)
                    If 行 = "" Then Exit Do
                    Dim i As Integer = 行.IndexOf(":"c)
                    头(行.Substring(0, i).Trim) = 行.Substring(i + 1).Trim
                Loop
                Dim 正文(If(头.ContainsKey("Content-Length"), CInt(头("Content-Length")), 0) - 1) As Byte
                Dim 已读 As Integer = 0
                While 已读 < 正文.Length
                    已读 += stream.Read(正文, 已读, 正文.Length - 已读)
                End While
                Dim 部分 As String() = 请求行.Split(" "c)
                Dim 地址 As New Uri(If(部分(1).StartsWith("http"), 部分(1), "http://" & 头("Host") & 部分(1)))
                Console.WriteLine(部分(0) & " " & 地址.AbsoluteUri)
                Dim 类型 As String = "text/html; charset=gb2312"
                Dim 回答 As Byte() = 回答请求(地址, GB.GetString(正文), 类型)
                Dim 状态 As String = If(回答 Is Nothing, "404 Not Found", "200 OK")
                If 回答 Is Nothing Then 回答 = GB.GetBytes("<html><body>404</body></html>")
                Dim 响应头 As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & 状态 & vbCrLf & "Content-Type: " & 类型 & vbCrLf & "Content-Length: " & 回答.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(响应头, 0, 响应头.Length)
                stream.Write(回答, 0, 回答.Length)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        End Using
        client.Close()
    End Sub

    Private Function 读行(ByVal stream As Stream) As String
        Dim 字节 As New List(Of Byte)
        Do
            Dim b As Integer = stream.ReadByte()
            If b < 0 OrElse b = 10 Then Exit Do
            If b <> 13 Then 字节.Add(CByte(b))
        Loop
        Return Encoding.ASCII.GetString(字节.ToArray())
    End Function

    Private Function 参数(ByVal 地址 As Uri, ByVal 名称 As String) As String
        Return If(HttpUtility.ParseQueryString(地址.Query, GB)(名称), "")
    End Function

    Private Function 词表() As String()
        Return File.ReadAllLines(Path.Combine(数据, "words.txt")).Where(Function(w) w.Trim <> "").ToArray()
    End Function

    ''' <summary>The answer's bytes for one request, or Nothing when nothing is there.</summary>
    Private Function 回答请求(ByVal 地址 As Uri, ByVal 正文 As String, ByRef 类型 As String) As Byte()
        Select Case 地址.Host & 地址.AbsolutePath
            Case "keyword.discuz.com/related_kw.html"
                ' The words of the list that stand in the title.
                Dim 标题 As String = 参数(地址, "title")
                类型 = "text/xml; charset=gb2312"
                Return GB.GetBytes("<?xml version=""1.0"" encoding=""gb2312""?><total_response><keyword><result>" &
                    String.Concat(词表().Where(Function(w) 标题.ToUpper.Contains(w.ToUpper)).Select(Function(w) "<item><kw><![CDATA[" & w & "]]></kw></item>")) &
                    "</result></keyword></total_response>")
            Case "suggestion.baidu.com/su"
                ' The words of the list that contain the seed word.
                Dim 种子 As String = 参数(地址, "wd")
                Return GB.GetBytes("window.baidu.sug({q:""" & 种子 & """,p:false,s:[" &
                    String.Join(",", 词表().Where(Function(w) w.Contains(种子)).Select(Function(w) """" & w & """")) & "]});")
            Case "s.taobao.com/search"
                ' The products of products.txt (名称|单价|购买地址|图片) whose name holds the search word.
                Dim 搜索词 As String = 参数(地址, "q")
                Return GB.GetBytes("<html><body>" & String.Concat(
                    File.ReadAllLines(Path.Combine(数据, "products.txt")).Select(Function(l) l.Split("|"c)).Where(Function(p) p.Length = 4 AndAlso 搜索词 <> "" AndAlso p(0).Contains(搜索词)).
                    Select(Function(p) "<div class=""item""><a href=""" & p(2) & """>" & HttpUtility.HtmlEncode(p(0)) & "</a><em>" & p(1) & "</em><img src=""http://img.taobao.com/pic/" & p(3) & """></div>")) & "</body></html>")
            Case "login.sina.com.cn/sso/login.php"
                ' The marker page only for a user and password listed in users.txt (user|password).
                Dim 表单 = HttpUtility.ParseQueryString(正文, GB)
                Dim 已知 As Boolean = File.ReadAllLines(Path.Combine(数据, "users.txt")).Contains(表单("username") & "|" & 表单("password"))
                Return GB.GetBytes(If(已知, "<html><body>登录成功，原地址不存在，请返回首页</body></html>", "<html><body>用户名或密码错误</body></html>"))
        End Select
        If 地址.Host = "img.taobao.com" Then
            ' Every picture is a blank placeholder.
            类型 = "image/png"
            Using 图 As New Drawing.Bitmap(80, 80), 输出 As New MemoryStream
                图.Save(输出, Drawing.Imaging.ImageFormat.Png)
                Return 输出.ToArray()
            End Using
        End If
        Dim 文件 As String = Path.Combine(数据, "pages", 地址.Host & 地址.AbsolutePath.Replace("/", Path.DirectorySeparatorChar))
        If Directory.Exists(文件) Then 文件 = Path.Combine(文件, "index.html")
        Return If(File.Exists(文件), GB.GetBytes(File.ReadAllText(文件)), Nothing)
    End Function
End Module
