Imports System.Web
Imports System.Text
Imports System.Xml
Imports AppSettings
Imports DataAccess

''' <summary>
''' 博文id and 是否修改 are public so the opening code can set them before the form loads. When 是否修改 is
''' True and 博文id is above zero, the form edits that post; otherwise it adds a new one.
''' </summary>
Public Class 添加博文
    '添加博文 默认 保存时的博文id
    Public 博文id As Integer = 0
    '添加博文 是否是修改状态
    Public 是否修改 As Boolean = False

    Private Sub 添加博文_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The categories must be loaded before Timer1_Tick runs, because that handler picks the
        ' saved category by scanning these combo items.
        AppHelpers.LoadCategories(ComboBox1分类, 0)

        If 是否修改 And 博文id > 0 Then
            ' Loading an existing post is deferred to a 500 ms one-shot timer, so it runs after
            ' Load has returned rather than inside it.
            Timer1.Interval = 500
            Timer1.Enabled = True
        End If
    End Sub

    '保存博文    
    Private Sub Button2确定保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2确定保存.Click
        ' Every failure, including database errors and a missing category selection, is caught
        ' here and shown in a message.
        Try

            If TextBox1标题.Text.Trim() = "" Then
                MsgBox("请输入标题！")
                TextBox1标题.Focus()
                Exit Sub
            End If

            If 是否修改 = False Then '添加博文
                ' Only add mode requires a body. In edit mode this check is skipped, so a post can
                ' be updated with an empty body.
                If HtmlEditor1.BodyInnerText = "" Then
                    MsgBox("请输入博文内容！")
                    HtmlEditor1.Focus()
                    Exit Sub
                End If
                ' Single quotes in the text fields are doubled so they stay inside the SQL
                ' literals. If no category is selected, the cast yields Nothing and the
                ' ZhuanhuanLeimuID call throws, which the outer Catch reports.
                Dim AddArclistSql As String = ("insert into postlist(biaoqian,biaoti,tag,diaoyongguanjianzi) values('" & CType(ComboBox1分类.SelectedItem, AppHelpers.CategoryItem).ZhuanhuanLeimuID() & "','" & TextBox1标题.Text.Trim().Replace("'", "''") & "','" & TextBox2tag.Text.Trim().Replace("'", "''") & "','" & TextBox1调用关键字.Text.Trim().Replace("'", "''") & "')")
                '添加博文
                Dim infoid As Integer = DatabaseHelper.ExecuteSql(AddArclistSql)
                ' The body goes into postinfo under the id returned by ExecuteSql, which links it
                ' to the new postlist row. MySqlConnector binds parameters by name, so each
                ' AddWithValue call names its placeholder.
                Using conn As New MySqlConnector.MySqlConnection '新建连接
                    conn.ConnectionString = DatabaseHelper.ConnectionString() '连接字符串
                    conn.Open() '打开连接
                    Dim cmd As New MySqlConnector.MySqlCommand("insert into postinfo(infoid,neirong) values(@infoid,@neirong)", conn)
                    cmd.Parameters.AddWithValue("@infoid", infoid) '博文id
                    ' Only the markup between <body> and </body> of the editor's document is stored,
                    ' not the whole page.
                    cmd.Parameters.AddWithValue("@neirong", AppHelpers.Return_InnerContent(HtmlEditor1.HTML, "<body>", "</body>", 2)) '内容
                    cmd.ExecuteNonQuery() '执行
                    conn.Close() '关闭连接
                End Using
                MsgBox("添加成功！")
                Try
                    ' After an add, the title and tag are cleared but the category and keyword are
                    ' kept for the next post. The editor is emptied 100 ms later by Timer2清空内容.
                    TextBox1标题.Text = ""
                    TextBox2tag.Text = ""
                    Timer2清空内容.Interval = 100
                    Timer2清空内容.Enabled = True
                Catch ex As Exception
                End Try

            Else '修改博文
                ' The same 博文id is matched against postid in postlist and infoid in postinfo, so
                ' both tables must share that id.
                Dim UpdateArclistSql As String = ("update postlist set biaoqian='" & CType(ComboBox1分类.SelectedItem, AppHelpers.CategoryItem).ZhuanhuanLeimuID() & "',biaoti='" & TextBox1标题.Text.Trim().Replace("'", "''") & "',tag='" & TextBox2tag.Text.Trim().Replace("'", "''") & "',diaoyongguanjianzi='" & TextBox1调用关键字.Text.Trim().Replace("'", "''") & "' where postid=" & 博文id)
                DatabaseHelper.ExecuteSql(UpdateArclistSql) '执行sql语句
                Using conn As New MySqlConnector.MySqlConnection '新建连接
                    conn.ConnectionString = DatabaseHelper.ConnectionString() '连接字符串
                    conn.Open() '打开连接
                    Dim cmd As New MySqlConnector.MySqlCommand("update postinfo set neirong=@neirong where infoid=" & 博文id, conn)
                    cmd.Parameters.AddWithValue("@neirong", AppHelpers.Return_InnerContent(HtmlEditor1.HTML, "<body>", "</body>", 2)) '内容
                    cmd.ExecuteNonQuery() '执行
                    conn.Close() '关闭连接
                End Using
                MsgBox("修改成功！")

                ' Only edit mode closes the form. Add mode stays open for the next post.
                Close()
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '关闭窗口
    Private Sub Button3关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3关闭窗口.Click
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub

    '自动获取标题tag
    Private Sub Button1获取标题Tag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1获取标题Tag.Click
        Try
            If TextBox1标题.Text.Trim() = "" Then
                MsgBox("请输入标题！")
                TextBox1标题.Focus()
                Exit Sub
            End If
            PictureBox1.Visible = True
            ' The lookup runs on a 100 ms one-shot timer, so this click handler returns before the
            ' network request starts.
            Timertag.Interval = 100
            Timertag.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    '把单引号全部替换掉
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim str As String = HtmlEditor1.Text.ToLower()
            HtmlEditor1.Text = AppHelpers.TrimText(str).Replace("'", "")
        Catch ex As Exception

        End Try
    End Sub

    '修改博文
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The timer is disabled first so the load runs only once.
            Timer1.Enabled = False
            If 博文id > 0 Then
                Dim dt As DataTable = DatabaseHelper.SelectData("select * from postlist where postid=" & 博文id)
                If dt.Rows.Count > 0 Then
                    TextBox1标题.Text = dt.Rows(0)("biaoti").ToString()
                    TextBox2tag.Text = dt.Rows(0)("tag").ToString()
                    TextBox1调用关键字.Text = dt.Rows(0)("diaoyongguanjianzi").ToString()
                    ' The first item whose ZhuanhuanLeimuID string equals the stored biaoqian is
                    ' selected. With no match, the selection LoadCategories made stays.
                    For i As Integer = 0 To ComboBox1分类.Items.Count - 1
                        If CType(ComboBox1分类.Items(i), AppHelpers.CategoryItem).ZhuanhuanLeimuID() = dt.Rows(0)("biaoqian").ToString() Then
                            ComboBox1分类.SelectedIndex = i
                            Exit For
                        End If
                    Next

                    Dim dt1 As DataTable
                    dt1 = DatabaseHelper.SelectData("select * from postinfo where infoid=" & 博文id)
                    If dt1.Rows.Count > 0 Then
                        HtmlEditor1.HTML = dt1.Rows(0)("neirong").ToString()
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '根据标题从关键字服务获取tag
    Private Sub Timertag_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timertag.Tick
        Try
            ' This is a one-shot timer, so it is turned off before the request.
            Timertag.Enabled = False
            ' The title is encoded as GB2312 bytes, and ToUpper upper-cases the hex escapes and
            ' any ASCII letters. For example, "abc tv" becomes "ABC+TV".
            Dim str As String = System.Web.HttpUtility.UrlEncode(TextBox1标题.Text.Trim(), System.Text.Encoding.GetEncoding("GB2312")).ToUpper
            Dim url As String = "http://keyword.discuz.com/related_kw.html?ics=utf-8&ocs=gb2312&title=" & str & "&content=2222"
            Dim doc As XmlDocument
            doc = New XmlDocument
            Dim settings As New XmlReaderSettings()
            ' Ignoring the DTD lets a response that carries a doctype load without an exception.
            settings.DtdProcessing = DtdProcessing.Ignore
            Using reader As XmlReader = XmlReader.Create(url, settings)
                doc.Load(reader)
            End Using
            Dim myNodelist As XmlNodeList
            myNodelist = doc.GetElementsByTagName("kw")
            Dim taglist As String = ""
            If myNodelist.Count > 0 Then
                ' Each kw element's text is appended with a trailing comma, so "a" and "b" give
                ' "a,b,". With no kw elements the tag box is set to an empty string.
                For j As Integer = 0 To myNodelist.Count - 1
                    Dim elm As XmlElement = CType(doc.GetElementsByTagName("kw").Item(j), XmlElement)
                    taglist = taglist + elm.InnerText + ","
                Next
            End If
            TextBox2tag.Text = taglist
            PictureBox1.Visible = False
        Catch ex As Exception
            ' A failed lookup hides the busy picture too.
            PictureBox1.Visible = False
        End Try
    End Sub

    Private Sub Timer2清空内容_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2清空内容.Tick
        Try
            ' The timer is disabled first so the editor is cleared only once per save.
            Timer2清空内容.Enabled = False
            HtmlEditor1.HTML = ""
        Catch ex As Exception

        End Try
    End Sub

End Class
