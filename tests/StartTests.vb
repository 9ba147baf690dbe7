''' <summary>Issue 2: the main window opens filled from the database; the data layer's rules.</summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithItsFourTabsFilledFromTheDatabase()
        Ui.Run(Sub()
                   Db.清空()
                   DataAccess.DatabaseHelper.ExecuteSql("insert into 分类(分类名称) values('女装')")
                   DataAccess.DatabaseHelper.ExecuteSql("insert into 关键字(名称) values('连衣裙')")
                   DataAccess.DatabaseHelper.ExecuteSql("insert into 连接的关键字(名称,连接地址) values('淘宝','http://www.taobao.com/')")
                   DataAccess.DatabaseHelper.ExecuteSql("insert into 产品列表(名称,单价,购买地址) values('长裙','99','http://item.taobao.com/1')")
                   淘宝客新浪博客群建器.My.MyProject.Forms.Form1 = Nothing
                   Dim f As Form1 = Ui.主窗口()
                   Assert.Equal({"程序设置", "帐号注册", "博文发布", "历史记录"}, f.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
                   Assert.Equal("统计代码一", f.TextBox1程序设置_统计代码.Text)
                   Assert.Equal("头部一", f.TextBox1程序设置_自定义博文头部.Text)
                   Assert.Equal("尾部一", f.TextBox4程序设置_自定义尾部.Text)
                   Assert.Equal("连衣裙", f.DataGridView1程序设置_关键字.Rows(0).Cells(2).Value)
                   Assert.Equal("http://www.taobao.com/", f.DataGridView1程序配置_连接关键字.Rows(0).Cells(3).Value)
                   Assert.Equal("长裙", f.DataGridView1程序设置_产品管理.Rows(0).Cells("Column1程序设置_产品管理_名称").Value)
                   Assert.Equal("女装", f.TreeView1发布博文_帐号分组.Nodes(0).Nodes(0).Text)
                   Assert.Equal("女装", f.TreeView1历史记录_分组.Nodes(0).Nodes(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExecuteSqlReturnsTheNewIdAndABadStatementIsReportedAsFalse()
        Ui.Run(Sub()
                   Db.清空()
                   Dim id As Integer = DataAccess.DatabaseHelper.ExecuteSql("insert into 关键字(名称) values('a')")
                   Assert.Equal("a", Db.值("select 名称 from 关键字 where 关键字id=" & id))
                   Assert.True(DataAccess.DatabaseHelper.执行("update 关键字 set 名称='b'"))
                   Assert.False(DataAccess.DatabaseHelper.执行("update 没有的表 set x=1"))
                   Assert.Contains("没有的表", File.ReadAllText(Path.Combine(Application.StartupPath, "error.log")))
                   Assert.Throws(Of MySqlConnector.MySqlException)(Function() DataAccess.DatabaseHelper.GetDataTable("select * from 没有的表"))
               End Sub)
    End Sub
End Class
