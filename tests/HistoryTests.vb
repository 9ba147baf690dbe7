''' <summary>The 历史记录 tab over DW_历史记录 joined to DW_博主.</summary>
Public Class HistoryTests

    ''' <summary>45 records in group A, then 5 in group B; the history tree refilled.</summary>
    Private Shared Function 历史窗口(ByRef A As Integer, ByRef B As Integer) As Form1
        ' Each DW_博主 row is linked by 融合id to one history row. Records 1–45 go to A and 46–50 to
        ' B, and the tree is refilled so both groups appear.
        Db.清空()
        A = DataAccess.DatabaseHelper.ExecuteSql("insert into 分类(分类名称) values('女装')")
        B = DataAccess.DatabaseHelper.ExecuteSql("insert into 分类(分类名称) values('鞋子')")
        For i As Integer = 1 To 50
            Dim 博主 As Integer = DataAccess.DatabaseHelper.ExecuteSql("insert into DW_博主(标题,tag) values('标题" & i & "','tag" & i & "')")
            DataAccess.DatabaseHelper.ExecuteSql("insert into DW_历史记录(融合id,分类id,blogurl,uname,sortname) values(" & 博主 & "," & If(i <= 45, A, B) & ",'http://blog.sina.com.cn/s/blog_" & i & ".html','u" & i & "','s')")
        Next
        Dim f As Form1 = Ui.主窗口()
        f.TabControl1.SelectedTab = f.TabPage1历史记录
        BlogPublisher.BlogHelper.FillTree(f.TreeView1历史记录_分组)
        Return f
    End Function

    Private Shared Sub 双击分组(ByVal f As Form1, ByVal 节点 As TreeNode)
        f.TreeView1历史记录_分组.SelectedNode = 节点
        ' Raises the handler directly with a two-click left-button event, as a double-click on the
        ' selected node would.
        Ui.触发(f, "SelectHistoryGroup", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
    End Sub

    Private Shared Function 首标题(ByVal f As Form1) As String
        ' Gives "row count:first title", e.g. "20:标题50".
        Return f.DataGridView1历史记录_博文列表.Rows.Count & ":" & CStr(f.DataGridView1历史记录_博文列表.Rows(0).Cells("标题").Value)
    End Function

    <Fact>
    Public Sub ADoubleClickedGroupShowsItsFirstPage()
        Ui.Run(Sub()
                   Dim A, B As Integer
                   Dim f As Form1 = 历史窗口(A, B)
                   双击分组(f, f.TreeView1历史记录_分组.Nodes(0).Nodes(1))
                   ' Group B's newest record, 标题50, comes first. "共5条/20条" shows the total and the
                   ' page size of 20, so there is one page.
                   Assert.Equal({"5:标题50", "共5条/20条", "第1页/共1页"}, {首标题(f), f.Label5历史记录_分页_统计.Text, f.Label5历史记录_分页_分页统计.Text})
                   双击分组(f, f.TreeView1历史记录_分组.Nodes(0))
                   ' The root covers all 50 records: 50 divided by 20, rounded up, is 3 pages.
                   Assert.Equal({"20:标题50", "共50条/20条", "第1页/共3页"}, {首标题(f), f.Label5历史记录_分页_统计.Text, f.Label5历史记录_分页_分页统计.Text})
                   双击分组(f, f.TreeView1历史记录_分组.Nodes.Add("没有分组"))
                   ' A node outside the root's children is not taken as a group, so only the
                   ' warning is recorded.
                   Assert.Equal({"请先选中分组"}, Ui.消息.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub PagingButtonsMoveThroughTheGroupsPagesWithinBounds()
        Ui.Run(Sub()
                   Dim A, B As Integer
                   Dim f As Form1 = 历史窗口(A, B)
                   双击分组(f, f.TreeView1历史记录_分组.Nodes(0).Nodes(0))
                   f.Button2历史记录_分页_首页.PerformClick()
                   f.Button2历史记录_分页_上一页.PerformClick()
                   ' 上一页 on page 1 stays on page 1, which shows 标题45 down to 标题26.
                   Assert.Equal({"20:标题45", "第1页/共3页"}, {首标题(f), f.Label5历史记录_分页_分页统计.Text})
                   f.Button2历史记录_分页_下一页.PerformClick()
                   Assert.Equal({"20:标题25", "第2页/共3页"}, {首标题(f), f.Label5历史记录_分页_分页统计.Text})
                   f.Button2历史记录_分页_最后一页.PerformClick()
                   f.Button2历史记录_分页_下一页.PerformClick()
                   ' Page 3 of group A holds 45 − 40 = 5 rows, starting at 标题5. 下一页 on the last
                   ' page stays there.
                   Assert.Equal({"5:标题5", "第3页/共3页"}, {首标题(f), f.Label5历史记录_分页_分页统计.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub ARowOpensInTheProgramTheExternalBrowserAndBaidu()
        Ui.Run(Sub()
                   Dim A, B As Integer
                   Dim f As Form1 = 历史窗口(A, B)
                   双击分组(f, f.TreeView1历史记录_分组.Nodes(0).Nodes(1))
                   Dim 地址 As New List(Of String)
                   Ui.对话框(GetType(浏览器)) = Sub(d) 地址.Add(CType(d, 浏览器).TextBox1.Text)
                   Ui.触发(f, "OpenSelectedPost", New DataGridViewCellEventArgs(0, 0))
                   Ui.对话框(GetType(浏览器)) = Sub(d) 地址.Add(CType(d, 浏览器).TextBox1.Text)
                   f.在程序打开ToolStripMenuItem.PerformClick()
                   ' Both the cell double-click and the menu open 浏览器 with the row's blogurl in
                   ' TextBox1.
                   Assert.Equal({"http://blog.sina.com.cn/s/blog_50.html", "http://blog.sina.com.cn/s/blog_50.html"}, 地址.ToArray())
                   File.Delete(Environment.GetEnvironmentVariable("BROWSER_LOG"))
                   f.在IEToolStripMenuItem.PerformClick()
                   Ui.等待(500)
                   f.查看百度收录ToolStripMenuItem1.PerformClick()
                   Ui.等待(500)
                   f.网址查看百度收录ToolStripMenuItem.PerformClick()
                   Assert.Equal({"http://blog.sina.com.cn/s/blog_50.html", "http://www.baidu.com/s?ie=gb2312&oe=gb2312&tn=baiduhome_pg&wd=%b1%ea%cc%e250", "http://www.baidu.com/s?ie=gb2312&oe=gb2312&wd=blog.sina.com.cn%2Fs%2Fblog_50.html"}, Ui.浏览器地址())
                   ' With column 4 emptied, opening in the program reports "网址不存在" and the IE item
                   ' reports "无数据".
                   f.DataGridView1历史记录_博文列表.Rows(0).Cells(4).Value = ""
                   Ui.触发(f, "OpenSelectedPost", New DataGridViewCellEventArgs(0, 0))
                   f.在IEToolStripMenuItem.PerformClick()
                   Assert.Equal({"网址不存在", "无数据"}, Ui.消息.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletingTheCurrentRecordAndThePage()
        Ui.Run(Sub()
                   Dim A, B As Integer
                   Dim f As Form1 = 历史窗口(A, B)
                   双击分组(f, f.TreeView1历史记录_分组.Nodes(0).Nodes(0))
                   f.DataGridView1历史记录_博文列表.CurrentCell = f.DataGridView1历史记录_博文列表.Rows(0).Cells(3)
                   ' Deletes the current row's record (标题45). The page refills to 20 rows starting
                   ' at 标题44.
                   f.删除选中ToolStripMenuItem.PerformClick()
                   Assert.Equal("20:标题44", 首标题(f))
                   Assert.Equal("0", Db.值("select count(*) from DW_历史记录 where blogurl like '%blog_45.html'"))
                   ' A record of the other group whose title stands on this page too stays.
                   Dim 同名 As Integer = DataAccess.DatabaseHelper.ExecuteSql("insert into DW_博主(标题) values('标题40')")
                   DataAccess.DatabaseHelper.ExecuteSql("insert into DW_历史记录(融合id,分类id) values(" & 同名 & "," & B & ")")
                   f.删除本页ToolStripMenuItem.PerformClick()
                   ' 删除本页 removes group A's 20 shown records (标题44–25): 49 − 20 = 29, plus the new
                   ' B record, leaves 30. The title alone does not select what is deleted.
                   Assert.Equal({"30", "20:标题24"}, {Db.值("select count(*) from DW_历史记录"), 首标题(f)})
                   ' TotalPostCount agrees with the 30 history rows left.
                   Assert.Equal(30, AppSettings.AppHelpers.TotalPostCount)
               End Sub)
    End Sub
End Class
