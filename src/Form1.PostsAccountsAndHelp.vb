Imports System.IO
Imports System.Management
Imports AppSettings
Imports BlogPublisher
Imports BlogToolUi
Imports DataAccess

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its signature matches AppendLog, so AppendLog can be wrapped in this delegate and handed to
    ''' Control.Invoke to run on the form's thread.
    ''' </summary>
    Public Delegate Sub AppendLogDelegate(ByVal text As String)

    ''' <summary>
    ''' The group whose accounts DataGridView2帐号 shows; 0 shows all accounts.
    ''' </summary>
    Private 显示的帐号分类id As Integer = 0

    ''' <summary>
    ''' Adds a line to the status box of the 博文发布 tab.
    ''' </summary>
    Public Sub AppendLog(ByVal text As String)
        ' AppendText adds at the end of the box and moves the caret there, so the box scrolls to
        ' the newest entry; vbCrLf puts each call on its own line.
        TextBox1发布博文_实时状况.AppendText(text & vbCrLf)
    End Sub

    ''' <summary>
    ''' The order of loading matters. Columns are fixed before any DataSource is set, then the
    ''' settings grids are filled, then both group trees, the first page of queued posts and the
    ''' account list, and the roaming list comes last.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The grids keep only their own columns when a table is bound.
            For Each grid As DataGridView In {DataGridView1程序配置_连接关键字, DataGridView1程序设置_关键字, DataGridView1程序设置_产品管理, DataGridView1发布博文_博文列表, DataGridView1历史记录_博文列表}
                grid.AutoGenerateColumns = False
            Next
            ' The settings loaders read the program's hidden strings, which this project does not hold.
            Try
                SettingsLoader.LoadStatsCodeSettings()
                SettingsLoader.LoadConnectionKeywords()
                SettingsLoader.LoadKeywords()
                SettingsLoader.LoadProducts()
            Catch ex As Exception
                ' A failing loader is only logged. The loaders after it are skipped, but the
                ' trees, posts and accounts below still load.
                AppHelpers.LogError(ex.Message)
            End Try
            BlogHelper.FillTree(TreeView1发布博文_帐号分组)
            BlogHelper.FillTree(TreeView1历史记录_分组)
            ' CurrentPage starts at 1 and PostSource at "", so startup shows the first page of all
            ' queued posts.
            BlogHelper.LoadPostPage(AppHelpers.PostSource, AppHelpers.CurrentPage)
            读取帐号列表()
            ' StartupPath has no trailing separator, hence the leading backslash. Each line of the
            ' file becomes one list item, and a missing file leaves the list empty.
            Dim 文件 As String = Application.StartupPath & "\已发布未访问网址.txt"
            If File.Exists(文件) Then
                ListBox2空闲时漫游博客地址.Items.AddRange(File.ReadAllLines(文件))
            End If
        Catch ex As Exception
            ' Any other failure stops the remaining steps, and its message is shown together with
            ' the stack trace.
            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub 读取帐号列表()
        ' With 显示的帐号分类id 0 the where-clause is left out, and the @分类id pair is still passed but
        ' not referenced. With 3 the statement becomes "... where 分类id=@分类id order by 帐号id" bound
        ' to 3.
        DataGridView2帐号.DataSource = DatabaseHelper.GetDataTable("select * from 帐号信息表" & If(显示的帐号分类id > 0, " where 分类id=@分类id", "") & " order by 帐号id", "@分类id", 显示的帐号分类id)
    End Sub

    Private Sub 打开外部浏览器(ByVal 地址 As String)
        ' The first argument is the 浏览器位置 appSetting and the address is the command line. If
        ' Process.Start fails it throws to the caller, and the menu handlers catch it and show the
        ' message.
        Process.Start(AppHelpers.浏览器位置bind(), 地址)
    End Sub

