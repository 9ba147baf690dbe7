''' <summary>The 帐号注册 tab, the group tree and account grid, 分类管理, 添加帐号, 帐号管理.</summary>
Public Class AccountTests

    ''' <summary>
    ''' The tests use ExecuteSql's return value as the new 分类id. 所属id defaults to 0, the level that
    ''' the group tree's root node (Tag "0") stands for.
    ''' </summary>
    Private Shared Function 新分组(ByVal 名称 As String, Optional ByVal 所属id As Integer = 0) As Integer
        Return DataAccess.DatabaseHelper.ExecuteSql("insert into 分类(分类名称,所属id) values('" & 名称 & "'," & 所属id & ")")
    End Function

    ''' <summary>
    ''' Every account gets the password 'pw'. The returned value is the new 帐号id, as 新分组 returns the
    ''' new 分类id.
    ''' </summary>
    Private Shared Function 新帐号(ByVal 名称 As String, ByVal 分类id As Integer) As Integer
        Return DataAccess.DatabaseHelper.ExecuteSql("insert into 帐号信息表(帐号名称,帐号密码,分类id) values('" & 名称 & "','pw'," & 分类id & ")")
    End Function

    ''' <summary>
    ''' Reads the 帐号名称 cell of each grid row in display order, so assertions check both which
    ''' accounts are listed and in what order.
    ''' </summary>
    Private Shared Function 帐号名称(ByVal f As Form1) As String()
        Return f.DataGridView2帐号.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("帐号名称").Value)).ToArray()
    End Function

    ''' <summary>
    ''' Deleting the browser log first means 浏览器地址 holds only what this click opened. The assertion
    ''' expects exactly one address.
    ''' </summary>
    <Fact>
    Public Sub RegistrationOpensTheSinaAddressInTheExternalBrowser()
        Ui.Run(Sub()
                   File.Delete(Environment.GetEnvironmentVariable("BROWSER_LOG"))
                   Dim f As Form1 = Ui.主窗口()
                   f.TabControl1.SelectedTab = f.TabPage2帐号注册
                   f.Button2帐号注册_开始注册.PerformClick()
                   Assert.Equal({"http://login.sina.com.cn/signup/signup.php"}, Ui.浏览器地址())
               End Sub)
    End Sub

    <Fact>
    Public Sub AccountsAreAddedRefusedEditedAndDeleted()
        Ui.Run(Sub()
                   ' Starts from an empty database so the ids, counts and grid contents below
                   ' depend only on this test.
                   Db.清空()
                   Dim 女装 As Integer = 新分组("女装")
                   Dim 鞋子 As Integer = 新分组("鞋子")
                   Dim f As Form1 = Ui.主窗口()
                   ' Runs when 添加帐号 shows. Clicking with no name, then with a name but no
                   ' password, stores nothing, so both fields are required. A successful add
                   ' clears the name box. A second blogger01 with another password is refused, as
                   ' the two-account check below shows.
                   Ui.对话框(GetType(添加帐号)) = Sub(d)
                                                  Dim a As 添加帐号 = d
                                                  a.Button1确定添加.PerformClick()
                                                  a.TextBox1帐号名称.Text = "blogger01"
                                                  a.Button1确定添加.PerformClick()
                                                  Assert.Equal("0", Db.值("select count(*) from 帐号信息表"))
                                                  a.TextBox1帐号密码.Text = "secret01"
                                                  a.Button1确定添加.PerformClick()
                                                  Assert.Equal("", a.TextBox1帐号名称.Text)
                                                  a.TextBox1帐号名称.Text = "blogger01"
                                                  a.TextBox1帐号密码.Text = "x"
                                                  a.Button1确定添加.PerformClick()
                                                  a.TextBox1帐号名称.Text = "blogger02"
                                                  a.TextBox1帐号密码.Text = "secret02"
                                                  ' Index 1 puts blogger02 in 鞋子. blogger01, added at
                                                  ' the default index, lands in 女装.
                                                  a.ComboBox1帐号分类.SelectedIndex = 1
                                                  a.Button1确定添加.PerformClick()
                                              End Sub
                   f.TabControl1.SelectedTab = f.TabPage2帐号注册
                   f.Button2帐号注册_手工添加帐号.PerformClick()
                   ' Ordered by 帐号id, this gives "blogger01:<女装 id>,blogger02:<鞋子 id>". The
                   ' duplicate blogger01 is missing, so account names must be unique.
                   Assert.Equal("blogger01:" & 女装 & ",blogger02:" & 鞋子, Db.值("select group_concat(concat(帐号名称,':',分类id) order by 帐号id) from 帐号信息表"))
                   Assert.Equal({"blogger01", "blogger02"}, 帐号名称(f))
                   ' 帐号修改 edits the grid's current row, here blogger02, so the dialog opens filled
                   ' with its password and group.
                   f.DataGridView2帐号.CurrentCell = f.DataGridView2帐号.Rows(1).Cells("帐号名称")
                   ' In edit mode, renaming to another account's name (blogger01) is also refused.
                   ' blogger03 is then accepted, the one success message is recorded and the grid
                   ' is reloaded.
                   Ui.对话框(GetType(添加帐号)) = Sub(d)
                                                  Dim a As 添加帐号 = d
                                                  Assert.Equal("secret02", a.TextBox1帐号密码.Text)
                                                  Assert.Equal("鞋子", a.ComboBox1帐号分类.Text)
                                                  a.TextBox1帐号名称.Text = "blogger01"
                                                  a.Button1确定添加.PerformClick()
                                                  a.TextBox1帐号名称.Text = "blogger03"
                                                  a.Button1确定添加.PerformClick()
                                              End Sub
                   f.帐号修改ToolStripMenuItem.PerformClick()
                   Assert.Equal({"更新帐号信息成功!"}, Ui.消息.ToArray())
                   Assert.Equal({"blogger01", "blogger03"}, 帐号名称(f))
                   f.DataGridView2帐号.CurrentCell = f.DataGridView2帐号.Rows(0).Cells("帐号名称")
                   ' Deletes the current row, blogger01, and refreshes the grid to the remaining
                   ' account.
                   f.删除帐号ToolStripMenuItem.PerformClick()
                   Assert.Equal({"blogger03"}, 帐号名称(f))
                   新帐号("blogger04", 女装)
                   ' blogger04 was inserted behind the form's back, so the tree is refilled.
                   ' Double-clicking 女装 then lists only that group's accounts.
                   f.ToolStripMenuItem9.PerformClick()
                   f.TreeView1发布博文_帐号分组.SelectedNode = f.TreeView1发布博文_帐号分组.Nodes(0).Nodes(0)
                   Ui.触发(f, "TreeView1发布博文_帐号分组_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                   ' Queues the Yes that answers the confirmation prompt of 删除全部帐号.
                   Ui.回答.Enqueue(DialogResult.Yes)
                   f.删除全部帐号ToolStripMenuItem.PerformClick()
                   ' Only the shown group's accounts are removed: blogger04 in 女装 goes, blogger03
                   ' in 鞋子 stays.
                   Assert.Equal("blogger03", Db.值("select group_concat(帐号名称) from 帐号信息表"))
                   ' The question-mark picture shows a help message that mentions 手工添加帐号.
                   Ui.单击(f.PictureBox1帐号注册_帐号问号)
                   Assert.Contains("手工添加帐号", Ui.消息.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub GroupTreeIsRefilledAndADoubleClickShowsTheGroupsAccounts()
        Ui.Run(Sub()
                   Db.清空()
                   Dim 女装 As Integer = 新分组("女装")
                   Dim f As Form1 = Ui.主窗口()
                   ' The tree is filled before 鞋子 exists, so it has one child until 刷新分类 reloads
                   ' it.
                   f.ToolStripMenuItem9.PerformClick()
                   Dim 鞋子 As Integer = 新分组("鞋子")
                   新帐号("a1", 女装)
                   新帐号("b1", 鞋子)
                   Dim 树 As TreeView = f.TreeView1发布博文_帐号分组
                   Assert.Equal(1, 树.Nodes(0).Nodes.Count)
                   f.刷新分类ToolStripMenuItem.PerformClick()
                   ' The root node carries Tag "0", and each child carries its group's 分类id as
                   ' text.
                   Assert.Equal({"0", CStr(女装), CStr(鞋子)}, {树.Nodes(0).Tag, 树.Nodes(0).Nodes(0).Tag, 树.Nodes(0).Nodes(1).Tag})
                   树.SelectedNode = 树.Nodes(0).Nodes(1)
                   Ui.触发(f, "TreeView1发布博文_帐号分组_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                   ' A group node lists only its own accounts, while the root lists every account.
                   Assert.Equal({"b1"}, 帐号名称(f))
                   树.SelectedNode = 树.Nodes(0)
                   Ui.触发(f, "TreeView1发布博文_帐号分组_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                   Assert.Equal({"a1", "b1"}, 帐号名称(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub GroupMenuAddsEditsDeletesGroupsAndMovesAccounts()
        Ui.Run(Sub()
                   Db.清空()
                   Dim f As Form1 = Ui.主窗口()
                   Dim 树 As TreeView = f.TreeView1发布博文_帐号分组
                   Ui.对话框(GetType(发布博文_添加修改分类)) = Sub(d)
                                                            Dim g As 发布博文_添加修改分类 = d
                                                            ' An empty name is refused, and a second 女装 is
                                                            ' refused too, so the table keeps one row.
                                                            g.Button1确定.PerformClick()
                                                            g.TextBox1.Text = "女装"
                                                            g.Button1确定.PerformClick()
                                                            g.TextBox1.Text = "女装"
                                                            g.Button1确定.PerformClick()
                                                            Assert.Equal("1", Db.值("select count(*) from 分类"))
                                                            g.TextBox1.Text = "裙子"
                                                            ' Index 1 is 女装, so 裙子 is stored with 女装's id as its
                                                            ' 所属id.
                                                            g.ComboBox1所属分类.SelectedIndex = 1
                                                            g.Button1确定.PerformClick()
                                                            g.TextBox1.Text = "鞋子"
                                                            g.Button1确定.PerformClick()
                                                            ' The parent list shows subgroups indented with
                                                            ' "---" under their parent, while the tree lists all
                                                            ' groups at one level.
                                                            Assert.Equal({"根目录", "女装", "---裙子", "鞋子"}, g.ComboBox1所属分类.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray())
                                                        End Sub
                   f.ToolStripMenuItem4.PerformClick()
                   Dim 女装 As String = Db.值("select 分类id from 分类 where 分类名称='女装'")
                   Assert.Equal(女装, Db.值("select 所属id from 分类 where 分类名称='裙子'"))
                   Assert.Equal({"女装", "裙子", "鞋子"}, 树.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                   树.SelectedNode = 树.Nodes(0).Nodes(2)
                   Dim 已关闭 As Boolean = False
                   Ui.对话框(GetType(发布博文_添加修改分类)) = Sub(d)
                                                            Dim g As 发布博文_添加修改分类 = d
                                                            ' The edit dialog opens with the selected group's
                                                            ' name. Renaming to an existing name is refused,
                                                            ' while a name with a quote is stored and closes the
                                                            ' dialog.
                                                            Assert.Equal("鞋子", g.TextBox1.Text)
                                                            g.TextBox1.Text = "女装"
                                                            g.Button1确定.PerformClick()
                                                            g.TextBox1.Text = "凉'鞋"
                                                            g.Button1确定.PerformClick()
                                                            已关闭 = Not g.Visible
                                                        End Sub
                   f.ToolStripMenuItem5.PerformClick()
                   Assert.True(已关闭)
                   ' A group cannot be put under itself or one of its own subgroups.
                   Dim 上级 As String() = Nothing
                   Ui.对话框(GetType(发布博文_添加修改分类)) = Sub(d) 上级 = CType(d, 发布博文_添加修改分类).ComboBox1所属分类.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray()
                   树.SelectedNode = 树.Nodes(0).Nodes(0)
                   f.ToolStripMenuItem5.PerformClick()
                   ' When 女装 is edited, its parent choices leave out 女装 itself and its subgroup
                   ' 裙子.
                   Assert.Equal({"根目录", "凉'鞋"}, 上级)
                   Assert.Equal("凉'鞋", 树.Nodes(0).Nodes(2).Text)
                   Dim 凉鞋 As Integer = CInt(树.Nodes(0).Nodes(2).Tag)
                   新帐号("a1", CInt(女装))
                   新帐号("a2", CInt(女装))
                   新帐号("b1", 凉鞋)
                   ' Refills the tree so the root's double-click lists a1, a2 and b1, then rows 0
                   ' and 1 (a1, a2) are selected for the move.
                   f.ToolStripMenuItem9.PerformClick()
                   树.SelectedNode = 树.Nodes(0)
                   Ui.触发(f, "TreeView1发布博文_帐号分组_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                   f.DataGridView2帐号.Rows(0).Selected = True
                   f.DataGridView2帐号.Rows(1).Selected = True
                   ' Ui.输入 answers the prompt for the target group's name. An unknown name only
                   ' reports that the group is missing.
                   Ui.输入.Enqueue("没有的分组")
                   f.ToolStripMenuItem8博文发布_帐号_帐号转移.PerformClick()
                   Assert.Equal({"分类[没有的分组]不存在"}, Ui.消息.ToArray())
                   Ui.输入.Enqueue("凉'鞋")
                   f.ToolStripMenuItem8博文发布_帐号_帐号转移.PerformClick()
                   ' Both selected accounts move into 凉'鞋, which already held b1, giving 3.
                   Assert.Equal("3", Db.值("select count(*) from 帐号信息表 where 分类id=" & 凉鞋))
                   树.SelectedNode = 树.Nodes(0).Nodes(2)
                   Ui.回答.Enqueue(DialogResult.Yes)
                   ' Deleting 凉'鞋 with Yes also deletes all three of its accounts and drops its
                   ' node from the tree.
                   f.ToolStripMenuItem6.PerformClick()
                   Assert.Equal("0", Db.值("select count(*) from 帐号信息表"))
                   Assert.Equal({"女装", "裙子"}, 树.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                   Dim 管理已开 As Boolean = False
                   Ui.对话框(GetType(分类管理)) = Sub(d) 管理已开 = True
                   ' ToolStripMenuItem7 opens the 分类管理 window.
                   f.ToolStripMenuItem7.PerformClick()
                   Assert.True(管理已开)
               End Sub)
    End Sub

    <Fact>
    Public Sub CategoryManagerCountsDeletesWithAccountsAndListsAGroupsAccounts()
        Ui.Run(Sub()
                   Db.清空()
                   Dim 女装 As Integer = 新分组("女装")
                   Dim 鞋子 As Integer = 新分组("鞋子")
                   新帐号("a1", 女装)
                   新帐号("a2", 女装)
                   新帐号("b1", 鞋子)
                   Dim m As New 分类管理
                   m.Show()
                   ' Column 2 holds each group's account count: 女装 has 2 and 鞋子 has 1.
                   Assert.Equal({"2", "1"}, m.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)).ToArray())
                   Dim 列出 As String() = Nothing
                   Ui.对话框(GetType(帐号管理)) = Sub(d) 列出 = CType(d, 帐号管理).DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("帐号名称").Value)).ToArray()
                   ' Double-clicking row 0 opens 帐号管理 listing 女装's accounts.
                   Ui.触发(m, "DataGridView1_CellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                   Assert.Equal({"a1", "a2"}, 列出)
                   Ui.对话框(GetType(发布博文_添加修改分类)) = Sub(d)
                                                            Dim g As 发布博文_添加修改分类 = d
                                                            g.TextBox1.Text = "包包"
                                                            g.Button1确定.PerformClick()
                                                        End Sub
                   ' Adding through the dialog reloads the grid, which then has 3 rows.
                   m.Button1添加分类.PerformClick()
                   Assert.Equal(3, m.DataGridView1.Rows.Count)
                   Ui.回答.Enqueue(DialogResult.Yes)
                   ' Deletes the current row, 女装, after the queued Yes. a1 and a2 go with it, and
                   ' b1 remains.
                   m.Button2删除选中分类.PerformClick()
                   Assert.Equal("b1", Db.值("select group_concat(帐号名称) from 帐号信息表"))
                   Assert.Equal({"鞋子", "包包"}, m.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray())
                   m.Close()
               End Sub)
    End Sub
End Class
