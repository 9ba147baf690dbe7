''' <summary>The main window opens filled from the database; the data layer's rules.</summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithItsTreesPostsAndAccountsWhileTheHiddenStringsFail()
        Ui.Run(Sub()
                   ' One category, an account in it, a post and a keyword are stored before the
                   ' window opens, so its grids and trees have something to load.
                   Db.清空()
                   Dim 女装 As Integer = DataAccess.DatabaseHelper.ExecuteSql("insert into 分类(分类名称) values('女装')")
                   DataAccess.DatabaseHelper.ExecuteSql("insert into 帐号信息表(帐号名称,分类id) values('blogger01'," & 女装 & ")")
                   DataAccess.DatabaseHelper.ExecuteSql("insert into postlist(biaoqian,biaoti) values('" & 女装 & "','夏季连衣裙推荐')")
                   DataAccess.DatabaseHelper.ExecuteSql("insert into 关键字(名称) values('连衣裙')")
                   ' The log is deleted so that the later check only sees what this start writes.
                   File.Delete(Path.Combine(Application.StartupPath, "error.log"))
                   ' A new start begins on the first page of the queue.
                   AppSettings.AppHelpers.CurrentPage = 1
                   淘宝客新浪博客群建器.My.MyProject.Forms.Form1 = Nothing
                   ' With the default instance set to Nothing just above, 主窗口 builds a new Form1
                   ' that loads from the seeded data.
                   Dim f As Form1 = Ui.主窗口()
                   ' Starting must not show any message box.
                   Assert.Empty(Ui.消息)
                   Assert.Equal({"程序设置", "帐号注册", "博文发布", "历史记录"}, f.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
                   ' The category is expected as the first child of each tree's root node.
                   Assert.Equal("女装", f.TreeView1发布博文_帐号分组.Nodes(0).Nodes(0).Text)
                   Assert.Equal("女装", f.TreeView1历史记录_分组.Nodes(0).Nodes(0).Text)
                   f.TabControl1.SelectedTab = f.TabPage1博文发布
                   Assert.Equal("夏季连衣裙推荐", f.DataGridView1发布博文_博文列表.Rows(0).Cells(1).Value)
                   Assert.Equal("blogger01", f.DataGridView2帐号.Rows(0).Cells("帐号名称").Value)
                   ' The failing strings are only written to error.log; no message box is shown,
                   ' as checked above.
                   Assert.Contains("hidden string 120882", File.ReadAllText(Path.Combine(Application.StartupPath, "error.log")))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExecuteSqlReturnsTheNewIdAndABadStatementIsReportedAsFalse()
        Ui.Run(Sub()
                   Db.清空()
                   Dim id As Integer = DataAccess.DatabaseHelper.ExecuteSql("insert into 关键字(名称) values('a')")
                   Assert.Equal("a", Db.值("select 名称 from 关键字 where 关键字id=" & id))
                   Assert.True(DataAccess.DatabaseHelper.执行("update 关键字 set 名称='b'"))
                   ' 执行 returns False for a failing statement and writes it to error.log, while
                   ' GetDataTable lets the MySqlException through.
                   Assert.False(DataAccess.DatabaseHelper.执行("update 没有的表 set x=1"))
                   Assert.Contains("没有的表", File.ReadAllText(Path.Combine(Application.StartupPath, "error.log")))
                   Assert.Throws(Of MySqlConnector.MySqlException)(Function() DataAccess.DatabaseHelper.GetDataTable("select * from 没有的表"))
               End Sub)
    End Sub
End Class