#Region "博文发布"
    Private Sub Button2发布博文_添加博文_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2发布博文_添加博文.Click
        Dim f As New 添加博文
        f.ShowDialog()
        ' ShowDialog blocks, so the reload runs after the dialog closes and keeps the current page
        ' and filter.
        BlogHelper.LoadPostPage(AppHelpers.PostSource, AppHelpers.CurrentPage)
    End Sub

    Private Sub EditQueuedPost(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1发布博文_博文列表.CellDoubleClick
        ' A double-click on the header row gives RowIndex -1, which has no post behind it.
        If e.RowIndex < 0 Then Exit Sub
        Dim f As New 添加博文
        f.是否修改 = True
        ' The cell is found by the column's Index rather than a fixed number, so moving the column
        ' on screen does not change which cell is read.
        f.博文id = CInt(DataGridView1发布博文_博文列表.Rows(e.RowIndex).Cells(Column1发布博文_博文id.Index).Value)
        f.ShowDialog()
        BlogHelper.LoadPostPage(AppHelpers.PostSource, AppHelpers.CurrentPage)
    End Sub

    Private Sub 勾选选中博文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 勾选选中博文ToolStripMenuItem.Click
        ' A selected row has all its cells selected, so the cells cover whole rows as well.
        For Each cell As DataGridViewCell In DataGridView1发布博文_博文列表.SelectedCells
            ' This only ever sets the check cell to True. Rows already ticked stay ticked, and
            ' nothing is unticked.
            DataGridView1发布博文_博文列表.Rows(cell.RowIndex).Cells(Column1发布博文_确定发布.Index).Value = True
        Next
    End Sub

    ''' <summary>
    ''' Asks for the name of the target group and runs the update (with @分类id and @id) for each id;
    ''' False when there is no id or no group of that name.
    ''' </summary>
    Private Function 转移到分类(ByVal ids As List(Of String), ByVal 未选提示 As String, ByVal 提示 As String, ByVal sql As String) As Boolean
        If ids.Count = 0 Then
            MsgBox(未选提示)
            Return False
        End If
        ' InputBox returns "" on Cancel. No group has that name, so the function returns False
        ' without a message.
        Dim 名称 As String = InputBox(提示, "转移").Trim
        ' Only the first returned row is used. If two groups share a name, whichever the database
        ' returns first is the target.
        Dim dt As DataTable = DatabaseHelper.GetDataTable("select 分类id from 分类 where 分类名称=@分类名称", "@分类名称", 名称)
        If dt.Rows.Count = 0 Then
            If 名称 <> "" Then MsgBox("分类[" & 名称 & "]不存在")
            Return False
        End If
        For Each id As String In ids
            ' Each id is updated in its own Execute call. A failed update is only logged, and the
            ' function still returns True.
            DatabaseHelper.Execute(sql, "@分类id", dt.Rows(0)(0), "@id", id)
        Next
        Return True
    End Function

    Private Sub 文章转移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 文章转移ToolStripMenuItem.Click
        Dim ids As New List(Of String)
        For Each row As DataGridViewRow In DataGridView1发布博文_博文列表.Rows
            ' If(...) turns a Nothing check value into False before CBool, so rows that were never
            ' ticked are skipped. Only rows of the page now shown can be collected.
            If CBool(If(row.Cells(Column1发布博文_确定发布.Index).Value, False)) Then ids.Add(CStr(row.Cells(Column1发布博文_博文id.Index).Value))
        Next
        If 转移到分类(ids, "请先勾选要转移的博文", "请输入目标分类名称", "update postlist set biaoqian=@分类id where postid=@id") Then
            BlogHelper.LoadPostPage(AppHelpers.PostSource, AppHelpers.CurrentPage)
        End If
    End Sub

    Private Sub 在文章头添加信息_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1发布博文_在文章头添加信息.Click
        ' Click fires after Checked has changed, so this reads the new state. Ticking the box
        ' while the header text is blank is undone.
        If CheckBox1发布博文_在文章头添加信息.Checked And TextBox1程序设置_自定义博文头部.Text.Trim = "" Then
            MsgBox("请先在程序设置中填写自定义博文头部")
            CheckBox1发布博文_在文章头添加信息.Checked = False
        End If
    End Sub

    Private Sub 在文章尾添加信息_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1发布博文_在文章尾添加信息.Click
        If CheckBox1发布博文_在文章尾添加信息.Checked And TextBox4程序设置_自定义尾部.Text.Trim = "" Then
            MsgBox("请先在程序设置中填写自定义尾部")
            CheckBox1发布博文_在文章尾添加信息.Checked = False
        End If
    End Sub

    Private Sub 随机插入关键字_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1发布博文_随机插入关键字.Click
        ' The test counts the rows the keyword grid currently shows, not the rows of the table.
        If CheckBox1发布博文_随机插入关键字.Checked And DataGridView1程序设置_关键字.Rows.Count = 0 Then
            MsgBox("请先在程序设置中添加关键字")
            CheckBox1发布博文_随机插入关键字.Checked = False
        End If
    End Sub

    Private Sub CheckBox1完毕关闭电脑_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1完毕关闭电脑.Click
        ' AndAlso asks for confirmation only when the box has just been ticked. Unticking never
        ' prompts.
        If CheckBox1完毕关闭电脑.Checked AndAlso MsgBox("发布完毕后将关闭电脑，确定吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "温馨提示") <> MsgBoxResult.Yes Then
            CheckBox1完毕关闭电脑.Checked = False
        End If
        ' The timer follows the box's final state, so declining the prompt or unticking turns it
        ' off.
        Timer1定时关机.Enabled = CheckBox1完毕关闭电脑.Checked
    End Sub

    Private Sub Label5发布博文_管理智能伪原创_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5发布博文_管理智能伪原创.Click
        Dim f As New 管理伪原创
        f.ShowDialog()
    End Sub
#End Region

#Region "帐号与分组"
    Private Sub Button2帐号注册_开始注册_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2帐号注册_开始注册.Click
        ' The address comes from the 新浪注册地址 appSetting. A browser that fails to start is reported
        ' in a message, not logged.
        Try
            打开外部浏览器(AppHelpers.设置("新浪注册地址"))
        Catch ex As Exception
            AppHelpers.msgbox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both the button and the menu item. The list reloads with the current
    ''' group filter after the dialog closes.
    ''' </summary>
    Private Sub AddAccount(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2帐号注册_手工添加帐号.Click, 添加帐号ToolStripMenuItem.Click
        Dim f As New 添加帐号
        f.ShowDialog()
        读取帐号列表()
    End Sub

    Private Sub EditAccount(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帐号修改ToolStripMenuItem.Click, DataGridView2帐号.CellDoubleClick
        ' An empty grid has no current row, so there is nothing to edit.
        If DataGridView2帐号.CurrentRow Is Nothing Then Exit Sub
        Dim row As DataGridViewRow = DataGridView2帐号.CurrentRow
        Dim f As New 添加帐号
        f.是否修改 = True
        ' Cells are looked up by column name, so each of these names must exist among the grid's
        ' columns or the lookup throws.
        f.帐号id = CInt(row.Cells("帐号id").Value)
        f.帐号名称 = row.Cells("帐号名称").Value.ToString
        f.帐号密码 = row.Cells("帐号密码").Value.ToString
        f.博客地址 = row.Cells("博客地址").Value.ToString
        f.分类id = CInt(row.Cells("分类id").Value)
        f.ShowDialog()
        读取帐号列表()
    End Sub

    Private Sub 删除帐号ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除帐号ToolStripMenuItem.Click
        If DataGridView2帐号.CurrentRow Is Nothing Then Exit Sub
        ' A failed delete is logged by Execute, and the reload then shows the list unchanged.
        DatabaseHelper.Execute("delete from 帐号信息表 where 帐号id=@帐号id", "@帐号id", CInt(DataGridView2帐号.CurrentRow.Cells("帐号id").Value))
        读取帐号列表()
    End Sub

    Private Sub 删除全部帐号ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除全部帐号ToolStripMenuItem.Click
        If MsgBox("您确定要删除当前显示的全部帐号吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "温馨提示") = MsgBoxResult.Yes Then
            ' This uses the same filter as 读取帐号列表, so only the accounts on display go. With
            ' 显示的帐号分类id 0, every row of 帐号信息表 is deleted.
            DatabaseHelper.Execute("delete from 帐号信息表" & If(显示的帐号分类id > 0, " where 分类id=@分类id", ""), "@分类id", 显示的帐号分类id)
            读取帐号列表()
        End If
    End Sub

    Private Sub TreeView1发布博文_帐号分组_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1发布博文_帐号分组.MouseDoubleClick
        ' The root node's Tag "0" shows all accounts; any other node's Tag is its 分类id.
        If TreeView1发布博文_帐号分组.SelectedNode Is Nothing Then Exit Sub
        显示的帐号分类id = CInt(TreeView1发布博文_帐号分组.SelectedNode.Tag)
        读取帐号列表()
    End Sub

    Private Sub RefreshGroupTree(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新分类ToolStripMenuItem.Click, ToolStripMenuItem9.Click
        ' Only the account tree is refilled. The history tree keeps its nodes until the next form
        ' load.
        BlogHelper.FillTree(TreeView1发布博文_帐号分组)
    End Sub

    Private Sub 添加分类_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Dim f As New 发布博文_添加修改分类
        f.ShowDialog()
        BlogHelper.FillTree(TreeView1发布博文_帐号分组)
    End Sub

    ''' <summary>
    ''' The selected group's node, or Nothing after asking for one when none or the root is selected.
    ''' </summary>
    Private Function 选中的分组() As TreeNode
        Dim node As TreeNode = TreeView1发布博文_帐号分组.SelectedNode
        ' OrElse keeps CInt from reading the Tag of a Nothing node. Tag 0 marks the root, which
        ' cannot be edited or deleted.
        If node Is Nothing OrElse CInt(node.Tag) = 0 Then
            MsgBox("请先选中分组")
            Return Nothing
        End If
        Return node
    End Function

    Private Sub 修改分类_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Dim node As TreeNode = 选中的分组()
        If node Is Nothing Then Exit Sub
        Dim f As New 发布博文_添加修改分类
        ' The dialog's fields, button text and title are all set before ShowDialog, so it opens
        ' already in edit mode.
        f.分类id = CInt(node.Tag)
        f.分类名称 = node.Text
        f.是否修改 = True
        f.Button1确定.Text = "修 改"
        f.Text = "修改分类"
        f.ShowDialog()
        BlogHelper.FillTree(TreeView1发布博文_帐号分组)
    End Sub

    Private Sub 删除分类_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim node As TreeNode = 选中的分组()
        If node Is Nothing Then Exit Sub
        If MsgBox("删除将附带删除此分类下的所有帐号！确定要删除么？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "警告") = MsgBoxResult.Yes Then
            ' The group row and its accounts are removed by two separate statements. If the second
            ' fails it is only logged, and those accounts keep a 分类id that no longer exists.
            DatabaseHelper.Execute("delete from 分类 where 分类id=@分类id", "@分类id", CInt(node.Tag))
            DatabaseHelper.Execute("delete from 帐号信息表 where 分类id=@分类id", "@分类id", CInt(node.Tag))
            ' The account list is reloaded as well, because the accounts it shows may just have
            ' been deleted.
            BlogHelper.FillTree(TreeView1发布博文_帐号分组)
            读取帐号列表()
        End If
    End Sub

    Private Sub 分类管理_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Dim f As New 分类管理
        f.ShowDialog()
        BlogHelper.FillTree(TreeView1发布博文_帐号分组)
        读取帐号列表()
    End Sub

    Private Sub 帐号转移_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8博文发布_帐号_帐号转移.Click
        Dim ids As New List(Of String)
        ' SelectedRows holds only fully selected rows. With only single cells selected it is
        ' empty, and the user is asked to select accounts.
        For Each row As DataGridViewRow In DataGridView2帐号.SelectedRows
            ids.Add(row.Cells("帐号id").Value.ToString)
        Next
        If 转移到分类(ids, "请先选中要转移的帐号", "请输入目标分组名称", "update 帐号信息表 set 分类id=@分类id where 帐号id=@id") Then
            读取帐号列表()
        End If
    End Sub

    Private Sub PictureBox1帐号注册_帐号问号_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1帐号注册_帐号问号.Click
        MsgBox("点击「开始注册」在浏览器中打开新浪博客的注册页面，注册完成后点击「手工添加帐号」，填写帐号、密码和博客地址并选择分组保存。", MsgBoxStyle.Information, "如何注册和添加帐号")
    End Sub
#End Region

#Region "程序设置"
    Private Sub DataGridView1程序设置_产品管理_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1程序设置_产品管理.RowPostPaint
        Try
            Using sb As New SolidBrush(DataGridView1程序设置_产品管理.RowHeadersDefaultCellStyle.ForeColor)
                ' Row numbers here are 1-based, drawn at the same 20 and 4 pixel offsets as the
                ' other grids, and paint errors are ignored.
                e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1程序设置_产品管理.DefaultCellStyle.Font, sb, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox1程序设置_自定义图片地址_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1程序设置_自定义图片地址.KeyPress
        ' Only Enter saves; it is compared as its character code, and every other key is left to
        ' the box.
        If e.KeyChar <> ChrW(Keys.Enter) Then Exit Sub
        Try
            ' ExecuteSql is called rather than Execute, so a database error throws into the Catch
            ' below and the success message is skipped. With no WHERE clause, every row of 最后的 is
            ' updated.
            DatabaseHelper.ExecuteSql("update 最后的 set 自定义图片地址=@自定义图片地址", "@自定义图片地址", TextBox1程序设置_自定义图片地址.Text.Trim)
            MsgBox("操作成功")
        Catch ex As Exception
            AppHelpers.LogError(ex.Message & "在Form1.vb中的TextBox1程序设置_自定义图片地址_KeyPress" & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "帮助"
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Clicking the button itself opens its drop-down as well.
        ToolStripButton4.ShowDropDown()
    End Sub

    Private Sub 建议反馈ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 建议反馈ToolStripMenuItem.Click
        Try
            打开外部浏览器(AppHelpers.设置("建议反馈地址"))
        Catch ex As Exception
            AppHelpers.msgbox(ex.Message)
        End Try
    End Sub

    Private Sub 程序说明ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 程序说明ToolStripMenuItem.Click
        MsgBox("程序设置：统计代码、博文头部和尾部、连接关键字、关键字和淘宝产品。" & vbCrLf &
               "帐号注册：注册新浪博客帐号并添加到程序。" & vbCrLf &
               "博文发布：管理帐号分组和帐号，添加待发布的博文。" & vbCrLf &
               "历史记录：按分组查看、打开和删除已发布的博文。", MsgBoxStyle.Information, "程序说明")
    End Sub

    Private Sub 留言管理ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 留言管理ToolStripMenuItem.Click
        Dim f As New 留言管理
        f.ShowDialog()
    End Sub

    Private Sub 漫游登录ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 漫游登录ToolStripMenuItem.Click
        Dim f As New 漫游登录
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' The serial number of the first disk, read through WMI.
    ''' </summary>
    Private Function 读取硬盘号() As String
        ' The function returns on the first object the search yields, and "" when there is none.
        ' Convert.ToString turns a null SerialNumber into "", so Trim does not throw.
        For Each mo As ManagementObject In New ManagementObjectSearcher("select SerialNumber from Win32_PhysicalMedia").Get()
            Return Convert.ToString(mo("SerialNumber")).Trim
        Next
        Return ""
    End Function

    Private Sub 硬盘号ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 硬盘号ToolStripMenuItem.Click
        Try
            Dim 硬盘号 As String = 读取硬盘号()
            ' Clipboard.SetText throws on an empty string, so a disk with no readable serial ends
            ' in the Catch message.
            Clipboard.SetText(硬盘号)
            MsgBox("硬盘号：" & 硬盘号 & "（已复制）")
        Catch ex As Exception
            MsgBox("无法读取硬盘号：" & ex.Message)
        End Try
    End Sub

    Private Sub 程序注册ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 程序注册ToolStripMenuItem.Click
        Try
            ' Same lookup as above, shown to the user but not copied to the clipboard.
            MsgBox("您的机器码：" & 读取硬盘号() & vbCrLf & "请将机器码发给作者注册。")
        Catch ex As Exception
            MsgBox("无法读取硬盘号：" & ex.Message)
        End Try
    End Sub
#End Region

End Class
