''' <summary>The 博文发布 tab.</summary>
Public Class PostTests

    ''' <summary>
    ''' Each test that starts here gets an emptied, reseeded database and the default Form1. That
    ''' form can still be open from an earlier test, so the post tab is selected again rather than
    ''' assumed.
    ''' </summary>
    Private Shared Function 发布窗口() As Form1
        Db.清空()
        Dim f As Form1 = Ui.主窗口()
        f.TabControl1.SelectedTab = f.TabPage1博文发布
        Return f
    End Function

    ''' <summary>
    ''' Reads column 1 of every row of the queued-post grid as text, in grid order, so a test
    ''' compares titles directly; for example, after one saved post this returns {"夏季连衣裙推荐"}.
    ''' </summary>
    Private Shared Function 标题(ByVal f As Form1) As String()
        Return f.DataGridView1发布博文_博文列表.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub APostIsWrittenWithFetchedTagsAndQueued()
        Ui.Run(Sub()
                   Dim f As Form1 = 发布窗口()
                   ' ExecuteSql returns the new row's id for an insert, so 分类 holds the category
                   ' id that postlist.biaoqian is later expected to store.
                   Dim 分类 As Integer = DataAccess.DatabaseHelper.ExecuteSql("insert into 分类(分类名称) values('女装')")
                   ' The handler is registered before the click that opens the dialog. Ui's timer
                   ' runs it once the modal 添加博文 is open, removes it, and closes the dialog
                   ' afterwards if it is still visible.
                   Ui.对话框(GetType(添加博文)) = Sub(d)
                                                  Dim p As 添加博文 = d
                                                  ' With a single category in the table, the dialog is
                                                  ' expected to preselect it.
                                                  Assert.Equal("女装", p.ComboBox1分类.Text)
                                                  ' The three saves give the three messages checked
                                                  ' below, in order: no title, then a title but no
                                                  ' content, then a full post.
                                                  p.Button2确定保存.PerformClick()
                                                  p.TextBox1标题.Text = "夏季连衣裙推荐"
                                                  p.Button2确定保存.PerformClick()
                                                  ' Fetching tags finishes later than the click, so 等待
                                                  ' pumps messages for 1.5 s before the field is read;
                                                  ' each tag is expected to be followed by a comma,
                                                  ' including the last.
                                                  p.Button1获取标题Tag.PerformClick()
                                                  Ui.等待(1500)
                                                  Assert.Equal("连衣裙,夏季,", p.TextBox2tag.Text)
                                                  ' The whole document is set, but only the body's
                                                  ' inner markup "<p>好看的裙子</p>" is expected in
                                                  ' neirong.
                                                  p.HtmlEditor1.HTML = "<html><body><p>好看的裙子</p></body></html>"
                                                  p.Button2确定保存.PerformClick()
                                                  ' A successful save leaves the dialog open and
                                                  ' empties both fields; joining them and comparing
                                                  ' with "" checks both at once.
                                                  Assert.Equal("", p.TextBox1标题.Text & p.TextBox2tag.Text)
                                                  ' The editor is expected to empty only after a short
                                                  ' delay, hence the wait before BodyInnerText is
                                                  ' read.
                                                  Ui.等待(300)
                                                  Assert.Equal("", p.HtmlEditor1.BodyInnerText)
                                              End Sub
                   f.Button2发布博文_添加博文.PerformClick()
                   ' Ui.消息 records each message box's text in the order it was answered.
                   Assert.Equal({"请输入标题！", "请输入博文内容！", "添加成功！"}, Ui.消息.ToArray())
                   ' The join pairs the queue row with its content row through postid=infoid;
                   ' Rows(0) relies on 清空 having left this as the only post.
                   Dim 行 As DataRow = Db.行("select * from postlist join postinfo on postid=infoid").Rows(0)
                   ' biaoqian holds the category id as text, hence CStr(分类).
                   Assert.Equal({CStr(分类), "夏季连衣裙推荐", "连衣裙,夏季,", "<p>好看的裙子</p>"}, {行("biaoqian"), 行("biaoti"), 行("tag"), 行("neirong")})
                   Assert.Equal({"夏季连衣裙推荐"}, 标题(f))
                   ' Column 2 shows the category's name, not the id stored in biaoqian.
                   Assert.Equal("女装", f.DataGridView1发布博文_博文列表.Rows(0).Cells(2).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub ADoubleClickedPostIsEditedInBothTables()
        Ui.Run(Sub()
                   Dim f As Form1 = 发布窗口()
                   DataAccess.DatabaseHelper.ExecuteSql("insert into 分类(分类名称) values('女装')")
                   ' 鞋子 is the second category, so the edit dialog has to select the stored
                   ' category rather than the first one in the list.
                   Dim 鞋子 As Integer = DataAccess.DatabaseHelper.ExecuteSql("insert into 分类(分类名称) values('鞋子')")
                   ' The id returned for the postlist row is reused as infoid, which is how the
                   ' join below pairs the two tables.
                   Dim id As Integer = DataAccess.DatabaseHelper.ExecuteSql("insert into postlist(biaoqian,biaoti,tag) values('" & 鞋子 & "','旧标题','旧')")
                   DataAccess.DatabaseHelper.ExecuteSql("insert into postinfo(infoid,neirong) values(" & id & ",'旧内容')")
                   ' The first-page button reloads the grid so that row 0 holds the post inserted
                   ' above.
                   f.Button2发布博文_分页_首页.PerformClick()
                   Ui.对话框(GetType(添加博文)) = Sub(d)
                                                  Dim p As 添加博文 = d
                                                  ' The 800 ms wait lets the dialog load the stored
                                                  ' post into its fields and editor before they are
                                                  ' read.
                                                  Ui.等待(800)
                                                  Assert.Equal({"旧标题", "鞋子", "旧内容"}, {p.TextBox1标题.Text, p.ComboBox1分类.Text, p.HtmlEditor1.BodyInnerText})
                                                  p.TextBox1标题.Text = "新标题"
                                                  p.HtmlEditor1.HTML = "<body>新内容</body>"
                                                  p.Button2确定保存.PerformClick()
                                              End Sub
                   ' 触发 calls the private handler with a Nothing sender and the cell at column 1,
                   ' row 0, as a double click there would; it is expected to open 添加博文 filled with
                   ' that post.
                   Ui.触发(f, "EditQueuedPost", New DataGridViewCellEventArgs(1, 0))
                   Assert.Equal({"修改成功！"}, Ui.消息.ToArray())
                   ' One concat query checks that the single edit changed both the title in
                   ' postlist and the content in postinfo.
                   Assert.Equal("新标题|新内容", Db.值("select concat(biaoti,'|',neirong) from postlist join postinfo on postid=infoid"))
                   Assert.Equal({"新标题"}, 标题(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub QueuedPostsArePagedTickedAndMoved()
        Ui.Run(Sub()
                   Dim f As Form1 = 发布窗口()
                   ' The doubled quote inserts the name 女'装, so the move below also has to cope
                   ' with a quote in the typed name.
                   Dim 女装 As Integer = DataAccess.DatabaseHelper.ExecuteSql("insert into 分类(分类名称) values('女''装')")
                   For i As Integer = 1 To 45
                       ' All 45 posts are created with the same biaoqian, so the final query only
                       ' finds the posts that were moved.
                       DataAccess.DatabaseHelper.ExecuteSql("insert into postlist(biaoqian,biaoti) values('0','博文" & i & "')")
                   Next
                   f.Button2发布博文_分页_首页.PerformClick()
                   ' 45 posts at 20 per page give 3 pages (20, 20 and 5 rows); page 1 starts at
                   ' 博文1 and page 2 at 博文21.
                   Assert.Equal({"待发布:45篇", "第1页/共3页", "博文1"}, {f.Label5待发布.Text, f.Label5发布博文_分页_标签.Text, 标题(f)(0)})
                   ' Going back from page 1 must stay on page 1; the page is kept in the shared
                   ' AppSettings.AppHelpers.CurrentPage.
                   f.Button2发布博文_分页_上一页.PerformClick()
                   Assert.Equal(1, AppSettings.AppHelpers.CurrentPage)
                   f.Button2发布博文_博文分页_下一页.PerformClick()
                   Assert.Equal({"第2页/共3页", "博文21"}, {f.Label5发布博文_分页_标签.Text, 标题(f)(0)})
                   ' Going forward from the last page must stay on page 3, which holds 45 − 40 = 5
                   ' rows.
                   f.Button2发布博文_博文分页_尾页.PerformClick()
                   f.Button2发布博文_博文分页_下一页.PerformClick()
                   Assert.Equal({"第3页/共3页", "5"}, {f.Label5发布博文_分页_标签.Text, CStr(标题(f).Length)})
                   Dim 网格 As DataGridView = f.DataGridView1发布博文_博文列表
                   网格.ClearSelection()
                   网格.Rows(0).Cells(1).Selected = True
                   网格.Rows(2).Cells(1).Selected = True
                   ' Only rows 0 and 2 of page 3 have a selected cell, so exactly 博文41 and 博文43
                   ' are ticked.
                   f.勾选选中博文ToolStripMenuItem.PerformClick()
                   ' The queued text is typed into the InputBox that the move opens. A category
                   ' that does not exist is reported and nothing is moved.
                   Ui.输入.Enqueue("没有的分类")
                   f.文章转移ToolStripMenuItem.PerformClick()
                   Assert.Equal({"分类[没有的分类]不存在"}, Ui.消息.ToArray())
                   Ui.输入.Enqueue("女'装")
                   f.文章转移ToolStripMenuItem.PerformClick()
                   ' Ordering by postid fixes the order of the group_concat result.
                   Assert.Equal("博文41,博文43", Db.值("select group_concat(biaoti order by postid) from postlist where biaoqian='" & 女装 & "'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub FailedSavesOfAPostAnAccountAndTheWordListAreReported()
        Ui.Run(Sub()
                   Dim f As Form1 = 发布窗口()
                   ' 清空 leaves no category, and the post is expected to fail to save even with a
                   ' title and content.
                   Ui.对话框(GetType(添加博文)) = Sub(d)
                                                  Dim p As 添加博文 = d
                                                  p.TextBox1标题.Text = "没有分类的博文"
                                                  p.HtmlEditor1.HTML = "<body>内容</body>"
                                                  p.Button2确定保存.PerformClick()
                                              End Sub
                   f.Button2发布博文_添加博文.PerformClick()
                   Ui.对话框(GetType(添加帐号)) = Sub(d)
                                                  Dim a As 添加帐号 = d
                                                  a.TextBox1帐号名称.Text = "blogger01"
                                                  a.TextBox1帐号密码.Text = "secret01"
                                                  a.Button1确定添加.PerformClick()
                                              End Sub
                   ' The manual-account button is on the registration tab, so that tab is selected
                   ' first.
                   f.TabControl1.SelectedTab = f.TabPage2帐号注册
                   f.Button2帐号注册_手工添加帐号.PerformClick()
                   ' The 管理伪原创 dialog is saved at once without changes.
                   Ui.对话框(GetType(管理伪原创)) = Sub(d) CType(d, 管理伪原创).Button1保存退出.PerformClick()
                   ' A Label has no PerformClick, so 单击 raises its OnClick directly.
                   Ui.单击(f.Label5发布博文_管理智能伪原创)
                   ' Each of the three saves is expected to report one failure. Only the third
                   ' message, from the word list, is checked for the number.
                   Assert.Equal(3, Ui.消息.Count)
                   Assert.Contains("121454", Ui.消息(2))
                   ' The two counts are joined, so "00" means that neither the post nor the
                   ' account was stored.
                   Assert.Equal("00", Db.值("select count(*) from postlist") & Db.值("select count(*) from 帐号信息表"))
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsUncheckWhenTheirTextIsMissingAndShutdownIsConfirmed()
        Ui.Run(Sub()
                   Dim f As Form1 = 发布窗口()
                   ' The header is empty, the footer is filled and the keyword grid is unbound.
                   ' This gives the three boxes a missing, a present and a missing precondition.
                   f.TextBox1程序设置_自定义博文头部.Text = ""
                   f.TextBox4程序设置_自定义尾部.Text = "尾部"
                   f.DataGridView1程序设置_关键字.DataSource = Nothing
                   ' Each box is cleared and then clicked. The click is expected to check it, and
                   ' the handler then unchecks it again where its setting is missing.
                   For Each c As CheckBox In {f.CheckBox1发布博文_在文章头添加信息, f.CheckBox1发布博文_在文章尾添加信息, f.CheckBox1发布博文_随机插入关键字}
                       c.Checked = False
                       Ui.单击(c)
                   Next
                   Assert.Equal({False, True, False}, {f.CheckBox1发布博文_在文章头添加信息.Checked, f.CheckBox1发布博文_在文章尾添加信息.Checked, f.CheckBox1发布博文_随机插入关键字.Checked})
                   ' The footer box, whose text exists, adds no message, so only two are expected.
                   Assert.Equal({"请先在程序设置中填写自定义博文头部", "请先在程序设置中添加关键字"}, Ui.消息.ToArray())
                   ' 回答 supplies the answer to the shutdown confirmation; No must leave both the
                   ' box and the timer off.
                   Ui.回答.Enqueue(DialogResult.No)
                   Ui.单击(f.CheckBox1完毕关闭电脑)
                   Assert.False(f.CheckBox1完毕关闭电脑.Checked Or f.Timer1定时关机.Enabled)
                   Ui.回答.Enqueue(DialogResult.Yes)
                   Ui.单击(f.CheckBox1完毕关闭电脑)
                   Assert.True(f.CheckBox1完毕关闭电脑.Checked And f.Timer1定时关机.Enabled)
                   ' Clicking the checked box again must stop the shutdown timer.
                   Ui.单击(f.CheckBox1完毕关闭电脑)
                   Assert.False(f.Timer1定时关机.Enabled)
               End Sub)
    End Sub
End Class
